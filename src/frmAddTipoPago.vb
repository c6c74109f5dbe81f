''' <summary>
''' Adds or edits one row of TIP_TIPO_PAGO, which pairs a code with a name. On load, the mode in
''' NuevoModifica picks the path: "N" fills the code from MAX+1 through generarCOD, and "E" fills it
''' from ModificaNro and reads the row into the controls. In both modes the code box is locked.
''' Saving checks the database for that code: it updates if the code is found and inserts otherwise,
''' after Valida passes. A successful save clears and disposes the form, so NuevoModifica and
''' ModificaNro must be set before the form is shown.
''' </summary>
Public Class frmAddTipoPago
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Holds "N" or "E". Any other value makes Load do nothing, leaving the code box empty and
    ''' enabled.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public Property NuevoModifica() As String
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
        Get
            Return m_NuevoModifica
        End Get
    End Property

    Public Property ModificaNro() As String
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
        Get
            Return m_ModificaNro
        End Get
    End Property

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Nulo As Integer = 0
        Dim ds As New DataSet
        ' All three statements use the same trimmed code, with single quotes doubled so a name
        ' like O'Brien stays one literal.
        Dim sqlActualiza As String = "UPDATE TIP_TIPO_PAGO SET FAC_NOMBRETIPOPAGO='" & txtNombre.Text.Trim.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE FAC_TIPOPAGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        Dim sqlInserta As String = "INSERT INTO TIP_TIPO_PAGO ( FAC_TIPOPAGO, FAC_NOMBRETIPOPAGO, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES ('" & txtCodigo.Text.Trim.Replace("'", "''") & "','" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
        Dim sqlBuscar As String = "SELECT FAC_TIPOPAGO FROM TIP_TIPO_PAGO WHERE FAC_TIPOPAGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        Try
            ds = objCdatos.Consultar(sqlBuscar, 4)
            ' Update or insert is decided by what the database holds, not by the form's mode. For
            ' example, code 7 found once gives UPDATE, while zero rows or more than one gives
            ' INSERT.
            If ds.Tables(0).Rows.Count = 1 Then
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Return
                Else
                    If objCdatos.Actualizar(sqlActualiza, 4) = 1 Then
                        Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Return
                    End If
                End If
            Else
                ' Valida returning 1 means a required field failed. This branch returns without
                ' showing a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Return
                Else
                    If objCdatos.Guardar(sqlInserta, 4) = 1 Then
                        Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Guardar el Registro")
                        Return
                    End If
                End If
            End If
            ' Reached only after a successful save; a failed one keeps the form open.
            Dispose()
        Catch ex As Exception
            ' A failed lookup or save shows the exception text and leaves the form open with its
            ' input intact.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Dispose()
    End Sub

    Private Sub frmAddTipoPago_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            ' With existing codes 1 to 5, this query returns 6. The result comes back through
            ' generarCOD.
            Dim sSQLConsecutivo As String = "SELECT MAX(FAC_TIPOPAGO)+1 FROM TIP_TIPO_PAGO "
            txtCodigo.Text = ProxConsecutivo.generarCOD(sSQLConsecutivo) 'EL CODIGO DEL MAESTRO NO SE DEBE PODER EDITAR
            txtCodigo.Enabled = False
            dtpFecha.Text = Now
        ElseIf m_NuevoModifica = "E" Then
            ' The code box must be set before LoadDatos, because LoadDatos builds its query from
            ' txtCodigo.
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub

    Private Sub LoadDatos()
        Dim ds As New DataSet
        Try
            Dim sqlBuscar As String = "SELECT * FROM  TIP_TIPO_PAGO WHERE FAC_TIPOPAGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
            ds = New DataSet
            ds = objCdatos.Consultar(sqlBuscar, 4)
            ' If no single row matches, the controls are left as they are.
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = Variables.NSV(ds.Tables(0).Rows(0).Item("FAC_TIPOPAGO"), "")
                txtNombre.Text = Variables.NSV(ds.Tables(0).Rows(0).Item("FAC_NOMBRETIPOPAGO"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

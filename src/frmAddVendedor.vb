Imports Controles.clsValidar
Imports Controles.funciones
Imports clsOtros.ClassOtros
Imports AclasMaestro

Public Class frmAddVendedor
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property
    Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, so a'b becomes
    ''' a''b.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Chooses update or insert by looking the code up in the table, not by the NuevoModifica flag:
    ''' a matching row means the record is updated, otherwise a new one is inserted.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Nro_Version As Integer = 0
        Dim ds As New DataSet
        Dim U As String
        ' CheckState is concatenated as its numeric value, so an unchecked box writes 0 and a
        ' checked one writes 1 into VEN_BLOQUEADO. The name is not trimmed here, unlike in the
        ' insert below.
        U = "UPDATE VEN_VENDEDORES SET VEN_NOMBRE='" & SqlTexto(txtNombre.Text) & "'" & _
                             "," & "VEN_BLOQUEADO=" & chkActivo.CheckState & "," & _
                             "USR_FECHA_MODIFICACION=SYSDATE," & _
                             "USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'" & _
                             " WHERE VEN_VENDEDOR='" & SqlTexto(txtCodigo.Text.Trim) & "'"
        Dim InsertarEstructura As String
        InsertarEstructura = "INSERT INTO VEN_VENDEDORES (" & _
                                                        " VEN_VENDEDOR, VEN_NOMBRE,VEN_BLOQUEADO, " & _
                                                        "USR_FECHA_INCLUSION," & _
                                                        "USR_USUARIO_INCLUSION" & _
                                                        ")" & _
                                                        " VALUES ('" & SqlTexto(txtCodigo.Text.Trim) & "','" & SqlTexto(txtNombre.Text.Trim) & "'," & chkActivo.CheckState & ",SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'" & _
                                                        ")"
        Dim Consulta As String
        Consulta = "SELECT VEN_VENDEDOR FROM VEN_VENDEDORES" & _
        " WHERE VEN_VENDEDOR='" & SqlTexto(txtCodigo.Text.Trim) & "'"
        Try
            ' Exactly one row selects the update branch; zero rows, or more than one, fall through
            ' to the insert.
            ds = objCdatos.Consultar(Consulta, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Validation runs only after the lookup, and a result of 1 stops the save on both
                ' branches; only this branch shows a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                ElseIf objCdatos.Actualizar(U, 4) = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If
                If objCdatos.Guardar(InsertarEstructura, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached only after a successful save. Validation and save failures exit and
            ' exceptions skip it, so the form stays open for correction.
            Me.Dispose()
        Catch ex As Exception
            ' Any exception from the lookup or the save is only shown, and the form is not
            ' disposed.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form without saving anything.
        Me.Dispose()
    End Sub

    Private Sub frmAddVendedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' NuevoModifica must be set before the form loads: "N" generates a new code, "E" loads an
        ' existing record, and any other value leaves the code box empty and editable.
        If m_NuevoModifica = "N" Then
            txtCodigo.Enabled = False
            Dim SqlCodigo As String
            ' The code is treated as a number here, so if the highest code is 7 the query returns
            ' 8.
            SqlCodigo = "SELECT MAX(VEN_VENDEDOR)+1 FROM VEN_VENDEDORES "
            ' Pads to two digits, so a generated "8" becomes "08" and "15" stays "15".
            txtCodigo.Text = ProxConsecutivo.generarCOD(SqlCodigo).PadLeft(2, "0"c)
            ' The date picker is filled for display only; neither save statement reads it.
            dtpFecha.Text = Now
        ElseIf m_NuevoModifica = "E" Then
            ' In edit mode the code comes from ModificaNro and is locked, so the save later finds
            ' the row and updates it.
            Me.txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
        txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Fills the form from the row whose code is in txtCodigo, only when exactly one row matches;
    ''' otherwise the fields keep their current values.
    ''' </summary>
    Private Sub LoadDatos()
        Dim Consulta As String
        Dim ds As New DataSet
        Dim estado As Double
        Try
            Consulta = "SELECT * FROM  VEN_VENDEDORES" & _
            " WHERE VEN_VENDEDOR='" & SqlTexto(txtCodigo.Text.Trim) & "'"
            ds = New DataSet
            ds = objCdatos.Consultar(Consulta, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(ds.Tables(0).Rows(0)("VEN_VENDEDOR"), "")
                txtNombre.Text = NSV(ds.Tables(0).Rows(0)("VEN_NOMBRE"), "")
                estado = NZ(ds.Tables(0).Rows(0)("VEN_BLOQUEADO"), 0)
                ' Only 0 and 1 change the checkbox; any other stored value leaves it as it was.
                If estado = 0 Then
                    chkActivo.Checked = False
                ElseIf estado = 1 Then
                    chkActivo.Checked = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

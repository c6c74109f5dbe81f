' A form that creates or edits one TIP_TALLA row holding a numeric code and a name. On load,
' NuevoModifica picks the mode: "N" proposes the next free code, and "E" shows the code from
' ModificaNro and fills the name from the database. Saving looks up the code, then runs an UPDATE
' if the row exists and an INSERT if not. Both go through clsAltasBajas, with the code rendered by
' CodigoLiteral and quotes doubled in text values.
Imports Controles
Imports Cdatos
Imports clsOtros
Imports System.Data.OracleClient

Public Class frmAddTalla
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' The caller sets this before showing the form; it is read only in the Load handler.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Public m_ModificaNro As String = ""
    ''' <summary>
    ''' Used only in edit mode, as the code of the row to load; it must parse as a number or the
    ''' save and the load both fail.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim Resultado As Integer = 0
        Dim ds As New DataSet
        Dim Seccion, SeccionU, SeccionV As String
        Try
        ' If the code is not numeric, this throws before any SQL runs, and the Catch shows the
        ' message while the form stays open.
        Dim Codigo As String = CodigoLiteral()
        SeccionU = "UPDATE TIP_TALLA SET TAL_NOMBRE='" & txtNombre.Text.Replace("'", "''") & _
                       "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario.Replace("'", "''") & "' " & _
                       "WHERE TAL_CODIGO=" & Codigo & ""

        SeccionV = "INSERT " & _
                       "INTO TIP_TALLA ( TAL_CODIGO, " & _
                       "TAL_NOMBRE, " & _
                       "USR_FECHA_INCLUSION," & _
                       "USR_USUARIO_INCLUSION " & _
                       ") " & _
                       "VALUES (" & Codigo & "," & _
                       "'" & txtNombre.Text.Trim.Replace("'", "''") & "'," & _
                       "SYSDATE," & _
                       "'" & m_ConeccionNet.CodigoUsuario.Replace("'", "''") & "')"
        Seccion = "SELECT TAL_CODIGO FROM TIP_TALLA " & _
                        "WHERE TAL_CODIGO=" & Codigo & ""

            ds = objCdatos.Consultar(Seccion, 4)
            ' Exactly one matching row means an edit; zero rows send the save down the insert
            ' path.
            If ds.Tables(0).Rows.Count = 1 Then
                ' Validation runs only after the existence check, so a lookup query is issued even
                ' when required fields are empty.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    Resultado = objCdatos.Actualizar(SeccionU, 4)
                    If Resultado = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If

            Else
                ' On the insert path, failed validation returns without a message of its own.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    Resultado = objCdatos.Guardar(SeccionV, 4)
                    If Resultado = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If

            End If
            ' Reached only after a successful save; a failed one keeps the form open.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes without saving anything.
        Me.Dispose()

    End Sub

    Private Sub frmAddTalla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than "N" or "E" leaves the code box empty and editable.
        If m_NuevoModifica = "N" Then
            Dim Seccion As String
            ' The proposed code is one above the highest stored code, read when the form opens.
            Seccion = "SELECT MAX(TAL_CODIGO)+1 FROM TIP_TALLA "
            txtCodigo.Text = ProxConsecutivo.generarCOD(Seccion)
            txtCodigo.Enabled = False
            Me.dtpFecha.Text = CStr(Date.Now)

        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub
    Private Sub LoadDatos()
        Dim ds As New DataSet

        Try
            Dim SeccionCuerpo As String
            SeccionCuerpo = "SELECT * FROM  TIP_TALLA " & _
            "WHERE TAL_CODIGO=" & CodigoLiteral() & ""

            ds = New DataSet
            ds = objCdatos.Consultar(SeccionCuerpo, 4)
            ' When no row matches, the fields keep whatever they already held.
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(ds.Tables(0).Rows(0).Item("TAL_CODIGO"), "")
                txtNombre.Text = NSV(ds.Tables(0).Rows(0).Item("TAL_NOMBRE"), "")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Function CodigoLiteral() As String
        ' NumberStyles.Number allows surrounding spaces, a sign and thousands separators, so "
        ' 1,234.50 " becomes 1234.50 and renders as "1234.50". The invariant culture keeps a
        ' period as the decimal mark on any machine locale.
        Dim Valor As Decimal = Decimal.Parse(txtCodigo.Text.Trim, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture)
        Return Valor.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

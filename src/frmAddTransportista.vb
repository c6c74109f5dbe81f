' Lets the user create or edit one carrier record in TRA_TRANSPORTISTAS for the current company.
' The caller sets NuevoModifica, and ModificaNro for edits, before the form loads. Load then
' either proposes the next code or fills the fields from the stored row. On save, both an UPDATE
' and an INSERT are built from the same text boxes, and a lookup by company and code picks which
' one runs after the mandatory-field check. A successful save disposes the form; failures keep it
' open.
Imports Cdatos.clsDatosCliente
Imports System.Data.OracleClient
Public Class frmAddTransportista
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read only in the Load handler: "N" proposes a new code and "E" loads an existing row. Any
    ''' other value leaves the code box empty and enabled.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    ''' <summary>
    ''' Public, so callers can assign it directly and bypass the property; both share this storage.
    ''' </summary>
    Public m_NuevoModifica As String = ""


    ''' <summary>
    ''' Only used in "E" mode, as the code whose row is loaded.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    Public m_ModificaNro As String = ""

    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btnGuardar_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles btnGuardar.Click

        Dim Sql, SQLIn, SQLQ As String
        Dim ds As New DataSet

        ' Touches only the modification columns, stamping SYSDATE and the current user; the
        ' inclusion columns keep their original values.
        SQLQ = "UPDATE TRA_TRANSPORTISTAS SET " & _
            "TRA_NOMBRE='" & EscaparSql(txtNombre.Text.Trim) & "'," & _
            "TRA_BREVETE='" & EscaparSql(txtBrevete.Text.Trim) & "'," & _
            "TRA_RUC_EMPRESA='" & EscaparSql(txtRUCEmp.Text.Trim) & "'," & _
            "TRA_NOMBRE_EMPRESA='" & EscaparSql(txtNombreEmp.Text.Trim) & "'," & _
            "TRA_CONSTANCIA='" & EscaparSql(txtConstancia.Text.Trim) & "',USR_FECHA_MODIFICACION=SYSDATE," & _
            "USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'," & _
            "TRA_NUMERO_PLACA='" & EscaparSql(txtPlaca.Text.Trim) & "'" & _
            " WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'" & _
            " AND TRA_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "'"

        ' Built alongside the UPDATE even though only one of the two statements runs.
        SQLIn = "INSERT INTO TRA_TRANSPORTISTAS (" & _
            " CIA_CODIGO, TRA_CODIGO, TRA_NOMBRE,TRA_BREVETE,TRA_RUC_EMPRESA, " & _
            "TRA_NOMBRE_EMPRESA,TRA_CONSTANCIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION,TRA_NUMERO_PLACA )" & _
            " VALUES (" & _
            "'" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'," & _
            "'" & EscaparSql(txtCodigo.Text.Trim) & "'," & _
            "'" & EscaparSql(txtNombre.Text.Trim) & "'," & _
            "'" & EscaparSql(txtBrevete.Text.Trim) & "'," & _
            "'" & EscaparSql(txtRUCEmp.Text.Trim) & "'," & _
            "'" & EscaparSql(txtNombreEmp.Text.Trim) & "'," & _
            "'" & EscaparSql(txtConstancia.Text.Trim) & "'," & _
            "SYSDATE," & _
            "'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'," & _
            "'" & EscaparSql(txtPlaca.Text.Trim) & "')"

        ' Whether the code already exists decides the action, not the mode the form was opened in.
        ' A new record whose code already exists is therefore updated rather than inserted.
        Sql = "SELECT TRA_CODIGO FROM TRA_TRANSPORTISTAS WHERE " & _
            "CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & _
            "TRA_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "'"

        Try
            ds = objCdatos.Consultar(Sql, 4)
            ' Exactly one row means update; zero rows, or more than one, fall through to the
            ' insert branch.
            If ds.Tables(0).Rows.Count = 1 Then
                ' A return of 1 means a required field is missing; the form stays open so the user
                ' can fix it.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Only a return of 1 counts as success; any other value reports an error and
                    ' keeps the form open.
                    If objCdatos.Actualizar(SQLQ, 4) = 1 Then
                        Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub

                    End If
                End If

            Else
                ' Unlike the update path, failed validation here exits without showing a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else

                    If objCdatos.Guardar(SQLIn, 4) = 1 Then
                        Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub

                    End If
                End If

            End If
            ' Reached only after a successful save; a failed validation or save exits earlier and
            ' keeps the form open.
            Me.Dispose()
        Catch ex As Exception
            ' Errors from the lookup or the save are only shown; the form is not disposed.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnSalir_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddTransportista_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        If m_NuevoModifica = "N" Then
            Dim m_CadenaSql As String
            ' Asks the database for the highest code plus one within this company.
            m_CadenaSql = "SELECT MAX(TRA_CODIGO)+1 FROM TRA_TRANSPORTISTAS" & _
            " WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"

            ' The result is prefixed with "00", so if generarCOD returns "13" the box shows
            ' "0013". The box is disabled so the user cannot change the key.
            txtCodigo.Text = "00" & ProxConsecutivo.generarCOD(m_CadenaSql)
            txtCodigo.Enabled = False

            ' Only new records get the current date and time in the date picker.
            dtpFecha.Text = CStr(System.DateTime.Now)

        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            ' Must run after the code box is set, because LoadDatos queries by its contents.
            LoadDatos()
        End If

        txtNombre.Focus()


    End Sub

    ''' <summary>
    ''' Fills the text boxes from the row matching the current company and code, with NSV turning
    ''' nulls into "". If no single row matches, the fields are left as they were.
    ''' </summary>
    Private Sub LoadDatos()

        Dim ds As New DataSet
        Dim Sql As String
        Try
            Sql = "SELECT * FROM TRA_TRANSPORTISTAS " & _
                 "WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & _
                 "TRA_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "'"
            ds = New DataSet
            ds = objCdatos.Consultar(Sql, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Replaces the code box with the stored value, so its formatting follows the
                ' database.
                txtCodigo.Text = NSV(ds.Tables(0).Rows(0)("TRA_CODIGO"), "")
                txtNombre.Text = NSV(ds.Tables(0).Rows(0)("TRA_NOMBRE"), "")
                txtBrevete.Text = NSV(ds.Tables(0).Rows(0)("TRA_BREVETE"), "")
                txtRUCEmp.Text = NSV(ds.Tables(0).Rows(0)("TRA_RUC_EMPRESA"), "")
                txtNombreEmp.Text = NSV(ds.Tables(0).Rows(0)("TRA_NOMBRE_EMPRESA"), "")
                txtConstancia.Text = NSV(ds.Tables(0).Rows(0)("TRA_CONSTANCIA"), "")
                txtPlaca.Text = NSV(ds.Tables(0).Rows(0)("TRA_NUMERO_PLACA"), "")
            End If

        Catch ex As Exception
            ' A failed query is reported but does not close the form, so the user sees empty or
            ' partial fields.
            MsgBox(ex.Message)
        End Try

    End Sub


End Class

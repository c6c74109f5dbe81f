' A dialog for adding or editing one delivery address of a client in CLI_DIRECCIONES, keyed by
' company, client code and an address number. The caller sets NuevoModifica, ModificaNro,
' NombreCliente and DireccionCliente before showing the form, because Load reads them. In mode
' "N", Load proposes the next address number. In mode "E", it reloads the stored row. In either
' mode the grid lists every address of the client. Saving checks whether the key already exists
' and then runs the prepared UPDATE or INSERT, closing the form only on success.
Option Explicit On
Imports clsLogin.clsLogin
Imports Cdatos.ClsDatos
Imports Controles
Imports DevExpress.XtraEditors
Imports Cdatos.clsForms
Imports Cdatos.ClsProxConsecutivo
Imports clsOtros.ClassOtros


Public Class frmAddClientesDireDespacho
    Inherits DevExpress.XtraEditors.XtraForm
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New clsValidaObligatorio
    Private objCdatos As New Cdatos.clsAltasBajas


    ''' <summary>
    ''' Load acts only on "N" (new) and "E" (edit); any other value skips both branches and just
    ''' fills the grid.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Public m_NuevoModifica As String = ""

    ''' <summary>
    ''' Holds the client code that Load copies into txtCodigoCliente, not an address number.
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

    Public Property NombreCliente() As String
        Get
            Return m_NombreCliente
        End Get
        Set(ByVal Value As String)
            m_NombreCliente = Value
        End Set
    End Property
    Public m_NombreCliente As String = ""

    ''' <summary>
    ''' Copied into txtDireccion when chkUtilizaOficina becomes checked.
    ''' </summary>
    Public Property DireccionCliente() As String
        Get
            Return m_DireccionCliente
        End Get
        Set(ByVal Value As String)
            m_DireccionCliente = Value
        End Set
    End Property
    Public m_DireccionCliente As String = ""


    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, e.g. it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Parses with invariant culture and writes it back the same way, e.g. "1,234.5" becomes
    ''' 1234.5. Empty or non-numeric input throws, and the caller's Catch reports it.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        Dim numero As Decimal = Decimal.Parse(valor.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture)
        Return numero.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function


    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim x As Integer = 0
        Dim sql, sql2, sql3 As String
        Dim ds As New DataSet

        Try
        ' All three statements are built before the existence check, so a bad address number fails
        ' here before any query runs.
        sql2 = "UPDATE CLI_DIRECCIONES SET CLI_DIRECCION='" & SqlTexto(txtDireccion.Text.Trim) & "',CLI_H_ATENCION='" _
           & SqlTexto(txtHoraAtencion.Text.Trim) & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" _
           & m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" _
           & m_CompaniaNet.Codigo & "' AND CLI_CODIGO='" _
           & SqlTexto(txtCodigoCliente.Text.Trim) & "' AND CLI_CODIGO_DIRECCION=" & SqlNumero(txtCodigo.Text)


        sql = "INSERT INTO CLI_DIRECCIONES ( CIA_CODIGO, CLI_CODIGO, CLI_H_ATENCION,CLI_CODIGO_DIRECCION," _
            & "CLI_DIRECCION, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES ('" _
            & m_CompaniaNet.Codigo & "','" & SqlTexto(txtCodigoCliente.Text.Trim) & "','" & SqlTexto(txtHoraAtencion.Text.Trim) & "'," _
            & SqlNumero(CStr(NZ(txtCodigo.Text, 0))) & ",'" & SqlTexto(txtDireccion.Text.Trim) & "',SYSDATE,'" _
            & m_ConeccionNet.CodigoUsuario & "')"


        ' An existing row with this key decides between UPDATE and INSERT.
        sql3 = "SELECT CLI_CODIGO FROM CLI_DIRECCIONES WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CODIGO='" & SqlTexto(txtCodigoCliente.Text.Trim()) & "' AND CLI_CODIGO_DIRECCION=" & SqlNumero(txtCodigo.Text)

            ds = objCdatos.Consultar(sql3, 4)
            ' Only exactly one row takes the update path; any other count falls through to the
            ' insert.
            If ds.Tables(0).Rows.Count = 1 Then
                ' A result of 1 from the required-field check blocks the save. Here the user gets
                ' a message, while the insert path returns silently.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Only a return of 1 counts as success; anything else keeps the form open with
                    ' an error message.
                    x = objCdatos.Actualizar(sql2, 4)
                    If x = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")

                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                x = objCdatos.Guardar(sql, 4)
                If x = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")

                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached only after a successful save; a failed validation or save returns early
            ' and keeps the dialog open.
            Me.Dispose()
        Catch ex As Exception

            ' Any exception, including a parse failure in SqlNumero, is shown and leaves the
            ' dialog open.
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub


    Private Sub frmAddClientesDireDespacho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If m_NuevoModifica = "N" Then
            ' The numbering is per company, not per client. If the highest number for the company
            ' is 7, the proposal is 8.
            Dim sql As String = "SELECT MAX(CLI_CODIGO_DIRECCION)+1 FROM CLI_DIRECCIONES " _
            & "WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            txtCodigoCliente.Text = ModificaNro
            txtNombre.Text = NombreCliente
            txtCodigo.Text = ProxConsecutivo.generarCOD(sql)
            txtDireccion.Focus()
            ' The current date and time reach the picker through its Text property.
            dtpFecha.Text = Date.Now
            ' The proposed number is locked so the user cannot pick a clashing key.
            txtCodigo.Enabled = False
        ElseIf m_NuevoModifica = "E" Then

            txtCodigoCliente.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
        LoadDetalle()

    End Sub


    Private Sub LoadDatos()
        Dim ds As New DataSet
        Dim sql As String
        Try
            ' The join matches A.CLI_CODIGO to B.CLI_CLIENTE, so the client name comes from
            ' CLI_CLIENTES. The key uses whatever txtCodigo holds at this point.
            sql = "SELECT * FROM  CLI_DIRECCIONES A INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CLI_CODIGO=B.CLI_CLIENTE WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "'" _
                & " AND CLI_CODIGO='" & SqlTexto(txtCodigoCliente.Text.Trim) & "'" _
                & " AND CLI_CODIGO_DIRECCION=" & SqlNumero(txtCodigo.Text)
            ds = New DataSet
            ds = objCdatos.Consultar(sql, 4)
            ' Fields are filled only when exactly one row matches; otherwise they keep their
            ' current text.
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodigoCliente.Text = NSV(ds.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
                txtNombre.Text = NSV(ds.Tables(0).Rows(0).Item("CLI_NOMBRE"), "")
                txtDireccion.Text = NSV(ds.Tables(0).Rows(0).Item("CLI_DIRECCION"), "")
                txtHoraAtencion.Text = NSV(ds.Tables(0).Rows(0).Item("CLI_H_ATENCION"), "")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub LoadDetalle()
        Dim ds As New DataSet
        Dim sql As String
        Try
            ' Runs after either mode and lists all of the client's addresses, whatever the address
            ' number.
            sql = "SELECT * FROM  CLI_DIRECCIONES WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'" _
                    & " AND CLI_CODIGO='" & SqlTexto(txtCodigoCliente.Text.Trim) & "'"
            ds = New DataSet
            ds = objCdatos.Consultar(sql, 4)
            ' The grid is bound to the first result table, so it shows the columns of
            ' CLI_DIRECCIONES as returned.
            grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub chkUtilizaOficina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilizaOficina.CheckedChanged
        ' The indeterminate state matches neither case and leaves the address unchanged.
        Select Case chkUtilizaOficina.CheckState
            Case CheckState.Unchecked
                txtDireccion.Text = ""
            Case CheckState.Checked
                txtDireccion.Text = DireccionCliente
        End Select
    End Sub
End Class

Imports System.Data.OracleClient
Imports clsOtros

''' <summary>
''' Ingreso al sistema: valida usuario y clave en USR_USUARIOS, guarda el usuario en
''' ClassOtros.m_ConeccionNet y abre el formulario recibido. Al cerrarse ese formulario se cierra
''' este, que es el formulario principal de la aplicacion.
''' </summary>
Public Class frmLogin
    Inherits Form

    ''' <summary>
    ''' This is the form opened after a successful login. Closing it or disposing it closes the
    ''' login form as well.
    ''' </summary>
    Private m_Formulario As Form

    Private lblUsuario As New Label
    Private txtUsuario As New TextBox
    Private lblClave As New Label
    Private txtClave As New TextBox
    Private lblMensaje As New Label
    Private btnAceptar As New Button
    Private btnCancelar As New Button

    ''' <summary>
    ''' Only Formulario is kept. It is not shown until the user and key have been checked.
    ''' </summary>
    Public Sub New(ByVal Sistema As Integer, ByVal Modulo As Integer, ByVal Formulario As Form)
        m_Formulario = Formulario

        Me.Text = "Ingreso al Sistema"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(300, 150)

        lblUsuario.Text = "Usuario"
        lblUsuario.SetBounds(15, 18, 80, 20)
        txtUsuario.Name = "txtUsuario"
        ' The user code is typed in upper case before it is sent as the query parameter.
        txtUsuario.CharacterCasing = CharacterCasing.Upper
        txtUsuario.SetBounds(100, 15, 180, 20)
        lblClave.Text = "Clave"
        lblClave.SetBounds(15, 48, 80, 20)
        txtClave.Name = "txtClave"
        'Las claves se escriben en mayusculas, como en frmCambiarClave del programa
        txtClave.CharacterCasing = CharacterCasing.Upper
        ' The key is masked, and the comparison below uses the upper-cased text exactly as typed.
        txtClave.PasswordChar = "*"c
        txtClave.SetBounds(100, 45, 180, 20)
        lblMensaje.Name = "lblMensaje"
        lblMensaje.ForeColor = Color.Red
        lblMensaje.SetBounds(15, 75, 270, 20)
        btnAceptar.Name = "btnAceptar"
        btnAceptar.Text = "Aceptar"
        btnAceptar.SetBounds(100, 110, 85, 26)
        btnCancelar.Name = "btnCancelar"
        btnCancelar.Text = "Cancelar"
        btnCancelar.SetBounds(195, 110, 85, 26)

        Me.Controls.AddRange(New Control() {lblUsuario, txtUsuario, lblClave, txtClave, lblMensaje, btnAceptar, btnCancelar})
        ' Enter submits the login and Escape closes the form.
        Me.AcceptButton = btnAceptar
        Me.CancelButton = btnCancelar

        AddHandler btnAceptar.Click, AddressOf btnAceptar_Click
        AddHandler btnCancelar.Click, AddressOf btnCancelar_Click
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ds As New DataSet
        Try
            Using cnn As New OracleConnection(New Cdatos.CDatos().cadenaconexion())
                ' The user code is passed as the bound parameter :USR_CODIGO rather than written
                ' into the SQL text.
                Dim cmd As New OracleCommand("SELECT USR_CODIGO, USR_NOMBRE, USR_CLAVE FROM USR_USUARIOS WHERE USR_CODIGO = :USR_CODIGO", cnn)
                cmd.Parameters.AddWithValue("USR_CODIGO", txtUsuario.Text.Trim)
                Dim da As New OracleDataAdapter(cmd)
                da.Fill(ds)
            End Using
        Catch ex As Exception
            ' A connection or query error is shown on the form and the form stays open for another
            ' try.
            lblMensaje.Text = ex.Message
            Exit Sub
        End Try

        If ds.Tables(0).Rows.Count = 0 Then
            lblMensaje.Text = "El usuario no existe"
            txtUsuario.Focus()
            Exit Sub
        End If
        Dim Fila As DataRow = ds.Tables(0).Rows(0)
        ' This is an exact string comparison, so a key stored in lower case can never match the
        ' upper-cased input.
        If Fila("USR_CLAVE").ToString <> txtClave.Text Then
            lblMensaje.Text = "Clave incorrecta"
            txtClave.Text = ""
            txtClave.Focus()
            Exit Sub
        End If

        ' The session data is filled in before Show, so the opened form can already read the user
        ' during its Load.
        ClassOtros.m_ConeccionNet.CodigoUsuario = Fila("USR_CODIGO").ToString
        ClassOtros.m_ConeccionNet.NombreUsuario = Fila("USR_NOMBRE").ToString
        lblMensaje.Text = ""
        ' The login form is hidden rather than closed because it is the application's main form,
        ' and closing it would end the program.
        Me.Hide()
        ' Both events are handled. A form that disposes itself without raising FormClosed still
        ' closes the login form.
        AddHandler m_Formulario.FormClosed, AddressOf Formulario_Cerrado
        AddHandler m_Formulario.Disposed, AddressOf Formulario_Cerrado
        Try
            ' Show raises the form's Load event. If the form disposes itself there, Show throws
            ' and the exception is caught, because the Disposed handler has already closed this
            ' form.
            m_Formulario.Show()
        Catch ex As ObjectDisposedException When m_Formulario.IsDisposed
            'El formulario se descarto al cargar (por ejemplo, sin compania elegida)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Formulario_Cerrado(ByVal sender As Object, ByVal e As EventArgs)
        ' Both events can fire for the same form, so the IsDisposed check avoids acting on a form
        ' that is already gone.
        If Not Me.IsDisposed Then Me.Close()
    End Sub

End Class

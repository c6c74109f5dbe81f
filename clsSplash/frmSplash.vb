''' <summary>
''' Pantalla de presentacion que se ve mientras arranca el programa.
''' </summary>
Public Class frmSplash
    Inherits Form

    Private lblTitulo As New Label
    Private lblVersion As New Label

    Public Sub New()
        ' The splash has no border and does not appear in the taskbar.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.BackColor = Color.SteelBlue
        Me.Size = New Size(420, 200)

        lblTitulo.Dock = DockStyle.Fill
        lblTitulo.TextAlign = ContentAlignment.MiddleCenter
        lblTitulo.ForeColor = Color.White
        lblTitulo.Font = New Font(Me.Font.FontFamily, 16, FontStyle.Bold)

        lblVersion.Dock = DockStyle.Bottom
        lblVersion.Height = 30
        lblVersion.TextAlign = ContentAlignment.MiddleCenter
        lblVersion.ForeColor = Color.White

        ' The version label is added last, so it docks first at the bottom and the title fills the
        ' space above it.
        Me.Controls.Add(lblTitulo)
        Me.Controls.Add(lblVersion)
    End Sub

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Both texts come from the running application's product name and version when the form
        ' loads.
        lblTitulo.Text = Application.ProductName
        lblVersion.Text = "Version " & Application.ProductVersion
    End Sub

End Class

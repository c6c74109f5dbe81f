' Ribbon button handlers that open list screens inside the main MDI window. Each handler builds a
' new list form, titles it with its button's caption, makes it an MDI child filling the parent's
' client area and shows it; the four handlers follow the same steps and share no state.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports System.Data.OracleClient

Partial Public Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub btnComprension_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprension.ItemClick
        Dim f As Form = Nothing
        ' A new instance is made on every click, so clicking twice opens two separate windows.
        f = New frmListTipoComprension
        If f Is Nothing Then Exit Sub
        f.Text = Me.btnComprension.Caption
        ' The parent is set before Show so the form first appears inside the main window; Dock
        ' Fill then stretches it over the MDI client area.
        f.MdiParent = Me
        f.AutoSize = True
        f.Dock = DockStyle.Fill
        f.Show()
    End Sub

    Private Sub btnGastos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGastos.ItemClick
        Dim f As Form = Nothing
        f = New frmListGastos
        If f Is Nothing Then Exit Sub
        f.Text = Me.btnGastos.Caption
        f.MdiParent = Me
        f.AutoSize = True
        f.Dock = DockStyle.Fill
        f.Show()
    End Sub

    Private Sub btnTipoDocumento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoDocumento.ItemClick
        Dim f As Form = Nothing
        f = New frmListTipoDocumento
        If f Is Nothing Then Exit Sub
        f.Text = Me.btnTipoDocumento.Caption
        f.MdiParent = Me
        f.AutoSize = True
        f.Dock = DockStyle.Fill
        f.Show()
    End Sub

    ''' <summary>
    ''' Same sequence as the handlers above, for the proforma list.
    ''' </summary>
    Private Sub btnProforma_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProforma.ItemClick
        Dim f As Form = Nothing
        f = New frmListProforma
        If f Is Nothing Then Exit Sub
        f.Text = Me.btnProforma.Caption
        f.MdiParent = Me
        f.AutoSize = True
        f.Dock = DockStyle.Fill
        f.Show()
    End Sub

End Class

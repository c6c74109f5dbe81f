' Stand-in for the DevExpress WinForms tabbed MDI manager (namespace DevExpress.XtraTabbedMdi), written for
' PRDORDENTRABAJO from how the program calls it. The MDI children are shown as plain MDI windows of MdiParent;
' the tab header settings are kept but not drawn.
Imports System.ComponentModel
Imports DevExpress.XtraTab

Namespace DevExpress.XtraTabbedMdi

    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private _mdiParent As Form

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
        Public Property HeaderButtons As TabButtons
        Public Property HeaderButtonsShowMode As TabButtonShowMode

        Public Property MdiParent As Form
            Get
                Return _mdiParent
            End Get
            Set(value As Form)
                _mdiParent = value
                If value IsNot Nothing Then value.IsMdiContainer = True
                If value IsNot Nothing Then AddHandler value.MdiChildActivate, AddressOf Hija_Activada
            End Set
        End Property

        ''' <summary>A tab page holds its child at the whole area: a docked MDI window would resize against the MDI area without end under Mono.</summary>
        Private Sub Hija_Activada(sender As Object, e As EventArgs)
            Dim hija = _mdiParent.ActiveMdiChild
            If hija Is Nothing OrElse hija.Dock = DockStyle.None Then Return
            hija.Dock = DockStyle.None
            hija.WindowState = FormWindowState.Maximized
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

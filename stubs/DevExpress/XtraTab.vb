' Stand-in for the DevExpress WinForms control suite (namespace DevExpress.XtraTab), written for PRDORDENTRABAJO
' from how the program calls it: a plain TabControl with TabPages.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    <Flags>
    Public Enum TabButtons
        None = 0
        Prev = 1
        [Next] = 2
        Close = 4
        [Default] = 8
    End Enum

    Public Enum TabButtonShowMode
        [Default]
        Always
        WhenNeeded
        Never
    End Enum

    Public Enum ClosePageButtonShowMode
        [Default]
        InActiveTabPageHeader
        InAllTabPageHeaders
        InTabControlHeader
    End Enum

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    ''' <summary>
    ''' Pages are drawn by the standard TabControl, so DevExpress skins and header buttons never
    ''' appear.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

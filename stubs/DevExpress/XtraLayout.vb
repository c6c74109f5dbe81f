' Stand-in for the DevExpress WinForms control suite (namespace DevExpress.XtraLayout), written for PRDORDENTRABAJO
' from how the program calls it. The layout control is a panel: its controls keep the places the designers give
' them; the layout items are kept and not used for placing.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Left, Right, Top, Bottom As Integer

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Class LayoutAppearance
        ''' <summary>
        ''' These appearances are kept but never applied, so disabled items show as plain disabled
        ''' WinForms controls, whereas DevExpress paints disabled layout items and group captions
        ''' with them.
        ''' </summary>
        Public ReadOnly Property DisabledLayoutItem As New AppearanceObject
        Public ReadOnly Property DisabledLayoutGroupCaption As New AppearanceObject
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New LayoutAppearance
        Public Property Root As LayoutControlGroup

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations = Locations.Default
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.NotifyingCollection(Of BaseLayoutItem)
        Public Property Spacing As DevExpress.XtraLayout.Utils.Padding
    End Class

End Namespace

' Stand-in for the DevExpress WinForms navigation bar (namespace DevExpress.XtraNavBar), written for PRDORDENTRABAJO
' from how the program calls it. The bar is a vertical ToolStrip: a bold label per visible group followed by one
' button per link; clicking a button raises the control's LinkClicked with that link. Images and styles are kept
' but not drawn.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default]
        LargeIconsList
        LargeIconsText
        SmallIconsList
        SmallIconsText
    End Enum

    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Inherits Component

        Private _caption As String = ""

        Public Property Name As String = ""
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each b In botones
                    b.Text = value
                Next
            End Set
        End Property

        ''' <summary>The buttons that show this item's links.</summary>
        Friend ReadOnly botones As New List(Of ToolStripButton)
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavBarItem

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    Public Class NavBarItemLinkCollection
        Inherits Collection(Of NavBarItemLink)

        Friend Property Grupo As NavBarGroup

        Public Sub AddRange(links As NavBarItemLink())
            For Each l In links
                Add(l)
            Next
        End Sub

        ''' <summary>
        ''' Only insertion triggers a rebuild here, so removing or clearing links leaves the shown
        ''' buttons as they were until some later rebuild, whereas DevExpress updates the bar when
        ''' links are removed.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            Grupo?.Cambio()
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component

        Private _caption As String = ""
        Private _visible As Boolean = True

        Public Sub New()
            ItemLinks.Grupo = Me
        End Sub

        Public Property Name As String = ""
        ''' <summary>
        ''' Expanded is stored but never read, so every visible group's links stay listed, whereas
        ''' in DevExpress a collapsed group hides its links.
        ''' </summary>
        Public Property Expanded As Boolean
        Public Property GroupStyle As NavBarGroupStyle = NavBarGroupStyle.Default
        Public Property SmallImageIndex As Integer = -1
        Public ReadOnly Property ItemLinks As New NavBarItemLinkCollection

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Cambio()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Cambio()
            End Set
        End Property

        Friend Property Control As NavBarControl

        Friend Sub Cambio()
            Control?.Reconstruir()
        End Sub
    End Class

    Public Class NavBarGroupCollection
        Inherits Collection(Of NavBarGroup)

        Friend Property Control As NavBarControl

        Public Sub AddRange(groups As NavBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        ''' <summary>
        ''' As with links, removing groups does not rebuild the bar in this stub.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.Control = Control
            Control?.Reconstruir()
        End Sub
    End Class

    Public Class NavBarItemCollection
        Inherits Collection(Of NavBarItem)

        Public Sub AddRange(items As NavBarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    Namespace ViewInfo
        ''' <summary>Names the skin the bar is painted with; the stand-in paints one plain style.</summary>
        Public Class SkinExplorerBarViewInfoRegistrator
        End Class
    End Namespace

    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly barra As New ToolStrip
        Private enInicio As Boolean

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub New()
            Groups.Control = Me
            barra.Dock = DockStyle.Fill
            barra.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
            barra.GripStyle = ToolStripGripStyle.Hidden
            barra.CanOverflow = False
            Controls.Add(barra)
        End Sub

        ''' <summary>
        ''' Setting ActiveGroup changes nothing on screen here, unlike DevExpress, where it selects
        ''' the active group.
        ''' </summary>
        Public Property ActiveGroup As NavBarGroup
        Public Property ContentButtonHint As String
        Public ReadOnly Property Groups As New NavBarGroupCollection
        Public ReadOnly Property Items As New NavBarItemCollection
        Public Property LargeImages As Object
        Public Property SmallImages As Object
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane
        Public Property View As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            enInicio = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            enInicio = False
            Reconstruir()
        End Sub

        ''' <summary>Lays out one label per visible group and one button per link under it.</summary>
        Friend Sub Reconstruir()
            If enInicio Then Return
            For Each it As ToolStripItem In barra.Items
                Dim item = TryCast(it.Tag, NavBarItemLink)
                If item IsNot Nothing Then item.Item.botones.Remove(DirectCast(it, ToolStripButton))
            Next
            barra.Items.Clear()
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim titulo As New ToolStripLabel(g.Caption)
                titulo.Font = New Font(barra.Font, FontStyle.Bold)
                barra.Items.Add(titulo)
                For Each l In g.ItemLinks
                    Dim b As New ToolStripButton(l.Caption)
                    b.Tag = l
                    b.DisplayStyle = ToolStripItemDisplayStyle.Text
                    b.TextAlign = ContentAlignment.MiddleLeft
                    AddHandler b.Click, AddressOf Boton_Click
                    l.Item.botones.Add(b)
                    barra.Items.Add(b)
                Next
            Next
        End Sub

        Private Sub Boton_Click(sender As Object, e As EventArgs)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(DirectCast(DirectCast(sender, ToolStripItem).Tag, NavBarItemLink)))
        End Sub
    End Class

End Namespace

' Stand-in for the DevExpress WinForms ribbon (namespace DevExpress.XtraBars.Ribbon), written for PRDORDENTRABAJO
' from how the program calls it. The ribbon is a panel on top of the form: a strip with the application menu and
' the quick-access toolbar, and a tab per page whose strip shows the page's groups and their items. The status bar
' is a StatusStrip. Images and skins are kept but not drawn.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Class RibbonForm
        Inherits Form

        ''' <summary>
        ''' Only stored here, whereas DevExpress joins the assigned ribbon to the form's title bar;
        ''' in this stub the form is unchanged and the ribbon shows only once it is added to the
        ''' form's Controls.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Private _text As String = ""

        Public Sub New()
            ItemLinks.Cambio = Sub() Page?.Cambio()
        End Sub

        Public Property Name As String = ""
        Public Property ShowCaptionButton As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Page?.Cambio()
            End Set
        End Property

        Friend Property Page As RibbonPage
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)

        Friend Property Page As RibbonPage

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = Page
            Page.Cambio()
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component

        ''' <summary>The tab that shows this page and the strip on it.</summary>
        Friend ReadOnly Pestana As New TabPage
        Friend ReadOnly Barra As New ToolStrip

        Public Sub New()
            Groups.Page = Me
            Barra.Dock = DockStyle.Fill
            Barra.GripStyle = ToolStripGripStyle.Hidden
            Barra.LayoutStyle = ToolStripLayoutStyle.Flow
            Pestana.Controls.Add(Barra)
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Groups As New RibbonPageGroupCollection

        Public Property Text As String
            Get
                Return Pestana.Text
            End Get
            Set(value As String)
                Pestana.Text = value
            End Set
        End Property

        ''' <summary>Shows, for each group, its caption and then its items, groups parted by separators.</summary>
        Friend Sub Cambio()
            For Each v As ToolStripItem In Barra.Items
                BarItem.Soltar(v)
            Next
            Barra.Items.Clear()
            For Each g In Groups
                If Barra.Items.Count > 0 Then Barra.Items.Add(New ToolStripSeparator)
                ' Each group's caption goes before its items as a bold label, while DevExpress
                ' draws a group's caption beneath the group.
                If g.Text <> "" Then Barra.Items.Add(New ToolStripLabel(g.Text) With {.Font = New Font(Barra.Font, FontStyle.Bold)})
                For Each it In g.ItemLinks
                    Barra.Items.Add(it.CrearVista(False))
                Next
            Next
        End Sub
    End Class

    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)

        Friend Property Ribbon As RibbonControl

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            Ribbon.Pestanas.TabPages.Insert(index, item.Pestana)
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class ApplicationMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Ribbon As RibbonControl
        Public Property BottomPaneControlContainer As Control
        Public Property RightPaneControlContainer As Control
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonControl
        Inherits Panel

        Private ReadOnly cabecera As New ToolStrip
        Private ReadOnly botonMenu As New ToolStripDropDownButton("Menú")
        Private _menu As ApplicationMenu

        Friend ReadOnly Pestanas As New TabControl

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Items.Ribbon = Me
            Pages.Ribbon = Me
            Dock = DockStyle.Top
            ' The height stays at a fixed 148 pixels; the DevExpress ribbon sizes itself to its
            ' content.
            Height = 148
            cabecera.Dock = DockStyle.Top
            cabecera.GripStyle = ToolStripGripStyle.Hidden
            Pestanas.Dock = DockStyle.Fill
            Controls.Add(Pestanas)
            Controls.Add(cabecera)
            Pestanas.BringToFront()
            AddHandler botonMenu.DropDownOpening, Sub() LlenarMenu()
            Toolbar.ItemLinks.Cambio = AddressOf LlenarCabecera
            LlenarCabecera()
        End Sub

        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property StatusBar As RibbonStatusBar
        Public Property ApplicationIcon As Image
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property MaxItemId As Integer

        ''' <summary>The application menu shown by the strip's first button.</summary>
        Public Property ApplicationButtonDropDownControl As Object
            Get
                Return _menu
            End Get
            Set(value As Object)
                ' Any value that is not an ApplicationMenu becomes Nothing and leaves the menu
                ' button empty, although DevExpress also takes a PopupMenu here.
                _menu = TryCast(value, ApplicationMenu)
            End Set
        End Property

        Public Property SelectedPage As RibbonPage
            Get
                For Each p In Pages
                    If p.Pestana Is Pestanas.SelectedTab Then Return p
                Next
                Return Nothing
            End Get
            Set(value As RibbonPage)
                If value IsNot Nothing Then Pestanas.SelectedTab = value.Pestana
            End Set
        End Property

        Private Sub LlenarCabecera()
            For Each v As ToolStripItem In cabecera.Items
                BarItem.Soltar(v)
            Next
            cabecera.Items.Clear()
            cabecera.Items.Add(botonMenu)
            For Each it In Toolbar.ItemLinks
                cabecera.Items.Add(it.CrearVista(False))
            Next
            LlenarMenu()
        End Sub

        Private Sub LlenarMenu()
            For Each v As ToolStripItem In botonMenu.DropDownItems
                BarItem.Soltar(v)
            Next
            botonMenu.DropDownItems.Clear()
            If _menu Is Nothing Then Return
            For Each it In _menu.ItemLinks
                botonMenu.DropDownItems.Add(it.CrearVista(True))
            Next
        End Sub

        Friend Sub AlPulsar(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Sub New()
            ItemLinks.Cambio = AddressOf Llenar
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Private Sub Llenar()
            For Each v As ToolStripItem In Items
                BarItem.Soltar(v)
            Next
            Items.Clear()
            For Each it In ItemLinks
                Items.Add(it.CrearVista(False))
            Next
        End Sub
    End Class

End Namespace

' Stand-in for the DevExpress WinForms bar items (namespace DevExpress.XtraBars), written for PRDORDENTRABAJO from
' how the program calls it. Each link of a bar item is shown by a ToolStrip item that follows the bar item's
' Caption, Enabled and Visibility; clicking it raises ItemClick on the item and on its RibbonControl.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    ''' <summary>
    ''' Carries only the item; DevExpress's ItemClickEventArgs also gives the clicked Link, which
    ''' this stub does not provide.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _hint As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always

        ''' <summary>The ToolStrip items that show this item's links.</summary>
        Friend ReadOnly vistas As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String = ""
        ''' <summary>
        ''' ImageIndex and LargeImageIndex are only stored in this stub and no image is put on the
        ''' ToolStrip item, whereas DevExpress draws the image that the index picks from the bar's
        ''' image collection.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property RibbonStyle As RibbonItemStyles = RibbonItemStyles.Default

        ''' <summary>The RibbonControl whose Items hold this item; it hears the item's clicks too.</summary>
        Friend Property Ribbon As RibbonControl

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Actualizar()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return _hint
            End Get
            Set(value As String)
                _hint = value
                Actualizar()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Actualizar()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                Actualizar()
            End Set
        End Property

        ''' <summary>Builds a new ToolStrip item for one link of this item (a menu entry when enMenu).</summary>
        Friend Function CrearVista(enMenu As Boolean) As ToolStripItem
            Dim v = NuevaVista(enMenu)
            v.Tag = Me
            vistas.Add(v)
            ActualizarVista(v)
            Return v
        End Function

        Protected Overridable Function NuevaVista(enMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If enMenu Then v = New ToolStripMenuItem Else v = New ToolStripButton
            AddHandler v.Click, Sub() Pulsar()
            Return v
        End Function

        Protected Overridable Sub ActualizarVista(v As ToolStripItem)
            v.Text = _caption
            v.ToolTipText = If(_hint <> "", _hint, _caption)
            v.Enabled = _enabled
            ' Any value except Never shows the item here, so OnlyInCustomizing items appear at run
            ' time, unlike DevExpress, which shows them only while the bar is being customized.
            v.Visible = _visibility <> BarItemVisibility.Never
        End Sub

        Protected Sub Actualizar()
            For Each v In vistas
                ActualizarVista(v)
            Next
        End Sub

        ''' <summary>Stops following a ToolStrip item that its strip has dropped (and the items under it).</summary>
        Friend Shared Sub Soltar(v As ToolStripItem)
            Dim b = TryCast(v.Tag, BarItem)
            If b IsNot Nothing Then b.vistas.Remove(v)
            Dim dd = TryCast(v, ToolStripDropDownItem)
            If dd IsNot Nothing Then
                For Each s As ToolStripItem In dd.DropDownItems
                    Soltar(s)
                Next
            End If
        End Sub

        Friend Sub Pulsar()
            Dim e As New ItemClickEventArgs(Me)
            RaiseEvent ItemClick(Me, e)
            Ribbon?.AlPulsar(e)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        ''' <summary>
        ''' Stored but never used in this stub: the status label is always aligned middle-left,
        ''' whereas DevExpress aligns the item's caption by this setting.
        ''' </summary>
        Public Property TextAlignment As StringAlignment = StringAlignment.Near

        Protected Overrides Function NuevaVista(enMenu As Boolean) As ToolStripItem
            Return New ToolStripStatusLabel With {.TextAlign = ContentAlignment.MiddleLeft}
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)

        Friend Cambio As Action

        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                MyBase.Add(l)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            Cambio?.Invoke()
        End Sub
    End Class

    ''' <summary>A drop-down of the items in LinksPersistInfo.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            LinksPersistInfo.Cambio = AddressOf Actualizar
        End Sub

        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        Protected Overrides Function NuevaVista(enMenu As Boolean) As ToolStripItem
            If enMenu Then Return New ToolStripMenuItem
            Return New ToolStripDropDownButton
        End Function

        Protected Overrides Sub ActualizarVista(v As ToolStripItem)
            MyBase.ActualizarVista(v)
            Dim dd = DirectCast(v, ToolStripDropDownItem)
            For Each s As ToolStripItem In dd.DropDownItems
                Soltar(s)
            Next
            dd.DropDownItems.Clear()
            For Each l In LinksPersistInfo
                dd.DropDownItems.Add(l.Item.CrearVista(True))
            Next
        End Sub
    End Class

    ''' <summary>An editor on the bar; a RepositoryItemLookUpEdit is shown as a drop-down list of its rows.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private _width As Integer = 100

        Public Event EditValueChanged As EventHandler

        Public Property Edit As RepositoryItem

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Actualizar()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Class Opcion
            Public Valor As Object
            Public Texto As String

            Public Overrides Function ToString() As String
                Return Texto
            End Function
        End Class

        Protected Overrides Function NuevaVista(enMenu As Boolean) As ToolStripItem
            Dim c As New ToolStripComboBox
            c.DropDownStyle = ComboBoxStyle.DropDownList
            ' The list is filled only when the drop-down opens, so until then the box shows no
            ' text even when EditValue is set, unlike DevExpress, whose bar editor always displays
            ' the current value's text.
            AddHandler c.DropDown, Sub() Llenar(c)
            AddHandler c.SelectedIndexChanged,
                Sub()
                    Dim o = TryCast(c.SelectedItem, Opcion)
                    If o IsNot Nothing Then EditValue = o.Valor
                End Sub
            Return c
        End Function

        ''' <summary>Lists the lookup's rows (display member shown, value member kept).</summary>
        Private Sub Llenar(c As ToolStripComboBox)
            Dim lk = TryCast(Edit, RepositoryItemLookUpEdit)
            If lk Is Nothing Then Return
            Dim filas = lk.Filas()
            If filas Is Nothing Then Return
            c.Items.Clear()
            For Each f As DataRowView In filas
                Dim valor = If(String.IsNullOrEmpty(lk.ValueMember), f.Row(0), f(lk.ValueMember))
                c.Items.Add(New Opcion With {.Valor = valor, .Texto = lk.GetDisplayText(valor)})
                If Object.Equals(valor, _editValue) Then c.SelectedIndex = c.Items.Count - 1
            Next
        End Sub

        Protected Overrides Sub ActualizarVista(v As ToolStripItem)
            v.ToolTipText = Caption
            v.Enabled = Enabled
            v.Visible = Visibility <> BarItemVisibility.Never
            DirectCast(v, ToolStripComboBox).Width = _width
        End Sub
    End Class

    ''' <summary>The links of a ribbon page group, status bar, toolbar or application menu.</summary>
    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItem)

        Friend Cambio As Action

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            Cambio?.Invoke()
        End Sub
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)

        Friend Property Ribbon As RibbonControl

        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.Ribbon = Ribbon
        End Sub
    End Class

End Namespace

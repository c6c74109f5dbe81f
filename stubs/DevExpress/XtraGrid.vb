' Stand-in for the DevExpress WinForms grid (namespaces DevExpress.XtraGrid, .Columns, .Views.Base, .Views.Grid),
' written for PRDORDENTRABAJO from how the program calls it. A GridControl holds a DataGridView; its GridView binds
' it to a DataView over the DataSource and shows the view's columns. Row handles are positions in that DataView,
' the focused row is the position of the view's own CurrencyManager. Appearance, filter-row, footer and menu
' settings are kept but not drawn.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum

    Public Class StyleFormatCondition
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Column As GridColumn
        Public Property Condition As FormatConditionEnum
        Public Property Value1 As Object
        Public Property ApplyToRow As Boolean
    End Class

    Public Class StyleFormatConditionCollection
        Inherits Collection(Of StyleFormatCondition)

        Public Sub AddRange(conditions As StyleFormatCondition())
            For Each c In conditions
                Add(c)
            Next
        End Sub
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Private _mainView As BaseView
        Private _dataSource As Object
        Private _dataMember As String = ""

        ''' <summary>The table that shows the main view's rows.</summary>
        Friend ReadOnly Tabla As New DataGridView

        Public Sub New()
            Tabla.Dock = DockStyle.Fill
            Tabla.AllowUserToAddRows = False
            Tabla.AllowUserToDeleteRows = False
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Tabla.MultiSelect = False
            Tabla.RowHeadersWidth = 24
            Tabla.BackgroundColor = SystemColors.Window
            Controls.Add(Tabla)
            AddHandler Tabla.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Tabla.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    value.Enlazar()
                End If
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _mainView?.Enlazar()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                _mainView?.Enlazar()
            End Set
        End Property

        ''' <summary>Shows the main view's rows as printed pages, in a window that can send them to the printer.</summary>
        Public Sub ShowPrintPreview()
            Dim vista = TryCast(_mainView, GridView)
            If vista Is Nothing Then Return
            Using ventana As New Form, doc = vista.CrearDocumento()
                ventana.Text = "Vista previa"
                ventana.Size = New Size(900, 700)
                ventana.StartPosition = FormStartPosition.CenterParent
                Dim hojas As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
                For Each pagina In vista.Paginas()
                    hojas.Controls.Add(New PictureBox With {.Image = pagina, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
                Next
                Dim barra As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                barra.Items.Add("Imprimir", Nothing,
                    Sub()
                        Try
                            doc.Print()
                        Catch ex As InvalidPrinterException
                            MessageBox.Show(ventana, ex.Message, ventana.Text)
                        End Try
                    End Sub)
                barra.Items.Add("Cerrar", Nothing, Sub() ventana.Close())
                ventana.Controls.Add(hojas)
                ventana.Controls.Add(barra)
                ventana.ShowDialog(FindForm())
                For Each pb As PictureBox In hojas.Controls
                    pb.Image.Dispose()
                Next
            End Using
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Tabla.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
    End Enum

    Public Class OptionsColumn
        Private ReadOnly columna As GridColumn
        Private _readOnly As Boolean
        Private _allowEdit As Boolean = True

        Friend Sub New(columna As GridColumn)
            Me.columna = columna
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                columna.Cambio()
            End Set
        End Property

        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value
                columna.Cambio()
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition = AutoFilterCondition.Default
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String = ""
    End Class

    Public Class GridColumn
        Inherits Component

        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _columnEdit As RepositoryItem

        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub

        Public Property Name As String = ""
        Public Property ToolTip As String = ""
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property SummaryItem As New GridSummaryItem

        ''' <summary>The view whose Columns hold this column.</summary>
        Friend Property View As GridView

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Cambio()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Cambio()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Cambio()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Cambio()
            End Set
        End Property

        ''' <summary>Showing a column with no place puts it after the others; hiding it keeps its place.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ' A column shown this way reports VisibleIndex as Integer.MaxValue in this stub,
                ' whereas DevExpress gives it the index just after the last visible column.
                If value AndAlso _visibleIndex < 0 Then _visibleIndex = Integer.MaxValue
                Cambio()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(_visible, _visibleIndex, -1)
            End Get
            Set(value As Integer)
                ' Other columns keep their indexes here, so duplicate or gapped values stay, and
                ' ties are ordered by position in Columns; DevExpress renumbers the visible
                ' columns so their indexes stay consecutive.
                _visibleIndex = value
                _visible = value >= 0
                Cambio()
            End Set
        End Property

        ''' <summary>Order among the visible columns (the kept place, even while hidden).</summary>
        Friend ReadOnly Property Orden As Integer
            Get
                Return _visibleIndex
            End Get
        End Property

        Friend Sub Cambio()
            View?.Rehacer()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Friend Property View As GridView

        ''' <summary>The column that shows the given field, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each c In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = View
            View?.Rehacer()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            View?.Rehacer()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            View?.Rehacer()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits Collection(Of GridColumnSortInfo)

        Public Sub AddRange(sortInfos As GridColumnSortInfo())
            For Each s In sortInfos
                Add(s)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _gridControl As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(value As GridControl)
                _gridControl = value
                Enlazar()
            End Set
        End Property

        ''' <summary>Shows the grid control's DataSource when this is its main view.</summary>
        Friend Overridable Sub Enlazar()
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, repositoryItem As RepositoryItem)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.RepositoryItem = repositoryItem
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
    End Class

    Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As CustomRowCellEditEventArgs)

    Public Class GridOptionsBehavior
        Private ReadOnly vista As GridView
        Private _editable As Boolean = True

        Friend Sub New(vista As GridView)
            Me.vista = vista
        End Sub

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                vista.Rehacer()
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridView
        Inherits BaseView

        Private ReadOnly contexto As New BindingContext
        Private vista As DataView
        Private cm As CurrencyManager
        Private Const Invalido As Integer = Integer.MinValue
        Private ultimoFoco As Integer = Invalido
        Private enInicio As Boolean
        Private enAviso As Boolean

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event CustomRowCellEditForEditing As CustomRowCellEditEventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New()
            Columns.View = Me
            OptionsBehavior = New GridOptionsBehavior(Me)
        End Sub

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property FormatConditions As New StyleFormatConditionCollection
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public Property FooterPanelHeight As Integer
        Public Property GroupCount As Integer

        Private ReadOnly Property Tabla As DataGridView
            Get
                If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return Nothing
                Return GridControl.Tabla
            End Get
        End Property

        Public Overrides Sub BeginInit()
            enInicio = True
        End Sub

        Public Overrides Sub EndInit()
            enInicio = False
            Enlazar()
        End Sub

        ''' <summary>The shown rows: a DataTable (or a DataSet's DataMember/first table) through a DataView of its own.</summary>
        Private Function Resolver(origen As Object, miembro As String) As DataView
            Dim ds = TryCast(origen, DataSet)
            If ds IsNot Nothing Then
                If ds.Tables.Count = 0 Then Return Nothing
                origen = If(miembro <> "" AndAlso ds.Tables.Contains(miembro), ds.Tables(miembro), ds.Tables(0))
            End If
            Dim dt = TryCast(origen, DataTable)
            If dt IsNot Nothing Then Return New DataView(dt)
            Return TryCast(origen, DataView)
        End Function

        Friend Overrides Sub Enlazar()
            If enInicio OrElse Tabla Is Nothing Then Return
            If cm IsNot Nothing Then
                RemoveHandler cm.PositionChanged, AddressOf Posicion_Cambio
                RemoveHandler vista.ListChanged, AddressOf Filas_Cambio
            End If
            vista = Resolver(GridControl.DataSource, GridControl.DataMember)
            cm = Nothing
            If vista IsNot Nothing Then
                Dim orden As New List(Of String)
                ' SortInfo is read only while the rows are bound, so entries added later do not
                ' re-sort until the next Enlazar; DevExpress re-sorts as soon as SortInfo changes.
                For Each s In SortInfo
                    If s.Column IsNot Nothing AndAlso vista.Table.Columns.Contains(s.Column.FieldName) Then
                        orden.Add("[" & s.Column.FieldName & "]" & If(s.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", ""))
                    End If
                Next
                vista.Sort = String.Join(",", orden)
                cm = DirectCast(contexto(vista), CurrencyManager)
                AddHandler cm.PositionChanged, AddressOf Posicion_Cambio
                AddHandler vista.ListChanged, AddressOf Filas_Cambio
                If Columns.Count = 0 Then PopulateColumns()
            End If
            Rehacer()
            ultimoFoco = Invalido
            AvisarFoco()
        End Sub

        ''' <summary>Puts the visible columns, in VisibleIndex order, on the table and binds it to the rows.</summary>
        Friend Sub Rehacer()
            Dim t = Tabla
            If enInicio OrElse t Is Nothing Then Return
            RemoveHandler t.CellValueChanged, AddressOf Tabla_CellValueChanged
            RemoveHandler t.CellClick, AddressOf Tabla_CellClick
            RemoveHandler t.CellPainting, AddressOf Tabla_CellPainting
            RemoveHandler t.CellMouseClick, AddressOf Tabla_CellMouseClick
            RemoveHandler t.DoubleClick, AddressOf Tabla_DoubleClick
            t.DataSource = Nothing
            t.Columns.Clear()
            t.AutoGenerateColumns = False
            t.BindingContext = contexto
            t.ReadOnly = Not OptionsBehavior.Editable
            Dim visibles = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.Orden).ToList()
            For Each c In visibles
                Dim dc As DataColumn = Nothing
                If vista IsNot Nothing AndAlso vista.Table.Columns.Contains(c.FieldName) Then dc = vista.Table.Columns(c.FieldName)
                Dim col As DataGridViewColumn
                ' Apart from a check edit, ColumnEdit does not change how a cell shows, so a
                ' LookUpEdit column shows the raw stored value; DevExpress shows the DisplayMember
                ' text of the matching row.
                If (dc IsNot Nothing AndAlso dc.DataType Is GetType(Boolean)) OrElse TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                    col = New DataGridViewCheckBoxColumn
                Else
                    col = New DataGridViewTextBoxColumn
                End If
                If dc IsNot Nothing Then col.DataPropertyName = dc.ColumnName
                col.Name = c.Name
                col.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
                col.Width = Math.Max(c.Width, 5)
                col.ToolTipText = c.ToolTip
                col.ReadOnly = c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
                col.SortMode = If(OptionsCustomization.AllowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                If Not c.AppearanceCell.BackColor.IsEmpty Then col.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
                col.Tag = c
                t.Columns.Add(col)
            Next
            t.DataSource = vista
            AddHandler t.CellValueChanged, AddressOf Tabla_CellValueChanged
            AddHandler t.CellClick, AddressOf Tabla_CellClick
            AddHandler t.CellPainting, AddressOf Tabla_CellPainting
            AddHandler t.CellMouseClick, AddressOf Tabla_CellMouseClick
            AddHandler t.DoubleClick, AddressOf Tabla_DoubleClick
        End Sub

        ''' <summary>Replaces the columns with one per field of the shown table, named "col" and the field name.</summary>
        Public Sub PopulateColumns()
            If vista Is Nothing Then Return
            Dim nuevas As New List(Of GridColumn)
            For Each dc As DataColumn In vista.Table.Columns
                nuevas.Add(New GridColumn With {.Name = "col" & dc.ColumnName, .FieldName = dc.ColumnName, .Caption = dc.Caption, .VisibleIndex = nuevas.Count})
            Next
            Dim antes = enInicio
            enInicio = True
            Columns.Clear()
            Columns.AddRange(nuevas.ToArray())
            enInicio = antes
            Rehacer()
        End Sub

        ''' <summary>Sizes each visible column to its header and cells.</summary>
        Public Sub BestFitColumns()
            Dim t = Tabla
            If t Is Nothing Then Return
            ' A column's new Width rebuilds the shown columns: go through a copy.
            For Each col As DataGridViewColumn In t.Columns.Cast(Of DataGridViewColumn)().ToList()
                Dim c = TryCast(col.Tag, GridColumn)
                If c Is Nothing Then Continue For
                Dim ancho = TextRenderer.MeasureText(col.HeaderText, t.Font).Width + 24
                If vista IsNot Nothing AndAlso col.DataPropertyName <> "" Then
                    For Each f As DataRowView In vista
                        ancho = Math.Max(ancho, TextRenderer.MeasureText(f(col.DataPropertyName).ToString, t.Font).Width + 8)
                    Next
                End If
                col.Width = ancho
                c.Width = ancho
            Next
        End Sub

        ''' <summary>
        ''' The file is ignored in this stub, while DevExpress reads the saved column layout from it
        ''' and applies it to the view.
        ''' </summary>
        Public Sub RestoreLayoutFromXml(xmlFile As String)
            ' The saved layouts are written by the vendor's own format; the columns keep the settings made in code.
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(vista Is Nothing, 0, vista.Count)
            End Get
        End Property

        Private Function Valida(rowHandle As Integer) As Boolean
            Return vista IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < vista.Count
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                If cm Is Nothing OrElse cm.Count = 0 OrElse cm.Position < 0 Then Return Invalido
                Return cm.Position
            End Get
            Set(value As Integer)
                If cm IsNot Nothing AndAlso Valida(value) Then cm.Position = value
            End Set
        End Property

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If Not Valida(rowHandle) Then Return Nothing
            Return vista(rowHandle).Row
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim fila = GetDataRow(rowHandle)
            If fila Is Nothing OrElse Not fila.Table.Columns.Contains(fieldName) Then Return Nothing
            Return fila(fieldName)
        End Function

        ''' <summary>Stores the value and raises CellValueChanged, as an edit in the cell does.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim fila = GetDataRow(rowHandle)
            If fila Is Nothing OrElse Not fila.Table.Columns.Contains(fieldName) Then Return
            fila(fieldName) = If(value, DBNull.Value)
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, c, value))
            AvisarFila(rowHandle)
        End Sub

        ''' <summary>Appends an empty row to the shown table and focuses it.</summary>
        Public Sub AddNewRow()
            If vista Is Nothing Then Return
            Dim fila = vista.AddNew()
            ' The new row is committed at once and focused as an ordinary row handle; DevExpress
            ' keeps it as a pending new-item row (handle NewItemRowHandle) until it is validated.
            fila.EndEdit()
            FocusedRowHandle = vista.Count - 1
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Valida(rowHandle) Then vista(rowHandle).Delete()
        End Sub

        Private Sub AvisarFoco()
            Dim ahora = FocusedRowHandle
            If ahora = ultimoFoco Then Return
            Dim antes = ultimoFoco
            ultimoFoco = ahora
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(antes, ahora))
        End Sub

        Private Sub Posicion_Cambio(sender As Object, e As EventArgs)
            AvisarFoco()
        End Sub

        ''' <summary>Deleting or adding rows can move the position without a PositionChanged.</summary>
        Private Sub Filas_Cambio(sender As Object, e As ListChangedEventArgs)
            AvisarFoco()
        End Sub

        ''' <summary>Raises CustomRowCellEdit for the visible cells of a changed row (not again from inside a handler).</summary>
        Private Sub AvisarFila(rowHandle As Integer)
            If enAviso Then Return
            enAviso = True
            Try
                For Each c In Columns.Where(Function(x) x.Visible).ToList()
                    ' Any editor a handler puts in e.RepositoryItem is ignored here, whereas
                    ' DevExpress uses it as that cell's editor.
                    RaiseEvent CustomRowCellEdit(Me, New CustomRowCellEditEventArgs(rowHandle, c, Editor(c)))
                Next
            Finally
                enAviso = False
            End Try
        End Sub

        Private Shared Function Editor(c As GridColumn) As RepositoryItem
            Return If(c.ColumnEdit, New RepositoryItemTextEdit)
        End Function

        Private Function ColumnaDe(columnIndex As Integer) As GridColumn
            If columnIndex < 0 OrElse Tabla Is Nothing Then Return Nothing
            Return TryCast(Tabla.Columns(columnIndex).Tag, GridColumn)
        End Function

        Private Sub Tabla_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            Dim c = ColumnaDe(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, c, Tabla.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
            AvisarFila(e.RowIndex)
        End Sub

        ''' <summary>A click on a cell of an editable view opens its editor, announced by CustomRowCellEditForEditing.</summary>
        Private Sub Tabla_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim c = ColumnaDe(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 OrElse Not OptionsBehavior.Editable OrElse Not c.OptionsColumn.AllowEdit Then Return
            ' A RepositoryItem that a handler assigns is not used to open an editor here;
            ' DevExpress edits the cell with the item the handler chose.
            RaiseEvent CustomRowCellEditForEditing(Me, New CustomRowCellEditEventArgs(e.RowIndex, c, Editor(c)))
        End Sub

        Private Sub Tabla_DoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Private Const AnchoBoton As Integer = 18

        Private Function BotonDe(c As GridColumn) As RepositoryItemButtonEdit
            Dim b = TryCast(c?.ColumnEdit, RepositoryItemButtonEdit)
            If b Is Nothing OrElse TypeOf b Is RepositoryItemLookUpEdit OrElse Not OptionsBehavior.Editable Then Return Nothing
            Return b
        End Function

        ''' <summary>Cells of a ButtonEdit column show a button at their right edge.</summary>
        Private Sub Tabla_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            ' The button is drawn on every row whatever the column's ShowButtonMode is; DevExpress
            ' shows editor buttons according to that setting.
            If e.RowIndex < 0 OrElse BotonDe(ColumnaDe(e.ColumnIndex)) Is Nothing Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim r As New Rectangle(e.CellBounds.Right - AnchoBoton - 1, e.CellBounds.Top + 1, AnchoBoton, e.CellBounds.Height - 3)
            ButtonRenderer.DrawButton(e.Graphics, r, "...", Tabla.Font, False, VisualStyles.PushButtonState.Normal)
            e.Handled = True
        End Sub

        Private Sub Tabla_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim b = BotonDe(ColumnaDe(e.ColumnIndex))
            If b Is Nothing Then Return
            Dim ancho = Tabla.Columns(e.ColumnIndex).Width
            If e.X < ancho - AnchoBoton - 1 Then Return
            FocusedRowHandle = e.RowIndex
            ' The sender is the GridControl here and only the first button is reported; in
            ' DevExpress the sender is the cell's active ButtonEdit editor and the clicked button
            ' is passed.
            b.RaiseButtonClick(GridControl, If(b.Buttons.Count > 0, b.Buttons(0), Nothing))
        End Sub

        ''' <summary>Draws, inside area, the column captions and the rows from the given one that fit;
        ''' returns the first row left for the next page.</summary>
        Private Function DibujarPagina(g As Graphics, area As Rectangle, desde As Integer) As Integer
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.Orden).ToList()
            Dim escala = area.Width / Math.Max(1, cols.Sum(Function(c) c.Width))
            Using fuente As New Font("Arial", 8), negrita As New Font("Arial", 8, FontStyle.Bold)
                Dim alto = fuente.GetHeight(g) + 4
                Dim y As Single = area.Top
                Dim fila = Sub(textos As IEnumerable(Of String), f As Font)
                               Dim x As Single = area.Left
                               Dim i = 0
                               For Each t In textos
                                   Dim w = CSng(cols(i).Width * escala)
                                   g.DrawString(t, f, Brushes.Black, New RectangleF(x, y, w, alto))
                                   x += w
                                   i += 1
                               Next
                               y += alto
                           End Sub
                fila(cols.Select(Function(c) If(c.Caption <> "", c.Caption, c.FieldName)), negrita)
                g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
                y += 2
                While desde < RowCount AndAlso y + alto <= area.Bottom
                    Dim r = desde
                    fila(cols.Select(Function(c) If(GetRowCellValue(r, c.FieldName), "").ToString), fuente)
                    desde += 1
                End While
            End Using
            Return desde
        End Function

        ''' <summary>The shown rows as a printable document, page after page.</summary>
        Friend Function CrearDocumento() As PrintDocument
            Dim doc As New PrintDocument
            Dim siguiente = 0
            AddHandler doc.BeginPrint, Sub() siguiente = 0
            AddHandler doc.PrintPage,
                Sub(s, e)
                    siguiente = DibujarPagina(e.Graphics, e.MarginBounds, siguiente)
                    e.HasMorePages = siguiente < RowCount
                End Sub
            Return doc
        End Function

        ''' <summary>The same pages drawn on letter-size images (hundredths of an inch, one-inch margins).</summary>
        Friend Function Paginas() As List(Of Bitmap)
            Dim lista As New List(Of Bitmap)
            Dim siguiente = 0
            Do
                Dim bmp As New Bitmap(850, 1100)
                bmp.SetResolution(100, 100)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    siguiente = DibujarPagina(g, New Rectangle(100, 100, 650, 900), siguiente)
                End Using
                lista.Add(bmp)
            Loop While siguiente < RowCount
            Return lista
        End Function
    End Class

End Namespace

' Data-entry form for registering entries with a warehouse, movement type, purchase order and a
' grid of item lines. When NuevoModifica is "N", Load proposes the next entry number for the
' current company, copies the company's sale exchange rate, and builds an in-memory DataTable that
' is bound to the grid. It also attaches a button editor to the Codigo column. Each lookup opens a
' frmBusqueda dialog set up with a table, a filter and a column list, then copies the chosen
' values into text boxes or grid cells. NuevoModifica must be set before the form is shown,
' because Load reads it only once.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Controles
Imports Cdatos
Imports clsOtros

Public Class frmAddEntradasPT

#Region "Declaraciones"
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow

    Dim data As DataTable
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ObtenerValor As New ClsObtenerValor
    Dim objCdatos As New clsAltasBajas
    Dim ValidaObligatorio As New clsValidaObligatorio
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Load handles only "N" (new) and "E" (edit); with any other value it only sets the title, so
    ''' the grid is never built.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
#End Region

#Region "Metodos"
    Private Sub frmAddEntradasPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Registro de Entradas"
        Dim dts As New DataSet

        Dim op As Integer = 1
        If m_NuevoModifica = "N" Then
            ' Single quotes in the company code are doubled so the value stays inside the SQL
            ' string literal.
            Dim _strSelect1 As String = "SELECT MAX(ENT_NUMERO)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "'"
            ' The result is left-padded to three digits, so 7 becomes "007"; numbers of three or
            ' more digits are left unchanged.
            Me.txtNroEntrada.Text = ProxConsecutivo.generarCOD(_strSelect1).PadLeft(3, "0"c)
            Me.txtTipoCambio.Text = m_CompaniaNet.TC_Venta
            InitData()
            InitGridColumns()
            Editor = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            grd.RepositoryItems.Add(Editor)
            GridView1.Columns("Codigo").ColumnEdit = Editor
            GridView1.Columns("Codigo").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

        ElseIf m_NuevoModifica = "E" Then
            ' In edit mode only the number is shown; the grid table and the Codigo button editor
            ' are not created here.
            Me.txtNroEntrada.Text = ModificaNro
        End If

    End Sub
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Disposing the form closes it without saving anything.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Must run before InitGridColumns, which binds this table to the grid. Every column is created
    ''' writable, and read-only behaviour is applied later at the grid level.
    ''' </summary>
    Private Sub InitData()

        data = New DataTable("ColumnsTable")
        data.BeginInit()
        AddColumn(data, "Codigo", GetType(String))
        AddColumn(data, "Cantidad", GetType(Double))

        AddColumn(data, "Descripcion", GetType(String))
        AddColumn(data, "Total", GetType(Double))
        AddColumn(data, "Descuento", GetType(String))
        AddColumn(data, "Costo Unitario", GetType(Double))
        data.EndInit()
    End Sub
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type)
        AddColumn(data, name, type, False)
    End Sub
    ''' <summary>
    ''' The ro flag sets the DataColumn itself read-only, unlike the grid-level ReadOnly option used
    ''' in InitGridColumns.
    ''' </summary>
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)
        Dim column As New DataColumn(name, type)
        column.Caption = name
        column.ReadOnly = ro
        data.Columns.Add(column)
    End Sub

    Private Sub InitGridColumns()

        ' PopulateColumns creates one grid column per DataTable column, so every Columns("...")
        ' lookup below depends on the names used in InitData. Renaming a column in only one place
        ' breaks these lookups.
        grd.DataSource = data
        GridView1.PopulateColumns()
        GridView1.BestFitColumns()
        GridView1.Columns("Codigo").Width = 70
        GridView1.Columns("Codigo").OptionsColumn.ReadOnly = True

        GridView1.Columns("Cantidad").Width = 90
        GridView1.Columns("Descripcion").OptionsColumn.ReadOnly = True
        GridView1.Columns("Descripcion").AppearanceCell.BackColor = Color.Tan
        GridView1.Columns("Descripcion").Width = 250

        GridView1.Columns("Total").AppearanceCell.BackColor = Color.Olive
        ' Adds a sum of the Total column across all grid rows.
        GridView1.Columns("Total").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView1.Columns("Descuento").Width = 90

        GridView1.Columns("Costo Unitario").Width = 90
        GridView1.Columns("Costo Unitario").OptionsColumn.ReadOnly = True
        GridView1.Columns("Costo Unitario").AppearanceCell.BackColor = Color.Olive
    End Sub

    ''' <summary>
    ''' ObtenerValorRetorno indexes follow the order of m_Columnas, so index 0 is the code and index
    ''' 1 is the name.
    ''' </summary>
    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim bus As New clsFind.frmBusqueda
        bus.m_Tablas = "BOD_BODEGAS"
        bus.m_Condicion = ""
        bus.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        bus.ShowDialog()
        If Not bus.Cancelo Then
            Me.txtCodBodega.Text = bus.ObtenerValorRetorno()(0)
            Me.txtNomBodega.Text = bus.ObtenerValorRetorno()(1)
        End If
        bus.Dispose()
    End Sub

    ''' <summary>
    ''' Although named for a dispatch address, this handler serves btnTipoMovi. The TIP_TIPO='E'
    ''' filter restricts the choices to entry movement types.
    ''' </summary>
    Private Sub btnDireDespacho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoMovi.Click
        Dim bus As New clsFind.frmBusqueda
        bus.m_Tablas = "INV_TIPOMOVINVENTARIO"
        bus.m_Condicion = "TIP_TIPO='E' "
        bus.m_Columnas = "TIP_CODIGO AS Codigo,TIP_DESCRIPCION AS Descripcion"
        bus.ShowDialog()
        If Not bus.Cancelo Then
            Me.txtCodTipoMovi.Text = bus.ObtenerValorRetorno()(0)
            Me.txtNomMovi.Text = bus.ObtenerValorRetorno()(1)
        End If
        bus.Dispose()
    End Sub

    ''' <summary>
    ''' Only the order number is kept; the supplier name returned at index 1 is ignored.
    ''' </summary>
    Private Sub BuscarOrdenCompra()
        Dim bus As New clsFind.frmBusqueda
        bus.m_Tablas = "VIS_CONSUL_ORDENCOMPRA"
        bus.m_Condicion = ""
        bus.m_Columnas = "ORD_NUMERO AS Codigo,PRO_NOMBRE AS Descripcion"
        bus.ShowDialog()
        If Not bus.Cancelo Then
            Me.txtOrdenCompra.Text = bus.ObtenerValorRetorno()(0)
        End If
        bus.Dispose()
    End Sub

    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        GridView1.AddNewRow()

    End Sub

    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        ' Removes whichever row currently has focus in the grid.
        GridView1.DeleteRow(GridView1.FocusedRowHandle)
    End Sub
#End Region

    Private Sub txtOrdenCompra_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOrdenCompra.ButtonPressed
        BuscarOrdenCompra()
    End Sub


    ''' <summary>
    ''' The focused row handle is captured before the modal dialog opens, so the chosen values land
    ''' in the row that requested the editor. The lookup runs when the grid selects an editor for
    ''' the Codigo column, which carries the button editor set in Load. Only the code and
    ''' description are copied; the unit, price and stock columns are returned but not used.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Dim l As Integer = 0
        l = GridView1.FocusedRowHandle

        If e.Column.Name = "colCodigo" Then
            If e.RepositoryItem.EditorTypeName = "ButtonEdit" Then
                Dim bus As New clsFind.frmBusqueda
                bus.m_Tablas = "VIS_CONSUL_UNIMEDIDA"
                ' Items are limited to the current company, with quotes in the code doubled as in
                ' Load.
                bus.m_Condicion = "CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "'"
                bus.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,UNI_NOMBRE AS Unidad,INV_PRECIO AS Precio, INV_DISPONIBLE AS Stock"
                bus.ShowDialog()
                If Not bus.Cancelo Then
                    GridView1.SetRowCellValue(l, "Codigo", bus.ObtenerValorRetorno()(0))
                    GridView1.SetRowCellValue(l, "Descripcion", bus.ObtenerValorRetorno()(1))
                End If
                bus.Dispose()
            End If
        End If
    End Sub


End Class

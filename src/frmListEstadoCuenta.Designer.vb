<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListEstadoCuenta
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListEstadoCuenta))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbarAdicionar = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarEditar = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarEliminar = New DevExpress.XtraNavBar.NavBarItem
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbarVista = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarImprimir = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarExportar = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarRefrescar = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarSalir = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarAnular = New DevExpress.XtraNavBar.NavBarItem
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.grdCliente = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.grdPagos = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdiciona = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEditar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEliminar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolDetallePago = New System.Windows.Forms.ToolStripMenuItem
        Me.toolImprimir = New System.Windows.Forms.ToolStripMenuItem
        Me.toolExportar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolCopiar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.toolRefrescar = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.grd)
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grdCliente)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(967, 490)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(557, 7)
        Me.grd.MainView = Me.GridView4
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(404, 348)
        Me.grd.TabIndex = 5
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn32, Me.GridColumn33, Me.GridColumn37, Me.GridColumn38})
        Me.GridView4.FooterPanelHeight = 5
        Me.GridView4.GridControl = Me.grd
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Tipo"
        Me.GridColumn27.FieldName = "CXC_TIPO"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 45
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Numero"
        Me.GridColumn28.FieldName = "CXC_NUMERO"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        Me.GridColumn28.Width = 70
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Fecha"
        Me.GridColumn29.FieldName = "CXC_FECHA"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        Me.GridColumn29.Width = 80
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "T/C"
        Me.GridColumn32.FieldName = "CXC_TIPOCAMBIO"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 3
        Me.GridColumn32.Width = 39
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "M"
        Me.GridColumn33.FieldName = "CXC_MONEDA"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn33.ToolTip = "Modena del Documento"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 4
        Me.GridColumn33.Width = 34
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Saldo"
        Me.GridColumn37.FieldName = "CXC_SALDO"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 5
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Estado"
        Me.GridColumn38.FieldName = "CXC_ESTADO"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 6
        Me.GridColumn38.Width = 94
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.ContentButtonHint = Nothing
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbarAdicionar, Me.nbarEditar, Me.nbarEliminar, Me.nbarAnular, Me.nbarImprimir, Me.nbarExportar, Me.nbarRefrescar, Me.nbarVista, Me.nbarSalir})
        Me.NavBarControl1.LargeImages = Me.ImageCollection1
        Me.NavBarControl1.Location = New System.Drawing.Point(7, 7)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 137
        Me.NavBarControl1.Size = New System.Drawing.Size(139, 477)
        Me.NavBarControl1.SmallImages = Me.ImageCollection1
        Me.NavBarControl1.TabIndex = 5
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Altas - Bajas"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarAdicionar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarEditar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarEliminar)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.SmallImageIndex = 8
        '
        'nbarAdicionar
        '
        Me.nbarAdicionar.Caption = "Adicionar"
        Me.nbarAdicionar.Name = "nbarAdicionar"
        Me.nbarAdicionar.SmallImageIndex = 0
        '
        'nbarEditar
        '
        Me.nbarEditar.Caption = "Editar"
        Me.nbarEditar.Name = "nbarEditar"
        Me.nbarEditar.SmallImageIndex = 2
        '
        'nbarEliminar
        '
        Me.nbarEliminar.Caption = "Eliminar"
        Me.nbarEliminar.Name = "nbarEliminar"
        Me.nbarEliminar.SmallImageIndex = 1
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Opciones Generales"
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarVista), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarImprimir), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarExportar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarRefrescar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarSalir)})
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.SmallImageIndex = 6
        '
        'nbarVista
        '
        Me.nbarVista.Caption = "Personalizar Vista"
        Me.nbarVista.Name = "nbarVista"
        Me.nbarVista.SmallImageIndex = 7
        '
        'nbarImprimir
        '
        Me.nbarImprimir.Caption = "Imprimir"
        Me.nbarImprimir.Name = "nbarImprimir"
        Me.nbarImprimir.SmallImageIndex = 3
        '
        'nbarExportar
        '
        Me.nbarExportar.Caption = "Exportar"
        Me.nbarExportar.Name = "nbarExportar"
        Me.nbarExportar.SmallImageIndex = 5
        '
        'nbarRefrescar
        '
        Me.nbarRefrescar.Caption = "Refrescar"
        Me.nbarRefrescar.Name = "nbarRefrescar"
        Me.nbarRefrescar.SmallImageIndex = 4
        '
        'nbarSalir
        '
        Me.nbarSalir.Caption = "Cerrar"
        Me.nbarSalir.Name = "nbarSalir"
        Me.nbarSalir.SmallImageIndex = 9
        '
        'nbarAnular
        '
        Me.nbarAnular.Caption = "Anular"
        Me.nbarAnular.Name = "nbarAnular"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Symbol Add.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Symbol Delete.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Symbol Edit 2.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Printer 2.png")
        Me.ImageCollection1.Images.SetKeyName(4, "Symbol Refresh 3.png")
        Me.ImageCollection1.Images.SetKeyName(5, "Calender.png")
        Me.ImageCollection1.Images.SetKeyName(6, "Symbol Configuration.png")
        Me.ImageCollection1.Images.SetKeyName(7, "Display.png")
        Me.ImageCollection1.Images.SetKeyName(8, "Report.png")
        Me.ImageCollection1.Images.SetKeyName(9, "Logout 2.png")
        '
        'grdCliente
        '
        Me.grdCliente.Location = New System.Drawing.Point(157, 7)
        Me.grdCliente.MainView = Me.GridView1
        Me.grdCliente.Name = "grdCliente"
        Me.grdCliente.Size = New System.Drawing.Size(389, 348)
        Me.grdCliente.TabIndex = 4
        Me.grdCliente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn1})
        Me.GridView1.FooterPanelHeight = 5
        Me.GridView1.GridControl = Me.grdCliente
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "R.U.C."
        Me.GridColumn11.FieldName = "CLI_CLIENTE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 67
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Nombre / Razon Social"
        Me.GridColumn1.FieldName = "CLI_NOMBRE"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 301
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdPagos)
        Me.PanelControl1.Location = New System.Drawing.Point(157, 366)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(804, 118)
        Me.PanelControl1.TabIndex = 8
        '
        'grdPagos
        '
        Me.grdPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPagos.Location = New System.Drawing.Point(2, 2)
        Me.grdPagos.MainView = Me.GridView2
        Me.grdPagos.Name = "grdPagos"
        Me.grdPagos.Size = New System.Drawing.Size(800, 114)
        Me.grdPagos.TabIndex = 5
        Me.grdPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn18, Me.GridColumn19, Me.GridColumn22, Me.GridColumn24})
        Me.GridView2.FooterPanelHeight = 5
        Me.GridView2.GridControl = Me.grdPagos
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Tipo"
        Me.GridColumn13.FieldName = "CXC_TIPO"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        Me.GridColumn13.Width = 45
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Nro. Recibo"
        Me.GridColumn14.FieldName = "CXC_RECIBO"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 70
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Fecha"
        Me.GridColumn15.FieldName = "CXC_FECHA"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 80
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "T/C"
        Me.GridColumn18.FieldName = "CXC_TIPOCAMBIO"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 3
        Me.GridColumn18.Width = 39
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "M"
        Me.GridColumn19.FieldName = "CXC_MONEDA"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn19.ToolTip = "Modena del Documento"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        Me.GridColumn19.Width = 34
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Abono"
        Me.GridColumn22.FieldName = "CXC_ABONO"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn22.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 4
        Me.GridColumn22.Width = 45
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Estado"
        Me.GridColumn24.FieldName = "CXC_ESTADO"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 6
        Me.GridColumn24.Width = 94
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(967, 490)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdCliente
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(150, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 359)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.NavBarControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 488)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(150, 359)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(815, 129)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grd
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(550, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(415, 359)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdiciona, Me.toolEditar, Me.toolEliminar, Me.toolSeparator1, Me.toolDetallePago, Me.toolImprimir, Me.toolExportar, Me.toolCopiar, Me.toolSeparator2, Me.toolRefrescar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 192)
        '
        'toolAdiciona
        '
        Me.toolAdiciona.Image = CType(resources.GetObject("toolAdiciona.Image"), System.Drawing.Image)
        Me.toolAdiciona.Name = "toolAdiciona"
        Me.toolAdiciona.Size = New System.Drawing.Size(210, 22)
        Me.toolAdiciona.Text = "Adicionar Registro"
        '
        'toolEditar
        '
        Me.toolEditar.Image = CType(resources.GetObject("toolEditar.Image"), System.Drawing.Image)
        Me.toolEditar.Name = "toolEditar"
        Me.toolEditar.Size = New System.Drawing.Size(210, 22)
        Me.toolEditar.Text = "Editar Registro"
        '
        'toolEliminar
        '
        Me.toolEliminar.Image = CType(resources.GetObject("toolEliminar.Image"), System.Drawing.Image)
        Me.toolEliminar.Name = "toolEliminar"
        Me.toolEliminar.Size = New System.Drawing.Size(210, 22)
        Me.toolEliminar.Text = "Eliminar Registro"
        '
        'toolSeparator1
        '
        Me.toolSeparator1.Name = "toolSeparator1"
        Me.toolSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'toolDetallePago
        '
        Me.toolDetallePago.Name = "toolDetallePago"
        Me.toolDetallePago.Size = New System.Drawing.Size(210, 22)
        Me.toolDetallePago.Text = "Ver Detalle"
        '
        'toolImprimir
        '
        Me.toolImprimir.Image = CType(resources.GetObject("toolImprimir.Image"), System.Drawing.Image)
        Me.toolImprimir.Name = "toolImprimir"
        Me.toolImprimir.Size = New System.Drawing.Size(210, 22)
        Me.toolImprimir.Text = "Imprimir Detalle de Pagos"
        '
        'toolExportar
        '
        Me.toolExportar.Image = CType(resources.GetObject("toolExportar.Image"), System.Drawing.Image)
        Me.toolExportar.Name = "toolExportar"
        Me.toolExportar.Size = New System.Drawing.Size(210, 22)
        Me.toolExportar.Text = "Exportar Tabla"
        '
        'toolCopiar
        '
        Me.toolCopiar.Image = CType(resources.GetObject("toolCopiar.Image"), System.Drawing.Image)
        Me.toolCopiar.Name = "toolCopiar"
        Me.toolCopiar.Size = New System.Drawing.Size(210, 22)
        Me.toolCopiar.Text = "Copiar Tabla"
        '
        'toolSeparator2
        '
        Me.toolSeparator2.Name = "toolSeparator2"
        Me.toolSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'toolRefrescar
        '
        Me.toolRefrescar.Image = CType(resources.GetObject("toolRefrescar.Image"), System.Drawing.Image)
        Me.toolRefrescar.Name = "toolRefrescar"
        Me.toolRefrescar.Size = New System.Drawing.Size(210, 22)
        Me.toolRefrescar.Text = "Refrescar Listado"
        '
        'frmListEstadoCuenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 490)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmListEstadoCuenta"
        Me.Text = "o"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents grdCliente As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nbarAdicionar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarEditar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarEliminar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbarAnular As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarImprimir As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarExportar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarRefrescar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toolAdiciona As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEditar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolExportar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolCopiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolRefrescar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents nbarVista As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nbarSalir As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents toolDetallePago As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grdPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class

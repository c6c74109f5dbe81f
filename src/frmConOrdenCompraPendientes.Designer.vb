<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConOrdenCompraPendientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConOrdenCompraPendientes))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbarNormal = New DevExpress.XtraNavBar.NavBarItem
        Me.nbarDetallado = New DevExpress.XtraNavBar.NavBarItem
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
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdiciona = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEditar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEliminar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolImprimir = New System.Windows.Forms.ToolStripMenuItem
        Me.toolExportar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolCopiar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.toolRefrescar = New System.Windows.Forms.ToolStripMenuItem
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "Pago"
        Me.GridColumn8.FieldName = "ORD_FORMA_PAGO"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 84
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grd)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(967, 490)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup3
        Me.NavBarControl1.ContentButtonHint = Nothing
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup3, Me.NavBarGroup1, Me.NavBarGroup2})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbarAdicionar, Me.nbarEditar, Me.nbarEliminar, Me.nbarAnular, Me.nbarImprimir, Me.nbarExportar, Me.nbarRefrescar, Me.nbarVista, Me.nbarSalir, Me.nbarNormal, Me.nbarDetallado})
        Me.NavBarControl1.LargeImages = Me.ImageCollection1
        Me.NavBarControl1.Location = New System.Drawing.Point(7, 7)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 137
        Me.NavBarControl1.Size = New System.Drawing.Size(139, 477)
        Me.NavBarControl1.SmallImages = Me.ImageCollection1
        Me.NavBarControl1.TabIndex = 5
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Parametros"
        Me.NavBarGroup3.Expanded = True
        Me.NavBarGroup3.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarNormal), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarDetallado)})
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'nbarNormal
        '
        Me.nbarNormal.Caption = "Normal"
        Me.nbarNormal.Name = "nbarNormal"
        '
        'nbarDetallado
        '
        Me.nbarDetallado.Caption = "Detallado"
        Me.nbarDetallado.Name = "nbarDetallado"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Altas - Bajas"
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarAdicionar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarEditar), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbarEliminar)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.SmallImageIndex = 8
        Me.NavBarGroup1.Visible = False
        '
        'nbarAdicionar
        '
        Me.nbarAdicionar.Caption = "Adicionar OT"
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
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(157, 7)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(804, 325)
        Me.grd.TabIndex = 4
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn12, Me.GridColumn11, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.GridView1.FooterPanelHeight = 5
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.SlateBlue
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.GridColumn11
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Atendida"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Violet
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.GridColumn11
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "En Espera"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Nro."
        Me.GridColumn1.FieldName = "ORD_NUMERO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 43
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fecha"
        Me.GridColumn2.FieldName = "ORD_FECHA"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 80
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Entrega"
        Me.GridColumn3.FieldName = "ORD_FECHA_ENTREGA"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 98
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Codigo"
        Me.GridColumn4.FieldName = "PRO_CODIGO"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 85
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Proveedor"
        Me.GridColumn5.FieldName = "PRO_NOMBRE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 373
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "M"
        Me.GridColumn6.FieldName = "ORD_MONEDA"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.ToolTip = "Moneda"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 24
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Total"
        Me.GridColumn7.FieldName = "ORD_TOTAL"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Tipo"
        Me.GridColumn9.FieldName = "ORD_TIPO_OC"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 46
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Estado"
        Me.GridColumn10.FieldName = "ORD_ESTADO"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 108
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Nro. Entrada"
        Me.GridColumn12.FieldName = "ENT_NUMERO"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 10
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Situacion"
        Me.GridColumn11.FieldName = "ORD_SITUACION"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 11
        Me.GridColumn11.Width = 141
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Cod. Producto"
        Me.GridColumn13.FieldName = "INV_CODIGO"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Descripcion"
        Me.GridColumn14.FieldName = "INV_NOMBRE"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        '
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(157, 343)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(804, 141)
        Me.PanelControl1.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(967, 490)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grd
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(150, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(815, 336)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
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
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(150, 336)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(815, 152)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdiciona, Me.toolEditar, Me.toolEliminar, Me.toolSeparator1, Me.toolImprimir, Me.toolExportar, Me.toolCopiar, Me.toolSeparator2, Me.toolRefrescar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(172, 170)
        '
        'toolAdiciona
        '
        Me.toolAdiciona.Image = CType(resources.GetObject("toolAdiciona.Image"), System.Drawing.Image)
        Me.toolAdiciona.Name = "toolAdiciona"
        Me.toolAdiciona.Size = New System.Drawing.Size(171, 22)
        Me.toolAdiciona.Text = "Adicionar Registro"
        Me.toolAdiciona.Visible = False
        '
        'toolEditar
        '
        Me.toolEditar.Image = CType(resources.GetObject("toolEditar.Image"), System.Drawing.Image)
        Me.toolEditar.Name = "toolEditar"
        Me.toolEditar.Size = New System.Drawing.Size(171, 22)
        Me.toolEditar.Text = "Editar Registro"
        Me.toolEditar.Visible = False
        '
        'toolEliminar
        '
        Me.toolEliminar.Image = CType(resources.GetObject("toolEliminar.Image"), System.Drawing.Image)
        Me.toolEliminar.Name = "toolEliminar"
        Me.toolEliminar.Size = New System.Drawing.Size(171, 22)
        Me.toolEliminar.Text = "Eliminar Registro"
        Me.toolEliminar.Visible = False
        '
        'toolSeparator1
        '
        Me.toolSeparator1.Name = "toolSeparator1"
        Me.toolSeparator1.Size = New System.Drawing.Size(168, 6)
        Me.toolSeparator1.Visible = False
        '
        'toolImprimir
        '
        Me.toolImprimir.Image = CType(resources.GetObject("toolImprimir.Image"), System.Drawing.Image)
        Me.toolImprimir.Name = "toolImprimir"
        Me.toolImprimir.Size = New System.Drawing.Size(171, 22)
        Me.toolImprimir.Text = "Imprimir Tabla"
        '
        'toolExportar
        '
        Me.toolExportar.Image = CType(resources.GetObject("toolExportar.Image"), System.Drawing.Image)
        Me.toolExportar.Name = "toolExportar"
        Me.toolExportar.Size = New System.Drawing.Size(171, 22)
        Me.toolExportar.Text = "Exportar Tabla"
        '
        'toolCopiar
        '
        Me.toolCopiar.Image = CType(resources.GetObject("toolCopiar.Image"), System.Drawing.Image)
        Me.toolCopiar.Name = "toolCopiar"
        Me.toolCopiar.Size = New System.Drawing.Size(171, 22)
        Me.toolCopiar.Text = "Copiar Tabla"
        '
        'toolSeparator2
        '
        Me.toolSeparator2.Name = "toolSeparator2"
        Me.toolSeparator2.Size = New System.Drawing.Size(168, 6)
        '
        'toolRefrescar
        '
        Me.toolRefrescar.Image = CType(resources.GetObject("toolRefrescar.Image"), System.Drawing.Image)
        Me.toolRefrescar.Name = "toolRefrescar"
        Me.toolRefrescar.Size = New System.Drawing.Size(171, 22)
        Me.toolRefrescar.Text = "Refrescar Listado"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Cantidad"
        Me.GridColumn15.FieldName = "ORD_CANTIDAD"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 14
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Costo"
        Me.GridColumn16.FieldName = "ORD_COSTO"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 15
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Total"
        Me.GridColumn17.FieldName = "ORD_TOTALD"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 16
        '
        'frmConOrdenCompraPendientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 490)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmConOrdenCompraPendientes"
        Me.Text = "o"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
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
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nbarSalir As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbarNormal As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbarDetallado As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListProductos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListProductos))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.memOtrosDatos = New DevExpress.XtraEditors.MemoEdit
        Me.gcImagen = New DevExpress.XtraEditors.GroupControl
        Me.picImagen = New DevExpress.XtraEditors.PictureEdit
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
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdiciona = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEditar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEliminar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolProductosInformacion = New System.Windows.Forms.ToolStripMenuItem
        Me.toolAdicionarImagen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.toolGenerarOT = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEntrada = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSalida = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolImprimirEtiqueta = New System.Windows.Forms.ToolStripMenuItem
        Me.toolImprimir = New System.Windows.Forms.ToolStripMenuItem
        Me.toolExportar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolCopiar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.toolRefrescar = New System.Windows.Forms.ToolStripMenuItem
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.UNI_NOMBRE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.INV_PRECIO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.opcOpciones = New DevExpress.XtraEditors.RadioGroup
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.memOtrosDatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcImagen.SuspendLayout()
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.opcOpciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Estado"
        Me.GridColumn9.FieldName = "INV_INACTIVO"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 11
        Me.GridColumn9.Width = 85
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Stock"
        Me.GridColumn3.FieldName = "INV_DISPONIBLE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 10
        Me.GridColumn3.Width = 68
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Color"
        Me.GridColumn5.FieldName = "COL_NOMBRE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 63
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.GroupControl1)
        Me.LayoutControl1.Controls.Add(Me.gcImagen)
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grd)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(967, 434)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.memOtrosDatos)
        Me.GroupControl1.Location = New System.Drawing.Point(461, 330)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(500, 98)
        Me.GroupControl1.TabIndex = 11
        Me.GroupControl1.Text = "Informacion Adicional"
        '
        'memOtrosDatos
        '
        Me.memOtrosDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memOtrosDatos.Location = New System.Drawing.Point(2, 20)
        Me.memOtrosDatos.Name = "memOtrosDatos"
        Me.memOtrosDatos.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.memOtrosDatos.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.memOtrosDatos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memOtrosDatos.Properties.MaxLength = 255
        Me.memOtrosDatos.Properties.ReadOnly = True
        Me.memOtrosDatos.Size = New System.Drawing.Size(496, 76)
        Me.memOtrosDatos.TabIndex = 116
        '
        'gcImagen
        '
        Me.gcImagen.Controls.Add(Me.picImagen)
        Me.gcImagen.Location = New System.Drawing.Point(134, 330)
        Me.gcImagen.Name = "gcImagen"
        Me.gcImagen.Size = New System.Drawing.Size(316, 98)
        Me.gcImagen.TabIndex = 10
        Me.gcImagen.Text = "Imagen del Articulo"
        '
        'picImagen
        '
        Me.picImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagen.Location = New System.Drawing.Point(2, 20)
        Me.picImagen.Name = "picImagen"
        Me.picImagen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImagen.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picImagen.Size = New System.Drawing.Size(312, 76)
        Me.picImagen.TabIndex = 0
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.ContentButtonHint = Nothing
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbarAdicionar, Me.nbarEditar, Me.nbarEliminar, Me.nbarAnular, Me.nbarImprimir, Me.nbarExportar, Me.nbarRefrescar, Me.nbarVista, Me.nbarSalir, Me.NavBarItem1})
        Me.NavBarControl1.LargeImages = Me.ImageCollection1
        Me.NavBarControl1.Location = New System.Drawing.Point(7, 7)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 137
        Me.NavBarControl1.Size = New System.Drawing.Size(116, 271)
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
        Me.nbarAdicionar.Caption = "Nuevo"
        Me.nbarAdicionar.Name = "nbarAdicionar"
        Me.nbarAdicionar.SmallImageIndex = 11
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
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "NavBarItem1"
        Me.NavBarItem1.Name = "NavBarItem1"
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
        Me.ImageCollection1.Images.SetKeyName(10, "Help Index Results.png")
        Me.ImageCollection1.Images.SetKeyName(11, "Document 2.png")
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(134, 7)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(827, 312)
        Me.grd.TabIndex = 4
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdiciona, Me.toolEditar, Me.toolEliminar, Me.toolSeparator1, Me.toolProductosInformacion, Me.toolAdicionarImagen, Me.ToolStripSeparator2, Me.toolGenerarOT, Me.toolEntrada, Me.toolSalida, Me.ToolStripSeparator1, Me.toolImprimirEtiqueta, Me.toolImprimir, Me.toolExportar, Me.toolCopiar, Me.toolSeparator2, Me.toolRefrescar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 336)
        '
        'toolAdiciona
        '
        Me.toolAdiciona.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Document_2
        Me.toolAdiciona.Name = "toolAdiciona"
        Me.toolAdiciona.Size = New System.Drawing.Size(210, 22)
        Me.toolAdiciona.Text = "Nuevo"
        '
        'toolEditar
        '
        Me.toolEditar.Image = CType(resources.GetObject("toolEditar.Image"), System.Drawing.Image)
        Me.toolEditar.Name = "toolEditar"
        Me.toolEditar.Size = New System.Drawing.Size(210, 22)
        Me.toolEditar.Text = "Editar"
        '
        'toolEliminar
        '
        Me.toolEliminar.Image = CType(resources.GetObject("toolEliminar.Image"), System.Drawing.Image)
        Me.toolEliminar.Name = "toolEliminar"
        Me.toolEliminar.Size = New System.Drawing.Size(210, 22)
        Me.toolEliminar.Text = "Eliminar"
        '
        'toolSeparator1
        '
        Me.toolSeparator1.Name = "toolSeparator1"
        Me.toolSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'toolProductosInformacion
        '
        Me.toolProductosInformacion.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Document_2_Information
        Me.toolProductosInformacion.Name = "toolProductosInformacion"
        Me.toolProductosInformacion.Size = New System.Drawing.Size(210, 22)
        Me.toolProductosInformacion.Text = "Adicionar Informacion"
        '
        'toolAdicionarImagen
        '
        Me.toolAdicionarImagen.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Window_Dialog
        Me.toolAdicionarImagen.Name = "toolAdicionarImagen"
        Me.toolAdicionarImagen.Size = New System.Drawing.Size(210, 22)
        Me.toolAdicionarImagen.Text = "Adicionar Imagen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'toolGenerarOT
        '
        Me.toolGenerarOT.Name = "toolGenerarOT"
        Me.toolGenerarOT.Size = New System.Drawing.Size(210, 22)
        Me.toolGenerarOT.Text = "Generar Orden de Trabajo"
        Me.toolGenerarOT.Visible = False
        '
        'toolEntrada
        '
        Me.toolEntrada.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Cabinet_2_Insert
        Me.toolEntrada.Name = "toolEntrada"
        Me.toolEntrada.Size = New System.Drawing.Size(210, 22)
        Me.toolEntrada.Text = "Entrada a Almacen"
        '
        'toolSalida
        '
        Me.toolSalida.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Cabinet_2_Remove
        Me.toolSalida.Name = "toolSalida"
        Me.toolSalida.Size = New System.Drawing.Size(210, 22)
        Me.toolSalida.Text = "Salida de Almacen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'toolImprimirEtiqueta
        '
        Me.toolImprimirEtiqueta.Image = Global.PRD_ORDENTRABAJO.My.Resources.Resources.Window_Dialog
        Me.toolImprimirEtiqueta.Name = "toolImprimirEtiqueta"
        Me.toolImprimirEtiqueta.Size = New System.Drawing.Size(210, 22)
        Me.toolImprimirEtiqueta.Text = "Etiquetas"
        Me.toolImprimirEtiqueta.Visible = False
        '
        'toolImprimir
        '
        Me.toolImprimir.Image = CType(resources.GetObject("toolImprimir.Image"), System.Drawing.Image)
        Me.toolImprimir.Name = "toolImprimir"
        Me.toolImprimir.Size = New System.Drawing.Size(210, 22)
        Me.toolImprimir.Text = "Imprimir"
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
        Me.toolRefrescar.Text = "Refrescar"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.UNI_NOMBRE, Me.GridColumn5, Me.GridColumn6, Me.INV_PRECIO, Me.GridColumn3, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.GridView1.FooterPanelHeight = 5
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Fuchsia
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.GridColumn9
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "1"
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Blue
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.GridColumn3
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Greater
        StyleFormatCondition2.Value1 = "0"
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
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.FieldName = "INV_CODIGO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 62
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Nombre"
        Me.GridColumn2.FieldName = "INV_NOMBRE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 242
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Familia"
        Me.GridColumn4.FieldName = "FAM_NOMBRE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Width = 88
        '
        'UNI_NOMBRE
        '
        Me.UNI_NOMBRE.Caption = "Unidad"
        Me.UNI_NOMBRE.FieldName = "UNI_NOMBRE"
        Me.UNI_NOMBRE.Name = "UNI_NOMBRE"
        Me.UNI_NOMBRE.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.UNI_NOMBRE.Visible = True
        Me.UNI_NOMBRE.VisibleIndex = 2
        Me.UNI_NOMBRE.Width = 50
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Talla"
        Me.GridColumn6.FieldName = "TAL_NOMBRE"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 63
        '
        'INV_PRECIO
        '
        Me.INV_PRECIO.Caption = "Precio Venta"
        Me.INV_PRECIO.FieldName = "INV_PRECIO"
        Me.INV_PRECIO.Name = "INV_PRECIO"
        Me.INV_PRECIO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.INV_PRECIO.Visible = True
        Me.INV_PRECIO.VisibleIndex = 9
        Me.INV_PRECIO.Width = 83
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Cod.Cliente"
        Me.GridColumn7.FieldName = "CLI_CLIENTE"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Nom.Cliente"
        Me.GridColumn8.FieldName = "CLI_NOMBRE"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Marca"
        Me.GridColumn10.FieldName = "MAR_NOMBRE"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 87
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Modelo"
        Me.GridColumn11.FieldName = "MOD_NOMBRE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        Me.GridColumn11.Width = 210
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Comprension"
        Me.GridColumn12.FieldName = "OTR_NOMBRE"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 7
        Me.GridColumn12.Width = 84
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Costo"
        Me.GridColumn13.FieldName = "INV_COSTO"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        Me.GridColumn13.Width = 77
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.opcOpciones)
        Me.PanelControl2.Location = New System.Drawing.Point(7, 289)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(116, 139)
        Me.PanelControl2.TabIndex = 9
        '
        'opcOpciones
        '
        Me.opcOpciones.AutoSizeInLayoutControl = True
        Me.opcOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.opcOpciones.Location = New System.Drawing.Point(2, 2)
        Me.opcOpciones.Name = "opcOpciones"
        Me.opcOpciones.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcOpciones.Properties.Appearance.Options.UseBackColor = True
        Me.opcOpciones.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Articulos Con Stock"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Articulos Sin Stock"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Todos")})
        Me.opcOpciones.Size = New System.Drawing.Size(112, 135)
        Me.opcOpciones.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(967, 434)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grd
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(127, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(838, 323)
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
        Me.LayoutControlItem2.Size = New System.Drawing.Size(127, 282)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelControl2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(127, 150)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.gcImagen
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(127, 323)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(327, 109)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.GroupControl1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(454, 323)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(511, 109)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'frmListProductos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 434)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmListProductos"
        Me.Text = "o"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.memOtrosDatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcImagen.ResumeLayout(False)
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.opcOpciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nbarSalir As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents UNI_NOMBRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents INV_PRECIO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents toolEntrada As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolSalida As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolProductosInformacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents picImagen As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents toolAdicionarImagen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolImprimirEtiqueta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents toolGenerarOT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents opcOpciones As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents memOtrosDatos As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gcImagen As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
End Class

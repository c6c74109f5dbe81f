Partial Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente método
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddGuias))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNroGuia = New Controles.TxtExpress(Me.components)
        Me.txtOrdenCompra = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.txtCodTransportista = New Controles.TxtExpress(Me.components)
        Me.txtNomTransportista = New Controles.TxtExpress(Me.components)
        Me.txtDireOficina = New Controles.TxtExpress(Me.components)
        Me.txtNroFactura = New Controles.TxtExpress(Me.components)
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.txtHoraAtencion = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtRucEmpresa = New Controles.TxtExpress(Me.components)
        Me.txtNroPlaca = New Controles.TxtExpress(Me.components)
        Me.txtEmpresaTransporte = New Controles.TxtExpress(Me.components)
        Me.txtCodDireDespacho = New Controles.TxtExpress(Me.components)
        Me.txtNomDireDespacho = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.dtpFechaTraslado = New Controles.DtpMaestro(Me.components)
        Me.btnCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.bntTransportista = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDireDespacho = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdicionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolEliminarFila = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolEspecificacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolSeleccionaLote = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetGuiaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.editor = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edito = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.chkGuiaControl = New DevExpress.XtraEditors.CheckEdit()
        Me.gpcSoles = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImpuestoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescuentoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubTotalMN = New Controles.TxtExpress(Me.components)
        Me.gpcDolares = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalME = New Controles.TxtExpress(Me.components)
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImpuestoME = New Controles.TxtExpress(Me.components)
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescuentoME = New Controles.TxtExpress(Me.components)
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubTotalME = New Controles.TxtExpress(Me.components)
        Me.bntMoneda = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNomMoneda = New Controles.TxtExpress(Me.components)
        Me.txtCodMoneda = New Controles.TxtExpress(Me.components)
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.chkIncluyeIGV = New DevExpress.XtraEditors.CheckEdit()
        Me.txtOrdenProduccion = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRucEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroPlaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmpresaTransporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodDireDespacho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomDireDespacho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DetGuiaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGuiaControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpcSoles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpcSoles.SuspendLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpcDolares, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpcDolares.SuspendLayout()
        CType(Me.txtTotalME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpuestoME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentoME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotalME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluyeIGV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro. Guia"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(202, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Orden Compra"
        Me.LabelControl2.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Cliente"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 142)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Transportista"
        Me.LabelControl4.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Direccion"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 130)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Direc.Despacho"
        Me.LabelControl6.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(202, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Fecha"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(422, 12)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "Fecha Traslado"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "Factura"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(9, 395)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl10.TabIndex = 9
        Me.LabelControl10.Text = "Obervacion"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(381, 116)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "Hora Atencion"
        Me.LabelControl11.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(9, 116)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "Bodega"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(422, 38)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl13.TabIndex = 12
        Me.LabelControl13.Text = "Orden Produccion"
        Me.LabelControl13.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(5, 26)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Ruc"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(5, 52)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "Placa"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(5, 78)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl16.TabIndex = 15
        Me.LabelControl16.Text = "Empresa"
        '
        'txtNroGuia
        '
        Me.txtNroGuia.EnterMoveNextControl = True
        Me.txtNroGuia.Location = New System.Drawing.Point(88, 9)
        Me.txtNroGuia.Mayusculas = False
        Me.txtNroGuia.Name = "txtNroGuia"
        Me.txtNroGuia.NroDecimales = 0
        Me.txtNroGuia.Obligatorio = True
        Me.txtNroGuia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtNroGuia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNroGuia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroGuia.Size = New System.Drawing.Size(108, 20)
        Me.txtNroGuia.TabIndex = 16
        Me.txtNroGuia.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtOrdenCompra
        '
        Me.txtOrdenCompra.EnterMoveNextControl = True
        Me.txtOrdenCompra.Location = New System.Drawing.Point(278, 35)
        Me.txtOrdenCompra.Mayusculas = False
        Me.txtOrdenCompra.Name = "txtOrdenCompra"
        Me.txtOrdenCompra.NroDecimales = 0
        Me.txtOrdenCompra.Obligatorio = False
        Me.txtOrdenCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdenCompra.Properties.ReadOnly = True
        Me.txtOrdenCompra.Size = New System.Drawing.Size(108, 20)
        Me.txtOrdenCompra.TabIndex = 17
        Me.txtOrdenCompra.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtOrdenCompra.Visible = False
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(88, 61)
        Me.txtCodCliente.Mayusculas = False
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.NroDecimales = 0
        Me.txtCodCliente.Obligatorio = False
        Me.txtCodCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodCliente.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodCliente.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodCliente.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodCliente.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodCliente.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodCliente.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodCliente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 20)
        Me.txtCodCliente.TabIndex = 18
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(229, 61)
        Me.txtNomCliente.Mayusculas = False
        Me.txtNomCliente.Name = "txtNomCliente"
        Me.txtNomCliente.NroDecimales = 0
        Me.txtNomCliente.Obligatorio = False
        Me.txtNomCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomCliente.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomCliente.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomCliente.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomCliente.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomCliente.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomCliente.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomCliente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomCliente.Size = New System.Drawing.Size(369, 20)
        Me.txtNomCliente.TabIndex = 19
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtCodTransportista
        '
        Me.txtCodTransportista.EnterMoveNextControl = True
        Me.txtCodTransportista.Location = New System.Drawing.Point(88, 139)
        Me.txtCodTransportista.Mayusculas = False
        Me.txtCodTransportista.Name = "txtCodTransportista"
        Me.txtCodTransportista.NroDecimales = 0
        Me.txtCodTransportista.Obligatorio = False
        Me.txtCodTransportista.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodTransportista.Properties.ReadOnly = True
        Me.txtCodTransportista.Size = New System.Drawing.Size(32, 20)
        Me.txtCodTransportista.TabIndex = 20
        Me.txtCodTransportista.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtCodTransportista.Visible = False
        '
        'txtNomTransportista
        '
        Me.txtNomTransportista.EnterMoveNextControl = True
        Me.txtNomTransportista.Location = New System.Drawing.Point(153, 139)
        Me.txtNomTransportista.Mayusculas = False
        Me.txtNomTransportista.Name = "txtNomTransportista"
        Me.txtNomTransportista.NroDecimales = 0
        Me.txtNomTransportista.Obligatorio = False
        Me.txtNomTransportista.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomTransportista.Properties.ReadOnly = True
        Me.txtNomTransportista.Size = New System.Drawing.Size(216, 20)
        Me.txtNomTransportista.TabIndex = 21
        Me.txtNomTransportista.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtNomTransportista.Visible = False
        '
        'txtDireOficina
        '
        Me.txtDireOficina.EnterMoveNextControl = True
        Me.txtDireOficina.Location = New System.Drawing.Point(88, 87)
        Me.txtDireOficina.Mayusculas = False
        Me.txtDireOficina.Name = "txtDireOficina"
        Me.txtDireOficina.NroDecimales = 0
        Me.txtDireOficina.Obligatorio = False
        Me.txtDireOficina.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireOficina.Size = New System.Drawing.Size(510, 20)
        Me.txtDireOficina.TabIndex = 22
        Me.txtDireOficina.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtNroFactura
        '
        Me.txtNroFactura.EnterMoveNextControl = True
        Me.txtNroFactura.Location = New System.Drawing.Point(88, 35)
        Me.txtNroFactura.Mayusculas = False
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.NroDecimales = 0
        Me.txtNroFactura.Obligatorio = False
        Me.txtNroFactura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroFactura.Size = New System.Drawing.Size(108, 20)
        Me.txtNroFactura.TabIndex = 23
        Me.txtNroFactura.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtObservacion
        '
        Me.txtObservacion.EnterMoveNextControl = True
        Me.txtObservacion.Location = New System.Drawing.Point(70, 392)
        Me.txtObservacion.Mayusculas = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.NroDecimales = 0
        Me.txtObservacion.Obligatorio = False
        Me.txtObservacion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtObservacion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacion.Size = New System.Drawing.Size(528, 20)
        Me.txtObservacion.TabIndex = 24
        Me.txtObservacion.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtHoraAtencion
        '
        Me.txtHoraAtencion.EnterMoveNextControl = True
        Me.txtHoraAtencion.Location = New System.Drawing.Point(455, 113)
        Me.txtHoraAtencion.Mayusculas = False
        Me.txtHoraAtencion.Name = "txtHoraAtencion"
        Me.txtHoraAtencion.NroDecimales = 0
        Me.txtHoraAtencion.Obligatorio = False
        Me.txtHoraAtencion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHoraAtencion.Properties.ReadOnly = True
        Me.txtHoraAtencion.Size = New System.Drawing.Size(143, 20)
        Me.txtHoraAtencion.TabIndex = 25
        Me.txtHoraAtencion.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtHoraAtencion.Visible = False
        '
        'txtCodBodega
        '
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(88, 113)
        Me.txtCodBodega.Mayusculas = False
        Me.txtCodBodega.Name = "txtCodBodega"
        Me.txtCodBodega.NroDecimales = 0
        Me.txtCodBodega.Obligatorio = False
        Me.txtCodBodega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodBodega.Properties.ReadOnly = True
        Me.txtCodBodega.Size = New System.Drawing.Size(32, 20)
        Me.txtCodBodega.TabIndex = 26
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtNomBodega
        '
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(152, 113)
        Me.txtNomBodega.Mayusculas = False
        Me.txtNomBodega.Name = "txtNomBodega"
        Me.txtNomBodega.NroDecimales = 0
        Me.txtNomBodega.Obligatorio = False
        Me.txtNomBodega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomBodega.Properties.ReadOnly = True
        Me.txtNomBodega.Size = New System.Drawing.Size(79, 20)
        Me.txtNomBodega.TabIndex = 27
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtRucEmpresa
        '
        Me.txtRucEmpresa.EnterMoveNextControl = True
        Me.txtRucEmpresa.Location = New System.Drawing.Point(52, 23)
        Me.txtRucEmpresa.Mayusculas = False
        Me.txtRucEmpresa.Name = "txtRucEmpresa"
        Me.txtRucEmpresa.NroDecimales = 0
        Me.txtRucEmpresa.Obligatorio = False
        Me.txtRucEmpresa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRucEmpresa.Properties.ReadOnly = True
        Me.txtRucEmpresa.Size = New System.Drawing.Size(92, 20)
        Me.txtRucEmpresa.TabIndex = 29
        Me.txtRucEmpresa.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtNroPlaca
        '
        Me.txtNroPlaca.EnterMoveNextControl = True
        Me.txtNroPlaca.Location = New System.Drawing.Point(52, 49)
        Me.txtNroPlaca.Mayusculas = False
        Me.txtNroPlaca.Name = "txtNroPlaca"
        Me.txtNroPlaca.NroDecimales = 0
        Me.txtNroPlaca.Obligatorio = False
        Me.txtNroPlaca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroPlaca.Properties.ReadOnly = True
        Me.txtNroPlaca.Size = New System.Drawing.Size(140, 20)
        Me.txtNroPlaca.TabIndex = 30
        Me.txtNroPlaca.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtEmpresaTransporte
        '
        Me.txtEmpresaTransporte.EnterMoveNextControl = True
        Me.txtEmpresaTransporte.Location = New System.Drawing.Point(52, 75)
        Me.txtEmpresaTransporte.Mayusculas = False
        Me.txtEmpresaTransporte.Name = "txtEmpresaTransporte"
        Me.txtEmpresaTransporte.NroDecimales = 0
        Me.txtEmpresaTransporte.Obligatorio = False
        Me.txtEmpresaTransporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmpresaTransporte.Properties.ReadOnly = True
        Me.txtEmpresaTransporte.Size = New System.Drawing.Size(140, 20)
        Me.txtEmpresaTransporte.TabIndex = 31
        Me.txtEmpresaTransporte.Tipo = Controles.TxtExpress.EnumTipo.letra
        '
        'txtCodDireDespacho
        '
        Me.txtCodDireDespacho.EnterMoveNextControl = True
        Me.txtCodDireDespacho.Location = New System.Drawing.Point(88, 113)
        Me.txtCodDireDespacho.Mayusculas = False
        Me.txtCodDireDespacho.Name = "txtCodDireDespacho"
        Me.txtCodDireDespacho.NroDecimales = 0
        Me.txtCodDireDespacho.Obligatorio = False
        Me.txtCodDireDespacho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodDireDespacho.Properties.ReadOnly = True
        Me.txtCodDireDespacho.Size = New System.Drawing.Size(32, 20)
        Me.txtCodDireDespacho.TabIndex = 32
        Me.txtCodDireDespacho.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtCodDireDespacho.Visible = False
        '
        'txtNomDireDespacho
        '
        Me.txtNomDireDespacho.EnterMoveNextControl = True
        Me.txtNomDireDespacho.Location = New System.Drawing.Point(153, 113)
        Me.txtNomDireDespacho.Mayusculas = False
        Me.txtNomDireDespacho.Name = "txtNomDireDespacho"
        Me.txtNomDireDespacho.NroDecimales = 0
        Me.txtNomDireDespacho.Obligatorio = False
        Me.txtNomDireDespacho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomDireDespacho.Properties.ReadOnly = True
        Me.txtNomDireDespacho.Size = New System.Drawing.Size(216, 20)
        Me.txtNomDireDespacho.TabIndex = 33
        Me.txtNomDireDespacho.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtNomDireDespacho.Visible = False
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(247, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 82
        '
        'dtpFechaTraslado
        '
        Me.dtpFechaTraslado.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaTraslado.Location = New System.Drawing.Point(519, 8)
        Me.dtpFechaTraslado.Name = "dtpFechaTraslado"
        Me.dtpFechaTraslado.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaTraslado.TabIndex = 83
        '
        'btnCliente
        '
        Me.btnCliente.Location = New System.Drawing.Point(202, 64)
        Me.btnCliente.LookAndFeel.SkinName = "iMaginary"
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(21, 17)
        Me.btnCliente.TabIndex = 100
        Me.btnCliente.Text = "..."
        '
        'bntTransportista
        '
        Me.bntTransportista.Location = New System.Drawing.Point(126, 142)
        Me.bntTransportista.LookAndFeel.SkinName = "iMaginary"
        Me.bntTransportista.Name = "bntTransportista"
        Me.bntTransportista.Size = New System.Drawing.Size(21, 17)
        Me.bntTransportista.TabIndex = 101
        Me.bntTransportista.Text = "..."
        Me.bntTransportista.Visible = False
        '
        'btnDireDespacho
        '
        Me.btnDireDespacho.Location = New System.Drawing.Point(126, 116)
        Me.btnDireDespacho.LookAndFeel.SkinName = "iMaginary"
        Me.btnDireDespacho.Name = "btnDireDespacho"
        Me.btnDireDespacho.Size = New System.Drawing.Size(21, 17)
        Me.btnDireDespacho.TabIndex = 102
        Me.btnDireDespacho.Text = "..."
        Me.btnDireDespacho.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdicionar, Me.toolEliminarFila, Me.toolEspecificacion, Me.toolSeleccionaLote})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 92)
        '
        'toolAdicionar
        '
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(193, 22)
        Me.toolAdicionar.Text = "Adicionar Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(193, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'toolEspecificacion
        '
        Me.toolEspecificacion.Name = "toolEspecificacion"
        Me.toolEspecificacion.Size = New System.Drawing.Size(193, 22)
        Me.toolEspecificacion.Text = "Especificacion Tecnica"
        '
        'toolSeleccionaLote
        '
        Me.toolSeleccionaLote.Name = "toolSeleccionaLote"
        Me.toolSeleccionaLote.Size = New System.Drawing.Size(193, 22)
        Me.toolSeleccionaLote.Text = "Selecciona Lote"
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(126, 116)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 104
        Me.btnBodega.Text = "..."
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.txtRucEmpresa)
        Me.GroupControl1.Controls.Add(Me.txtNroPlaca)
        Me.GroupControl1.Controls.Add(Me.txtEmpresaTransporte)
        Me.GroupControl1.Controls.Add(Me.gpcSoles)
        Me.GroupControl1.Location = New System.Drawing.Point(611, 60)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(197, 99)
        Me.GroupControl1.TabIndex = 105
        Me.GroupControl1.Text = "Datos del Transporte"
        Me.GroupControl1.Visible = False
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(733, 391)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 107
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(652, 391)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 106
        Me.btnGuardar.Text = "Guardar"
        '
        'editor
        '
        Me.editor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.editor.Name = "editor"
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(12, 139)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.edito})
        Me.grd.Size = New System.Drawing.Size(796, 244)
        Me.grd.TabIndex = 108
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn8, Me.GridColumn7, Me.GridColumn9, Me.GridColumn6, Me.GridColumn5, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.ColumnEdit = Me.edito
        Me.GridColumn1.FieldName = "INV_CODIGO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 103
        '
        'edito
        '
        Me.edito.AutoHeight = False
        Me.edito.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edito.Name = "edito"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Cantidad"
        Me.GridColumn2.FieldName = "DET_CANTIDAD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 105
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.FieldName = "UNI_NOMBRE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 81
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Descripcion"
        Me.GridColumn4.FieldName = "INV_NOMBRE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 498
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Talla"
        Me.GridColumn8.FieldName = "FAC_TALLA"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Width = 59
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Precio"
        Me.GridColumn7.FieldName = "DET_PRECIO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Width = 69
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Color"
        Me.GridColumn9.FieldName = "COL_NOMBRE"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Width = 88
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Total"
        Me.GridColumn6.FieldName = "DET_TOTAL"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Width = 76
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Serie"
        Me.GridColumn5.FieldName = "TIPO_PRODUCTO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Width = 95
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "CodColor"
        Me.GridColumn10.FieldName = "COL_CODIGO"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "CodModelo"
        Me.GridColumn11.FieldName = "INV_MODELO"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridColumn12.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn12.Caption = "Stock"
        Me.GridColumn12.FieldName = "INV_DISPONIBLE"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Notas"
        Me.GridColumn13.FieldName = "INV_NOTAS"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.txtTipoCambio)
        Me.GroupControl2.Location = New System.Drawing.Point(611, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(197, 129)
        Me.GroupControl2.TabIndex = 109
        Me.GroupControl2.Text = "Otros Datos"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(23, 30)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl17.TabIndex = 32
        Me.LabelControl17.Text = "T.C"
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.EnterMoveNextControl = True
        Me.txtTipoCambio.Location = New System.Drawing.Point(52, 27)
        Me.txtTipoCambio.Mayusculas = False
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.txtTipoCambio.NroDecimales = 3
        Me.txtTipoCambio.Obligatorio = False
        Me.txtTipoCambio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTipoCambio.Properties.ReadOnly = True
        Me.txtTipoCambio.Size = New System.Drawing.Size(92, 20)
        Me.txtTipoCambio.TabIndex = 33
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'chkGuiaControl
        '
        Me.chkGuiaControl.Location = New System.Drawing.Point(332, 10)
        Me.chkGuiaControl.Name = "chkGuiaControl"
        Me.chkGuiaControl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Red
        Me.chkGuiaControl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGuiaControl.Properties.Caption = "Guia Control"
        Me.chkGuiaControl.Size = New System.Drawing.Size(84, 18)
        Me.chkGuiaControl.TabIndex = 110
        Me.chkGuiaControl.Visible = False
        '
        'gpcSoles
        '
        Me.gpcSoles.Controls.Add(Me.LabelControl19)
        Me.gpcSoles.Controls.Add(Me.txtTotalMN)
        Me.gpcSoles.Controls.Add(Me.LabelControl18)
        Me.gpcSoles.Controls.Add(Me.txtImpuestoMN)
        Me.gpcSoles.Controls.Add(Me.LabelControl20)
        Me.gpcSoles.Controls.Add(Me.txtDescuentoMN)
        Me.gpcSoles.Controls.Add(Me.LabelControl21)
        Me.gpcSoles.Controls.Add(Me.txtSubTotalMN)
        Me.gpcSoles.Location = New System.Drawing.Point(0, 23)
        Me.gpcSoles.Name = "gpcSoles"
        Me.gpcSoles.Size = New System.Drawing.Size(197, 99)
        Me.gpcSoles.TabIndex = 132
        Me.gpcSoles.Text = "Nuevos Soles"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(13, 70)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl19.TabIndex = 132
        Me.LabelControl19.Text = "Total"
        '
        'txtTotalMN
        '
        Me.txtTotalMN.EnterMoveNextControl = True
        Me.txtTotalMN.Location = New System.Drawing.Point(65, 67)
        Me.txtTotalMN.Mayusculas = False
        Me.txtTotalMN.Name = "txtTotalMN"
        Me.txtTotalMN.NroDecimales = 2
        Me.txtTotalMN.Obligatorio = False
        Me.txtTotalMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalMN.Properties.ReadOnly = True
        Me.txtTotalMN.Size = New System.Drawing.Size(84, 20)
        Me.txtTotalMN.TabIndex = 133
        Me.txtTotalMN.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(13, 48)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl18.TabIndex = 130
        Me.LabelControl18.Text = "Impuesto"
        '
        'txtImpuestoMN
        '
        Me.txtImpuestoMN.EnterMoveNextControl = True
        Me.txtImpuestoMN.Location = New System.Drawing.Point(65, 45)
        Me.txtImpuestoMN.Mayusculas = False
        Me.txtImpuestoMN.Name = "txtImpuestoMN"
        Me.txtImpuestoMN.NroDecimales = 2
        Me.txtImpuestoMN.Obligatorio = False
        Me.txtImpuestoMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtImpuestoMN.Properties.ReadOnly = True
        Me.txtImpuestoMN.Size = New System.Drawing.Size(84, 20)
        Me.txtImpuestoMN.TabIndex = 131
        Me.txtImpuestoMN.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(13, 48)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl20.TabIndex = 128
        Me.LabelControl20.Text = "Descuento"
        Me.LabelControl20.Visible = False
        '
        'txtDescuentoMN
        '
        Me.txtDescuentoMN.EnterMoveNextControl = True
        Me.txtDescuentoMN.Location = New System.Drawing.Point(65, 45)
        Me.txtDescuentoMN.Mayusculas = False
        Me.txtDescuentoMN.Name = "txtDescuentoMN"
        Me.txtDescuentoMN.NroDecimales = 2
        Me.txtDescuentoMN.Obligatorio = False
        Me.txtDescuentoMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescuentoMN.Properties.ReadOnly = True
        Me.txtDescuentoMN.Size = New System.Drawing.Size(84, 20)
        Me.txtDescuentoMN.TabIndex = 129
        Me.txtDescuentoMN.Tipo = Controles.TxtExpress.EnumTipo.decimales
        Me.txtDescuentoMN.Visible = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(13, 25)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl21.TabIndex = 126
        Me.LabelControl21.Text = "Sub Total"
        '
        'txtSubTotalMN
        '
        Me.txtSubTotalMN.EnterMoveNextControl = True
        Me.txtSubTotalMN.Location = New System.Drawing.Point(65, 23)
        Me.txtSubTotalMN.Mayusculas = False
        Me.txtSubTotalMN.Name = "txtSubTotalMN"
        Me.txtSubTotalMN.NroDecimales = 2
        Me.txtSubTotalMN.Obligatorio = False
        Me.txtSubTotalMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSubTotalMN.Properties.ReadOnly = True
        Me.txtSubTotalMN.Size = New System.Drawing.Size(84, 20)
        Me.txtSubTotalMN.TabIndex = 127
        Me.txtSubTotalMN.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'gpcDolares
        '
        Me.gpcDolares.Controls.Add(Me.LabelControl22)
        Me.gpcDolares.Controls.Add(Me.txtTotalME)
        Me.gpcDolares.Controls.Add(Me.LabelControl23)
        Me.gpcDolares.Controls.Add(Me.txtImpuestoME)
        Me.gpcDolares.Controls.Add(Me.LabelControl24)
        Me.gpcDolares.Controls.Add(Me.txtDescuentoME)
        Me.gpcDolares.Controls.Add(Me.LabelControl25)
        Me.gpcDolares.Controls.Add(Me.txtSubTotalME)
        Me.gpcDolares.Location = New System.Drawing.Point(641, 361)
        Me.gpcDolares.Name = "gpcDolares"
        Me.gpcDolares.Size = New System.Drawing.Size(162, 116)
        Me.gpcDolares.TabIndex = 131
        Me.gpcDolares.Text = "Dolares Americanos"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(9, 92)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl22.TabIndex = 132
        Me.LabelControl22.Text = "Total"
        '
        'txtTotalME
        '
        Me.txtTotalME.EnterMoveNextControl = True
        Me.txtTotalME.Location = New System.Drawing.Point(66, 89)
        Me.txtTotalME.Mayusculas = False
        Me.txtTotalME.Name = "txtTotalME"
        Me.txtTotalME.NroDecimales = 2
        Me.txtTotalME.Obligatorio = False
        Me.txtTotalME.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalME.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalME.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotalME.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalME.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotalME.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalME.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotalME.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalME.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalME.Properties.ReadOnly = True
        Me.txtTotalME.Size = New System.Drawing.Size(84, 20)
        Me.txtTotalME.TabIndex = 133
        Me.txtTotalME.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(10, 70)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl23.TabIndex = 130
        Me.LabelControl23.Text = "Impuesto"
        '
        'txtImpuestoME
        '
        Me.txtImpuestoME.EnterMoveNextControl = True
        Me.txtImpuestoME.Location = New System.Drawing.Point(66, 67)
        Me.txtImpuestoME.Mayusculas = False
        Me.txtImpuestoME.Name = "txtImpuestoME"
        Me.txtImpuestoME.NroDecimales = 2
        Me.txtImpuestoME.Obligatorio = False
        Me.txtImpuestoME.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpuestoME.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoME.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtImpuestoME.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoME.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtImpuestoME.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoME.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtImpuestoME.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoME.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtImpuestoME.Properties.ReadOnly = True
        Me.txtImpuestoME.Size = New System.Drawing.Size(84, 20)
        Me.txtImpuestoME.TabIndex = 131
        Me.txtImpuestoME.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(9, 48)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl24.TabIndex = 128
        Me.LabelControl24.Text = "Descuento"
        '
        'txtDescuentoME
        '
        Me.txtDescuentoME.EnterMoveNextControl = True
        Me.txtDescuentoME.Location = New System.Drawing.Point(66, 45)
        Me.txtDescuentoME.Mayusculas = False
        Me.txtDescuentoME.Name = "txtDescuentoME"
        Me.txtDescuentoME.NroDecimales = 2
        Me.txtDescuentoME.Obligatorio = False
        Me.txtDescuentoME.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescuentoME.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoME.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDescuentoME.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoME.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDescuentoME.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoME.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDescuentoME.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoME.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescuentoME.Properties.ReadOnly = True
        Me.txtDescuentoME.Size = New System.Drawing.Size(84, 20)
        Me.txtDescuentoME.TabIndex = 129
        Me.txtDescuentoME.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(10, 26)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl25.TabIndex = 126
        Me.LabelControl25.Text = "Sub Total"
        '
        'txtSubTotalME
        '
        Me.txtSubTotalME.EnterMoveNextControl = True
        Me.txtSubTotalME.Location = New System.Drawing.Point(66, 23)
        Me.txtSubTotalME.Mayusculas = False
        Me.txtSubTotalME.Name = "txtSubTotalME"
        Me.txtSubTotalME.NroDecimales = 2
        Me.txtSubTotalME.Obligatorio = False
        Me.txtSubTotalME.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSubTotalME.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalME.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSubTotalME.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalME.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSubTotalME.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalME.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSubTotalME.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalME.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSubTotalME.Properties.ReadOnly = True
        Me.txtSubTotalME.Size = New System.Drawing.Size(84, 20)
        Me.txtSubTotalME.TabIndex = 127
        Me.txtSubTotalME.Tipo = Controles.TxtExpress.EnumTipo.decimales
        '
        'bntMoneda
        '
        Me.bntMoneda.Location = New System.Drawing.Point(126, 395)
        Me.bntMoneda.LookAndFeel.SkinName = "iMaginary"
        Me.bntMoneda.Name = "bntMoneda"
        Me.bntMoneda.Size = New System.Drawing.Size(21, 17)
        Me.bntMoneda.TabIndex = 136
        Me.bntMoneda.Text = "..."
        Me.bntMoneda.Visible = False
        '
        'txtNomMoneda
        '
        Me.txtNomMoneda.EnterMoveNextControl = True
        Me.txtNomMoneda.Location = New System.Drawing.Point(153, 392)
        Me.txtNomMoneda.Mayusculas = False
        Me.txtNomMoneda.Name = "txtNomMoneda"
        Me.txtNomMoneda.NroDecimales = 0
        Me.txtNomMoneda.Obligatorio = False
        Me.txtNomMoneda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomMoneda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMoneda.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomMoneda.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMoneda.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomMoneda.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMoneda.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomMoneda.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMoneda.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomMoneda.Properties.ReadOnly = True
        Me.txtNomMoneda.Size = New System.Drawing.Size(216, 20)
        Me.txtNomMoneda.TabIndex = 135
        Me.txtNomMoneda.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtNomMoneda.Visible = False
        '
        'txtCodMoneda
        '
        Me.txtCodMoneda.EnterMoveNextControl = True
        Me.txtCodMoneda.Location = New System.Drawing.Point(88, 392)
        Me.txtCodMoneda.Mayusculas = False
        Me.txtCodMoneda.Name = "txtCodMoneda"
        Me.txtCodMoneda.NroDecimales = 0
        Me.txtCodMoneda.Obligatorio = False
        Me.txtCodMoneda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodMoneda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMoneda.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodMoneda.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMoneda.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodMoneda.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMoneda.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodMoneda.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMoneda.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodMoneda.Properties.ReadOnly = True
        Me.txtCodMoneda.Size = New System.Drawing.Size(32, 20)
        Me.txtCodMoneda.TabIndex = 134
        Me.txtCodMoneda.Tipo = Controles.TxtExpress.EnumTipo.letra
        Me.txtCodMoneda.Visible = False
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(12, 395)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl26.TabIndex = 133
        Me.LabelControl26.Text = "Moneda"
        Me.LabelControl26.Visible = False
        '
        'chkIncluyeIGV
        '
        Me.chkIncluyeIGV.Location = New System.Drawing.Point(468, 389)
        Me.chkIncluyeIGV.Name = "chkIncluyeIGV"
        Me.chkIncluyeIGV.Properties.Caption = "Precios Incluye IGV"
        Me.chkIncluyeIGV.Size = New System.Drawing.Size(130, 18)
        Me.chkIncluyeIGV.TabIndex = 137
        Me.chkIncluyeIGV.Visible = False
        '
        'txtOrdenProduccion
        '
        Me.txtOrdenProduccion.Location = New System.Drawing.Point(519, 35)
        Me.txtOrdenProduccion.Name = "txtOrdenProduccion"
        Me.txtOrdenProduccion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtOrdenProduccion.Size = New System.Drawing.Size(79, 20)
        Me.txtOrdenProduccion.TabIndex = 138
        Me.txtOrdenProduccion.Visible = False
        '
        'frmAddGuias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 424)
        Me.Controls.Add(Me.txtOrdenProduccion)
        Me.Controls.Add(Me.chkIncluyeIGV)
        Me.Controls.Add(Me.bntMoneda)
        Me.Controls.Add(Me.txtNomMoneda)
        Me.Controls.Add(Me.txtCodMoneda)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.chkGuiaControl)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnDireDespacho)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.bntTransportista)
        Me.Controls.Add(Me.btnCliente)
        Me.Controls.Add(Me.dtpFechaTraslado)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.txtNomDireDespacho)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtCodDireDespacho)
        Me.Controls.Add(Me.txtHoraAtencion)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.txtDireOficina)
        Me.Controls.Add(Me.txtNomTransportista)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.txtCodTransportista)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.txtNroGuia)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtOrdenCompra)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.gpcDolares)
        Me.Controls.Add(Me.LabelControl2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddGuias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddGuias"
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRucEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroPlaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmpresaTransporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodDireDespacho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomDireDespacho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DetGuiaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGuiaControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpcSoles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpcSoles.ResumeLayout(False)
        Me.gpcSoles.PerformLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpcDolares, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpcDolares.ResumeLayout(False)
        Me.gpcDolares.PerformLayout()
        CType(Me.txtTotalME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpuestoME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentoME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotalME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluyeIGV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

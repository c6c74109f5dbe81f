Partial Class frmAddProforma
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProforma))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroFactura = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.txtCodMoneda = New Controles.TxtExpress(Me.components)
        Me.txtNomMoneda = New Controles.TxtExpress(Me.components)
        Me.txtDireOficina = New Controles.TxtExpress(Me.components)
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.txtPlazoenDias = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.txtCodFormaPago = New Controles.TxtExpress(Me.components)
        Me.txtNomFormaPago = New Controles.TxtExpress(Me.components)
        Me.dtpFechaFac = New Controles.DtpMaestro(Me.components)
        Me.btnCliente = New DevExpress.XtraEditors.SimpleButton
        Me.bntMoneda = New DevExpress.XtraEditors.SimpleButton
        Me.btnFormaPago = New DevExpress.XtraEditors.SimpleButton
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdicionar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEliminarFila = New System.Windows.Forms.ToolStripMenuItem
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.editor = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.colCantidad = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUnidad = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescripcion = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrecio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescuento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGuia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.chkIncluyeIGV = New DevExpress.XtraEditors.CheckEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.txtTotalME = New Controles.TxtExpress(Me.components)
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.txtImpuestoME = New Controles.TxtExpress(Me.components)
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.txtDescuentoME = New Controles.TxtExpress(Me.components)
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.txtSubTotalME = New Controles.TxtExpress(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.txtTotalMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.txtImpuestoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtDescuentoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.txtSubTotalMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.txtMontoEnLetras = New Controles.TxtExpress(Me.components)
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.txtDescuentopor = New Controles.TxtExpress(Me.components)
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlazoenDias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkIncluyeIGV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtTotalME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpuestoME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentoME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotalME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontoEnLetras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentopor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro.Documento"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Cliente"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 116)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Moneda"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Direc. Oficina"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 90)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Forma Pago"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(206, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Fecha"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 422)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl10.TabIndex = 9
        Me.LabelControl10.Text = "Obervacion"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(326, 90)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "Plazo"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(421, 90)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "Bodega"
        Me.LabelControl12.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(7, 26)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "T.C"
        '
        'txtNroFactura
        '
        Me.txtNroFactura.EnterMoveNextControl = True
        Me.txtNroFactura.Location = New System.Drawing.Point(92, 9)
        Me.txtNroFactura.Mayusculas = False
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.NroDecimales = 0
        Me.txtNroFactura.Obligatorio = True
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
        Me.txtNroFactura.TabIndex = 16
        Me.txtNroFactura.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(92, 35)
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
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(233, 35)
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
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtCodMoneda
        '
        Me.txtCodMoneda.EnterMoveNextControl = True
        Me.txtCodMoneda.Location = New System.Drawing.Point(92, 113)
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
        Me.txtCodMoneda.TabIndex = 20
        Me.txtCodMoneda.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtNomMoneda
        '
        Me.txtNomMoneda.EnterMoveNextControl = True
        Me.txtNomMoneda.Location = New System.Drawing.Point(157, 113)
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
        Me.txtNomMoneda.Size = New System.Drawing.Size(163, 20)
        Me.txtNomMoneda.TabIndex = 21
        Me.txtNomMoneda.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtDireOficina
        '
        Me.txtDireOficina.EnterMoveNextControl = True
        Me.txtDireOficina.Location = New System.Drawing.Point(92, 61)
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
        Me.txtDireOficina.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtObservacion
        '
        Me.txtObservacion.EnterMoveNextControl = True
        Me.txtObservacion.Location = New System.Drawing.Point(12, 440)
        Me.txtObservacion.Mayusculas = False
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
        Me.txtObservacion.Size = New System.Drawing.Size(460, 20)
        Me.txtObservacion.TabIndex = 24
        Me.txtObservacion.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtPlazoenDias
        '
        Me.txtPlazoenDias.EnterMoveNextControl = True
        Me.txtPlazoenDias.Location = New System.Drawing.Point(357, 87)
        Me.txtPlazoenDias.Mayusculas = False
        Me.txtPlazoenDias.Name = "txtPlazoenDias"
        Me.txtPlazoenDias.NroDecimales = 0
        Me.txtPlazoenDias.Obligatorio = False
        Me.txtPlazoenDias.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPlazoenDias.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlazoenDias.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPlazoenDias.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlazoenDias.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPlazoenDias.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlazoenDias.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPlazoenDias.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlazoenDias.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPlazoenDias.Size = New System.Drawing.Size(32, 20)
        Me.txtPlazoenDias.TabIndex = 25
        Me.txtPlazoenDias.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtCodBodega
        '
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(463, 87)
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
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        Me.txtCodBodega.Visible = False
        '
        'txtNomBodega
        '
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(523, 87)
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
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        Me.txtNomBodega.Visible = False
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.EnterMoveNextControl = True
        Me.txtTipoCambio.Location = New System.Drawing.Point(64, 23)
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
        Me.txtTipoCambio.Size = New System.Drawing.Size(128, 20)
        Me.txtTipoCambio.TabIndex = 30
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'txtCodFormaPago
        '
        Me.txtCodFormaPago.EnterMoveNextControl = True
        Me.txtCodFormaPago.Location = New System.Drawing.Point(92, 87)
        Me.txtCodFormaPago.Mayusculas = False
        Me.txtCodFormaPago.Name = "txtCodFormaPago"
        Me.txtCodFormaPago.NroDecimales = 0
        Me.txtCodFormaPago.Obligatorio = False
        Me.txtCodFormaPago.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodFormaPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFormaPago.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodFormaPago.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFormaPago.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodFormaPago.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFormaPago.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodFormaPago.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFormaPago.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodFormaPago.Properties.ReadOnly = True
        Me.txtCodFormaPago.Size = New System.Drawing.Size(32, 20)
        Me.txtCodFormaPago.TabIndex = 32
        Me.txtCodFormaPago.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'txtNomFormaPago
        '
        Me.txtNomFormaPago.EnterMoveNextControl = True
        Me.txtNomFormaPago.Location = New System.Drawing.Point(157, 87)
        Me.txtNomFormaPago.Mayusculas = False
        Me.txtNomFormaPago.Name = "txtNomFormaPago"
        Me.txtNomFormaPago.NroDecimales = 0
        Me.txtNomFormaPago.Obligatorio = False
        Me.txtNomFormaPago.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomFormaPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFormaPago.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomFormaPago.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFormaPago.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomFormaPago.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFormaPago.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomFormaPago.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFormaPago.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomFormaPago.Properties.ReadOnly = True
        Me.txtNomFormaPago.Size = New System.Drawing.Size(163, 20)
        Me.txtNomFormaPago.TabIndex = 33
        Me.txtNomFormaPago.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'dtpFechaFac
        '
        Me.dtpFechaFac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFac.Location = New System.Drawing.Point(241, 8)
        Me.dtpFechaFac.Name = "dtpFechaFac"
        Me.dtpFechaFac.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaFac.TabIndex = 82
        '
        'btnCliente
        '
        Me.btnCliente.Location = New System.Drawing.Point(206, 38)
        Me.btnCliente.LookAndFeel.SkinName = "iMaginary"
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(21, 17)
        Me.btnCliente.TabIndex = 100
        Me.btnCliente.Text = "..."
        '
        'bntMoneda
        '
        Me.bntMoneda.Location = New System.Drawing.Point(130, 116)
        Me.bntMoneda.LookAndFeel.SkinName = "iMaginary"
        Me.bntMoneda.Name = "bntMoneda"
        Me.bntMoneda.Size = New System.Drawing.Size(21, 17)
        Me.bntMoneda.TabIndex = 101
        Me.bntMoneda.Text = "..."
        '
        'btnFormaPago
        '
        Me.btnFormaPago.Location = New System.Drawing.Point(130, 90)
        Me.btnFormaPago.LookAndFeel.SkinName = "iMaginary"
        Me.btnFormaPago.Name = "btnFormaPago"
        Me.btnFormaPago.Size = New System.Drawing.Size(21, 17)
        Me.btnFormaPago.TabIndex = 102
        Me.btnFormaPago.Text = "..."
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(16, 139)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.editor})
        Me.grd.Size = New System.Drawing.Size(792, 277)
        Me.grd.TabIndex = 103
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdicionar, Me.toolEliminarFila})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 48)
        '
        'toolAdicionar
        '
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(146, 22)
        Me.toolAdicionar.Text = "Adicionar Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(146, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCodigo, Me.colCantidad, Me.colUnidad, Me.colDescripcion, Me.colPrecio, Me.colDescuento, Me.coTotal, Me.colGuia, Me.GridColumn2})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colCodigo
        '
        Me.colCodigo.Caption = "Codigo"
        Me.colCodigo.ColumnEdit = Me.editor
        Me.colCodigo.FieldName = "INV_CODIGO"
        Me.colCodigo.Name = "colCodigo"
        Me.colCodigo.Visible = True
        Me.colCodigo.VisibleIndex = 0
        Me.colCodigo.Width = 63
        '
        'editor
        '
        Me.editor.AutoHeight = False
        Me.editor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.editor.Name = "editor"
        '
        'colCantidad
        '
        Me.colCantidad.Caption = "Cantidad"
        Me.colCantidad.FieldName = "DET_CANTIDAD"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.Visible = True
        Me.colCantidad.VisibleIndex = 1
        Me.colCantidad.Width = 71
        '
        'colUnidad
        '
        Me.colUnidad.Caption = "Unidad"
        Me.colUnidad.FieldName = "UNI_NOMBRE"
        Me.colUnidad.Name = "colUnidad"
        Me.colUnidad.OptionsColumn.ReadOnly = True
        Me.colUnidad.Visible = True
        Me.colUnidad.VisibleIndex = 3
        Me.colUnidad.Width = 57
        '
        'colDescripcion
        '
        Me.colDescripcion.Caption = "Descripcion"
        Me.colDescripcion.FieldName = "INV_NOMBRE"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.OptionsColumn.ReadOnly = True
        Me.colDescripcion.Visible = True
        Me.colDescripcion.VisibleIndex = 4
        Me.colDescripcion.Width = 385
        '
        'colPrecio
        '
        Me.colPrecio.Caption = "Precio"
        Me.colPrecio.FieldName = "DET_PRECIO"
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecio.Visible = True
        Me.colPrecio.VisibleIndex = 5
        Me.colPrecio.Width = 68
        '
        'colDescuento
        '
        Me.colDescuento.Caption = "Descuento"
        Me.colDescuento.FieldName = "FAC_DESCUENTO"
        Me.colDescuento.Name = "colDescuento"
        Me.colDescuento.Width = 107
        '
        'coTotal
        '
        Me.coTotal.Caption = "Total"
        Me.coTotal.FieldName = "DET_TOTAL"
        Me.coTotal.Name = "coTotal"
        Me.coTotal.OptionsColumn.ReadOnly = True
        Me.coTotal.Visible = True
        Me.coTotal.VisibleIndex = 6
        Me.coTotal.Width = 71
        '
        'colGuia
        '
        Me.colGuia.Caption = "Guia"
        Me.colGuia.FieldName = "FAC_GUIA_NUMERO"
        Me.colGuia.Name = "colGuia"
        Me.colGuia.OptionsColumn.ReadOnly = True
        Me.colGuia.Width = 65
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stock"
        Me.GridColumn2.FieldName = "INV_DISPONIBLE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 56
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(501, 90)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 104
        Me.btnBodega.Text = "..."
        Me.btnBodega.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkIncluyeIGV)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.txtTipoCambio)
        Me.GroupControl1.Location = New System.Drawing.Point(611, 8)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(197, 125)
        Me.GroupControl1.TabIndex = 105
        Me.GroupControl1.Text = "Otros Datos"
        '
        'chkIncluyeIGV
        '
        Me.chkIncluyeIGV.Location = New System.Drawing.Point(5, 53)
        Me.chkIncluyeIGV.Name = "chkIncluyeIGV"
        Me.chkIncluyeIGV.Properties.Caption = "Precios Incluye IGV"
        Me.chkIncluyeIGV.Size = New System.Drawing.Size(130, 18)
        Me.chkIncluyeIGV.TabIndex = 37
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(229, 509)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 107
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(148, 509)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 106
        Me.btnGuardar.Text = "Guardar"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(395, 90)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl22.TabIndex = 109
        Me.LabelControl22.Text = "Dias"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl20)
        Me.GroupControl3.Controls.Add(Me.txtTotalME)
        Me.GroupControl3.Controls.Add(Me.LabelControl21)
        Me.GroupControl3.Controls.Add(Me.txtImpuestoME)
        Me.GroupControl3.Controls.Add(Me.LabelControl23)
        Me.GroupControl3.Controls.Add(Me.txtDescuentoME)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.txtSubTotalME)
        Me.GroupControl3.Location = New System.Drawing.Point(646, 422)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(162, 116)
        Me.GroupControl3.TabIndex = 127
        Me.GroupControl3.Text = "Dolares Americanos"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(9, 92)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl20.TabIndex = 132
        Me.LabelControl20.Text = "Total"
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
        Me.txtTotalME.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(10, 70)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl21.TabIndex = 130
        Me.LabelControl21.Text = "Impuesto"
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
        Me.txtImpuestoME.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(9, 48)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl23.TabIndex = 128
        Me.LabelControl23.Text = "Descuento"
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
        Me.txtDescuentoME.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 26)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl24.TabIndex = 126
        Me.LabelControl24.Text = "Sub Total"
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
        Me.txtSubTotalME.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.txtTotalMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.txtImpuestoMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.txtDescuentoMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.txtSubTotalMN)
        Me.GroupControl2.Location = New System.Drawing.Point(646, 422)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(162, 116)
        Me.GroupControl2.TabIndex = 130
        Me.GroupControl2.Text = "Nuevos Soles"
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
        Me.txtTotalMN.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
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
        Me.txtImpuestoMN.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(13, 92)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl17.TabIndex = 128
        Me.LabelControl17.Text = "Descuento"
        '
        'txtDescuentoMN
        '
        Me.txtDescuentoMN.EnterMoveNextControl = True
        Me.txtDescuentoMN.Location = New System.Drawing.Point(65, 89)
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
        Me.txtDescuentoMN.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(13, 25)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl14.TabIndex = 126
        Me.LabelControl14.Text = "Sub Total"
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
        Me.txtSubTotalMN.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(12, 466)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl25.TabIndex = 131
        Me.LabelControl25.Text = "Monto en Letras"
        '
        'txtMontoEnLetras
        '
        Me.txtMontoEnLetras.EnterMoveNextControl = True
        Me.txtMontoEnLetras.Location = New System.Drawing.Point(12, 485)
        Me.txtMontoEnLetras.Mayusculas = False
        Me.txtMontoEnLetras.Name = "txtMontoEnLetras"
        Me.txtMontoEnLetras.NroDecimales = 0
        Me.txtMontoEnLetras.Obligatorio = False
        Me.txtMontoEnLetras.Properties.Appearance.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMontoEnLetras.Properties.Appearance.Options.UseBackColor = True
        Me.txtMontoEnLetras.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontoEnLetras.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMontoEnLetras.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMontoEnLetras.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMontoEnLetras.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMontoEnLetras.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMontoEnLetras.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMontoEnLetras.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMontoEnLetras.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontoEnLetras.Size = New System.Drawing.Size(460, 20)
        Me.txtMontoEnLetras.TabIndex = 132
        Me.txtMontoEnLetras.Tipo = Controles.TxtExpress.EnumTipo.ALFANUMERICO
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Codigo"
        Me.GridColumn5.FieldName = "INV_CODIGO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 45
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Item"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 34
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(536, 514)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl26.TabIndex = 136
        Me.LabelControl26.Text = "Desc.(%)"
        '
        'txtDescuentopor
        '
        Me.txtDescuentopor.EnterMoveNextControl = True
        Me.txtDescuentopor.Location = New System.Drawing.Point(588, 511)
        Me.txtDescuentopor.Mayusculas = False
        Me.txtDescuentopor.Name = "txtDescuentopor"
        Me.txtDescuentopor.NroDecimales = 2
        Me.txtDescuentopor.Obligatorio = False
        Me.txtDescuentopor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescuentopor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentopor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDescuentopor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentopor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDescuentopor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentopor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDescuentopor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentopor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescuentopor.Size = New System.Drawing.Size(47, 20)
        Me.txtDescuentopor.TabIndex = 137
        Me.txtDescuentopor.Tipo = Controles.TxtExpress.EnumTipo.NUMERO_DECIMAL
        '
        'frmAddProforma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 544)
        Me.Controls.Add(Me.txtDescuentopor)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.txtMontoEnLetras)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.btnFormaPago)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.bntMoneda)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.btnCliente)
        Me.Controls.Add(Me.txtNomFormaPago)
        Me.Controls.Add(Me.dtpFechaFac)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtCodFormaPago)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.txtDireOficina)
        Me.Controls.Add(Me.txtNomMoneda)
        Me.Controls.Add(Me.txtCodMoneda)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.txtPlazoenDias)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProforma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddProforma"
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlazoenDias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkIncluyeIGV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtTotalME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpuestoME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentoME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotalME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontoEnLetras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentopor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class frmAddOrdenTrabajo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddOrdenTrabajo))
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.lblOrdenTrabajo = New DevExpress.XtraEditors.LabelControl
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.Pano = New DevExpress.XtraEditors.LabelControl
        Me.txtPano = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroDivisiones = New Controles.TxtExpress(Me.components)
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.txtPliegoAncho = New Controles.TxtExpress(Me.components)
        Me.txtPliegoLargo = New Controles.TxtExpress(Me.components)
        Me.txtMedidaPapel = New Controles.TxtExpress(Me.components)
        Me.txtNomTipoPapel = New Controles.TxtExpress(Me.components)
        Me.chkTirajeNeto = New DevExpress.XtraEditors.CheckEdit
        Me.chkTiraRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkTira = New DevExpress.XtraEditors.CheckEdit
        Me.txtTirajeNeto = New Controles.TxtExpress(Me.components)
        Me.txtTiraRetira = New Controles.TxtExpress(Me.components)
        Me.txtRetira = New Controles.TxtExpress(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.txtPliegos = New Controles.TxtExpress(Me.components)
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.txtTira = New Controles.TxtExpress(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.txtCantidadPapel = New Controles.TxtExpress(Me.components)
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TxtExpress1 = New Controles.TxtExpress(Me.components)
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.TxtExpress2 = New Controles.TxtExpress(Me.components)
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TxtExpress3 = New Controles.TxtExpress(Me.components)
        Me.TxtExpress4 = New Controles.TxtExpress(Me.components)
        Me.TxtExpress5 = New Controles.TxtExpress(Me.components)
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.txtObs = New Controles.TxtExpress(Me.components)
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.picImagen = New DevExpress.XtraEditors.PictureEdit
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.dtpFEntrega = New Controles.DtpMaestro(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtCantidad = New Controles.TxtExpress(Me.components)
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtTamanoFinal_L = New Controles.TxtExpress(Me.components)
        Me.txtTC = New Controles.TxtExpress(Me.components)
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodEjecutivo = New Controles.TxtExpress(Me.components)
        Me.txtNomEjecutivo = New Controles.TxtExpress(Me.components)
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.dtpFechaOC = New Controles.DtpMaestro(Me.components)
        Me.btnProducto = New DevExpress.XtraEditors.SimpleButton
        Me.btnCliente = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.txtNomProducto = New Controles.TxtExpress(Me.components)
        Me.txtCodProducto = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtOC = New Controles.TxtExpress(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnInformacionTecnica = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl
        Me.opcTrabajoSimilar = New DevExpress.XtraEditors.RadioGroup
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.opcTipoTrabajo = New DevExpress.XtraEditors.RadioGroup
        Me.txtTamanoFinal_A = New Controles.TxtExpress(Me.components)
        Me.txtTamanoFinal_AL = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.txtPano.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroDivisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMedidaPapel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTipoPapel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTirajeNeto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTiraRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTirajeNeto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTiraRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPliegos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtCantidadPapel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TxtExpress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodEjecutivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomEjecutivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.opcTrabajoSimilar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.opcTipoTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_AL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Orden de Trabajo"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(510, 16)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl9.TabIndex = 15
        Me.LabelControl9.Text = "Fecha"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl21.TabIndex = 31
        Me.LabelControl21.Text = "Otros - Importante"
        '
        'lblOrdenTrabajo
        '
        Me.lblOrdenTrabajo.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lblOrdenTrabajo.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblOrdenTrabajo.Appearance.Options.UseFont = True
        Me.lblOrdenTrabajo.Appearance.Options.UseForeColor = True
        Me.lblOrdenTrabajo.Appearance.Options.UseTextOptions = True
        Me.lblOrdenTrabajo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOrdenTrabajo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOrdenTrabajo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblOrdenTrabajo.Location = New System.Drawing.Point(103, 6)
        Me.lblOrdenTrabajo.Name = "lblOrdenTrabajo"
        Me.lblOrdenTrabajo.Size = New System.Drawing.Size(138, 27)
        Me.lblOrdenTrabajo.TabIndex = 36
        Me.lblOrdenTrabajo.Text = "12564"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(570, 466)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 68
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(489, 466)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 66
        Me.btnGuardar.Text = "Guardar"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 226)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl1.Size = New System.Drawing.Size(633, 234)
        Me.XtraTabControl1.TabIndex = 73
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage1})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage3.Controls.Add(Me.Pano)
        Me.XtraTabPage3.Controls.Add(Me.txtPano)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage3.Controls.Add(Me.txtNroDivisiones)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage3.Controls.Add(Me.txtPliegoAncho)
        Me.XtraTabPage3.Controls.Add(Me.txtPliegoLargo)
        Me.XtraTabPage3.Controls.Add(Me.txtMedidaPapel)
        Me.XtraTabPage3.Controls.Add(Me.txtNomTipoPapel)
        Me.XtraTabPage3.Controls.Add(Me.chkTirajeNeto)
        Me.XtraTabPage3.Controls.Add(Me.chkTiraRetira)
        Me.XtraTabPage3.Controls.Add(Me.chkRetira)
        Me.XtraTabPage3.Controls.Add(Me.chkTira)
        Me.XtraTabPage3.Controls.Add(Me.txtTirajeNeto)
        Me.XtraTabPage3.Controls.Add(Me.txtTiraRetira)
        Me.XtraTabPage3.Controls.Add(Me.txtRetira)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage3.Controls.Add(Me.txtPliegos)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl5)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl6)
        Me.XtraTabPage3.Controls.Add(Me.TxtExpress4)
        Me.XtraTabPage3.Controls.Add(Me.TxtExpress5)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(624, 204)
        Me.XtraTabPage3.Text = "Papel/Carton Utilizado"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(548, 68)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl23.TabIndex = 98
        Me.LabelControl23.Text = "Medidas"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(259, 68)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl17.TabIndex = 97
        Me.LabelControl17.Text = "Tipo de Papel o Carton"
        '
        'Pano
        '
        Me.Pano.Location = New System.Drawing.Point(140, 8)
        Me.Pano.Name = "Pano"
        Me.Pano.Size = New System.Drawing.Size(24, 13)
        Me.Pano.TabIndex = 95
        Me.Pano.Text = "Pano"
        '
        'txtPano
        '
        Me.txtPano.EnterMoveNextControl = True
        Me.txtPano.Location = New System.Drawing.Point(170, 5)
        Me.txtPano.Mayusculas = False
        Me.txtPano.Name = "txtPano"
        Me.txtPano.NroDecimales = CType(2, Short)
        Me.txtPano.Obligatorio = False
        Me.txtPano.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPano.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPano.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPano.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPano.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPano.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPano.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPano.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPano.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPano.Properties.ReadOnly = True
        Me.txtPano.Size = New System.Drawing.Size(46, 20)
        Me.txtPano.TabIndex = 94
        Me.txtPano.Tipo = Controles.TxtExpress.EnumTipo.vInteger
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(222, 8)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl12.TabIndex = 93
        Me.LabelControl12.Text = "Nro. Divisiones"
        '
        'txtNroDivisiones
        '
        Me.txtNroDivisiones.EnterMoveNextControl = True
        Me.txtNroDivisiones.Location = New System.Drawing.Point(299, 5)
        Me.txtNroDivisiones.Mayusculas = False
        Me.txtNroDivisiones.Name = "txtNroDivisiones"
        Me.txtNroDivisiones.NroDecimales = CType(2, Short)
        Me.txtNroDivisiones.Obligatorio = False
        Me.txtNroDivisiones.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroDivisiones.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroDivisiones.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroDivisiones.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroDivisiones.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroDivisiones.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroDivisiones.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroDivisiones.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroDivisiones.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroDivisiones.Properties.ReadOnly = True
        Me.txtNroDivisiones.Size = New System.Drawing.Size(46, 20)
        Me.txtNroDivisiones.TabIndex = 92
        Me.txtNroDivisiones.Tipo = Controles.TxtExpress.EnumTipo.vInteger
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(134, 34)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl19.TabIndex = 91
        Me.LabelControl19.Text = "Ancho"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(49, 34)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl18.TabIndex = 90
        Me.LabelControl18.Text = "Largo"
        '
        'txtPliegoAncho
        '
        Me.txtPliegoAncho.EnterMoveNextControl = True
        Me.txtPliegoAncho.Location = New System.Drawing.Point(170, 31)
        Me.txtPliegoAncho.Mayusculas = False
        Me.txtPliegoAncho.Name = "txtPliegoAncho"
        Me.txtPliegoAncho.NroDecimales = CType(2, Short)
        Me.txtPliegoAncho.Obligatorio = False
        Me.txtPliegoAncho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPliegoAncho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoAncho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPliegoAncho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoAncho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPliegoAncho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoAncho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPliegoAncho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoAncho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPliegoAncho.Properties.ReadOnly = True
        Me.txtPliegoAncho.Size = New System.Drawing.Size(46, 20)
        Me.txtPliegoAncho.TabIndex = 89
        Me.txtPliegoAncho.Tipo = Controles.TxtExpress.EnumTipo.vInteger
        '
        'txtPliegoLargo
        '
        Me.txtPliegoLargo.EnterMoveNextControl = True
        Me.txtPliegoLargo.Location = New System.Drawing.Point(82, 31)
        Me.txtPliegoLargo.Mayusculas = False
        Me.txtPliegoLargo.Name = "txtPliegoLargo"
        Me.txtPliegoLargo.NroDecimales = CType(2, Short)
        Me.txtPliegoLargo.Obligatorio = False
        Me.txtPliegoLargo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPliegoLargo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoLargo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPliegoLargo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoLargo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPliegoLargo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoLargo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPliegoLargo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoLargo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPliegoLargo.Properties.ReadOnly = True
        Me.txtPliegoLargo.Size = New System.Drawing.Size(46, 20)
        Me.txtPliegoLargo.TabIndex = 88
        Me.txtPliegoLargo.Tipo = Controles.TxtExpress.EnumTipo.vInteger
        '
        'txtMedidaPapel
        '
        Me.txtMedidaPapel.EnterMoveNextControl = True
        Me.txtMedidaPapel.Location = New System.Drawing.Point(516, 84)
        Me.txtMedidaPapel.Mayusculas = False
        Me.txtMedidaPapel.Name = "txtMedidaPapel"
        Me.txtMedidaPapel.NroDecimales = CType(0, Short)
        Me.txtMedidaPapel.Obligatorio = False
        Me.txtMedidaPapel.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMedidaPapel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMedidaPapel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMedidaPapel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMedidaPapel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMedidaPapel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMedidaPapel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMedidaPapel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMedidaPapel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMedidaPapel.Properties.ReadOnly = True
        Me.txtMedidaPapel.Size = New System.Drawing.Size(100, 20)
        Me.txtMedidaPapel.TabIndex = 87
        Me.txtMedidaPapel.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtNomTipoPapel
        '
        Me.txtNomTipoPapel.EnterMoveNextControl = True
        Me.txtNomTipoPapel.Location = New System.Drawing.Point(115, 84)
        Me.txtNomTipoPapel.Mayusculas = False
        Me.txtNomTipoPapel.Name = "txtNomTipoPapel"
        Me.txtNomTipoPapel.NroDecimales = CType(0, Short)
        Me.txtNomTipoPapel.Obligatorio = False
        Me.txtNomTipoPapel.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTipoPapel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPapel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTipoPapel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPapel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTipoPapel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPapel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTipoPapel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPapel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomTipoPapel.Properties.ReadOnly = True
        Me.txtNomTipoPapel.Size = New System.Drawing.Size(395, 20)
        Me.txtNomTipoPapel.TabIndex = 86
        Me.txtNomTipoPapel.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'chkTirajeNeto
        '
        Me.chkTirajeNeto.Location = New System.Drawing.Point(308, 180)
        Me.chkTirajeNeto.Name = "chkTirajeNeto"
        Me.chkTirajeNeto.Properties.Caption = "TIRAJE NETO"
        Me.chkTirajeNeto.Size = New System.Drawing.Size(90, 18)
        Me.chkTirajeNeto.TabIndex = 0
        '
        'chkTiraRetira
        '
        Me.chkTiraRetira.Location = New System.Drawing.Point(308, 156)
        Me.chkTiraRetira.Name = "chkTiraRetira"
        Me.chkTiraRetira.Properties.Caption = "TIRA Y RETIRA"
        Me.chkTiraRetira.Size = New System.Drawing.Size(92, 18)
        Me.chkTiraRetira.TabIndex = 0
        '
        'chkRetira
        '
        Me.chkRetira.Location = New System.Drawing.Point(136, 180)
        Me.chkRetira.Name = "chkRetira"
        Me.chkRetira.Properties.Caption = "RETIRA"
        Me.chkRetira.Size = New System.Drawing.Size(58, 18)
        Me.chkRetira.TabIndex = 0
        '
        'chkTira
        '
        Me.chkTira.Location = New System.Drawing.Point(136, 156)
        Me.chkTira.Name = "chkTira"
        Me.chkTira.Properties.Caption = "TIRA"
        Me.chkTira.Size = New System.Drawing.Size(58, 18)
        Me.chkTira.TabIndex = 0
        '
        'txtTirajeNeto
        '
        Me.txtTirajeNeto.EnterMoveNextControl = True
        Me.txtTirajeNeto.Location = New System.Drawing.Point(404, 178)
        Me.txtTirajeNeto.Mayusculas = False
        Me.txtTirajeNeto.Name = "txtTirajeNeto"
        Me.txtTirajeNeto.NroDecimales = CType(0, Short)
        Me.txtTirajeNeto.Obligatorio = False
        Me.txtTirajeNeto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTirajeNeto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTirajeNeto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTirajeNeto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTirajeNeto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTirajeNeto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTirajeNeto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTirajeNeto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTirajeNeto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTirajeNeto.Properties.ReadOnly = True
        Me.txtTirajeNeto.Size = New System.Drawing.Size(102, 20)
        Me.txtTirajeNeto.TabIndex = 84
        Me.txtTirajeNeto.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'txtTiraRetira
        '
        Me.txtTiraRetira.EnterMoveNextControl = True
        Me.txtTiraRetira.Location = New System.Drawing.Point(404, 155)
        Me.txtTiraRetira.Mayusculas = False
        Me.txtTiraRetira.Name = "txtTiraRetira"
        Me.txtTiraRetira.NroDecimales = CType(0, Short)
        Me.txtTiraRetira.Obligatorio = False
        Me.txtTiraRetira.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTiraRetira.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTiraRetira.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTiraRetira.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTiraRetira.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTiraRetira.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTiraRetira.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTiraRetira.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTiraRetira.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTiraRetira.Properties.ReadOnly = True
        Me.txtTiraRetira.Size = New System.Drawing.Size(102, 20)
        Me.txtTiraRetira.TabIndex = 83
        Me.txtTiraRetira.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'txtRetira
        '
        Me.txtRetira.EnterMoveNextControl = True
        Me.txtRetira.Location = New System.Drawing.Point(200, 180)
        Me.txtRetira.Mayusculas = False
        Me.txtRetira.Name = "txtRetira"
        Me.txtRetira.NroDecimales = CType(0, Short)
        Me.txtRetira.Obligatorio = False
        Me.txtRetira.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRetira.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRetira.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRetira.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRetira.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRetira.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRetira.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRetira.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRetira.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRetira.Properties.ReadOnly = True
        Me.txtRetira.Size = New System.Drawing.Size(102, 20)
        Me.txtRetira.TabIndex = 82
        Me.txtRetira.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 150)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(100, 50)
        Me.PanelControl1.TabIndex = 76
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(25, 10)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(60, 19)
        Me.LabelControl22.TabIndex = 78
        Me.LabelControl22.Text = "TIRAJE"
        '
        'txtPliegos
        '
        Me.txtPliegos.EnterMoveNextControl = True
        Me.txtPliegos.Location = New System.Drawing.Point(82, 5)
        Me.txtPliegos.Mayusculas = False
        Me.txtPliegos.Name = "txtPliegos"
        Me.txtPliegos.NroDecimales = CType(0, Short)
        Me.txtPliegos.Obligatorio = False
        Me.txtPliegos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPliegos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegos.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPliegos.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegos.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPliegos.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegos.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPliegos.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegos.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPliegos.Properties.ReadOnly = True
        Me.txtPliegos.Size = New System.Drawing.Size(46, 20)
        Me.txtPliegos.TabIndex = 75
        Me.txtPliegos.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(9, 8)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl14.TabIndex = 74
        Me.LabelControl14.Text = "Pliegos x Hoja"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.txtTira)
        Me.PanelControl2.Location = New System.Drawing.Point(115, 150)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(395, 50)
        Me.PanelControl2.TabIndex = 79
        '
        'txtTira
        '
        Me.txtTira.EnterMoveNextControl = True
        Me.txtTira.Location = New System.Drawing.Point(85, 5)
        Me.txtTira.Mayusculas = False
        Me.txtTira.Name = "txtTira"
        Me.txtTira.NroDecimales = CType(0, Short)
        Me.txtTira.Obligatorio = False
        Me.txtTira.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTira.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTira.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTira.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTira.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTira.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTira.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTira.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTira.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTira.Size = New System.Drawing.Size(102, 20)
        Me.txtTira.TabIndex = 81
        Me.txtTira.Tipo = Controles.TxtExpress.EnumTipo.vInteger
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtCantidadPapel)
        Me.PanelControl3.Location = New System.Drawing.Point(9, 84)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(100, 78)
        Me.PanelControl3.TabIndex = 99
        '
        'txtCantidadPapel
        '
        Me.txtCantidadPapel.EnterMoveNextControl = True
        Me.txtCantidadPapel.Location = New System.Drawing.Point(0, 0)
        Me.txtCantidadPapel.Mayusculas = False
        Me.txtCantidadPapel.Name = "txtCantidadPapel"
        Me.txtCantidadPapel.NroDecimales = CType(0, Short)
        Me.txtCantidadPapel.Obligatorio = False
        Me.txtCantidadPapel.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadPapel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPapel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidadPapel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPapel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidadPapel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPapel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidadPapel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPapel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadPapel.Properties.ReadOnly = True
        Me.txtCantidadPapel.Size = New System.Drawing.Size(100, 20)
        Me.txtCantidadPapel.TabIndex = 85
        Me.txtCantidadPapel.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.TxtExpress1)
        Me.PanelControl4.Location = New System.Drawing.Point(115, 84)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(395, 78)
        Me.PanelControl4.TabIndex = 100
        '
        'TxtExpress1
        '
        Me.TxtExpress1.EnterMoveNextControl = True
        Me.TxtExpress1.Location = New System.Drawing.Point(0, 0)
        Me.TxtExpress1.Mayusculas = False
        Me.TxtExpress1.Name = "TxtExpress1"
        Me.TxtExpress1.NroDecimales = CType(0, Short)
        Me.TxtExpress1.Obligatorio = False
        Me.TxtExpress1.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress1.Properties.ReadOnly = True
        Me.TxtExpress1.Size = New System.Drawing.Size(395, 20)
        Me.TxtExpress1.TabIndex = 85
        Me.TxtExpress1.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.TxtExpress2)
        Me.PanelControl5.Location = New System.Drawing.Point(516, 84)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(100, 116)
        Me.PanelControl5.TabIndex = 100
        '
        'TxtExpress2
        '
        Me.TxtExpress2.EnterMoveNextControl = True
        Me.TxtExpress2.Location = New System.Drawing.Point(0, 0)
        Me.TxtExpress2.Mayusculas = False
        Me.TxtExpress2.Name = "TxtExpress2"
        Me.TxtExpress2.NroDecimales = CType(0, Short)
        Me.TxtExpress2.Obligatorio = False
        Me.TxtExpress2.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress2.Properties.ReadOnly = True
        Me.TxtExpress2.Size = New System.Drawing.Size(100, 20)
        Me.TxtExpress2.TabIndex = 85
        Me.TxtExpress2.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl16)
        Me.PanelControl6.Controls.Add(Me.TxtExpress3)
        Me.PanelControl6.Location = New System.Drawing.Point(9, 65)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(100, 22)
        Me.PanelControl6.TabIndex = 100
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(8, 3)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl16.TabIndex = 96
        Me.LabelControl16.Text = "Cantidad de Papel"
        '
        'TxtExpress3
        '
        Me.TxtExpress3.EnterMoveNextControl = True
        Me.TxtExpress3.Location = New System.Drawing.Point(0, 0)
        Me.TxtExpress3.Mayusculas = False
        Me.TxtExpress3.Name = "TxtExpress3"
        Me.TxtExpress3.NroDecimales = CType(0, Short)
        Me.TxtExpress3.Obligatorio = False
        Me.TxtExpress3.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress3.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress3.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress3.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress3.Properties.ReadOnly = True
        Me.TxtExpress3.Size = New System.Drawing.Size(100, 20)
        Me.TxtExpress3.TabIndex = 85
        Me.TxtExpress3.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'TxtExpress4
        '
        Me.TxtExpress4.EnterMoveNextControl = True
        Me.TxtExpress4.Location = New System.Drawing.Point(115, 65)
        Me.TxtExpress4.Mayusculas = False
        Me.TxtExpress4.Name = "TxtExpress4"
        Me.TxtExpress4.NroDecimales = CType(0, Short)
        Me.TxtExpress4.Obligatorio = False
        Me.TxtExpress4.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress4.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress4.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress4.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress4.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress4.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress4.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress4.Properties.ReadOnly = True
        Me.TxtExpress4.Size = New System.Drawing.Size(395, 20)
        Me.TxtExpress4.TabIndex = 97
        Me.TxtExpress4.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'TxtExpress5
        '
        Me.TxtExpress5.EnterMoveNextControl = True
        Me.TxtExpress5.Location = New System.Drawing.Point(516, 65)
        Me.TxtExpress5.Mayusculas = False
        Me.TxtExpress5.Name = "TxtExpress5"
        Me.TxtExpress5.NroDecimales = CType(0, Short)
        Me.TxtExpress5.Obligatorio = False
        Me.TxtExpress5.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress5.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress5.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress5.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress5.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress5.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress5.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpress5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress5.Properties.ReadOnly = True
        Me.TxtExpress5.Size = New System.Drawing.Size(100, 20)
        Me.TxtExpress5.TabIndex = 97
        Me.TxtExpress5.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage4.Controls.Add(Me.txtObs)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(624, 204)
        Me.XtraTabPage4.Text = "Otros"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(354, 34)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl20.TabIndex = 38
        Me.LabelControl20.Text = "Trazo y Corte"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(3, 34)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(136, 13)
        Me.LabelControl15.TabIndex = 33
        Me.LabelControl15.Text = "Tamaño del Pliego a Imprimir"
        '
        'txtObs
        '
        Me.txtObs.EnterMoveNextControl = True
        Me.txtObs.Location = New System.Drawing.Point(100, 3)
        Me.txtObs.Mayusculas = True
        Me.txtObs.Name = "txtObs"
        Me.txtObs.NroDecimales = CType(0, Short)
        Me.txtObs.Obligatorio = False
        Me.txtObs.Properties.Appearance.Options.UseTextOptions = True
        Me.txtObs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObs.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtObs.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObs.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtObs.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObs.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtObs.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObs.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObs.Size = New System.Drawing.Size(521, 20)
        Me.txtObs.TabIndex = 32
        Me.txtObs.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.picImagen)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(624, 204)
        Me.XtraTabPage1.Text = "Imagen del Producto"
        '
        'picImagen
        '
        Me.picImagen.Location = New System.Drawing.Point(122, 3)
        Me.picImagen.Name = "picImagen"
        Me.picImagen.Size = New System.Drawing.Size(380, 198)
        Me.picImagen.TabIndex = 0
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(545, 10)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 4
        '
        'dtpFEntrega
        '
        Me.dtpFEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFEntrega.Location = New System.Drawing.Point(274, 127)
        Me.dtpFEntrega.Name = "dtpFEntrega"
        Me.dtpFEntrega.Size = New System.Drawing.Size(79, 21)
        Me.dtpFEntrega.TabIndex = 128
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(13, 131)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl13.TabIndex = 127
        Me.LabelControl13.Text = "Cantidad"
        '
        'txtCantidad
        '
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(104, 128)
        Me.txtCantidad.Mayusculas = False
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.NroDecimales = CType(0, Short)
        Me.txtCantidad.Obligatorio = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidad.Size = New System.Drawing.Size(79, 20)
        Me.txtCantidad.TabIndex = 126
        Me.txtCantidad.Tipo = Controles.TxtExpress.EnumTipo.vDecimal
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(189, 131)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl10.TabIndex = 125
        Me.LabelControl10.Text = "Fecha de Entrega"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(359, 131)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl11.TabIndex = 124
        Me.LabelControl11.Text = "Tamaño Final"
        '
        'txtTamanoFinal_L
        '
        Me.txtTamanoFinal_L.EnterMoveNextControl = True
        Me.txtTamanoFinal_L.Location = New System.Drawing.Point(449, 128)
        Me.txtTamanoFinal_L.Mayusculas = True
        Me.txtTamanoFinal_L.Name = "txtTamanoFinal_L"
        Me.txtTamanoFinal_L.NroDecimales = CType(0, Short)
        Me.txtTamanoFinal_L.Obligatorio = False
        Me.txtTamanoFinal_L.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTamanoFinal_L.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_L.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTamanoFinal_L.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_L.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTamanoFinal_L.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_L.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTamanoFinal_L.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_L.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTamanoFinal_L.Properties.ReadOnly = True
        Me.txtTamanoFinal_L.Size = New System.Drawing.Size(47, 20)
        Me.txtTamanoFinal_L.TabIndex = 123
        Me.txtTamanoFinal_L.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtTC
        '
        Me.txtTC.EnterMoveNextControl = True
        Me.txtTC.Location = New System.Drawing.Point(574, 39)
        Me.txtTC.Mayusculas = False
        Me.txtTC.Name = "txtTC"
        Me.txtTC.NroDecimales = CType(0, Short)
        Me.txtTC.Obligatorio = False
        Me.txtTC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTC.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTC.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTC.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTC.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTC.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTC.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTC.Size = New System.Drawing.Size(50, 20)
        Me.txtTC.TabIndex = 122
        Me.txtTC.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(513, 42)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl41.TabIndex = 121
        Me.LabelControl41.Text = "Tipo Cambio"
        '
        'txtCodEjecutivo
        '
        Me.txtCodEjecutivo.EnterMoveNextControl = True
        Me.txtCodEjecutivo.Location = New System.Drawing.Point(104, 83)
        Me.txtCodEjecutivo.Mayusculas = False
        Me.txtCodEjecutivo.Name = "txtCodEjecutivo"
        Me.txtCodEjecutivo.NroDecimales = CType(0, Short)
        Me.txtCodEjecutivo.Obligatorio = False
        Me.txtCodEjecutivo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodEjecutivo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodEjecutivo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodEjecutivo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodEjecutivo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodEjecutivo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodEjecutivo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodEjecutivo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodEjecutivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodEjecutivo.Properties.ReadOnly = True
        Me.txtCodEjecutivo.Size = New System.Drawing.Size(25, 20)
        Me.txtCodEjecutivo.TabIndex = 120
        Me.txtCodEjecutivo.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtNomEjecutivo
        '
        Me.txtNomEjecutivo.EnterMoveNextControl = True
        Me.txtNomEjecutivo.Location = New System.Drawing.Point(274, 83)
        Me.txtNomEjecutivo.Mayusculas = False
        Me.txtNomEjecutivo.Name = "txtNomEjecutivo"
        Me.txtNomEjecutivo.NroDecimales = CType(0, Short)
        Me.txtNomEjecutivo.Obligatorio = False
        Me.txtNomEjecutivo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomEjecutivo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomEjecutivo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomEjecutivo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomEjecutivo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomEjecutivo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomEjecutivo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomEjecutivo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomEjecutivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomEjecutivo.Properties.ReadOnly = True
        Me.txtNomEjecutivo.Size = New System.Drawing.Size(350, 20)
        Me.txtNomEjecutivo.TabIndex = 119
        Me.txtNomEjecutivo.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(12, 86)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl39.TabIndex = 118
        Me.LabelControl39.Text = "Cod. Ejecutivo"
        '
        'dtpFechaOC
        '
        Me.dtpFechaOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaOC.Location = New System.Drawing.Point(343, 38)
        Me.dtpFechaOC.Name = "dtpFechaOC"
        Me.dtpFechaOC.Size = New System.Drawing.Size(137, 21)
        Me.dtpFechaOC.TabIndex = 117
        '
        'btnProducto
        '
        Me.btnProducto.Location = New System.Drawing.Point(247, 109)
        Me.btnProducto.LookAndFeel.SkinName = "iMaginary"
        Me.btnProducto.Name = "btnProducto"
        Me.btnProducto.Size = New System.Drawing.Size(21, 17)
        Me.btnProducto.TabIndex = 116
        Me.btnProducto.Text = "..."
        '
        'btnCliente
        '
        Me.btnCliente.Location = New System.Drawing.Point(247, 61)
        Me.btnCliente.LookAndFeel.SkinName = "iMaginary"
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(21, 17)
        Me.btnCliente.TabIndex = 115
        Me.btnCliente.Text = "..."
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(274, 61)
        Me.txtNomCliente.Mayusculas = False
        Me.txtNomCliente.Name = "txtNomCliente"
        Me.txtNomCliente.NroDecimales = CType(0, Short)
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
        Me.txtNomCliente.Properties.ReadOnly = True
        Me.txtNomCliente.Size = New System.Drawing.Size(350, 20)
        Me.txtNomCliente.TabIndex = 114
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtNomProducto
        '
        Me.txtNomProducto.EnterMoveNextControl = True
        Me.txtNomProducto.Location = New System.Drawing.Point(274, 106)
        Me.txtNomProducto.Mayusculas = False
        Me.txtNomProducto.Name = "txtNomProducto"
        Me.txtNomProducto.NroDecimales = CType(0, Short)
        Me.txtNomProducto.Obligatorio = False
        Me.txtNomProducto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomProducto.Properties.ReadOnly = True
        Me.txtNomProducto.Size = New System.Drawing.Size(350, 20)
        Me.txtNomProducto.TabIndex = 113
        Me.txtNomProducto.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtCodProducto
        '
        Me.txtCodProducto.EnterMoveNextControl = True
        Me.txtCodProducto.Location = New System.Drawing.Point(104, 106)
        Me.txtCodProducto.Mayusculas = False
        Me.txtCodProducto.Name = "txtCodProducto"
        Me.txtCodProducto.NroDecimales = CType(0, Short)
        Me.txtCodProducto.Obligatorio = False
        Me.txtCodProducto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodProducto.Properties.ReadOnly = True
        Me.txtCodProducto.Size = New System.Drawing.Size(137, 20)
        Me.txtCodProducto.TabIndex = 112
        Me.txtCodProducto.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(104, 61)
        Me.txtCodCliente.Mayusculas = False
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.NroDecimales = CType(0, Short)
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
        Me.txtCodCliente.Properties.ReadOnly = True
        Me.txtCodCliente.Size = New System.Drawing.Size(137, 20)
        Me.txtCodCliente.TabIndex = 111
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 109)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl6.TabIndex = 110
        Me.LabelControl6.Text = "Cod. Producto"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl4.TabIndex = 109
        Me.LabelControl4.Text = "Cod. Cliente"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(247, 42)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl2.TabIndex = 108
        Me.LabelControl2.Text = "Fecha O. Compra"
        '
        'txtOC
        '
        Me.txtOC.EnterMoveNextControl = True
        Me.txtOC.Location = New System.Drawing.Point(104, 39)
        Me.txtOC.Mayusculas = False
        Me.txtOC.Name = "txtOC"
        Me.txtOC.NroDecimales = CType(0, Short)
        Me.txtOC.Obligatorio = False
        Me.txtOC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOC.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtOC.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOC.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtOC.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOC.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtOC.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOC.Size = New System.Drawing.Size(137, 20)
        Me.txtOC.TabIndex = 107
        Me.txtOC.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 42)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl1.TabIndex = 106
        Me.LabelControl1.Text = "Orden de Compra"
        '
        'btnInformacionTecnica
        '
        Me.btnInformacionTecnica.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnInformacionTecnica.Image = My.Resources.Resources.Symbol_Information_2
        Me.btnInformacionTecnica.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnInformacionTecnica.Location = New System.Drawing.Point(620, 105)
        Me.btnInformacionTecnica.LookAndFeel.SkinName = "Black"
        Me.btnInformacionTecnica.Name = "btnInformacionTecnica"
        Me.btnInformacionTecnica.Size = New System.Drawing.Size(26, 21)
        Me.btnInformacionTecnica.TabIndex = 129
        Me.btnInformacionTecnica.ToolTip = "Informacion Tecnica del Producto"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.opcTrabajoSimilar)
        Me.GroupControl7.Location = New System.Drawing.Point(12, 154)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(127, 67)
        Me.GroupControl7.TabIndex = 131
        Me.GroupControl7.Text = "Trabajo Similar"
        '
        'opcTrabajoSimilar
        '
        Me.opcTrabajoSimilar.Location = New System.Drawing.Point(5, 23)
        Me.opcTrabajoSimilar.Name = "opcTrabajoSimilar"
        Me.opcTrabajoSimilar.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcTrabajoSimilar.Properties.Appearance.Options.UseBackColor = True
        Me.opcTrabajoSimilar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.opcTrabajoSimilar.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Si"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "No")})
        Me.opcTrabajoSimilar.Size = New System.Drawing.Size(117, 29)
        Me.opcTrabajoSimilar.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.opcTipoTrabajo)
        Me.GroupControl4.Location = New System.Drawing.Point(145, 154)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(479, 66)
        Me.GroupControl4.TabIndex = 130
        Me.GroupControl4.Text = "Tipo de Trabajo"
        '
        'opcTipoTrabajo
        '
        Me.opcTipoTrabajo.Location = New System.Drawing.Point(8, 23)
        Me.opcTipoTrabajo.Name = "opcTipoTrabajo"
        Me.opcTipoTrabajo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcTipoTrabajo.Properties.Appearance.Options.UseBackColor = True
        Me.opcTipoTrabajo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.opcTipoTrabajo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Nuevo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Reimpresion sin Cambio"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Reimpresion con Cambio"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Reposicion"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Prueba")})
        Me.opcTipoTrabajo.Size = New System.Drawing.Size(466, 38)
        Me.opcTipoTrabajo.TabIndex = 0
        '
        'txtTamanoFinal_A
        '
        Me.txtTamanoFinal_A.EnterMoveNextControl = True
        Me.txtTamanoFinal_A.Location = New System.Drawing.Point(510, 128)
        Me.txtTamanoFinal_A.Mayusculas = True
        Me.txtTamanoFinal_A.Name = "txtTamanoFinal_A"
        Me.txtTamanoFinal_A.NroDecimales = CType(0, Short)
        Me.txtTamanoFinal_A.Obligatorio = False
        Me.txtTamanoFinal_A.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTamanoFinal_A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_A.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTamanoFinal_A.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_A.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTamanoFinal_A.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_A.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTamanoFinal_A.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_A.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTamanoFinal_A.Properties.ReadOnly = True
        Me.txtTamanoFinal_A.Size = New System.Drawing.Size(47, 20)
        Me.txtTamanoFinal_A.TabIndex = 132
        Me.txtTamanoFinal_A.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'txtTamanoFinal_AL
        '
        Me.txtTamanoFinal_AL.EnterMoveNextControl = True
        Me.txtTamanoFinal_AL.Location = New System.Drawing.Point(577, 128)
        Me.txtTamanoFinal_AL.Mayusculas = True
        Me.txtTamanoFinal_AL.Name = "txtTamanoFinal_AL"
        Me.txtTamanoFinal_AL.NroDecimales = CType(0, Short)
        Me.txtTamanoFinal_AL.Obligatorio = False
        Me.txtTamanoFinal_AL.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTamanoFinal_AL.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_AL.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTamanoFinal_AL.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_AL.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTamanoFinal_AL.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_AL.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTamanoFinal_AL.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTamanoFinal_AL.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTamanoFinal_AL.Properties.ReadOnly = True
        Me.txtTamanoFinal_AL.Size = New System.Drawing.Size(47, 20)
        Me.txtTamanoFinal_AL.TabIndex = 133
        Me.txtTamanoFinal_AL.Tipo = Controles.TxtExpress.EnumTipo.vString
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(438, 131)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl5.TabIndex = 134
        Me.LabelControl5.Text = "L"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(500, 131)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(7, 13)
        Me.LabelControl7.TabIndex = 135
        Me.LabelControl7.Text = "A"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(563, 132)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl8.TabIndex = 136
        Me.LabelControl8.Text = "AL"
        '
        'frmAddOrdenTrabajo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 499)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtTamanoFinal_AL)
        Me.Controls.Add(Me.txtTamanoFinal_A)
        Me.Controls.Add(Me.GroupControl7)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.dtpFEntrega)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtTamanoFinal_L)
        Me.Controls.Add(Me.txtTC)
        Me.Controls.Add(Me.LabelControl41)
        Me.Controls.Add(Me.txtCodEjecutivo)
        Me.Controls.Add(Me.txtNomEjecutivo)
        Me.Controls.Add(Me.LabelControl39)
        Me.Controls.Add(Me.dtpFechaOC)
        Me.Controls.Add(Me.btnProducto)
        Me.Controls.Add(Me.btnCliente)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtNomProducto)
        Me.Controls.Add(Me.txtCodProducto)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtOC)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.lblOrdenTrabajo)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.btnInformacionTecnica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Black"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddOrdenTrabajo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro Orden Trabajo"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.txtPano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroDivisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMedidaPapel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTipoPapel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTirajeNeto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTiraRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTirajeNeto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTiraRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtPliegos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtCantidadPapel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.TxtExpress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.XtraTabPage4.PerformLayout()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.picImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodEjecutivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomEjecutivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.opcTrabajoSimilar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.opcTipoTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_AL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

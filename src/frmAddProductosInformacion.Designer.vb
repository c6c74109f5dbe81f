Partial Class frmAddProductosInformacion
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProductosInformacion))
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.opcNivelInspeccion = New DevExpress.XtraEditors.RadioGroup
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.txtSecu1 = New Controles.TxtExpress(Me.components)
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtColor2 = New Controles.TxtExpress(Me.components)
        Me.txtColor1 = New Controles.TxtExpress(Me.components)
        Me.chkColor2Retira = New DevExpress.XtraEditors.CheckEdit
        Me.chkColor1Retira = New DevExpress.XtraEditors.CheckEdit
        Me.chkColor2Tira = New DevExpress.XtraEditors.CheckEdit
        Me.chkColor1Tira = New DevExpress.XtraEditors.CheckEdit
        Me.chkMagentaRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkCyanRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkAmarilloRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkNegroRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkMagentaTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkCyanTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkAmarilloTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkNegroTira = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtCantidadColores = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.chkAcabado2Retira = New DevExpress.XtraEditors.CheckEdit
        Me.chkAcabado2Tira = New DevExpress.XtraEditors.CheckEdit
        Me.chkAcabado1Retira = New DevExpress.XtraEditors.CheckEdit
        Me.chkAcabado1Tira = New DevExpress.XtraEditors.CheckEdit
        Me.txtAcabados2 = New Controles.TxtExpress(Me.components)
        Me.txtAcabados1 = New Controles.TxtExpress(Me.components)
        Me.txtEncuadernacion = New Controles.TxtExpress(Me.components)
        Me.chkDobladoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkPegadoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkTroqueladoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkContraplacadoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkPlastificadoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkHotStampingRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizSectorizadoRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizUvRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizoffsetRetira = New DevExpress.XtraEditors.CheckEdit
        Me.chkDobladoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkPegadoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkTroqueladoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkContraplacadoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkPlastificadoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkHotStampingTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizSectorizadoTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizUvTira = New DevExpress.XtraEditors.CheckEdit
        Me.chkBarnizoffsetTira = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.txtSormzUtilizado = New Controles.TxtExpress(Me.components)
        Me.txtSormzSolicitado = New Controles.TxtExpress(Me.components)
        Me.txtGtoUtilizado = New Controles.TxtExpress(Me.components)
        Me.txtGtoSolicitado = New Controles.TxtExpress(Me.components)
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.txtCantidadPlacas = New Controles.TxtExpress(Me.components)
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.chkCarpetadeColor = New DevExpress.XtraEditors.CheckEdit
        Me.chkDireccionFibra = New DevExpress.XtraEditors.CheckEdit
        Me.txtUnidadesxPaquete = New Controles.TxtExpress(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.chkCertificadoCalidad = New DevExpress.XtraEditors.CheckEdit
        Me.Cachedrpt120191 = New Cachedrpt12019
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtTamanoFinal_AL = New Controles.TxtExpress(Me.components)
        Me.txtTamanoFinal_A = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.txtTamanoFinal_L = New Controles.TxtExpress(Me.components)
        Me.txtNroDivisiones = New Controles.TxtExpress(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtPano = New Controles.TxtExpress(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl
        Me.txtPliegoxHoja = New Controles.TxtExpress(Me.components)
        Me.txtNomTipoPapel = New Controles.TxtExpress(Me.components)
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.txtPliegoAncho = New Controles.TxtExpress(Me.components)
        Me.txtPliegoLargo = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoPapel = New DevExpress.XtraEditors.ButtonEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.txtImpPliegoAncho = New Controles.TxtExpress(Me.components)
        Me.txtImpPliegoLargo = New Controles.TxtExpress(Me.components)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.opcNivelInspeccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtSecu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColor2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColor1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkColor2Retira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkColor1Retira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkColor2Tira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkColor1Tira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMagentaRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCyanRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAmarilloRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegroRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMagentaTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCyanTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAmarilloTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegroTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidadColores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkAcabado2Retira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcabado2Tira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcabado1Retira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcabado1Tira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcabados2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcabados1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEncuadernacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDobladoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPegadoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTroqueladoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkContraplacadoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlastificadoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHotStampingRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizSectorizadoRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizUvRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizoffsetRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDobladoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPegadoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTroqueladoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkContraplacadoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlastificadoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHotStampingTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizSectorizadoTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizUvTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBarnizoffsetTira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtSormzUtilizado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSormzSolicitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGtoUtilizado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGtoSolicitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidadPlacas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.chkCarpetadeColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDireccionFibra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnidadesxPaquete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCertificadoCalidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtTamanoFinal_AL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroDivisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPano.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtPliegoxHoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTipoPapel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoPapel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Controls.Add(Me.opcNivelInspeccion)
        Me.GroupControl5.Location = New System.Drawing.Point(384, 38)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(211, 51)
        Me.GroupControl5.TabIndex = 73
        Me.GroupControl5.Text = "Niveles de Inspeccion"
        '
        'opcNivelInspeccion
        '
        Me.opcNivelInspeccion.Location = New System.Drawing.Point(6, 23)
        Me.opcNivelInspeccion.Name = "opcNivelInspeccion"
        Me.opcNivelInspeccion.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcNivelInspeccion.Properties.Appearance.Options.UseBackColor = True
        Me.opcNivelInspeccion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.opcNivelInspeccion.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Riguroso"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Intermedio"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Normal")})
        Me.opcNivelInspeccion.Size = New System.Drawing.Size(222, 23)
        Me.opcNivelInspeccion.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Controls.Add(Me.txtSecu1)
        Me.GroupControl1.Controls.Add(Me.LabelControl22)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtColor2)
        Me.GroupControl1.Controls.Add(Me.txtColor1)
        Me.GroupControl1.Controls.Add(Me.chkColor2Retira)
        Me.GroupControl1.Controls.Add(Me.chkColor1Retira)
        Me.GroupControl1.Controls.Add(Me.chkColor2Tira)
        Me.GroupControl1.Controls.Add(Me.chkColor1Tira)
        Me.GroupControl1.Controls.Add(Me.chkMagentaRetira)
        Me.GroupControl1.Controls.Add(Me.chkCyanRetira)
        Me.GroupControl1.Controls.Add(Me.chkAmarilloRetira)
        Me.GroupControl1.Controls.Add(Me.chkNegroRetira)
        Me.GroupControl1.Controls.Add(Me.chkMagentaTira)
        Me.GroupControl1.Controls.Add(Me.chkCyanTira)
        Me.GroupControl1.Controls.Add(Me.chkAmarilloTira)
        Me.GroupControl1.Controls.Add(Me.chkNegroTira)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtCantidadColores)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 95)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(587, 73)
        Me.GroupControl1.TabIndex = 74
        Me.GroupControl1.Text = "Colores"
        '
        'txtSecu1
        '
        Me.txtSecu1.EnterMoveNextControl = True
        Me.txtSecu1.Location = New System.Drawing.Point(455, 39)
        Me.txtSecu1.Mayusculas = False
        Me.txtSecu1.Name = "txtSecu1"
        Me.txtSecu1.NroDecimales = 0
        Me.txtSecu1.Obligatorio = False
        Me.txtSecu1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSecu1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecu1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSecu1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecu1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSecu1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecu1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSecu1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecu1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSecu1.Size = New System.Drawing.Size(123, 20)
        Me.txtSecu1.TabIndex = 84
        Me.txtSecu1.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(455, 23)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl22.TabIndex = 83
        Me.LabelControl22.Text = "Secuencia :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(284, 46)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl10.TabIndex = 82
        Me.LabelControl10.Text = "Color 2"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(284, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl9.TabIndex = 81
        Me.LabelControl9.Text = "Color 1"
        '
        'txtColor2
        '
        Me.txtColor2.EnterMoveNextControl = True
        Me.txtColor2.Location = New System.Drawing.Point(324, 44)
        Me.txtColor2.Mayusculas = False
        Me.txtColor2.Name = "txtColor2"
        Me.txtColor2.NroDecimales = 0
        Me.txtColor2.Obligatorio = False
        Me.txtColor2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtColor2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtColor2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtColor2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtColor2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColor2.Size = New System.Drawing.Size(85, 20)
        Me.txtColor2.TabIndex = 80
        Me.txtColor2.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtColor1
        '
        Me.txtColor1.EnterMoveNextControl = True
        Me.txtColor1.Location = New System.Drawing.Point(324, 23)
        Me.txtColor1.Mayusculas = False
        Me.txtColor1.Name = "txtColor1"
        Me.txtColor1.NroDecimales = 0
        Me.txtColor1.Obligatorio = False
        Me.txtColor1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtColor1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtColor1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtColor1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtColor1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtColor1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColor1.Size = New System.Drawing.Size(85, 20)
        Me.txtColor1.TabIndex = 79
        Me.txtColor1.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'chkColor2Retira
        '
        Me.chkColor2Retira.Location = New System.Drawing.Point(429, 44)
        Me.chkColor2Retira.Name = "chkColor2Retira"
        Me.chkColor2Retira.Properties.Caption = ""
        Me.chkColor2Retira.Size = New System.Drawing.Size(20, 18)
        Me.chkColor2Retira.TabIndex = 78
        Me.chkColor2Retira.ToolTip = "Retira"
        '
        'chkColor1Retira
        '
        Me.chkColor1Retira.Location = New System.Drawing.Point(429, 25)
        Me.chkColor1Retira.Name = "chkColor1Retira"
        Me.chkColor1Retira.Properties.Caption = ""
        Me.chkColor1Retira.Size = New System.Drawing.Size(20, 18)
        Me.chkColor1Retira.TabIndex = 77
        Me.chkColor1Retira.ToolTip = "Retira"
        '
        'chkColor2Tira
        '
        Me.chkColor2Tira.Location = New System.Drawing.Point(410, 44)
        Me.chkColor2Tira.Name = "chkColor2Tira"
        Me.chkColor2Tira.Properties.Caption = ""
        Me.chkColor2Tira.Size = New System.Drawing.Size(20, 18)
        Me.chkColor2Tira.TabIndex = 76
        Me.chkColor2Tira.ToolTip = "Tira"
        '
        'chkColor1Tira
        '
        Me.chkColor1Tira.Location = New System.Drawing.Point(410, 25)
        Me.chkColor1Tira.Name = "chkColor1Tira"
        Me.chkColor1Tira.Properties.Caption = ""
        Me.chkColor1Tira.Size = New System.Drawing.Size(20, 18)
        Me.chkColor1Tira.TabIndex = 75
        Me.chkColor1Tira.ToolTip = "Tira"
        '
        'chkMagentaRetira
        '
        Me.chkMagentaRetira.Location = New System.Drawing.Point(258, 44)
        Me.chkMagentaRetira.Name = "chkMagentaRetira"
        Me.chkMagentaRetira.Properties.Caption = ""
        Me.chkMagentaRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkMagentaRetira.TabIndex = 74
        Me.chkMagentaRetira.ToolTip = "Retira"
        '
        'chkCyanRetira
        '
        Me.chkCyanRetira.Location = New System.Drawing.Point(258, 25)
        Me.chkCyanRetira.Name = "chkCyanRetira"
        Me.chkCyanRetira.Properties.Caption = ""
        Me.chkCyanRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkCyanRetira.TabIndex = 73
        Me.chkCyanRetira.ToolTip = "Retira"
        '
        'chkAmarilloRetira
        '
        Me.chkAmarilloRetira.Location = New System.Drawing.Point(165, 44)
        Me.chkAmarilloRetira.Name = "chkAmarilloRetira"
        Me.chkAmarilloRetira.Properties.Caption = ""
        Me.chkAmarilloRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkAmarilloRetira.TabIndex = 72
        Me.chkAmarilloRetira.ToolTip = "Retira"
        '
        'chkNegroRetira
        '
        Me.chkNegroRetira.Location = New System.Drawing.Point(165, 25)
        Me.chkNegroRetira.Name = "chkNegroRetira"
        Me.chkNegroRetira.Properties.Caption = ""
        Me.chkNegroRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkNegroRetira.TabIndex = 71
        Me.chkNegroRetira.ToolTip = "Retira"
        '
        'chkMagentaTira
        '
        Me.chkMagentaTira.Location = New System.Drawing.Point(239, 44)
        Me.chkMagentaTira.Name = "chkMagentaTira"
        Me.chkMagentaTira.Properties.Caption = ""
        Me.chkMagentaTira.Size = New System.Drawing.Size(20, 18)
        Me.chkMagentaTira.TabIndex = 70
        Me.chkMagentaTira.ToolTip = "Tira"
        '
        'chkCyanTira
        '
        Me.chkCyanTira.Location = New System.Drawing.Point(239, 25)
        Me.chkCyanTira.Name = "chkCyanTira"
        Me.chkCyanTira.Properties.Caption = ""
        Me.chkCyanTira.Size = New System.Drawing.Size(20, 18)
        Me.chkCyanTira.TabIndex = 69
        Me.chkCyanTira.ToolTip = "Tira"
        '
        'chkAmarilloTira
        '
        Me.chkAmarilloTira.Location = New System.Drawing.Point(148, 44)
        Me.chkAmarilloTira.Name = "chkAmarilloTira"
        Me.chkAmarilloTira.Properties.Caption = ""
        Me.chkAmarilloTira.Size = New System.Drawing.Size(20, 18)
        Me.chkAmarilloTira.TabIndex = 68
        Me.chkAmarilloTira.ToolTip = "Tira"
        '
        'chkNegroTira
        '
        Me.chkNegroTira.Location = New System.Drawing.Point(148, 25)
        Me.chkNegroTira.Name = "chkNegroTira"
        Me.chkNegroTira.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkNegroTira.Properties.Appearance.Options.UseBackColor = True
        Me.chkNegroTira.Properties.Caption = ""
        Me.chkNegroTira.Size = New System.Drawing.Size(20, 18)
        Me.chkNegroTira.TabIndex = 67
        Me.chkNegroTira.ToolTip = "Tira"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(191, 46)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.TabIndex = 66
        Me.LabelControl2.Text = "Magenta"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(192, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl3.TabIndex = 65
        Me.LabelControl3.Text = "Cyan"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(109, 46)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl4.TabIndex = 64
        Me.LabelControl4.Text = "Amarillo"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(109, 27)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl5.TabIndex = 63
        Me.LabelControl5.Text = "Negro"
        '
        'txtCantidadColores
        '
        Me.txtCantidadColores.EnterMoveNextControl = True
        Me.txtCantidadColores.Location = New System.Drawing.Point(25, 39)
        Me.txtCantidadColores.Mayusculas = False
        Me.txtCantidadColores.Name = "txtCantidadColores"
        Me.txtCantidadColores.NroDecimales = 0
        Me.txtCantidadColores.Obligatorio = False
        Me.txtCantidadColores.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadColores.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadColores.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidadColores.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadColores.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidadColores.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadColores.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidadColores.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadColores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadColores.Size = New System.Drawing.Size(44, 20)
        Me.txtCantidadColores.TabIndex = 5
        Me.txtCantidadColores.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 23)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl12.TabIndex = 14
        Me.LabelControl12.Text = "Cantidad Colores"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.chkAcabado2Retira)
        Me.GroupControl3.Controls.Add(Me.chkAcabado2Tira)
        Me.GroupControl3.Controls.Add(Me.chkAcabado1Retira)
        Me.GroupControl3.Controls.Add(Me.chkAcabado1Tira)
        Me.GroupControl3.Controls.Add(Me.txtAcabados2)
        Me.GroupControl3.Controls.Add(Me.txtAcabados1)
        Me.GroupControl3.Controls.Add(Me.txtEncuadernacion)
        Me.GroupControl3.Controls.Add(Me.chkDobladoRetira)
        Me.GroupControl3.Controls.Add(Me.chkPegadoRetira)
        Me.GroupControl3.Controls.Add(Me.chkTroqueladoRetira)
        Me.GroupControl3.Controls.Add(Me.chkContraplacadoRetira)
        Me.GroupControl3.Controls.Add(Me.chkPlastificadoRetira)
        Me.GroupControl3.Controls.Add(Me.chkHotStampingRetira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizSectorizadoRetira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizUvRetira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizoffsetRetira)
        Me.GroupControl3.Controls.Add(Me.chkDobladoTira)
        Me.GroupControl3.Controls.Add(Me.chkPegadoTira)
        Me.GroupControl3.Controls.Add(Me.chkTroqueladoTira)
        Me.GroupControl3.Controls.Add(Me.chkContraplacadoTira)
        Me.GroupControl3.Controls.Add(Me.chkPlastificadoTira)
        Me.GroupControl3.Controls.Add(Me.chkHotStampingTira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizSectorizadoTira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizUvTira)
        Me.GroupControl3.Controls.Add(Me.chkBarnizoffsetTira)
        Me.GroupControl3.Controls.Add(Me.LabelControl36)
        Me.GroupControl3.Controls.Add(Me.LabelControl35)
        Me.GroupControl3.Controls.Add(Me.LabelControl34)
        Me.GroupControl3.Controls.Add(Me.LabelControl33)
        Me.GroupControl3.Controls.Add(Me.LabelControl32)
        Me.GroupControl3.Controls.Add(Me.LabelControl31)
        Me.GroupControl3.Controls.Add(Me.LabelControl30)
        Me.GroupControl3.Controls.Add(Me.LabelControl29)
        Me.GroupControl3.Controls.Add(Me.LabelControl28)
        Me.GroupControl3.Controls.Add(Me.LabelControl27)
        Me.GroupControl3.Location = New System.Drawing.Point(8, 242)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(587, 92)
        Me.GroupControl3.TabIndex = 75
        Me.GroupControl3.Text = "Acabados"
        '
        'chkAcabado2Retira
        '
        Me.chkAcabado2Retira.Location = New System.Drawing.Point(248, 58)
        Me.chkAcabado2Retira.Name = "chkAcabado2Retira"
        Me.chkAcabado2Retira.Properties.Caption = ""
        Me.chkAcabado2Retira.Size = New System.Drawing.Size(20, 18)
        Me.chkAcabado2Retira.TabIndex = 88
        Me.chkAcabado2Retira.ToolTip = "Retira"
        '
        'chkAcabado2Tira
        '
        Me.chkAcabado2Tira.Location = New System.Drawing.Point(225, 58)
        Me.chkAcabado2Tira.Name = "chkAcabado2Tira"
        Me.chkAcabado2Tira.Properties.Caption = ""
        Me.chkAcabado2Tira.Size = New System.Drawing.Size(20, 18)
        Me.chkAcabado2Tira.TabIndex = 87
        Me.chkAcabado2Tira.ToolTip = "Tira"
        '
        'chkAcabado1Retira
        '
        Me.chkAcabado1Retira.Location = New System.Drawing.Point(92, 58)
        Me.chkAcabado1Retira.Name = "chkAcabado1Retira"
        Me.chkAcabado1Retira.Properties.Caption = ""
        Me.chkAcabado1Retira.Size = New System.Drawing.Size(20, 18)
        Me.chkAcabado1Retira.TabIndex = 86
        Me.chkAcabado1Retira.ToolTip = "Retira"
        '
        'chkAcabado1Tira
        '
        Me.chkAcabado1Tira.Location = New System.Drawing.Point(74, 58)
        Me.chkAcabado1Tira.Name = "chkAcabado1Tira"
        Me.chkAcabado1Tira.Properties.Caption = ""
        Me.chkAcabado1Tira.Size = New System.Drawing.Size(20, 18)
        Me.chkAcabado1Tira.TabIndex = 85
        Me.chkAcabado1Tira.ToolTip = "Tira"
        '
        'txtAcabados2
        '
        Me.txtAcabados2.EnterMoveNextControl = True
        Me.txtAcabados2.Location = New System.Drawing.Point(117, 58)
        Me.txtAcabados2.Mayusculas = False
        Me.txtAcabados2.Name = "txtAcabados2"
        Me.txtAcabados2.NroDecimales = 0
        Me.txtAcabados2.Obligatorio = False
        Me.txtAcabados2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcabados2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtAcabados2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtAcabados2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtAcabados2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAcabados2.Size = New System.Drawing.Size(99, 20)
        Me.txtAcabados2.TabIndex = 84
        Me.txtAcabados2.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtAcabados1
        '
        Me.txtAcabados1.EnterMoveNextControl = True
        Me.txtAcabados1.Location = New System.Drawing.Point(5, 58)
        Me.txtAcabados1.Mayusculas = False
        Me.txtAcabados1.Name = "txtAcabados1"
        Me.txtAcabados1.NroDecimales = 0
        Me.txtAcabados1.Obligatorio = False
        Me.txtAcabados1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcabados1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtAcabados1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtAcabados1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtAcabados1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAcabados1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAcabados1.Size = New System.Drawing.Size(66, 20)
        Me.txtAcabados1.TabIndex = 83
        Me.txtAcabados1.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtEncuadernacion
        '
        Me.txtEncuadernacion.EnterMoveNextControl = True
        Me.txtEncuadernacion.Location = New System.Drawing.Point(455, 58)
        Me.txtEncuadernacion.Mayusculas = False
        Me.txtEncuadernacion.Name = "txtEncuadernacion"
        Me.txtEncuadernacion.NroDecimales = 0
        Me.txtEncuadernacion.Obligatorio = False
        Me.txtEncuadernacion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEncuadernacion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEncuadernacion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtEncuadernacion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEncuadernacion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtEncuadernacion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEncuadernacion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtEncuadernacion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEncuadernacion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEncuadernacion.Size = New System.Drawing.Size(123, 20)
        Me.txtEncuadernacion.TabIndex = 68
        Me.txtEncuadernacion.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'chkDobladoRetira
        '
        Me.chkDobladoRetira.Location = New System.Drawing.Point(562, 20)
        Me.chkDobladoRetira.Name = "chkDobladoRetira"
        Me.chkDobladoRetira.Properties.Caption = ""
        Me.chkDobladoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkDobladoRetira.TabIndex = 67
        Me.chkDobladoRetira.ToolTip = "Retira"
        '
        'chkPegadoRetira
        '
        Me.chkPegadoRetira.Location = New System.Drawing.Point(473, 40)
        Me.chkPegadoRetira.Name = "chkPegadoRetira"
        Me.chkPegadoRetira.Properties.Caption = ""
        Me.chkPegadoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkPegadoRetira.TabIndex = 66
        Me.chkPegadoRetira.ToolTip = "Retira"
        '
        'chkTroqueladoRetira
        '
        Me.chkTroqueladoRetira.Location = New System.Drawing.Point(473, 21)
        Me.chkTroqueladoRetira.Name = "chkTroqueladoRetira"
        Me.chkTroqueladoRetira.Properties.Caption = ""
        Me.chkTroqueladoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkTroqueladoRetira.TabIndex = 65
        Me.chkTroqueladoRetira.ToolTip = "Retira"
        '
        'chkContraplacadoRetira
        '
        Me.chkContraplacadoRetira.Location = New System.Drawing.Point(367, 40)
        Me.chkContraplacadoRetira.Name = "chkContraplacadoRetira"
        Me.chkContraplacadoRetira.Properties.Caption = ""
        Me.chkContraplacadoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkContraplacadoRetira.TabIndex = 64
        Me.chkContraplacadoRetira.ToolTip = "Retira"
        '
        'chkPlastificadoRetira
        '
        Me.chkPlastificadoRetira.Location = New System.Drawing.Point(367, 21)
        Me.chkPlastificadoRetira.Name = "chkPlastificadoRetira"
        Me.chkPlastificadoRetira.Properties.Caption = ""
        Me.chkPlastificadoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkPlastificadoRetira.TabIndex = 63
        Me.chkPlastificadoRetira.ToolTip = "Retira"
        '
        'chkHotStampingRetira
        '
        Me.chkHotStampingRetira.Location = New System.Drawing.Point(248, 40)
        Me.chkHotStampingRetira.Name = "chkHotStampingRetira"
        Me.chkHotStampingRetira.Properties.Caption = ""
        Me.chkHotStampingRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkHotStampingRetira.TabIndex = 62
        Me.chkHotStampingRetira.ToolTip = "Retira"
        '
        'chkBarnizSectorizadoRetira
        '
        Me.chkBarnizSectorizadoRetira.Location = New System.Drawing.Point(248, 21)
        Me.chkBarnizSectorizadoRetira.Name = "chkBarnizSectorizadoRetira"
        Me.chkBarnizSectorizadoRetira.Properties.Caption = ""
        Me.chkBarnizSectorizadoRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizSectorizadoRetira.TabIndex = 61
        Me.chkBarnizSectorizadoRetira.ToolTip = "Retira"
        '
        'chkBarnizUvRetira
        '
        Me.chkBarnizUvRetira.Location = New System.Drawing.Point(92, 40)
        Me.chkBarnizUvRetira.Name = "chkBarnizUvRetira"
        Me.chkBarnizUvRetira.Properties.Caption = ""
        Me.chkBarnizUvRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizUvRetira.TabIndex = 60
        Me.chkBarnizUvRetira.ToolTip = "Retira"
        '
        'chkBarnizoffsetRetira
        '
        Me.chkBarnizoffsetRetira.Location = New System.Drawing.Point(92, 21)
        Me.chkBarnizoffsetRetira.Name = "chkBarnizoffsetRetira"
        Me.chkBarnizoffsetRetira.Properties.Caption = ""
        Me.chkBarnizoffsetRetira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizoffsetRetira.TabIndex = 59
        Me.chkBarnizoffsetRetira.ToolTip = "Retira"
        '
        'chkDobladoTira
        '
        Me.chkDobladoTira.Location = New System.Drawing.Point(544, 20)
        Me.chkDobladoTira.Name = "chkDobladoTira"
        Me.chkDobladoTira.Properties.Caption = ""
        Me.chkDobladoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkDobladoTira.TabIndex = 57
        Me.chkDobladoTira.ToolTip = "Tira"
        '
        'chkPegadoTira
        '
        Me.chkPegadoTira.Location = New System.Drawing.Point(453, 40)
        Me.chkPegadoTira.Name = "chkPegadoTira"
        Me.chkPegadoTira.Properties.Caption = ""
        Me.chkPegadoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkPegadoTira.TabIndex = 56
        Me.chkPegadoTira.ToolTip = "Tira"
        '
        'chkTroqueladoTira
        '
        Me.chkTroqueladoTira.Location = New System.Drawing.Point(453, 21)
        Me.chkTroqueladoTira.Name = "chkTroqueladoTira"
        Me.chkTroqueladoTira.Properties.Caption = ""
        Me.chkTroqueladoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkTroqueladoTira.TabIndex = 55
        Me.chkTroqueladoTira.ToolTip = "Tira"
        '
        'chkContraplacadoTira
        '
        Me.chkContraplacadoTira.Location = New System.Drawing.Point(350, 40)
        Me.chkContraplacadoTira.Name = "chkContraplacadoTira"
        Me.chkContraplacadoTira.Properties.Caption = ""
        Me.chkContraplacadoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkContraplacadoTira.TabIndex = 54
        Me.chkContraplacadoTira.ToolTip = "Tira"
        '
        'chkPlastificadoTira
        '
        Me.chkPlastificadoTira.Location = New System.Drawing.Point(350, 21)
        Me.chkPlastificadoTira.Name = "chkPlastificadoTira"
        Me.chkPlastificadoTira.Properties.Caption = ""
        Me.chkPlastificadoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkPlastificadoTira.TabIndex = 53
        Me.chkPlastificadoTira.ToolTip = "Tira"
        '
        'chkHotStampingTira
        '
        Me.chkHotStampingTira.Location = New System.Drawing.Point(225, 40)
        Me.chkHotStampingTira.Name = "chkHotStampingTira"
        Me.chkHotStampingTira.Properties.Caption = ""
        Me.chkHotStampingTira.Size = New System.Drawing.Size(20, 18)
        Me.chkHotStampingTira.TabIndex = 52
        Me.chkHotStampingTira.ToolTip = "Tira"
        '
        'chkBarnizSectorizadoTira
        '
        Me.chkBarnizSectorizadoTira.Location = New System.Drawing.Point(225, 21)
        Me.chkBarnizSectorizadoTira.Name = "chkBarnizSectorizadoTira"
        Me.chkBarnizSectorizadoTira.Properties.Caption = ""
        Me.chkBarnizSectorizadoTira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizSectorizadoTira.TabIndex = 51
        Me.chkBarnizSectorizadoTira.ToolTip = "Tira"
        '
        'chkBarnizUvTira
        '
        Me.chkBarnizUvTira.Location = New System.Drawing.Point(74, 40)
        Me.chkBarnizUvTira.Name = "chkBarnizUvTira"
        Me.chkBarnizUvTira.Properties.Caption = ""
        Me.chkBarnizUvTira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizUvTira.TabIndex = 50
        Me.chkBarnizUvTira.ToolTip = "Tira"
        '
        'chkBarnizoffsetTira
        '
        Me.chkBarnizoffsetTira.Location = New System.Drawing.Point(74, 21)
        Me.chkBarnizoffsetTira.Name = "chkBarnizoffsetTira"
        Me.chkBarnizoffsetTira.Properties.Caption = ""
        Me.chkBarnizoffsetTira.Size = New System.Drawing.Size(20, 18)
        Me.chkBarnizoffsetTira.TabIndex = 49
        Me.chkBarnizoffsetTira.ToolTip = "Tira"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(340, 61)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl36.TabIndex = 48
        Me.LabelControl36.Text = "Otros/Encuadernacion"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(499, 23)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl35.TabIndex = 47
        Me.LabelControl35.Text = "Doblado"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(393, 43)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl34.TabIndex = 46
        Me.LabelControl34.Text = "Pegado"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(393, 24)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl33.TabIndex = 45
        Me.LabelControl33.Text = "Troquelado"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(274, 42)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl32.TabIndex = 44
        Me.LabelControl32.Text = "Contraplacado"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(274, 23)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl31.TabIndex = 43
        Me.LabelControl31.Text = "Plastificado"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(117, 42)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl30.TabIndex = 42
        Me.LabelControl30.Text = "Hot Stamping"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(117, 24)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl29.TabIndex = 41
        Me.LabelControl29.Text = "Barniz UV Sectorizado"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(5, 42)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl28.TabIndex = 40
        Me.LabelControl28.Text = "Barniz UV"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl27.TabIndex = 39
        Me.LabelControl27.Text = "Barniz Offset"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl38)
        Me.GroupControl2.Controls.Add(Me.LabelControl37)
        Me.GroupControl2.Controls.Add(Me.txtSormzUtilizado)
        Me.GroupControl2.Controls.Add(Me.txtSormzSolicitado)
        Me.GroupControl2.Controls.Add(Me.txtGtoUtilizado)
        Me.GroupControl2.Controls.Add(Me.txtGtoSolicitado)
        Me.GroupControl2.Controls.Add(Me.LabelControl24)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.txtCantidadPlacas)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Location = New System.Drawing.Point(8, 174)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(587, 62)
        Me.GroupControl2.TabIndex = 76
        Me.GroupControl2.Text = "Placas"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(493, 20)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl6.TabIndex = 85
        Me.LabelControl6.Text = "Utilizados"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(437, 20)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 84
        Me.LabelControl7.Text = "Solicitados"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(289, 20)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl38.TabIndex = 83
        Me.LabelControl38.Text = "Utilizados"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(233, 20)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl37.TabIndex = 82
        Me.LabelControl37.Text = "Solicitados"
        '
        'txtSormzUtilizado
        '
        Me.txtSormzUtilizado.EnterMoveNextControl = True
        Me.txtSormzUtilizado.Location = New System.Drawing.Point(493, 33)
        Me.txtSormzUtilizado.Mayusculas = False
        Me.txtSormzUtilizado.Name = "txtSormzUtilizado"
        Me.txtSormzUtilizado.NroDecimales = 0
        Me.txtSormzUtilizado.Obligatorio = False
        Me.txtSormzUtilizado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSormzUtilizado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzUtilizado.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSormzUtilizado.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzUtilizado.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSormzUtilizado.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzUtilizado.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSormzUtilizado.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzUtilizado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSormzUtilizado.Size = New System.Drawing.Size(45, 20)
        Me.txtSormzUtilizado.TabIndex = 10
        Me.txtSormzUtilizado.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'txtSormzSolicitado
        '
        Me.txtSormzSolicitado.EnterMoveNextControl = True
        Me.txtSormzSolicitado.Location = New System.Drawing.Point(438, 33)
        Me.txtSormzSolicitado.Mayusculas = False
        Me.txtSormzSolicitado.Name = "txtSormzSolicitado"
        Me.txtSormzSolicitado.NroDecimales = 0
        Me.txtSormzSolicitado.Obligatorio = False
        Me.txtSormzSolicitado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSormzSolicitado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzSolicitado.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSormzSolicitado.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzSolicitado.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSormzSolicitado.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzSolicitado.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSormzSolicitado.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSormzSolicitado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSormzSolicitado.Size = New System.Drawing.Size(45, 20)
        Me.txtSormzSolicitado.TabIndex = 9
        Me.txtSormzSolicitado.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'txtGtoUtilizado
        '
        Me.txtGtoUtilizado.EnterMoveNextControl = True
        Me.txtGtoUtilizado.Location = New System.Drawing.Point(289, 33)
        Me.txtGtoUtilizado.Mayusculas = False
        Me.txtGtoUtilizado.Name = "txtGtoUtilizado"
        Me.txtGtoUtilizado.NroDecimales = 0
        Me.txtGtoUtilizado.Obligatorio = False
        Me.txtGtoUtilizado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGtoUtilizado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoUtilizado.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtGtoUtilizado.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoUtilizado.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtGtoUtilizado.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoUtilizado.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtGtoUtilizado.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoUtilizado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGtoUtilizado.Size = New System.Drawing.Size(45, 20)
        Me.txtGtoUtilizado.TabIndex = 8
        Me.txtGtoUtilizado.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'txtGtoSolicitado
        '
        Me.txtGtoSolicitado.EnterMoveNextControl = True
        Me.txtGtoSolicitado.Location = New System.Drawing.Point(235, 33)
        Me.txtGtoSolicitado.Mayusculas = False
        Me.txtGtoSolicitado.Name = "txtGtoSolicitado"
        Me.txtGtoSolicitado.NroDecimales = 0
        Me.txtGtoSolicitado.Obligatorio = False
        Me.txtGtoSolicitado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGtoSolicitado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoSolicitado.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtGtoSolicitado.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoSolicitado.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtGtoSolicitado.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoSolicitado.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtGtoSolicitado.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGtoSolicitado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGtoSolicitado.Size = New System.Drawing.Size(45, 20)
        Me.txtGtoSolicitado.TabIndex = 7
        Me.txtGtoSolicitado.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(397, 36)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl24.TabIndex = 39
        Me.LabelControl24.Text = "SORMZ"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(207, 36)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl23.TabIndex = 38
        Me.LabelControl23.Text = "GTO"
        '
        'txtCantidadPlacas
        '
        Me.txtCantidadPlacas.EnterMoveNextControl = True
        Me.txtCantidadPlacas.Location = New System.Drawing.Point(94, 33)
        Me.txtCantidadPlacas.Mayusculas = False
        Me.txtCantidadPlacas.Name = "txtCantidadPlacas"
        Me.txtCantidadPlacas.NroDecimales = 0
        Me.txtCantidadPlacas.Obligatorio = False
        Me.txtCantidadPlacas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadPlacas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPlacas.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidadPlacas.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPlacas.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidadPlacas.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPlacas.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidadPlacas.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPlacas.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadPlacas.Size = New System.Drawing.Size(44, 20)
        Me.txtCantidadPlacas.TabIndex = 6
        Me.txtCantidadPlacas.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(6, 36)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl16.TabIndex = 15
        Me.LabelControl16.Text = "Cantidad Placas"
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(166, 12)
        Me.txtNombre.Mayusculas = True
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.NroDecimales = 0
        Me.txtNombre.Obligatorio = True
        Me.txtNombre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNombre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombre.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNombre.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombre.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNombre.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombre.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNombre.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombre.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.Properties.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(429, 20)
        Me.txtNombre.TabIndex = 82
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(52, 12)
        Me.txtCodigo.Mayusculas = False
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.NroDecimales = 0
        Me.txtCodigo.Obligatorio = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(108, 20)
        Me.txtCodigo.TabIndex = 81
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 80
        Me.LabelControl1.Text = "Codigo"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.chkCarpetadeColor)
        Me.GroupControl4.Controls.Add(Me.chkDireccionFibra)
        Me.GroupControl4.Controls.Add(Me.txtUnidadesxPaquete)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.chkCertificadoCalidad)
        Me.GroupControl4.Location = New System.Drawing.Point(327, 340)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(268, 74)
        Me.GroupControl4.TabIndex = 83
        Me.GroupControl4.Text = "Otros"
        '
        'chkCarpetadeColor
        '
        Me.chkCarpetadeColor.Location = New System.Drawing.Point(129, 45)
        Me.chkCarpetadeColor.Name = "chkCarpetadeColor"
        Me.chkCarpetadeColor.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkCarpetadeColor.Properties.Appearance.Options.UseForeColor = True
        Me.chkCarpetadeColor.Properties.Caption = "Carpeta de Color"
        Me.chkCarpetadeColor.Size = New System.Drawing.Size(114, 18)
        Me.chkCarpetadeColor.TabIndex = 84
        '
        'chkDireccionFibra
        '
        Me.chkDireccionFibra.Location = New System.Drawing.Point(5, 45)
        Me.chkDireccionFibra.Name = "chkDireccionFibra"
        Me.chkDireccionFibra.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkDireccionFibra.Properties.Appearance.Options.UseForeColor = True
        Me.chkDireccionFibra.Properties.Caption = "Direccion de Fibra"
        Me.chkDireccionFibra.Size = New System.Drawing.Size(114, 18)
        Me.chkDireccionFibra.TabIndex = 83
        '
        'txtUnidadesxPaquete
        '
        Me.txtUnidadesxPaquete.EnterMoveNextControl = True
        Me.txtUnidadesxPaquete.Location = New System.Drawing.Point(208, 21)
        Me.txtUnidadesxPaquete.Mayusculas = False
        Me.txtUnidadesxPaquete.Name = "txtUnidadesxPaquete"
        Me.txtUnidadesxPaquete.NroDecimales = 0
        Me.txtUnidadesxPaquete.Obligatorio = False
        Me.txtUnidadesxPaquete.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnidadesxPaquete.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnidadesxPaquete.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtUnidadesxPaquete.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnidadesxPaquete.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtUnidadesxPaquete.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnidadesxPaquete.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtUnidadesxPaquete.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnidadesxPaquete.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUnidadesxPaquete.Size = New System.Drawing.Size(51, 20)
        Me.txtUnidadesxPaquete.TabIndex = 81
        Me.txtUnidadesxPaquete.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(131, 26)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl8.TabIndex = 82
        Me.LabelControl8.Text = "Unid. x Paque."
        '
        'chkCertificadoCalidad
        '
        Me.chkCertificadoCalidad.Location = New System.Drawing.Point(5, 23)
        Me.chkCertificadoCalidad.Name = "chkCertificadoCalidad"
        Me.chkCertificadoCalidad.Properties.Caption = "Certificado Calidad"
        Me.chkCertificadoCalidad.Size = New System.Drawing.Size(114, 18)
        Me.chkCertificadoCalidad.TabIndex = 80
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl14)
        Me.GroupControl6.Controls.Add(Me.LabelControl15)
        Me.GroupControl6.Controls.Add(Me.LabelControl17)
        Me.GroupControl6.Controls.Add(Me.txtTamanoFinal_AL)
        Me.GroupControl6.Controls.Add(Me.txtTamanoFinal_A)
        Me.GroupControl6.Controls.Add(Me.LabelControl18)
        Me.GroupControl6.Controls.Add(Me.txtTamanoFinal_L)
        Me.GroupControl6.Controls.Add(Me.txtNroDivisiones)
        Me.GroupControl6.Controls.Add(Me.LabelControl13)
        Me.GroupControl6.Controls.Add(Me.txtPano)
        Me.GroupControl6.Controls.Add(Me.LabelControl11)
        Me.GroupControl6.Location = New System.Drawing.Point(8, 38)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(370, 51)
        Me.GroupControl6.TabIndex = 84
        Me.GroupControl6.Text = "Datos Basicos"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(177, 30)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl14.TabIndex = 143
        Me.LabelControl14.Text = "AL"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(118, 30)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(7, 13)
        Me.LabelControl15.TabIndex = 142
        Me.LabelControl15.Text = "A"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(61, 30)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl17.TabIndex = 141
        Me.LabelControl17.Text = "L"
        '
        'txtTamanoFinal_AL
        '
        Me.txtTamanoFinal_AL.EnterMoveNextControl = True
        Me.txtTamanoFinal_AL.Location = New System.Drawing.Point(195, 27)
        Me.txtTamanoFinal_AL.Mayusculas = True
        Me.txtTamanoFinal_AL.Name = "txtTamanoFinal_AL"
        Me.txtTamanoFinal_AL.NroDecimales = 0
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
        Me.txtTamanoFinal_AL.Size = New System.Drawing.Size(40, 20)
        Me.txtTamanoFinal_AL.TabIndex = 2
        Me.txtTamanoFinal_AL.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        Me.txtTamanoFinal_AL.ToolTip = "Alto"
        '
        'txtTamanoFinal_A
        '
        Me.txtTamanoFinal_A.EnterMoveNextControl = True
        Me.txtTamanoFinal_A.Location = New System.Drawing.Point(131, 26)
        Me.txtTamanoFinal_A.Mayusculas = True
        Me.txtTamanoFinal_A.Name = "txtTamanoFinal_A"
        Me.txtTamanoFinal_A.NroDecimales = 0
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
        Me.txtTamanoFinal_A.Size = New System.Drawing.Size(40, 20)
        Me.txtTamanoFinal_A.TabIndex = 1
        Me.txtTamanoFinal_A.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        Me.txtTamanoFinal_A.ToolTip = "Ancho"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(6, 30)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl18.TabIndex = 138
        Me.LabelControl18.Text = "Tamaño"
        '
        'txtTamanoFinal_L
        '
        Me.txtTamanoFinal_L.EnterMoveNextControl = True
        Me.txtTamanoFinal_L.Location = New System.Drawing.Point(72, 27)
        Me.txtTamanoFinal_L.Mayusculas = True
        Me.txtTamanoFinal_L.Name = "txtTamanoFinal_L"
        Me.txtTamanoFinal_L.NroDecimales = 0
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
        Me.txtTamanoFinal_L.Size = New System.Drawing.Size(40, 20)
        Me.txtTamanoFinal_L.TabIndex = 0
        Me.txtTamanoFinal_L.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        Me.txtTamanoFinal_L.ToolTip = "Largo"
        '
        'txtNroDivisiones
        '
        Me.txtNroDivisiones.EnterMoveNextControl = True
        Me.txtNroDivisiones.Location = New System.Drawing.Point(337, 27)
        Me.txtNroDivisiones.Mayusculas = False
        Me.txtNroDivisiones.Name = "txtNroDivisiones"
        Me.txtNroDivisiones.NroDecimales = 0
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
        Me.txtNroDivisiones.Size = New System.Drawing.Size(23, 20)
        Me.txtNroDivisiones.TabIndex = 4
        Me.txtNroDivisiones.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(303, 30)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl13.TabIndex = 88
        Me.LabelControl13.Text = "Divisi."
        '
        'txtPano
        '
        Me.txtPano.EnterMoveNextControl = True
        Me.txtPano.Location = New System.Drawing.Point(274, 27)
        Me.txtPano.Mayusculas = False
        Me.txtPano.Name = "txtPano"
        Me.txtPano.NroDecimales = 0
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
        Me.txtPano.Size = New System.Drawing.Size(23, 20)
        Me.txtPano.TabIndex = 3
        Me.txtPano.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(244, 30)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl11.TabIndex = 86
        Me.LabelControl11.Text = "Pano"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.LabelControl26)
        Me.GroupControl7.Controls.Add(Me.LabelControl39)
        Me.GroupControl7.Controls.Add(Me.txtImpPliegoAncho)
        Me.GroupControl7.Controls.Add(Me.txtImpPliegoLargo)
        Me.GroupControl7.Controls.Add(Me.LabelControl25)
        Me.GroupControl7.Controls.Add(Me.txtPliegoxHoja)
        Me.GroupControl7.Controls.Add(Me.txtNomTipoPapel)
        Me.GroupControl7.Controls.Add(Me.LabelControl21)
        Me.GroupControl7.Controls.Add(Me.LabelControl19)
        Me.GroupControl7.Controls.Add(Me.LabelControl20)
        Me.GroupControl7.Controls.Add(Me.txtPliegoAncho)
        Me.GroupControl7.Controls.Add(Me.txtPliegoLargo)
        Me.GroupControl7.Controls.Add(Me.txtCodTipoPapel)
        Me.GroupControl7.Location = New System.Drawing.Point(8, 340)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(313, 95)
        Me.GroupControl7.TabIndex = 85
        Me.GroupControl7.Text = "Tipo de Papel"
        '
        'txtPliegoxHoja
        '
        Me.txtPliegoxHoja.EnterMoveNextControl = True
        Me.txtPliegoxHoja.Location = New System.Drawing.Point(72, 44)
        Me.txtPliegoxHoja.Mayusculas = False
        Me.txtPliegoxHoja.Name = "txtPliegoxHoja"
        Me.txtPliegoxHoja.NroDecimales = 2
        Me.txtPliegoxHoja.Obligatorio = False
        Me.txtPliegoxHoja.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPliegoxHoja.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoxHoja.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPliegoxHoja.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoxHoja.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPliegoxHoja.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoxHoja.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPliegoxHoja.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPliegoxHoja.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPliegoxHoja.Size = New System.Drawing.Size(40, 20)
        Me.txtPliegoxHoja.TabIndex = 96
        Me.txtPliegoxHoja.Tipo = Controles.TxtExpress.EnumTipo.SoloNumerico
        '
        'txtNomTipoPapel
        '
        Me.txtNomTipoPapel.EnterMoveNextControl = True
        Me.txtNomTipoPapel.Location = New System.Drawing.Point(72, 21)
        Me.txtNomTipoPapel.Mayusculas = False
        Me.txtNomTipoPapel.Name = "txtNomTipoPapel"
        Me.txtNomTipoPapel.NroDecimales = 0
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
        Me.txtNomTipoPapel.Size = New System.Drawing.Size(235, 20)
        Me.txtNomTipoPapel.TabIndex = 69
        Me.txtNomTipoPapel.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(4, 48)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl21.TabIndex = 95
        Me.LabelControl21.Text = "Pliegos x Hoja"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(225, 48)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl19.TabIndex = 94
        Me.LabelControl19.Text = "Ancho"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(140, 48)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl20.TabIndex = 93
        Me.LabelControl20.Text = "Largo"
        '
        'txtPliegoAncho
        '
        Me.txtPliegoAncho.EnterMoveNextControl = True
        Me.txtPliegoAncho.Location = New System.Drawing.Point(261, 45)
        Me.txtPliegoAncho.Mayusculas = False
        Me.txtPliegoAncho.Name = "txtPliegoAncho"
        Me.txtPliegoAncho.NroDecimales = 2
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
        Me.txtPliegoAncho.Size = New System.Drawing.Size(46, 20)
        Me.txtPliegoAncho.TabIndex = 92
        Me.txtPliegoAncho.Tipo = Controles.TxtExpress.EnumTipo.Monto
        '
        'txtPliegoLargo
        '
        Me.txtPliegoLargo.EnterMoveNextControl = True
        Me.txtPliegoLargo.Location = New System.Drawing.Point(173, 45)
        Me.txtPliegoLargo.Mayusculas = False
        Me.txtPliegoLargo.Name = "txtPliegoLargo"
        Me.txtPliegoLargo.NroDecimales = 2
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
        Me.txtPliegoLargo.Size = New System.Drawing.Size(46, 20)
        Me.txtPliegoLargo.TabIndex = 91
        Me.txtPliegoLargo.Tipo = Controles.TxtExpress.EnumTipo.Monto
        '
        'txtCodTipoPapel
        '
        Me.txtCodTipoPapel.Location = New System.Drawing.Point(4, 21)
        Me.txtCodTipoPapel.Name = "txtCodTipoPapel"
        Me.txtCodTipoPapel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtCodTipoPapel.Size = New System.Drawing.Size(65, 20)
        Me.txtCodTipoPapel.TabIndex = 11
        Me.txtCodTipoPapel.ToolTip = "Seleccione el Tipo de Papel a Utilizar"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(520, 420)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 70
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(439, 420)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 69
        Me.btnGuardar.Text = "Guardar"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(6, 70)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl25.TabIndex = 97
        Me.LabelControl25.Text = "Tamano Pliego ------------>"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(225, 70)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl26.TabIndex = 101
        Me.LabelControl26.Text = "Ancho"
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(140, 70)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl39.TabIndex = 100
        Me.LabelControl39.Text = "Largo"
        '
        'txtImpPliegoAncho
        '
        Me.txtImpPliegoAncho.EnterMoveNextControl = True
        Me.txtImpPliegoAncho.Location = New System.Drawing.Point(261, 67)
        Me.txtImpPliegoAncho.Mayusculas = False
        Me.txtImpPliegoAncho.Name = "txtImpPliegoAncho"
        Me.txtImpPliegoAncho.NroDecimales = 2
        Me.txtImpPliegoAncho.Obligatorio = False
        Me.txtImpPliegoAncho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpPliegoAncho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoAncho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtImpPliegoAncho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoAncho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtImpPliegoAncho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoAncho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtImpPliegoAncho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoAncho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtImpPliegoAncho.Size = New System.Drawing.Size(46, 20)
        Me.txtImpPliegoAncho.TabIndex = 99
        Me.txtImpPliegoAncho.Tipo = Controles.TxtExpress.EnumTipo.Monto
        '
        'txtImpPliegoLargo
        '
        Me.txtImpPliegoLargo.EnterMoveNextControl = True
        Me.txtImpPliegoLargo.Location = New System.Drawing.Point(173, 67)
        Me.txtImpPliegoLargo.Mayusculas = False
        Me.txtImpPliegoLargo.Name = "txtImpPliegoLargo"
        Me.txtImpPliegoLargo.NroDecimales = 2
        Me.txtImpPliegoLargo.Obligatorio = False
        Me.txtImpPliegoLargo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpPliegoLargo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoLargo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtImpPliegoLargo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoLargo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtImpPliegoLargo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoLargo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtImpPliegoLargo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpPliegoLargo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtImpPliegoLargo.Size = New System.Drawing.Size(46, 20)
        Me.txtImpPliegoLargo.TabIndex = 98
        Me.txtImpPliegoLargo.Tipo = Controles.TxtExpress.EnumTipo.Monto
        '
        'frmAddProductosInformacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 450)
        Me.Controls.Add(Me.GroupControl7)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProductosInformacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddProductosInformacion"
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.opcNivelInspeccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtSecu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColor2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColor1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkColor2Retira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkColor1Retira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkColor2Tira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkColor1Tira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMagentaRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCyanRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAmarilloRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNegroRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMagentaTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCyanTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAmarilloTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNegroTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidadColores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.chkAcabado2Retira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcabado2Tira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcabado1Retira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcabado1Tira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcabados2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcabados1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEncuadernacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDobladoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPegadoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTroqueladoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkContraplacadoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPlastificadoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHotStampingRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizSectorizadoRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizUvRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizoffsetRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDobladoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPegadoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTroqueladoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkContraplacadoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPlastificadoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHotStampingTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizSectorizadoTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizUvTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBarnizoffsetTira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtSormzUtilizado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSormzSolicitado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGtoUtilizado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGtoSolicitado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidadPlacas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.chkCarpetadeColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDireccionFibra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadesxPaquete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCertificadoCalidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtTamanoFinal_AL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroDivisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.txtPliegoxHoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTipoPapel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoPapel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpPliegoAncho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpPliegoLargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

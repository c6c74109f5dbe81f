Imports Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDatosProcesos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDatosProcesos))
        Me.txtHoraFin = New Controles.TxtExpress(Me.components)
        Me.txtHoraIni = New Controles.TxtExpress(Me.components)
        Me.txtUndExe = New Controles.TxtExpress(Me.components)
        Me.txtTotalUnd = New Controles.TxtExpress(Me.components)
        Me.txtUndPaq = New Controles.TxtExpress(Me.components)
        Me.txtCantPaq = New Controles.TxtExpress(Me.components)
        Me.txtObs = New Controles.TxtExpress(Me.components)
        Me.txtMalas = New Controles.TxtExpress(Me.components)
        Me.txtBuenas = New Controles.TxtExpress(Me.components)
        Me.cboOperario = New DevExpress.XtraEditors.LookUpEdit
        Me.cboMaquina = New DevExpress.XtraEditors.LookUpEdit
        Me.txtColores = New Controles.TxtExpress(Me.components)
        Me.dtpFechaFin = New Controles.DtpMaestro(Me.components)
        Me.dtpFechaIni = New Controles.DtpMaestro(Me.components)
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnCancelarPan = New DevExpress.XtraEditors.SimpleButton
        Me.btnAceptarPan = New DevExpress.XtraEditors.SimpleButton
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroOrden = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.cboProcesos = New DevExpress.XtraEditors.LookUpEdit
        Me.opcTurno = New DevExpress.XtraEditors.RadioGroup
        Me.txtNroPro = New Controles.TxtExpress(Me.components)
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUndExe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUndPaq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantPaq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMalas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuenas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOperario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMaquina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroOrden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProcesos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opcTurno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHoraFin
        '
        Me.txtHoraFin.EnterMoveNextControl = True
        Me.txtHoraFin.Location = New System.Drawing.Point(233, 88)
        Me.txtHoraFin.Mayusculas = False
        Me.txtHoraFin.Name = "txtHoraFin"
        Me.txtHoraFin.NroDecimales = 0
        Me.txtHoraFin.Obligatorio = False
        Me.txtHoraFin.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraFin.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraFin.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraFin.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraFin.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraFin.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtHoraFin.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraFin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHoraFin.Size = New System.Drawing.Size(39, 20)
        Me.txtHoraFin.TabIndex = 140
        Me.txtHoraFin.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtHoraIni
        '
        Me.txtHoraIni.EnterMoveNextControl = True
        Me.txtHoraIni.Location = New System.Drawing.Point(77, 88)
        Me.txtHoraIni.Mayusculas = False
        Me.txtHoraIni.Name = "txtHoraIni"
        Me.txtHoraIni.NroDecimales = 0
        Me.txtHoraIni.Obligatorio = False
        Me.txtHoraIni.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraIni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraIni.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraIni.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraIni.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraIni.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraIni.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtHoraIni.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraIni.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHoraIni.Size = New System.Drawing.Size(39, 20)
        Me.txtHoraIni.TabIndex = 139
        Me.txtHoraIni.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtUndExe
        '
        Me.txtUndExe.EnterMoveNextControl = True
        Me.txtUndExe.Location = New System.Drawing.Point(77, 272)
        Me.txtUndExe.Mayusculas = False
        Me.txtUndExe.Name = "txtUndExe"
        Me.txtUndExe.NroDecimales = 0
        Me.txtUndExe.Obligatorio = False
        Me.txtUndExe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUndExe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndExe.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtUndExe.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndExe.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtUndExe.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndExe.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtUndExe.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndExe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUndExe.Size = New System.Drawing.Size(39, 20)
        Me.txtUndExe.TabIndex = 138
        Me.txtUndExe.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtTotalUnd
        '
        Me.txtTotalUnd.EnterMoveNextControl = True
        Me.txtTotalUnd.Location = New System.Drawing.Point(289, 246)
        Me.txtTotalUnd.Mayusculas = False
        Me.txtTotalUnd.Name = "txtTotalUnd"
        Me.txtTotalUnd.NroDecimales = 0
        Me.txtTotalUnd.Obligatorio = False
        Me.txtTotalUnd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalUnd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalUnd.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotalUnd.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalUnd.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotalUnd.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalUnd.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotalUnd.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalUnd.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalUnd.Size = New System.Drawing.Size(39, 20)
        Me.txtTotalUnd.TabIndex = 137
        Me.txtTotalUnd.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtUndPaq
        '
        Me.txtUndPaq.EnterMoveNextControl = True
        Me.txtUndPaq.Location = New System.Drawing.Point(191, 246)
        Me.txtUndPaq.Mayusculas = False
        Me.txtUndPaq.Name = "txtUndPaq"
        Me.txtUndPaq.NroDecimales = 0
        Me.txtUndPaq.Obligatorio = False
        Me.txtUndPaq.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUndPaq.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndPaq.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtUndPaq.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndPaq.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtUndPaq.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndPaq.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtUndPaq.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUndPaq.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUndPaq.Size = New System.Drawing.Size(39, 20)
        Me.txtUndPaq.TabIndex = 136
        Me.txtUndPaq.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtCantPaq
        '
        Me.txtCantPaq.EnterMoveNextControl = True
        Me.txtCantPaq.Location = New System.Drawing.Point(77, 246)
        Me.txtCantPaq.Mayusculas = False
        Me.txtCantPaq.Name = "txtCantPaq"
        Me.txtCantPaq.NroDecimales = 0
        Me.txtCantPaq.Obligatorio = False
        Me.txtCantPaq.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantPaq.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantPaq.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantPaq.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantPaq.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantPaq.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantPaq.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantPaq.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantPaq.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantPaq.Size = New System.Drawing.Size(39, 20)
        Me.txtCantPaq.TabIndex = 135
        Me.txtCantPaq.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtObs
        '
        Me.txtObs.EnterMoveNextControl = True
        Me.txtObs.Location = New System.Drawing.Point(77, 298)
        Me.txtObs.Mayusculas = True
        Me.txtObs.Name = "txtObs"
        Me.txtObs.NroDecimales = 0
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
        Me.txtObs.Size = New System.Drawing.Size(251, 20)
        Me.txtObs.TabIndex = 134
        Me.txtObs.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtMalas
        '
        Me.txtMalas.EnterMoveNextControl = True
        Me.txtMalas.Location = New System.Drawing.Point(233, 194)
        Me.txtMalas.Mayusculas = False
        Me.txtMalas.Name = "txtMalas"
        Me.txtMalas.NroDecimales = 0
        Me.txtMalas.Obligatorio = False
        Me.txtMalas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMalas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalas.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalas.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalas.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalas.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMalas.Size = New System.Drawing.Size(39, 20)
        Me.txtMalas.TabIndex = 132
        Me.txtMalas.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtBuenas
        '
        Me.txtBuenas.EnterMoveNextControl = True
        Me.txtBuenas.Location = New System.Drawing.Point(77, 194)
        Me.txtBuenas.Mayusculas = False
        Me.txtBuenas.Name = "txtBuenas"
        Me.txtBuenas.NroDecimales = 0
        Me.txtBuenas.Obligatorio = False
        Me.txtBuenas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBuenas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBuenas.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtBuenas.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBuenas.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtBuenas.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBuenas.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtBuenas.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBuenas.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBuenas.Size = New System.Drawing.Size(39, 20)
        Me.txtBuenas.TabIndex = 131
        Me.txtBuenas.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'cboOperario
        '
        Me.cboOperario.Location = New System.Drawing.Point(77, 168)
        Me.cboOperario.Name = "cboOperario"
        Me.cboOperario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOperario.Size = New System.Drawing.Size(251, 20)
        Me.cboOperario.TabIndex = 130
        '
        'cboMaquina
        '
        Me.cboMaquina.Location = New System.Drawing.Point(77, 142)
        Me.cboMaquina.Name = "cboMaquina"
        Me.cboMaquina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMaquina.Size = New System.Drawing.Size(251, 20)
        Me.cboMaquina.TabIndex = 129
        '
        'txtColores
        '
        Me.txtColores.EnterMoveNextControl = True
        Me.txtColores.Location = New System.Drawing.Point(233, 117)
        Me.txtColores.Mayusculas = False
        Me.txtColores.Name = "txtColores"
        Me.txtColores.NroDecimales = 0
        Me.txtColores.Obligatorio = False
        Me.txtColores.Properties.Appearance.Options.UseTextOptions = True
        Me.txtColores.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtColores.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtColores.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtColores.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtColores.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtColores.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtColores.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtColores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColores.Size = New System.Drawing.Size(39, 20)
        Me.txtColores.TabIndex = 128
        Me.txtColores.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFin.Location = New System.Drawing.Point(233, 58)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(95, 21)
        Me.dtpFechaFin.TabIndex = 126
        '
        'dtpFechaIni
        '
        Me.dtpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaIni.Location = New System.Drawing.Point(77, 58)
        Me.dtpFechaIni.Name = "dtpFechaIni"
        Me.dtpFechaIni.Size = New System.Drawing.Size(95, 21)
        Me.dtpFechaIni.TabIndex = 125
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 275)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl17.TabIndex = 124
        Me.LabelControl17.Text = "Und.Exce."
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(236, 249)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl16.TabIndex = 123
        Me.LabelControl16.Text = "Total Und."
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(130, 249)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl15.TabIndex = 122
        Me.LabelControl15.Text = "Und.x.Paq."
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(13, 249)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl14.TabIndex = 121
        Me.LabelControl14.Text = "Cant. Paq."
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 301)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl13.TabIndex = 120
        Me.LabelControl13.Text = "Observacion"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 223)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl12.TabIndex = 119
        Me.LabelControl12.Text = "Sig. Proceso"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(181, 197)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl11.TabIndex = 118
        Me.LabelControl11.Text = "Malas"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(13, 197)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl10.TabIndex = 117
        Me.LabelControl10.Text = "Buenas"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(181, 120)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl9.TabIndex = 116
        Me.LabelControl9.Text = "Colores"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 171)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl8.TabIndex = 115
        Me.LabelControl8.Text = "Operario"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(13, 145)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl7.TabIndex = 114
        Me.LabelControl7.Text = "Maquina"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 120)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl6.TabIndex = 113
        Me.LabelControl6.Text = "Turno"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(181, 91)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl5.TabIndex = 112
        Me.LabelControl5.Text = "Hora Fin"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 91)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl4.TabIndex = 111
        Me.LabelControl4.Text = "Hora Ini"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(181, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl3.TabIndex = 110
        Me.LabelControl3.Text = "Fecha Fin"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 109
        Me.LabelControl2.Text = "Fecha Ini"
        '
        'btnCancelarPan
        '
        Me.btnCancelarPan.Image = CType(resources.GetObject("btnCancelarPan.Image"), System.Drawing.Image)
        Me.btnCancelarPan.Location = New System.Drawing.Point(253, 328)
        Me.btnCancelarPan.Name = "btnCancelarPan"
        Me.btnCancelarPan.Size = New System.Drawing.Size(75, 29)
        Me.btnCancelarPan.TabIndex = 108
        Me.btnCancelarPan.Text = "Cancelar"
        '
        'btnAceptarPan
        '
        Me.btnAceptarPan.Image = CType(resources.GetObject("btnAceptarPan.Image"), System.Drawing.Image)
        Me.btnAceptarPan.Location = New System.Drawing.Point(172, 328)
        Me.btnAceptarPan.Name = "btnAceptarPan"
        Me.btnAceptarPan.Size = New System.Drawing.Size(75, 29)
        Me.btnAceptarPan.TabIndex = 107
        Me.btnAceptarPan.Text = "Aceptar"
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(101, 32)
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
        Me.txtNombre.Size = New System.Drawing.Size(223, 20)
        Me.txtNombre.TabIndex = 143
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(61, 32)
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
        Me.txtCodigo.Size = New System.Drawing.Size(34, 20)
        Me.txtCodigo.TabIndex = 142
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 141
        Me.LabelControl1.Text = "Proceso"
        '
        'txtNroOrden
        '
        Me.txtNroOrden.EnterMoveNextControl = True
        Me.txtNroOrden.Location = New System.Drawing.Point(61, 6)
        Me.txtNroOrden.Mayusculas = False
        Me.txtNroOrden.Name = "txtNroOrden"
        Me.txtNroOrden.NroDecimales = 0
        Me.txtNroOrden.Obligatorio = True
        Me.txtNroOrden.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroOrden.Properties.ReadOnly = True
        Me.txtNroOrden.Size = New System.Drawing.Size(34, 20)
        Me.txtNroOrden.TabIndex = 144
        Me.txtNroOrden.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl18.TabIndex = 145
        Me.LabelControl18.Text = "Orden T."
        '
        'cboProcesos
        '
        Me.cboProcesos.Location = New System.Drawing.Point(77, 220)
        Me.cboProcesos.Name = "cboProcesos"
        Me.cboProcesos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProcesos.Size = New System.Drawing.Size(251, 20)
        Me.cboProcesos.TabIndex = 146
        '
        'opcTurno
        '
        Me.opcTurno.Location = New System.Drawing.Point(78, 114)
        Me.opcTurno.Name = "opcTurno"
        Me.opcTurno.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcTurno.Properties.Appearance.Options.UseBackColor = True
        Me.opcTurno.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "M"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "T"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "N")})
        Me.opcTurno.Size = New System.Drawing.Size(93, 22)
        Me.opcTurno.TabIndex = 147
        '
        'txtNroPro
        '
        Me.txtNroPro.EnterMoveNextControl = True
        Me.txtNroPro.Location = New System.Drawing.Point(290, 6)
        Me.txtNroPro.Mayusculas = False
        Me.txtNroPro.Name = "txtNroPro"
        Me.txtNroPro.NroDecimales = 0
        Me.txtNroPro.Obligatorio = True
        Me.txtNroPro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroPro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPro.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroPro.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPro.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroPro.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPro.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroPro.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPro.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroPro.Properties.ReadOnly = True
        Me.txtNroPro.Size = New System.Drawing.Size(34, 20)
        Me.txtNroPro.TabIndex = 148
        Me.txtNroPro.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'frmAddDatosProcesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 366)
        Me.Controls.Add(Me.txtNroPro)
        Me.Controls.Add(Me.opcTurno)
        Me.Controls.Add(Me.cboProcesos)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.txtNroOrden)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtHoraFin)
        Me.Controls.Add(Me.txtHoraIni)
        Me.Controls.Add(Me.txtUndExe)
        Me.Controls.Add(Me.txtTotalUnd)
        Me.Controls.Add(Me.txtUndPaq)
        Me.Controls.Add(Me.txtCantPaq)
        Me.Controls.Add(Me.txtObs)
        Me.Controls.Add(Me.txtMalas)
        Me.Controls.Add(Me.txtBuenas)
        Me.Controls.Add(Me.cboOperario)
        Me.Controls.Add(Me.cboMaquina)
        Me.Controls.Add(Me.txtColores)
        Me.Controls.Add(Me.dtpFechaFin)
        Me.Controls.Add(Me.dtpFechaIni)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnCancelarPan)
        Me.Controls.Add(Me.btnAceptarPan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddDatosProcesos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddDatosProcesos"
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUndExe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUndPaq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantPaq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMalas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuenas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOperario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMaquina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroOrden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProcesos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opcTurno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHoraFin As Controles.TxtExpress
    Friend WithEvents txtHoraIni As Controles.TxtExpress
    Friend WithEvents txtUndExe As Controles.TxtExpress
    Friend WithEvents txtTotalUnd As Controles.TxtExpress
    Friend WithEvents txtUndPaq As Controles.TxtExpress
    Friend WithEvents txtCantPaq As Controles.TxtExpress
    Friend WithEvents txtObs As Controles.TxtExpress
    Friend WithEvents txtMalas As Controles.TxtExpress
    Friend WithEvents txtBuenas As Controles.TxtExpress
    Friend WithEvents cboOperario As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboMaquina As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtColores As Controles.TxtExpress
    Friend WithEvents dtpFechaFin As Controles.DtpMaestro
    Friend WithEvents dtpFechaIni As Controles.DtpMaestro
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelarPan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceptarPan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroOrden As Controles.TxtExpress
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProcesos As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents opcTurno As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtNroPro As Controles.TxtExpress
End Class

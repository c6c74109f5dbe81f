<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddControlPagos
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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddControlPagos))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroDocumento = New Controles.TxtExpress(Me.components)
        Me.txtFecha = New Controles.TxtExpress(Me.components)
        Me.txtCliente = New Controles.TxtExpress(Me.components)
        Me.txtVendedor = New Controles.TxtExpress(Me.components)
        Me.txtMontoAbono = New Controles.TxtExpress(Me.components)
        Me.txtMonedaAbono = New DevExpress.XtraEditors.ButtonEdit
        Me.dtpFechaAbono = New Controles.DtpMaestro(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtTotal = New Controles.TxtExpress(Me.components)
        Me.txtMoneda = New Controles.TxtExpress(Me.components)
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.txtCodVendedor = New Controles.TxtExpress(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtTC = New DevExpress.XtraEditors.ButtonEdit
        Me.txtTipoDoc = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtSaldo = New Controles.TxtExpress(Me.components)
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVendedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontoAbono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonedaAbono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodVendedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro Documento"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(270, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Fecha"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Cliente"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 70)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Vendedor"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(15, 159)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Monto"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(15, 185)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Moneda"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(15, 214)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Fecha Pago"
        '
        'txtNroDocumento
        '
        Me.txtNroDocumento.EnterMoveNextControl = True
        Me.txtNroDocumento.Location = New System.Drawing.Point(123, 9)
        Me.txtNroDocumento.Mayusculas = False
        Me.txtNroDocumento.Name = "txtNroDocumento"
        Me.txtNroDocumento.NroDecimales = 0
        Me.txtNroDocumento.Obligatorio = False
        Me.txtNroDocumento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNroDocumento.Properties.ReadOnly = True
        Me.txtNroDocumento.Size = New System.Drawing.Size(75, 20)
        Me.txtNroDocumento.TabIndex = 7
        Me.txtNroDocumento.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtFecha
        '
        Me.txtFecha.EnterMoveNextControl = True
        Me.txtFecha.Location = New System.Drawing.Point(305, 9)
        Me.txtFecha.Mayusculas = False
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.NroDecimales = 0
        Me.txtFecha.Obligatorio = False
        Me.txtFecha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFecha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtFecha.Properties.ReadOnly = True
        Me.txtFecha.Size = New System.Drawing.Size(100, 20)
        Me.txtFecha.TabIndex = 8
        Me.txtFecha.Tipo = Controles.TxtExpress.EnumTipo.Fecha
        '
        'txtCliente
        '
        Me.txtCliente.EnterMoveNextControl = True
        Me.txtCliente.Location = New System.Drawing.Point(185, 38)
        Me.txtCliente.Mayusculas = False
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.NroDecimales = 0
        Me.txtCliente.Obligatorio = False
        Me.txtCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCliente.Properties.ReadOnly = True
        Me.txtCliente.Size = New System.Drawing.Size(220, 20)
        Me.txtCliente.TabIndex = 9
        Me.txtCliente.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtVendedor
        '
        Me.txtVendedor.EnterMoveNextControl = True
        Me.txtVendedor.Location = New System.Drawing.Point(185, 67)
        Me.txtVendedor.Mayusculas = False
        Me.txtVendedor.Name = "txtVendedor"
        Me.txtVendedor.NroDecimales = 0
        Me.txtVendedor.Obligatorio = False
        Me.txtVendedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVendedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtVendedor.Properties.ReadOnly = True
        Me.txtVendedor.Size = New System.Drawing.Size(220, 20)
        Me.txtVendedor.TabIndex = 10
        Me.txtVendedor.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtMontoAbono
        '
        Me.txtMontoAbono.EnterMoveNextControl = True
        Me.txtMontoAbono.Location = New System.Drawing.Point(92, 156)
        Me.txtMontoAbono.Mayusculas = False
        Me.txtMontoAbono.Name = "txtMontoAbono"
        Me.txtMontoAbono.NroDecimales = 2
        Me.txtMontoAbono.Obligatorio = False
        Me.txtMontoAbono.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontoAbono.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontoAbono.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMontoAbono.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontoAbono.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMontoAbono.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontoAbono.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMontoAbono.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontoAbono.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtMontoAbono.Size = New System.Drawing.Size(100, 20)
        Me.txtMontoAbono.TabIndex = 0
        Me.txtMontoAbono.Tipo = Controles.TxtExpress.EnumTipo.Decimales
        '
        'txtMonedaAbono
        '
        Me.txtMonedaAbono.EditValue = "S"
        Me.txtMonedaAbono.Location = New System.Drawing.Point(92, 182)
        Me.txtMonedaAbono.Name = "txtMonedaAbono"
        Me.txtMonedaAbono.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtMonedaAbono.Size = New System.Drawing.Size(100, 20)
        Me.txtMonedaAbono.TabIndex = 12
        '
        'dtpFechaAbono
        '
        Me.dtpFechaAbono.Format = DateTimePickerFormat.[Short]
        Me.dtpFechaAbono.Location = New System.Drawing.Point(92, 208)
        Me.dtpFechaAbono.Name = "dtpFechaAbono"
        Me.dtpFechaAbono.Size = New System.Drawing.Size(100, 21)
        Me.dtpFechaAbono.TabIndex = 82
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(224, 243)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 84
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(123, 243)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 83
        Me.btnGuardar.Text = "Guardar"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 99)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 85
        Me.LabelControl8.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.EnterMoveNextControl = True
        Me.txtTotal.Location = New System.Drawing.Point(92, 96)
        Me.txtTotal.Mayusculas = False
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.NroDecimales = 2
        Me.txtTotal.Obligatorio = False
        Me.txtTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(87, 20)
        Me.txtTotal.TabIndex = 86
        Me.txtTotal.Tipo = Controles.TxtExpress.EnumTipo.Decimales
        '
        'txtMoneda
        '
        Me.txtMoneda.EnterMoveNextControl = True
        Me.txtMoneda.Location = New System.Drawing.Point(375, 96)
        Me.txtMoneda.Mayusculas = False
        Me.txtMoneda.Name = "txtMoneda"
        Me.txtMoneda.NroDecimales = 0
        Me.txtMoneda.Obligatorio = False
        Me.txtMoneda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMoneda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMoneda.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMoneda.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMoneda.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMoneda.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMoneda.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMoneda.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMoneda.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtMoneda.Properties.ReadOnly = True
        Me.txtMoneda.Size = New System.Drawing.Size(30, 20)
        Me.txtMoneda.TabIndex = 87
        Me.txtMoneda.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(331, 99)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl9.TabIndex = 88
        Me.LabelControl9.Text = "Moneda"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.LabelControl10.Location = New System.Drawing.Point(12, 125)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(392, 25)
        Me.LabelControl10.TabIndex = 89
        Me.LabelControl10.Text = "Datos del Pago"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(92, 38)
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
        Me.txtCodCliente.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodCliente.Properties.ReadOnly = True
        Me.txtCodCliente.Size = New System.Drawing.Size(87, 20)
        Me.txtCodCliente.TabIndex = 90
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodVendedor
        '
        Me.txtCodVendedor.EnterMoveNextControl = True
        Me.txtCodVendedor.Location = New System.Drawing.Point(92, 67)
        Me.txtCodVendedor.Mayusculas = False
        Me.txtCodVendedor.Name = "txtCodVendedor"
        Me.txtCodVendedor.NroDecimales = 0
        Me.txtCodVendedor.Obligatorio = False
        Me.txtCodVendedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodVendedor.Properties.ReadOnly = True
        Me.txtCodVendedor.Size = New System.Drawing.Size(87, 20)
        Me.txtCodVendedor.TabIndex = 91
        Me.txtCodVendedor.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(282, 159)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl11.TabIndex = 92
        Me.LabelControl11.Text = "T.C"
        '
        'txtTC
        '
        Me.txtTC.Location = New System.Drawing.Point(304, 156)
        Me.txtTC.Name = "txtTC"
        Me.txtTC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtTC.Size = New System.Drawing.Size(100, 20)
        Me.txtTC.TabIndex = 93
        '
        'txtTipoDoc
        '
        Me.txtTipoDoc.EnterMoveNextControl = True
        Me.txtTipoDoc.Location = New System.Drawing.Point(92, 9)
        Me.txtTipoDoc.Mayusculas = False
        Me.txtTipoDoc.Name = "txtTipoDoc"
        Me.txtTipoDoc.NroDecimales = 0
        Me.txtTipoDoc.Obligatorio = False
        Me.txtTipoDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtTipoDoc.Properties.ReadOnly = True
        Me.txtTipoDoc.Size = New System.Drawing.Size(25, 20)
        Me.txtTipoDoc.TabIndex = 94
        Me.txtTipoDoc.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(198, 185)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl12.TabIndex = 95
        Me.LabelControl12.Text = "Nuevos Soles"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(185, 99)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl13.TabIndex = 96
        Me.LabelControl13.Text = "Saldo"
        '
        'txtSaldo
        '
        Me.txtSaldo.EnterMoveNextControl = True
        Me.txtSaldo.Location = New System.Drawing.Point(217, 96)
        Me.txtSaldo.Mayusculas = False
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.NroDecimales = 2
        Me.txtSaldo.Obligatorio = False
        Me.txtSaldo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSaldo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSaldo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSaldo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSaldo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtSaldo.Properties.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(87, 20)
        Me.txtSaldo.TabIndex = 97
        Me.txtSaldo.Tipo = Controles.TxtExpress.EnumTipo.Decimales
        '
        'frmAddControlPagos
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 284)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtTipoDoc)
        Me.Controls.Add(Me.txtTC)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtCodVendedor)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtMoneda)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.dtpFechaAbono)
        Me.Controls.Add(Me.txtMonedaAbono)
        Me.Controls.Add(Me.txtMontoAbono)
        Me.Controls.Add(Me.txtVendedor)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.txtFecha)
        Me.Controls.Add(Me.txtNroDocumento)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddControlPagos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmControlPagos"
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVendedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontoAbono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonedaAbono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodVendedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroDocumento As Controles.TxtExpress
    Friend WithEvents txtFecha As Controles.TxtExpress
    Friend WithEvents txtCliente As Controles.TxtExpress
    Friend WithEvents txtVendedor As Controles.TxtExpress
    Friend WithEvents txtMontoAbono As Controles.TxtExpress
    Friend WithEvents txtMonedaAbono As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dtpFechaAbono As Controles.DtpMaestro
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As Controles.TxtExpress
    Friend WithEvents txtMoneda As Controles.TxtExpress
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodCliente As Controles.TxtExpress
    Friend WithEvents txtCodVendedor As Controles.TxtExpress
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTC As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTipoDoc As Controles.TxtExpress
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSaldo As Controles.TxtExpress
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCompras
    Inherits DevExpress.XtraEditors.XtraForm

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCompras))
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtNumero = New Controles.TxtExpress(Me.components)
        Me.dtpFechaDoc = New Controles.DtpMaestro(Me.components)
        Me.txtRuc = New Controles.TxtExpress(Me.components)
        Me.txtNomProveedor = New Controles.TxtExpress(Me.components)
        Me.txtMotivo = New Controles.TxtExpress(Me.components)
        Me.txtTotal = New Controles.TxtExpress(Me.components)
        Me.txtSubTotal = New Controles.TxtExpress(Me.components)
        Me.txtIGV = New Controles.TxtExpress(Me.components)
        Me.cboTipoDoc = New DevExpress.XtraEditors.LookUpEdit
        Me.txtSerie = New Controles.TxtExpress(Me.components)
        Me.txtSecuencia = New Controles.TxtExpress(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.cboMoneda = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.btnProveedor = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRuc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIGV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecuencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMoneda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(433, 200)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 79
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(352, 200)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 78
        Me.btnGuardar.Text = "Guardar"
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(429, 14)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 81
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(394, 18)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 80
        Me.LabelControl3.Text = "Fecha"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl1.TabIndex = 82
        Me.LabelControl1.Text = "Tipo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl2.TabIndex = 83
        Me.LabelControl2.Text = "Nro."
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(211, 47)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl4.TabIndex = 84
        Me.LabelControl4.Text = "Fecha"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 125)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl5.TabIndex = 85
        Me.LabelControl5.Text = "Motivo"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 177)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl6.TabIndex = 86
        Me.LabelControl6.Text = "Total"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 73)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl7.TabIndex = 87
        Me.LabelControl7.Text = "Codigo"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 99)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 88
        Me.LabelControl8.Text = "Proveedor"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(174, 177)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl9.TabIndex = 89
        Me.LabelControl9.Text = "Sub Total"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(331, 177)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl10.TabIndex = 90
        Me.LabelControl10.Text = "I.G.V"
        '
        'txtNumero
        '
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(111, 44)
        Me.txtNumero.Mayusculas = False
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.NroDecimales = 0
        Me.txtNumero.Obligatorio = False
        Me.txtNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNumero.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNumero.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNumero.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNumero.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNumero.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNumero.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNumero.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumero.Size = New System.Drawing.Size(57, 20)
        Me.txtNumero.TabIndex = 91
        Me.txtNumero.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'dtpFechaDoc
        '
        Me.dtpFechaDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaDoc.Location = New System.Drawing.Point(246, 43)
        Me.dtpFechaDoc.Name = "dtpFechaDoc"
        Me.dtpFechaDoc.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaDoc.TabIndex = 92
        '
        'txtRuc
        '
        Me.txtRuc.EnterMoveNextControl = True
        Me.txtRuc.Location = New System.Drawing.Point(68, 70)
        Me.txtRuc.Mayusculas = False
        Me.txtRuc.Name = "txtRuc"
        Me.txtRuc.NroDecimales = 0
        Me.txtRuc.Obligatorio = False
        Me.txtRuc.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRuc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRuc.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRuc.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRuc.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRuc.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRuc.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRuc.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRuc.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRuc.Size = New System.Drawing.Size(100, 20)
        Me.txtRuc.TabIndex = 93
        Me.txtRuc.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomProveedor
        '
        Me.txtNomProveedor.EnterMoveNextControl = True
        Me.txtNomProveedor.Location = New System.Drawing.Point(68, 96)
        Me.txtNomProveedor.Mayusculas = False
        Me.txtNomProveedor.Name = "txtNomProveedor"
        Me.txtNomProveedor.NroDecimales = 0
        Me.txtNomProveedor.Obligatorio = False
        Me.txtNomProveedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomProveedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProveedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomProveedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProveedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomProveedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProveedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomProveedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProveedor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomProveedor.Size = New System.Drawing.Size(430, 20)
        Me.txtNomProveedor.TabIndex = 94
        Me.txtNomProveedor.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtMotivo
        '
        Me.txtMotivo.EnterMoveNextControl = True
        Me.txtMotivo.Location = New System.Drawing.Point(68, 122)
        Me.txtMotivo.Mayusculas = False
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.NroDecimales = 0
        Me.txtMotivo.Obligatorio = False
        Me.txtMotivo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMotivo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMotivo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMotivo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMotivo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMotivo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMotivo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMotivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotivo.Size = New System.Drawing.Size(430, 20)
        Me.txtMotivo.TabIndex = 95
        Me.txtMotivo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtTotal
        '
        Me.txtTotal.EnterMoveNextControl = True
        Me.txtTotal.Location = New System.Drawing.Point(68, 174)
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
        Me.txtTotal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotal.Size = New System.Drawing.Size(100, 20)
        Me.txtTotal.TabIndex = 96
        Me.txtTotal.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtSubTotal
        '
        Me.txtSubTotal.EnterMoveNextControl = True
        Me.txtSubTotal.Location = New System.Drawing.Point(225, 174)
        Me.txtSubTotal.Mayusculas = False
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.NroDecimales = 2
        Me.txtSubTotal.Obligatorio = False
        Me.txtSubTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSubTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotal.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSubTotal.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotal.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSubTotal.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotal.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSubTotal.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSubTotal.Size = New System.Drawing.Size(100, 20)
        Me.txtSubTotal.TabIndex = 97
        Me.txtSubTotal.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'txtIGV
        '
        Me.txtIGV.EnterMoveNextControl = True
        Me.txtIGV.Location = New System.Drawing.Point(362, 174)
        Me.txtIGV.Mayusculas = False
        Me.txtIGV.Name = "txtIGV"
        Me.txtIGV.NroDecimales = 2
        Me.txtIGV.Obligatorio = False
        Me.txtIGV.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIGV.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIGV.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtIGV.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIGV.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtIGV.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIGV.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtIGV.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIGV.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIGV.Size = New System.Drawing.Size(100, 20)
        Me.txtIGV.TabIndex = 98
        Me.txtIGV.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        '
        'cboTipoDoc
        '
        Me.cboTipoDoc.Location = New System.Drawing.Point(68, 17)
        Me.cboTipoDoc.Name = "cboTipoDoc"
        Me.cboTipoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoDoc.Properties.NullText = "[Seleccionar Tipo Documento]"
        Me.cboTipoDoc.Size = New System.Drawing.Size(257, 20)
        Me.cboTipoDoc.TabIndex = 99
        '
        'txtSerie
        '
        Me.txtSerie.EnterMoveNextControl = True
        Me.txtSerie.Location = New System.Drawing.Point(68, 44)
        Me.txtSerie.Mayusculas = False
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.NroDecimales = 0
        Me.txtSerie.Obligatorio = False
        Me.txtSerie.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSerie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSerie.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSerie.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSerie.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSerie.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSerie.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSerie.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSerie.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerie.Properties.MaxLength = 3
        Me.txtSerie.Size = New System.Drawing.Size(37, 20)
        Me.txtSerie.TabIndex = 100
        Me.txtSerie.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtSecuencia
        '
        Me.txtSecuencia.EnterMoveNextControl = True
        Me.txtSecuencia.Location = New System.Drawing.Point(451, 40)
        Me.txtSecuencia.Mayusculas = False
        Me.txtSecuencia.Name = "txtSecuencia"
        Me.txtSecuencia.NroDecimales = 0
        Me.txtSecuencia.Obligatorio = False
        Me.txtSecuencia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSecuencia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecuencia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSecuencia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecuencia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSecuencia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecuencia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSecuencia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtSecuencia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSecuencia.Properties.ReadOnly = True
        Me.txtSecuencia.Size = New System.Drawing.Size(57, 20)
        Me.txtSecuencia.TabIndex = 101
        Me.txtSecuencia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(394, 43)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl11.TabIndex = 102
        Me.LabelControl11.Text = "Secuencia"
        '
        'cboMoneda
        '
        Me.cboMoneda.Location = New System.Drawing.Point(68, 148)
        Me.cboMoneda.Name = "cboMoneda"
        Me.cboMoneda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMoneda.Properties.NullText = "[Seleccionar Moneda]"
        Me.cboMoneda.Size = New System.Drawing.Size(257, 20)
        Me.cboMoneda.TabIndex = 104
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 151)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl12.TabIndex = 103
        Me.LabelControl12.Text = "Moneda"
        '
        'btnProveedor
        '
        Me.btnProveedor.Location = New System.Drawing.Point(174, 69)
        Me.btnProveedor.LookAndFeel.SkinName = "iMaginary"
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(21, 17)
        Me.btnProveedor.TabIndex = 105
        Me.btnProveedor.Text = "..."
        '
        'frmAddCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 237)
        Me.Controls.Add(Me.btnProveedor)
        Me.Controls.Add(Me.cboMoneda)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtSecuencia)
        Me.Controls.Add(Me.txtSerie)
        Me.Controls.Add(Me.cboTipoDoc)
        Me.Controls.Add(Me.txtIGV)
        Me.Controls.Add(Me.txtSubTotal)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.txtMotivo)
        Me.Controls.Add(Me.txtNomProveedor)
        Me.Controls.Add(Me.txtRuc)
        Me.Controls.Add(Me.dtpFechaDoc)
        Me.Controls.Add(Me.txtNumero)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Gastos"
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRuc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIGV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecuencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMoneda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumero As Controles.TxtExpress
    Friend WithEvents dtpFechaDoc As Controles.DtpMaestro
    Friend WithEvents txtRuc As Controles.TxtExpress
    Friend WithEvents txtNomProveedor As Controles.TxtExpress
    Friend WithEvents txtMotivo As Controles.TxtExpress
    Friend WithEvents txtTotal As Controles.TxtExpress
    Friend WithEvents txtSubTotal As Controles.TxtExpress
    Friend WithEvents txtIGV As Controles.TxtExpress
    Friend WithEvents cboTipoDoc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtSerie As Controles.TxtExpress
    Friend WithEvents txtSecuencia As Controles.TxtExpress
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMoneda As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnProveedor As DevExpress.XtraEditors.SimpleButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProveedor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProveedor))
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtContacto = New Controles.TxtExpress(Me.components)
        Me.txtTelefono = New Controles.TxtExpress(Me.components)
        Me.txtFax = New Controles.TxtExpress(Me.components)
        Me.txtDireccion = New Controles.TxtExpress(Me.components)
        Me.txtEmail = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomTipoPago = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoPago = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtDiasCredito = New Controles.TxtExpress(Me.components)
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTipoPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCredito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(68, 37)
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
        Me.txtNombre.Size = New System.Drawing.Size(387, 20)
        Me.txtNombre.TabIndex = 2
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(68, 11)
        Me.txtCodigo.Mayusculas = False
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.NroDecimales = 0
        Me.txtCodigo.Obligatorio = True
        Me.txtCodigo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtCodigo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCodigo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigo.Size = New System.Drawing.Size(108, 20)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(376, 6)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 81
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(341, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 80
        Me.LabelControl3.Text = "Fecha"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 79
        Me.LabelControl2.Text = "Nombre"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 78
        Me.LabelControl1.Text = "Codigo"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 89)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 86
        Me.LabelControl4.Text = "Telefono"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 115)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl5.TabIndex = 87
        Me.LabelControl5.Text = "Fax"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 141)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl6.TabIndex = 88
        Me.LabelControl6.Text = "Direccion"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl7.TabIndex = 89
        Me.LabelControl7.Text = "Contacto"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 167)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl9.TabIndex = 91
        Me.LabelControl9.Text = "E-Mail"
        '
        'txtContacto
        '
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(68, 62)
        Me.txtContacto.Mayusculas = True
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.NroDecimales = 0
        Me.txtContacto.Obligatorio = False
        Me.txtContacto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtContacto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtContacto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtContacto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtContacto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtContacto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtContacto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtContacto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtContacto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtContacto.Size = New System.Drawing.Size(387, 20)
        Me.txtContacto.TabIndex = 3
        Me.txtContacto.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtTelefono
        '
        Me.txtTelefono.EnterMoveNextControl = True
        Me.txtTelefono.Location = New System.Drawing.Point(68, 86)
        Me.txtTelefono.Mayusculas = True
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.NroDecimales = 0
        Me.txtTelefono.Obligatorio = False
        Me.txtTelefono.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTelefono.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTelefono.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTelefono.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTelefono.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTelefono.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTelefono.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTelefono.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTelefono.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefono.Size = New System.Drawing.Size(387, 20)
        Me.txtTelefono.TabIndex = 4
        Me.txtTelefono.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtFax
        '
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(68, 112)
        Me.txtFax.Mayusculas = True
        Me.txtFax.Name = "txtFax"
        Me.txtFax.NroDecimales = 0
        Me.txtFax.Obligatorio = False
        Me.txtFax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtFax.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtFax.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtFax.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtFax.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtFax.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtFax.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtFax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFax.Size = New System.Drawing.Size(387, 20)
        Me.txtFax.TabIndex = 5
        Me.txtFax.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtDireccion
        '
        Me.txtDireccion.EnterMoveNextControl = True
        Me.txtDireccion.Location = New System.Drawing.Point(68, 138)
        Me.txtDireccion.Mayusculas = True
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.NroDecimales = 0
        Me.txtDireccion.Obligatorio = False
        Me.txtDireccion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDireccion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireccion.Size = New System.Drawing.Size(387, 20)
        Me.txtDireccion.TabIndex = 6
        Me.txtDireccion.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(68, 164)
        Me.txtEmail.Mayusculas = False
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.NroDecimales = 0
        Me.txtEmail.Obligatorio = False
        Me.txtEmail.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEmail.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmail.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtEmail.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmail.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtEmail.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmail.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtEmail.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmail.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Size = New System.Drawing.Size(387, 20)
        Me.txtEmail.TabIndex = 7
        Me.txtEmail.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(379, 225)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 85
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(298, 225)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 10
        Me.btnGuardar.Text = "Guardar"
        '
        'txtNomTipoPago
        '
        Me.txtNomTipoPago.EnterMoveNextControl = True
        Me.txtNomTipoPago.Location = New System.Drawing.Point(116, 190)
        Me.txtNomTipoPago.Mayusculas = True
        Me.txtNomTipoPago.Name = "txtNomTipoPago"
        Me.txtNomTipoPago.NroDecimales = 0
        Me.txtNomTipoPago.Obligatorio = False
        Me.txtNomTipoPago.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTipoPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPago.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTipoPago.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPago.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTipoPago.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPago.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTipoPago.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoPago.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomTipoPago.Properties.ReadOnly = True
        Me.txtNomTipoPago.Size = New System.Drawing.Size(257, 20)
        Me.txtNomTipoPago.TabIndex = 104
        Me.txtNomTipoPago.Tipo = Controles.TxtExpress.EnumTipo.Strs
        '
        'txtCodTipoPago
        '
        Me.txtCodTipoPago.Location = New System.Drawing.Point(68, 190)
        Me.txtCodTipoPago.Name = "txtCodTipoPago"
        Me.txtCodTipoPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodTipoPago.Size = New System.Drawing.Size(42, 20)
        Me.txtCodTipoPago.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(11, 193)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl10.TabIndex = 102
        Me.LabelControl10.Text = "Tipo Pago"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(376, 193)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl8.TabIndex = 105
        Me.LabelControl8.Text = "Dias"
        '
        'txtDiasCredito
        '
        Me.txtDiasCredito.EnterMoveNextControl = True
        Me.txtDiasCredito.Location = New System.Drawing.Point(402, 190)
        Me.txtDiasCredito.Mayusculas = False
        Me.txtDiasCredito.Name = "txtDiasCredito"
        Me.txtDiasCredito.NroDecimales = 0
        Me.txtDiasCredito.Obligatorio = False
        Me.txtDiasCredito.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiasCredito.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCredito.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtDiasCredito.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDiasCredito.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDiasCredito.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCredito.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDiasCredito.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCredito.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDiasCredito.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCredito.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiasCredito.Size = New System.Drawing.Size(53, 20)
        Me.txtDiasCredito.TabIndex = 9
        Me.txtDiasCredito.Tipo = Controles.TxtExpress.EnumTipo.Ints
        '
        'frmAddProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 263)
        Me.Controls.Add(Me.txtDiasCredito)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtNomTipoPago)
        Me.Controls.Add(Me.txtCodTipoPago)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.txtContacto)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddClientes"
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTipoPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCredito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContacto As Controles.TxtExpress
    Friend WithEvents txtTelefono As Controles.TxtExpress
    Friend WithEvents txtFax As Controles.TxtExpress
    Friend WithEvents txtDireccion As Controles.TxtExpress
    Friend WithEvents txtEmail As Controles.TxtExpress
    Friend WithEvents txtNomTipoPago As Controles.TxtExpress
    Friend WithEvents txtCodTipoPago As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiasCredito As Controles.TxtExpress
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTransportista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddTransportista))
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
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
        Me.txtBrevete = New Controles.TxtExpress(Me.components)
        Me.txtRUCEmp = New Controles.TxtExpress(Me.components)
        Me.txtNombreEmp = New Controles.TxtExpress(Me.components)
        Me.txtPlaca = New Controles.TxtExpress(Me.components)
        Me.txtConstancia = New Controles.TxtExpress(Me.components)
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrevete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRUCEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConstancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(380, 190)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 85
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(299, 190)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 7
        Me.btnGuardar.Text = "Guardar"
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
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.eCadena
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
        Me.txtCodigo.TabIndex = 82
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.eCadena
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
        Me.LabelControl4.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl4.TabIndex = 86
        Me.LabelControl4.Text = "RUC Emp."
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 115)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl5.TabIndex = 87
        Me.LabelControl5.Text = "Nombre Em."
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 141)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl6.TabIndex = 88
        Me.LabelControl6.Text = "Placa"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl7.TabIndex = 89
        Me.LabelControl7.Text = "Brevete"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 167)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl9.TabIndex = 91
        Me.LabelControl9.Text = "Constancia"
        '
        'txtBrevete
        '
        Me.txtBrevete.EnterMoveNextControl = True
        Me.txtBrevete.Location = New System.Drawing.Point(68, 62)
        Me.txtBrevete.Mayusculas = True
        Me.txtBrevete.Name = "txtBrevete"
        Me.txtBrevete.NroDecimales = 0
        Me.txtBrevete.Obligatorio = True
        Me.txtBrevete.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBrevete.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBrevete.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtBrevete.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBrevete.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtBrevete.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBrevete.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtBrevete.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBrevete.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBrevete.Size = New System.Drawing.Size(387, 20)
        Me.txtBrevete.TabIndex = 2
        Me.txtBrevete.Tipo = Controles.TxtExpress.EnumTipo.eCadena
        '
        'txtRUCEmp
        '
        Me.txtRUCEmp.EnterMoveNextControl = True
        Me.txtRUCEmp.Location = New System.Drawing.Point(68, 86)
        Me.txtRUCEmp.Mayusculas = True
        Me.txtRUCEmp.Name = "txtRUCEmp"
        Me.txtRUCEmp.NroDecimales = 0
        Me.txtRUCEmp.Obligatorio = False
        Me.txtRUCEmp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRUCEmp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRUCEmp.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRUCEmp.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRUCEmp.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRUCEmp.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRUCEmp.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRUCEmp.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRUCEmp.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRUCEmp.Size = New System.Drawing.Size(387, 20)
        Me.txtRUCEmp.TabIndex = 3
        Me.txtRUCEmp.Tipo = Controles.TxtExpress.EnumTipo.eCadena
        '
        'txtNombreEmp
        '
        Me.txtNombreEmp.EnterMoveNextControl = True
        Me.txtNombreEmp.Location = New System.Drawing.Point(68, 112)
        Me.txtNombreEmp.Mayusculas = True
        Me.txtNombreEmp.Name = "txtNombreEmp"
        Me.txtNombreEmp.NroDecimales = 0
        Me.txtNombreEmp.Obligatorio = False
        Me.txtNombreEmp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNombreEmp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreEmp.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNombreEmp.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreEmp.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNombreEmp.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreEmp.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNombreEmp.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreEmp.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreEmp.Size = New System.Drawing.Size(387, 20)
        Me.txtNombreEmp.TabIndex = 4
        Me.txtNombreEmp.Tipo = Controles.TxtExpress.EnumTipo.eCadena
        '
        'txtPlaca
        '
        Me.txtPlaca.EnterMoveNextControl = True
        Me.txtPlaca.Location = New System.Drawing.Point(68, 138)
        Me.txtPlaca.Mayusculas = True
        Me.txtPlaca.Name = "txtPlaca"
        Me.txtPlaca.NroDecimales = 0
        Me.txtPlaca.Obligatorio = True
        Me.txtPlaca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPlaca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlaca.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPlaca.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlaca.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPlaca.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlaca.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPlaca.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPlaca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPlaca.Size = New System.Drawing.Size(387, 20)
        Me.txtPlaca.TabIndex = 5
        Me.txtPlaca.Tipo = Controles.TxtExpress.EnumTipo.eCadena
        '
        'txtConstancia
        '
        Me.txtConstancia.EnterMoveNextControl = True
        Me.txtConstancia.Location = New System.Drawing.Point(68, 164)
        Me.txtConstancia.Mayusculas = False
        Me.txtConstancia.Name = "txtConstancia"
        Me.txtConstancia.NroDecimales = 0
        Me.txtConstancia.Obligatorio = False
        Me.txtConstancia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtConstancia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtConstancia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtConstancia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtConstancia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtConstancia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtConstancia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtConstancia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtConstancia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtConstancia.Size = New System.Drawing.Size(387, 20)
        Me.txtConstancia.TabIndex = 6
        Me.txtConstancia.Tipo = Controles.TxtExpress.EnumTipo.eCadena
        '
        'frmAddTransportista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 230)
        Me.Controls.Add(Me.txtConstancia)
        Me.Controls.Add(Me.txtPlaca)
        Me.Controls.Add(Me.txtNombreEmp)
        Me.Controls.Add(Me.txtRUCEmp)
        Me.Controls.Add(Me.txtBrevete)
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
        Me.Name = "frmAddTransportista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddClientes"
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrevete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRUCEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConstancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtBrevete As Controles.TxtExpress
    Friend WithEvents txtRUCEmp As Controles.TxtExpress
    Friend WithEvents txtNombreEmp As Controles.TxtExpress
    Friend WithEvents txtPlaca As Controles.TxtExpress
    Friend WithEvents txtConstancia As Controles.TxtExpress
End Class

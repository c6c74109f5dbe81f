<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambiarClave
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCambiarClave))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpress1 = New Controles.TxtExpress(Me.components)
        Me.TxtExpress2 = New Controles.TxtExpress(Me.components)
        Me.TxtExpress3 = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(58, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Clave Actual"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(58, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Nueva Clave"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(58, 89)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Repetir Clave"
        '
        'TxtExpress1
        '
        Me.TxtExpress1.EnterMoveNextControl = True
        Me.TxtExpress1.Location = New System.Drawing.Point(150, 25)
        Me.TxtExpress1.Mayusculas = False
        Me.TxtExpress1.Name = "TxtExpress1"
        Me.TxtExpress1.NroDecimales = 0
        Me.TxtExpress1.Obligatorio = True
        Me.TxtExpress1.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtExpress1.Size = New System.Drawing.Size(126, 20)
        Me.TxtExpress1.TabIndex = 3
        Me.TxtExpress1.Tipo = Controles.TxtExpress.EnumTipo.OTROS
        '
        'TxtExpress2
        '
        Me.TxtExpress2.EnterMoveNextControl = True
        Me.TxtExpress2.Location = New System.Drawing.Point(150, 55)
        Me.TxtExpress2.Mayusculas = False
        Me.TxtExpress2.Name = "TxtExpress2"
        Me.TxtExpress2.NroDecimales = 0
        Me.TxtExpress2.Obligatorio = True
        Me.TxtExpress2.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtExpress2.Size = New System.Drawing.Size(126, 20)
        Me.TxtExpress2.TabIndex = 4
        Me.TxtExpress2.Tipo = Controles.TxtExpress.EnumTipo.OTROS
        '
        'TxtExpress3
        '
        Me.TxtExpress3.EnterMoveNextControl = True
        Me.TxtExpress3.Location = New System.Drawing.Point(150, 86)
        Me.TxtExpress3.Mayusculas = False
        Me.TxtExpress3.Name = "TxtExpress3"
        Me.TxtExpress3.NroDecimales = 0
        Me.TxtExpress3.Obligatorio = True
        Me.TxtExpress3.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress3.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress3.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress3.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress3.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress3.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtExpress3.Size = New System.Drawing.Size(126, 20)
        Me.TxtExpress3.TabIndex = 5
        Me.TxtExpress3.Tipo = Controles.TxtExpress.EnumTipo.OTROS
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(191, 121)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 70
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(74, 121)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 69
        Me.btnGuardar.Text = "Guardar"
        '
        'frmCambiarClave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 166)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.TxtExpress3)
        Me.Controls.Add(Me.TxtExpress2)
        Me.Controls.Add(Me.TxtExpress1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCambiarClave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Clave de Usuario"
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpress1 As Controles.TxtExpress
    Friend WithEvents TxtExpress2 As Controles.TxtExpress
    Friend WithEvents TxtExpress3 As Controles.TxtExpress
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton

End Class

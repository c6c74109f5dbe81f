<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProductosInformacion2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProductosInformacion2))
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.opcNivelInspeccion = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtCantidadColores = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtUnidadesxPaquete = New Controles.TxtExpress(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.chkCertificadoCalidad = New DevExpress.XtraEditors.CheckEdit()
        Me.Cachedrpt120191 = New Cachedrpt12019()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTamanoFinal_A = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTamanoFinal_L = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpress1 = New Controles.TxtExpress(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpress2 = New Controles.TxtExpress(Me.components)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.opcNivelInspeccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCantidadColores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtUnidadesxPaquete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCertificadoCalidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TxtExpress2)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtCantidadColores)
        Me.GroupControl1.Controls.Add(Me.TxtExpress1)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 95)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(587, 63)
        Me.GroupControl1.TabIndex = 74
        Me.GroupControl1.Text = "Colores"
        '
        'txtCantidadColores
        '
        Me.txtCantidadColores.EnterMoveNextControl = True
        Me.txtCantidadColores.Location = New System.Drawing.Point(44, 30)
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
        Me.txtCantidadColores.Size = New System.Drawing.Size(99, 20)
        Me.txtCantidadColores.TabIndex = 36
        Me.txtCantidadColores.Tipo = Controles.TxtExpress.EnumTipo.entero
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl12.TabIndex = 14
        Me.LabelControl12.Text = "Color"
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
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.cadena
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
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.cadena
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
        Me.GroupControl4.Controls.Add(Me.txtUnidadesxPaquete)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.chkCertificadoCalidad)
        Me.GroupControl4.Location = New System.Drawing.Point(8, 164)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(268, 51)
        Me.GroupControl4.TabIndex = 83
        Me.GroupControl4.Text = "Otros"
        '
        'txtUnidadesxPaquete
        '
        Me.txtUnidadesxPaquete.EnterMoveNextControl = True
        Me.txtUnidadesxPaquete.Location = New System.Drawing.Point(233, 21)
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
        Me.txtUnidadesxPaquete.Size = New System.Drawing.Size(26, 20)
        Me.txtUnidadesxPaquete.TabIndex = 81
        Me.txtUnidadesxPaquete.Tipo = Controles.TxtExpress.EnumTipo.entero
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(131, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl8.TabIndex = 82
        Me.LabelControl8.Text = "Unidades x Paquete"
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
        Me.GroupControl6.Controls.Add(Me.LabelControl15)
        Me.GroupControl6.Controls.Add(Me.txtTamanoFinal_A)
        Me.GroupControl6.Controls.Add(Me.LabelControl18)
        Me.GroupControl6.Controls.Add(Me.txtTamanoFinal_L)
        Me.GroupControl6.Location = New System.Drawing.Point(8, 38)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(370, 51)
        Me.GroupControl6.TabIndex = 84
        Me.GroupControl6.Text = "Datos Basicos"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(118, 30)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl15.TabIndex = 142
        Me.LabelControl15.Text = "Modelo"
        '
        'txtTamanoFinal_A
        '
        Me.txtTamanoFinal_A.EnterMoveNextControl = True
        Me.txtTamanoFinal_A.Location = New System.Drawing.Point(158, 26)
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
        Me.txtTamanoFinal_A.Size = New System.Drawing.Size(110, 20)
        Me.txtTamanoFinal_A.TabIndex = 139
        Me.txtTamanoFinal_A.Tipo = Controles.TxtExpress.EnumTipo.cadena
        Me.txtTamanoFinal_A.ToolTip = "Ancho"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(6, 30)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl18.TabIndex = 138
        Me.LabelControl18.Text = "Talla"
        '
        'txtTamanoFinal_L
        '
        Me.txtTamanoFinal_L.EnterMoveNextControl = True
        Me.txtTamanoFinal_L.Location = New System.Drawing.Point(44, 27)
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
        Me.txtTamanoFinal_L.TabIndex = 137
        Me.txtTamanoFinal_L.Tipo = Controles.TxtExpress.EnumTipo.cadena
        Me.txtTamanoFinal_L.ToolTip = "Largo"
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
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(160, 34)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 144
        Me.LabelControl2.Text = "Tipo Tela"
        '
        'TxtExpress1
        '
        Me.TxtExpress1.EnterMoveNextControl = True
        Me.TxtExpress1.Location = New System.Drawing.Point(209, 30)
        Me.TxtExpress1.Mayusculas = True
        Me.TxtExpress1.Name = "TxtExpress1"
        Me.TxtExpress1.NroDecimales = 0
        Me.TxtExpress1.Obligatorio = False
        Me.TxtExpress1.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress1.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress1.Size = New System.Drawing.Size(110, 20)
        Me.TxtExpress1.TabIndex = 143
        Me.TxtExpress1.Tipo = Controles.TxtExpress.EnumTipo.cadena
        Me.TxtExpress1.ToolTip = "Ancho"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(327, 35)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 146
        Me.LabelControl3.Text = "Proveedor"
        '
        'TxtExpress2
        '
        Me.TxtExpress2.EnterMoveNextControl = True
        Me.TxtExpress2.Location = New System.Drawing.Point(376, 31)
        Me.TxtExpress2.Mayusculas = True
        Me.TxtExpress2.Name = "TxtExpress2"
        Me.TxtExpress2.NroDecimales = 0
        Me.TxtExpress2.Obligatorio = False
        Me.TxtExpress2.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExpress2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TxtExpress2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExpress2.Size = New System.Drawing.Size(205, 20)
        Me.TxtExpress2.TabIndex = 145
        Me.TxtExpress2.Tipo = Controles.TxtExpress.EnumTipo.cadena
        Me.TxtExpress2.ToolTip = "Ancho"
        '
        'frmAddProductosInformacion2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 455)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddProductosInformacion2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddProductosInformacion"
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.opcNivelInspeccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtCantidadColores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtUnidadesxPaquete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCertificadoCalidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtTamanoFinal_A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTamanoFinal_L.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents opcNivelInspeccion As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCantidadColores As Controles.TxtExpress
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtUnidadesxPaquete As Controles.TxtExpress
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkCertificadoCalidad As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cachedrpt120191 As Cachedrpt12019
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTamanoFinal_A As Controles.TxtExpress
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTamanoFinal_L As Controles.TxtExpress
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpress1 As Controles.TxtExpress
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpress2 As Controles.TxtExpress
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCertificadoCalidad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCertificadoCalidad))
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.lueProducto = New DevExpress.XtraEditors.LookUpEdit
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroCertificado = New Controles.TxtExpress(Me.components)
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TxtCantidad = New Controles.TxtExpress(Me.components)
        Me.txtNroLote = New DevExpress.XtraEditors.ButtonEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.dtpFechaP = New Controles.DtpMaestro(Me.components)
        Me.dtpFechaE = New Controles.DtpMaestro(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroCertificado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(6, 67)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl8.TabIndex = 106
        Me.LabelControl8.Text = "Cliente"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EditValue = ""
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(103, 64)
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
        Me.txtCodCliente.Properties.ReadOnly = True
        Me.txtCodCliente.Size = New System.Drawing.Size(100, 20)
        Me.txtCodCliente.TabIndex = 105
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.Str
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(6, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl7.TabIndex = 104
        Me.LabelControl7.Text = "Producto"
        '
        'lueProducto
        '
        Me.lueProducto.Location = New System.Drawing.Point(103, 90)
        Me.lueProducto.Name = "lueProducto"
        Me.lueProducto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProducto.Properties.NullText = ""
        Me.lueProducto.Size = New System.Drawing.Size(443, 20)
        Me.lueProducto.TabIndex = 103
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(467, 11)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 101
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(432, 15)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl6.TabIndex = 100
        Me.LabelControl6.Text = "Fecha"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 15)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl5.TabIndex = 99
        Me.LabelControl5.Text = "Nro. Certificado"
        '
        'txtNroCertificado
        '
        Me.txtNroCertificado.EnterMoveNextControl = True
        Me.txtNroCertificado.Location = New System.Drawing.Point(103, 12)
        Me.txtNroCertificado.Mayusculas = False
        Me.txtNroCertificado.Name = "txtNroCertificado"
        Me.txtNroCertificado.NroDecimales = 0
        Me.txtNroCertificado.Obligatorio = False
        Me.txtNroCertificado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroCertificado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroCertificado.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroCertificado.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroCertificado.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroCertificado.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroCertificado.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroCertificado.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroCertificado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroCertificado.Size = New System.Drawing.Size(100, 20)
        Me.txtNroCertificado.TabIndex = 98
        Me.txtNroCertificado.Tipo = Controles.TxtExpress.EnumTipo.Int
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EditValue = ""
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(209, 64)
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
        Me.txtNomCliente.Properties.ReadOnly = True
        Me.txtNomCliente.Size = New System.Drawing.Size(337, 20)
        Me.txtNomCliente.TabIndex = 97
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.Str
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 145)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl4.TabIndex = 95
        Me.LabelControl4.Text = "Fecha Produccion"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 119)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl3.TabIndex = 94
        Me.LabelControl3.Text = "Cantidad"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 92
        Me.LabelControl1.Text = "Nro. Lote"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.EditValue = ""
        Me.TxtCantidad.EnterMoveNextControl = True
        Me.TxtCantidad.Location = New System.Drawing.Point(103, 116)
        Me.TxtCantidad.Mayusculas = False
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.NroDecimales = 0
        Me.TxtCantidad.Obligatorio = False
        Me.TxtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCantidad.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtCantidad.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCantidad.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtCantidad.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCantidad.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtCantidad.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCantidad.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCantidad.Size = New System.Drawing.Size(100, 20)
        Me.TxtCantidad.TabIndex = 91
        Me.TxtCantidad.Tipo = Controles.TxtExpress.EnumTipo.Int
        '
        'txtNroLote
        '
        Me.txtNroLote.Location = New System.Drawing.Point(103, 38)
        Me.txtNroLote.Name = "txtNroLote"
        Me.txtNroLote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNroLote.Size = New System.Drawing.Size(100, 20)
        Me.txtNroLote.TabIndex = 89
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(471, 179)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 108
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(390, 179)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 107
        Me.btnGuardar.Text = "Guardar"
        '
        'dtpFechaP
        '
        Me.dtpFechaP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaP.Location = New System.Drawing.Point(103, 139)
        Me.dtpFechaP.Name = "dtpFechaP"
        Me.dtpFechaP.Size = New System.Drawing.Size(100, 21)
        Me.dtpFechaP.TabIndex = 109
        '
        'dtpFechaE
        '
        Me.dtpFechaE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaE.Location = New System.Drawing.Point(299, 141)
        Me.dtpFechaE.Name = "dtpFechaE"
        Me.dtpFechaE.Size = New System.Drawing.Size(100, 21)
        Me.dtpFechaE.TabIndex = 110
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(209, 145)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 111
        Me.LabelControl2.Text = "Fecha Entrega"
        '
        'frmAddCertificadoCalidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 220)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dtpFechaE)
        Me.Controls.Add(Me.dtpFechaP)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.lueProducto)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtNroCertificado)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TxtCantidad)
        Me.Controls.Add(Me.txtNroLote)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddCertificadoCalidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddCertificadoCalidad"
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroCertificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodCliente As Controles.TxtExpress
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lueProducto As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroCertificado As Controles.TxtExpress
    Friend WithEvents txtNomCliente As Controles.TxtExpress
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCantidad As Controles.TxtExpress
    Friend WithEvents txtNroLote As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFechaP As Controles.DtpMaestro
    Friend WithEvents dtpFechaE As Controles.DtpMaestro
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class

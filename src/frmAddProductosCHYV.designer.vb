<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProductosCHYV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProductosCHYV))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodUnidad = New Controles.TxtExpress(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodFamilia = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtPrecio = New Controles.TxtExpress(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.btnBuscarUnidad = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomUnidad = New Controles.TxtExpress(Me.components)
        Me.btnBuscarFamilia = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomFamilia = New Controles.TxtExpress(Me.components)
        Me.chkSuministro = New DevExpress.XtraEditors.CheckEdit
        Me.chkProductoTerminado = New DevExpress.XtraEditors.CheckEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodSubFamilia = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomSubFamilia = New Controles.TxtExpress(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtStockMin = New Controles.TxtExpress(Me.components)
        Me.txtStockMax = New Controles.TxtExpress(Me.components)
        Me.txtStockTransito = New Controles.TxtExpress(Me.components)
        Me.opcLocalImportado = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.txtGramaje = New Controles.TxtExpress(Me.components)
        Me.txtCalibre = New Controles.TxtExpress(Me.components)
        Me.txtLargo = New Controles.TxtExpress(Me.components)
        Me.txtAncho = New Controles.TxtExpress(Me.components)
        Me.lblTipo = New DevExpress.XtraEditors.LabelControl
        Me.txtNomTipoProducto = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoProducto = New DevExpress.XtraEditors.ButtonEdit
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New DevExpress.XtraEditors.ButtonEdit
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodUnidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomUnidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSuministro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProductoTerminado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockTransito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opcLocalImportado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGramaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalibre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAncho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTipoProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Codigo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Nombre"
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(73, 29)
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
        Me.txtCodigo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodigo.Size = New System.Drawing.Size(108, 20)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(73, 55)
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
        Me.txtNombre.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNombre.Size = New System.Drawing.Size(387, 20)
        Me.txtNombre.TabIndex = 2
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(501, 4)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(466, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Fecha"
        '
        'txtCodUnidad
        '
        Me.txtCodUnidad.EnterMoveNextControl = True
        Me.txtCodUnidad.Location = New System.Drawing.Point(73, 81)
        Me.txtCodUnidad.Mayusculas = True
        Me.txtCodUnidad.Name = "txtCodUnidad"
        Me.txtCodUnidad.NroDecimales = 0
        Me.txtCodUnidad.Obligatorio = True
        Me.txtCodUnidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodUnidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodUnidad.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodUnidad.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodUnidad.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodUnidad.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodUnidad.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodUnidad.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodUnidad.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodUnidad.Properties.ReadOnly = True
        Me.txtCodUnidad.Size = New System.Drawing.Size(55, 20)
        Me.txtCodUnidad.TabIndex = 79
        Me.txtCodUnidad.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 84)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 78
        Me.LabelControl4.Text = "Unidad"
        '
        'txtCodFamilia
        '
        Me.txtCodFamilia.EnterMoveNextControl = True
        Me.txtCodFamilia.Location = New System.Drawing.Point(73, 3)
        Me.txtCodFamilia.Mayusculas = True
        Me.txtCodFamilia.Name = "txtCodFamilia"
        Me.txtCodFamilia.NroDecimales = 0
        Me.txtCodFamilia.Obligatorio = True
        Me.txtCodFamilia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodFamilia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFamilia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodFamilia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFamilia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodFamilia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFamilia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodFamilia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodFamilia.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodFamilia.Properties.ReadOnly = True
        Me.txtCodFamilia.Size = New System.Drawing.Size(55, 20)
        Me.txtCodFamilia.TabIndex = 81
        Me.txtCodFamilia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl5.TabIndex = 80
        Me.LabelControl5.Text = "Familia"
        '
        'txtPrecio
        '
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(73, 239)
        Me.txtPrecio.Mayusculas = True
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.NroDecimales = 4
        Me.txtPrecio.Obligatorio = False
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPrecio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPrecio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPrecio.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtPrecio.Size = New System.Drawing.Size(108, 20)
        Me.txtPrecio.TabIndex = 83
        Me.txtPrecio.Tipo = Controles.TxtExpress.EnumTipo.Number
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(9, 242)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl6.TabIndex = 82
        Me.LabelControl6.Text = "Precio"
        '
        'btnBuscarUnidad
        '
        Me.btnBuscarUnidad.Location = New System.Drawing.Point(134, 84)
        Me.btnBuscarUnidad.LookAndFeel.SkinName = "iMaginary"
        Me.btnBuscarUnidad.Name = "btnBuscarUnidad"
        Me.btnBuscarUnidad.Size = New System.Drawing.Size(21, 17)
        Me.btnBuscarUnidad.TabIndex = 3
        Me.btnBuscarUnidad.Text = "..."
        '
        'txtNomUnidad
        '
        Me.txtNomUnidad.EnterMoveNextControl = True
        Me.txtNomUnidad.Location = New System.Drawing.Point(161, 81)
        Me.txtNomUnidad.Mayusculas = True
        Me.txtNomUnidad.Name = "txtNomUnidad"
        Me.txtNomUnidad.NroDecimales = 0
        Me.txtNomUnidad.Obligatorio = True
        Me.txtNomUnidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomUnidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomUnidad.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomUnidad.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomUnidad.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomUnidad.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomUnidad.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomUnidad.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomUnidad.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomUnidad.Properties.ReadOnly = True
        Me.txtNomUnidad.Size = New System.Drawing.Size(299, 20)
        Me.txtNomUnidad.TabIndex = 101
        Me.txtNomUnidad.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(134, 6)
        Me.btnBuscarFamilia.LookAndFeel.SkinName = "iMaginary"
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(21, 17)
        Me.btnBuscarFamilia.TabIndex = 0
        Me.btnBuscarFamilia.Text = "..."
        '
        'txtNomFamilia
        '
        Me.txtNomFamilia.EnterMoveNextControl = True
        Me.txtNomFamilia.Location = New System.Drawing.Point(161, 3)
        Me.txtNomFamilia.Mayusculas = True
        Me.txtNomFamilia.Name = "txtNomFamilia"
        Me.txtNomFamilia.NroDecimales = 0
        Me.txtNomFamilia.Obligatorio = True
        Me.txtNomFamilia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomFamilia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFamilia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomFamilia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFamilia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomFamilia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFamilia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomFamilia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomFamilia.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomFamilia.Properties.ReadOnly = True
        Me.txtNomFamilia.Size = New System.Drawing.Size(299, 20)
        Me.txtNomFamilia.TabIndex = 103
        Me.txtNomFamilia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'chkSuministro
        '
        Me.chkSuministro.Location = New System.Drawing.Point(310, 194)
        Me.chkSuministro.Name = "chkSuministro"
        Me.chkSuministro.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkSuministro.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkSuministro.Properties.Caption = "Suministro"
        Me.chkSuministro.Properties.ReadOnly = True
        Me.chkSuministro.Size = New System.Drawing.Size(75, 19)
        Me.chkSuministro.TabIndex = 104
        '
        'chkProductoTerminado
        '
        Me.chkProductoTerminado.Location = New System.Drawing.Point(391, 194)
        Me.chkProductoTerminado.Name = "chkProductoTerminado"
        Me.chkProductoTerminado.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkProductoTerminado.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkProductoTerminado.Properties.Caption = "Producto Terminado"
        Me.chkProductoTerminado.Properties.ReadOnly = True
        Me.chkProductoTerminado.Size = New System.Drawing.Size(130, 19)
        Me.chkProductoTerminado.TabIndex = 105
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(501, 218)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 77
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(420, 218)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 76
        Me.btnGuardar.Text = "Guardar"
        '
        'txtCodSubFamilia
        '
        Me.txtCodSubFamilia.Location = New System.Drawing.Point(73, 107)
        Me.txtCodSubFamilia.Name = "txtCodSubFamilia"
        Me.txtCodSubFamilia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodSubFamilia.Properties.ReadOnly = True
        Me.txtCodSubFamilia.Size = New System.Drawing.Size(82, 20)
        Me.txtCodSubFamilia.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 110)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl7.TabIndex = 107
        Me.LabelControl7.Text = "Sub - Familia"
        '
        'txtNomSubFamilia
        '
        Me.txtNomSubFamilia.EnterMoveNextControl = True
        Me.txtNomSubFamilia.Location = New System.Drawing.Point(161, 107)
        Me.txtNomSubFamilia.Mayusculas = True
        Me.txtNomSubFamilia.Name = "txtNomSubFamilia"
        Me.txtNomSubFamilia.NroDecimales = 0
        Me.txtNomSubFamilia.Obligatorio = True
        Me.txtNomSubFamilia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomSubFamilia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSubFamilia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomSubFamilia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSubFamilia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomSubFamilia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSubFamilia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomSubFamilia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSubFamilia.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomSubFamilia.Properties.ReadOnly = True
        Me.txtNomSubFamilia.Size = New System.Drawing.Size(299, 20)
        Me.txtNomSubFamilia.TabIndex = 108
        Me.txtNomSubFamilia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 164)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl8.TabIndex = 109
        Me.LabelControl8.Text = "Stock Min"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(161, 164)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl9.TabIndex = 110
        Me.LabelControl9.Text = "Stock Max"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(304, 164)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl10.TabIndex = 111
        Me.LabelControl10.Text = "Stock Transito"
        '
        'txtStockMin
        '
        Me.txtStockMin.EnterMoveNextControl = True
        Me.txtStockMin.Location = New System.Drawing.Point(73, 161)
        Me.txtStockMin.Mayusculas = False
        Me.txtStockMin.Name = "txtStockMin"
        Me.txtStockMin.NroDecimales = 2
        Me.txtStockMin.Obligatorio = False
        Me.txtStockMin.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStockMin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMin.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtStockMin.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMin.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtStockMin.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMin.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtStockMin.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMin.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtStockMin.Size = New System.Drawing.Size(82, 20)
        Me.txtStockMin.TabIndex = 5
        Me.txtStockMin.Tipo = Controles.TxtExpress.EnumTipo.Number
        '
        'txtStockMax
        '
        Me.txtStockMax.EnterMoveNextControl = True
        Me.txtStockMax.Location = New System.Drawing.Point(216, 161)
        Me.txtStockMax.Mayusculas = False
        Me.txtStockMax.Name = "txtStockMax"
        Me.txtStockMax.NroDecimales = 2
        Me.txtStockMax.Obligatorio = False
        Me.txtStockMax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStockMax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMax.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtStockMax.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMax.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtStockMax.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMax.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtStockMax.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockMax.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtStockMax.Size = New System.Drawing.Size(82, 20)
        Me.txtStockMax.TabIndex = 6
        Me.txtStockMax.Tipo = Controles.TxtExpress.EnumTipo.Number
        '
        'txtStockTransito
        '
        Me.txtStockTransito.EnterMoveNextControl = True
        Me.txtStockTransito.Location = New System.Drawing.Point(378, 161)
        Me.txtStockTransito.Mayusculas = False
        Me.txtStockTransito.Name = "txtStockTransito"
        Me.txtStockTransito.NroDecimales = 2
        Me.txtStockTransito.Obligatorio = False
        Me.txtStockTransito.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStockTransito.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockTransito.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtStockTransito.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockTransito.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtStockTransito.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockTransito.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtStockTransito.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockTransito.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtStockTransito.Size = New System.Drawing.Size(82, 20)
        Me.txtStockTransito.TabIndex = 7
        Me.txtStockTransito.Tipo = Controles.TxtExpress.EnumTipo.Number
        '
        'opcLocalImportado
        '
        Me.opcLocalImportado.Location = New System.Drawing.Point(292, 29)
        Me.opcLocalImportado.Name = "opcLocalImportado"
        Me.opcLocalImportado.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opcLocalImportado.Properties.Appearance.Options.UseBackColor = True
        Me.opcLocalImportado.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Local"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Importado")})
        Me.opcLocalImportado.Size = New System.Drawing.Size(168, 20)
        Me.opcLocalImportado.TabIndex = 115
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(9, 190)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl11.TabIndex = 116
        Me.LabelControl11.Text = "Gramaje"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(177, 190)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl12.TabIndex = 117
        Me.LabelControl12.Text = "Calibre"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(9, 216)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl13.TabIndex = 118
        Me.LabelControl13.Text = "Largo"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(177, 216)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl14.TabIndex = 119
        Me.LabelControl14.Text = "Ancho"
        '
        'txtGramaje
        '
        Me.txtGramaje.EnterMoveNextControl = True
        Me.txtGramaje.Location = New System.Drawing.Point(73, 187)
        Me.txtGramaje.Mayusculas = False
        Me.txtGramaje.Name = "txtGramaje"
        Me.txtGramaje.NroDecimales = 0
        Me.txtGramaje.Obligatorio = False
        Me.txtGramaje.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGramaje.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtGramaje.Size = New System.Drawing.Size(82, 20)
        Me.txtGramaje.TabIndex = 8
        Me.txtGramaje.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCalibre
        '
        Me.txtCalibre.EnterMoveNextControl = True
        Me.txtCalibre.Location = New System.Drawing.Point(216, 187)
        Me.txtCalibre.Mayusculas = False
        Me.txtCalibre.Name = "txtCalibre"
        Me.txtCalibre.NroDecimales = 0
        Me.txtCalibre.Obligatorio = False
        Me.txtCalibre.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCalibre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCalibre.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCalibre.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCalibre.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCalibre.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCalibre.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCalibre.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCalibre.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCalibre.Size = New System.Drawing.Size(82, 20)
        Me.txtCalibre.TabIndex = 9
        Me.txtCalibre.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtLargo
        '
        Me.txtLargo.EnterMoveNextControl = True
        Me.txtLargo.Location = New System.Drawing.Point(73, 213)
        Me.txtLargo.Mayusculas = False
        Me.txtLargo.Name = "txtLargo"
        Me.txtLargo.NroDecimales = 0
        Me.txtLargo.Obligatorio = False
        Me.txtLargo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLargo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLargo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtLargo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLargo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtLargo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLargo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtLargo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLargo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtLargo.Size = New System.Drawing.Size(82, 20)
        Me.txtLargo.TabIndex = 10
        Me.txtLargo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtAncho
        '
        Me.txtAncho.EnterMoveNextControl = True
        Me.txtAncho.Location = New System.Drawing.Point(216, 213)
        Me.txtAncho.Mayusculas = False
        Me.txtAncho.Name = "txtAncho"
        Me.txtAncho.NroDecimales = 0
        Me.txtAncho.Obligatorio = False
        Me.txtAncho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAncho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAncho.Size = New System.Drawing.Size(82, 20)
        Me.txtAncho.TabIndex = 11
        Me.txtAncho.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'lblTipo
        '
        Me.lblTipo.Location = New System.Drawing.Point(9, 138)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(20, 13)
        Me.lblTipo.TabIndex = 120
        Me.lblTipo.Text = "Tipo"
        '
        'txtNomTipoProducto
        '
        Me.txtNomTipoProducto.EnterMoveNextControl = True
        Me.txtNomTipoProducto.Location = New System.Drawing.Point(161, 135)
        Me.txtNomTipoProducto.Mayusculas = True
        Me.txtNomTipoProducto.Name = "txtNomTipoProducto"
        Me.txtNomTipoProducto.NroDecimales = 0
        Me.txtNomTipoProducto.Obligatorio = False
        Me.txtNomTipoProducto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTipoProducto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoProducto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTipoProducto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoProducto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTipoProducto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoProducto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTipoProducto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTipoProducto.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomTipoProducto.Properties.ReadOnly = True
        Me.txtNomTipoProducto.Size = New System.Drawing.Size(299, 20)
        Me.txtNomTipoProducto.TabIndex = 122
        Me.txtNomTipoProducto.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodTipoProducto
        '
        Me.txtCodTipoProducto.Location = New System.Drawing.Point(73, 135)
        Me.txtCodTipoProducto.Name = "txtCodTipoProducto"
        Me.txtCodTipoProducto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodTipoProducto.Properties.ReadOnly = True
        Me.txtCodTipoProducto.Size = New System.Drawing.Size(82, 20)
        Me.txtCodTipoProducto.TabIndex = 121
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(161, 135)
        Me.txtNomCliente.Mayusculas = True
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
        Me.txtNomCliente.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomCliente.Properties.ReadOnly = True
        Me.txtNomCliente.Size = New System.Drawing.Size(299, 20)
        Me.txtNomCliente.TabIndex = 125
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodCliente
        '
        Me.txtCodCliente.Location = New System.Drawing.Point(73, 135)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodCliente.Properties.ReadOnly = True
        Me.txtCodCliente.Size = New System.Drawing.Size(82, 20)
        Me.txtCodCliente.TabIndex = 124
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(9, 138)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(33, 13)
        Me.lblCliente.TabIndex = 123
        Me.lblCliente.Text = "Cliente"
        '
        'frmAddProductosCHYV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 302)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.txtNomTipoProducto)
        Me.Controls.Add(Me.txtCodTipoProducto)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.txtAncho)
        Me.Controls.Add(Me.txtLargo)
        Me.Controls.Add(Me.txtCalibre)
        Me.Controls.Add(Me.txtGramaje)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.opcLocalImportado)
        Me.Controls.Add(Me.txtStockTransito)
        Me.Controls.Add(Me.txtStockMax)
        Me.Controls.Add(Me.txtStockMin)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtNomSubFamilia)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtCodSubFamilia)
        Me.Controls.Add(Me.chkProductoTerminado)
        Me.Controls.Add(Me.chkSuministro)
        Me.Controls.Add(Me.txtNomFamilia)
        Me.Controls.Add(Me.btnBuscarFamilia)
        Me.Controls.Add(Me.txtNomUnidad)
        Me.Controls.Add(Me.btnBuscarUnidad)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtCodFamilia)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtCodUnidad)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProductos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddProducto"
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodUnidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomUnidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSuministro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProductoTerminado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodSubFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomSubFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockTransito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opcLocalImportado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGramaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalibre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLargo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAncho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTipoProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodUnidad As Controles.TxtExpress
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodFamilia As Controles.TxtExpress
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrecio As Controles.TxtExpress
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBuscarUnidad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomUnidad As Controles.TxtExpress
    Friend WithEvents btnBuscarFamilia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomFamilia As Controles.TxtExpress
    Friend WithEvents chkSuministro As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkProductoTerminado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodSubFamilia As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomSubFamilia As Controles.TxtExpress
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStockMin As Controles.TxtExpress
    Friend WithEvents txtStockMax As Controles.TxtExpress
    Friend WithEvents txtStockTransito As Controles.TxtExpress
    Friend WithEvents opcLocalImportado As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGramaje As Controles.TxtExpress
    Friend WithEvents txtCalibre As Controles.TxtExpress
    Friend WithEvents txtLargo As Controles.TxtExpress
    Friend WithEvents txtAncho As Controles.TxtExpress
    Friend WithEvents lblTipo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomTipoProducto As Controles.TxtExpress
    Friend WithEvents txtCodTipoProducto As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtNomCliente As Controles.TxtExpress
    Friend WithEvents txtCodCliente As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProductos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddProductos))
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
        Me.chkActivo = New DevExpress.XtraEditors.CheckEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomMarca = New Controles.TxtExpress(Me.components)
        Me.btnMarca = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodMarca = New Controles.TxtExpress(Me.components)
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomColor = New Controles.TxtExpress(Me.components)
        Me.btnColor = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodColor = New Controles.TxtExpress(Me.components)
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomTalla = New Controles.TxtExpress(Me.components)
        Me.btnTalla = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodTalla = New Controles.TxtExpress(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomModelo = New Controles.TxtExpress(Me.components)
        Me.btnModelo = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodModelo = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomComprension = New Controles.TxtExpress(Me.components)
        Me.btnComprension = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodComprension = New Controles.TxtExpress(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtPrecioVenta = New Controles.TxtExpress(Me.components)
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodUnidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomUnidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSuministro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProductoTerminado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTalla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTalla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomComprension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodComprension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Codigo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Nombre"
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(76, 9)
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
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(76, 35)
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
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(501, 4)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 9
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
        Me.txtCodUnidad.Location = New System.Drawing.Point(76, 61)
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
        Me.txtCodUnidad.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodUnidad.Properties.ReadOnly = True
        Me.txtCodUnidad.Size = New System.Drawing.Size(55, 20)
        Me.txtCodUnidad.TabIndex = 79
        Me.txtCodUnidad.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 78
        Me.LabelControl4.Text = "Unidad"
        '
        'txtCodFamilia
        '
        Me.txtCodFamilia.EnterMoveNextControl = True
        Me.txtCodFamilia.Location = New System.Drawing.Point(269, 61)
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
        Me.txtCodFamilia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodFamilia.Properties.ReadOnly = True
        Me.txtCodFamilia.Size = New System.Drawing.Size(55, 20)
        Me.txtCodFamilia.TabIndex = 81
        Me.txtCodFamilia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(241, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl5.TabIndex = 80
        Me.LabelControl5.Text = "Fam."
        Me.LabelControl5.ToolTip = "Familia"
        '
        'txtPrecio
        '
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(76, 191)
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
        Me.txtPrecio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrecio.Size = New System.Drawing.Size(82, 20)
        Me.txtPrecio.TabIndex = 7
        Me.txtPrecio.Tipo = Controles.TxtExpress.EnumTipo.Numerico
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 194)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl6.TabIndex = 82
        Me.LabelControl6.Text = "Precio Costo"
        '
        'btnBuscarUnidad
        '
        Me.btnBuscarUnidad.Location = New System.Drawing.Point(137, 64)
        Me.btnBuscarUnidad.LookAndFeel.SkinName = "iMaginary"
        Me.btnBuscarUnidad.Name = "btnBuscarUnidad"
        Me.btnBuscarUnidad.Size = New System.Drawing.Size(21, 17)
        Me.btnBuscarUnidad.TabIndex = 3
        Me.btnBuscarUnidad.Text = "..."
        '
        'txtNomUnidad
        '
        Me.txtNomUnidad.EnterMoveNextControl = True
        Me.txtNomUnidad.Location = New System.Drawing.Point(164, 61)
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
        Me.txtNomUnidad.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomUnidad.Properties.ReadOnly = True
        Me.txtNomUnidad.Size = New System.Drawing.Size(71, 20)
        Me.txtNomUnidad.TabIndex = 101
        Me.txtNomUnidad.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(330, 61)
        Me.btnBuscarFamilia.LookAndFeel.SkinName = "iMaginary"
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(21, 17)
        Me.btnBuscarFamilia.TabIndex = 4
        Me.btnBuscarFamilia.Text = "..."
        '
        'txtNomFamilia
        '
        Me.txtNomFamilia.EnterMoveNextControl = True
        Me.txtNomFamilia.Location = New System.Drawing.Point(357, 61)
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
        Me.txtNomFamilia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomFamilia.Properties.ReadOnly = True
        Me.txtNomFamilia.Size = New System.Drawing.Size(106, 20)
        Me.txtNomFamilia.TabIndex = 103
        Me.txtNomFamilia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'chkSuministro
        '
        Me.chkSuministro.Enabled = False
        Me.chkSuministro.Location = New System.Drawing.Point(195, 191)
        Me.chkSuministro.Name = "chkSuministro"
        Me.chkSuministro.Properties.Caption = "Suministro"
        Me.chkSuministro.Size = New System.Drawing.Size(75, 18)
        Me.chkSuministro.TabIndex = 104
        '
        'chkProductoTerminado
        '
        Me.chkProductoTerminado.Enabled = False
        Me.chkProductoTerminado.Location = New System.Drawing.Point(283, 191)
        Me.chkProductoTerminado.Name = "chkProductoTerminado"
        Me.chkProductoTerminado.Properties.Caption = "Producto Terminado"
        Me.chkProductoTerminado.Size = New System.Drawing.Size(130, 18)
        Me.chkProductoTerminado.TabIndex = 105
        '
        'chkActivo
        '
        Me.chkActivo.Location = New System.Drawing.Point(190, 9)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Properties.Caption = "Inactivo"
        Me.chkActivo.Size = New System.Drawing.Size(60, 18)
        Me.chkActivo.TabIndex = 116
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(505, 211)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 77
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(424, 211)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 8
        Me.btnGuardar.Text = "Guardar"
        '
        'txtNomMarca
        '
        Me.txtNomMarca.EnterMoveNextControl = True
        Me.txtNomMarca.Location = New System.Drawing.Point(164, 87)
        Me.txtNomMarca.Mayusculas = True
        Me.txtNomMarca.Name = "txtNomMarca"
        Me.txtNomMarca.NroDecimales = 0
        Me.txtNomMarca.Obligatorio = False
        Me.txtNomMarca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomMarca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMarca.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomMarca.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMarca.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomMarca.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMarca.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomMarca.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMarca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomMarca.Properties.ReadOnly = True
        Me.txtNomMarca.Size = New System.Drawing.Size(299, 20)
        Me.txtNomMarca.TabIndex = 120
        Me.txtNomMarca.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnMarca
        '
        Me.btnMarca.Location = New System.Drawing.Point(137, 90)
        Me.btnMarca.LookAndFeel.SkinName = "iMaginary"
        Me.btnMarca.Name = "btnMarca"
        Me.btnMarca.Size = New System.Drawing.Size(21, 17)
        Me.btnMarca.TabIndex = 117
        Me.btnMarca.Text = "..."
        '
        'txtCodMarca
        '
        Me.txtCodMarca.EnterMoveNextControl = True
        Me.txtCodMarca.Location = New System.Drawing.Point(76, 87)
        Me.txtCodMarca.Mayusculas = True
        Me.txtCodMarca.Name = "txtCodMarca"
        Me.txtCodMarca.NroDecimales = 0
        Me.txtCodMarca.Obligatorio = False
        Me.txtCodMarca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodMarca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMarca.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodMarca.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMarca.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodMarca.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMarca.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodMarca.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodMarca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodMarca.Properties.ReadOnly = True
        Me.txtCodMarca.Size = New System.Drawing.Size(55, 20)
        Me.txtCodMarca.TabIndex = 119
        Me.txtCodMarca.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 118
        Me.LabelControl7.Text = "Marca"
        '
        'txtNomColor
        '
        Me.txtNomColor.EnterMoveNextControl = True
        Me.txtNomColor.Location = New System.Drawing.Point(164, 113)
        Me.txtNomColor.Mayusculas = True
        Me.txtNomColor.Name = "txtNomColor"
        Me.txtNomColor.NroDecimales = 0
        Me.txtNomColor.Obligatorio = False
        Me.txtNomColor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomColor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomColor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomColor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomColor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomColor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomColor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomColor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomColor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomColor.Properties.ReadOnly = True
        Me.txtNomColor.Size = New System.Drawing.Size(71, 20)
        Me.txtNomColor.TabIndex = 124
        Me.txtNomColor.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(137, 116)
        Me.btnColor.LookAndFeel.SkinName = "iMaginary"
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(21, 17)
        Me.btnColor.TabIndex = 121
        Me.btnColor.Text = "..."
        '
        'txtCodColor
        '
        Me.txtCodColor.EnterMoveNextControl = True
        Me.txtCodColor.Location = New System.Drawing.Point(76, 113)
        Me.txtCodColor.Mayusculas = True
        Me.txtCodColor.Name = "txtCodColor"
        Me.txtCodColor.NroDecimales = 0
        Me.txtCodColor.Obligatorio = False
        Me.txtCodColor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodColor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodColor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodColor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodColor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodColor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodColor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodColor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodColor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodColor.Properties.ReadOnly = True
        Me.txtCodColor.Size = New System.Drawing.Size(55, 20)
        Me.txtCodColor.TabIndex = 123
        Me.txtCodColor.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 116)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl10.TabIndex = 122
        Me.LabelControl10.Text = "Color"
        '
        'txtNomTalla
        '
        Me.txtNomTalla.EnterMoveNextControl = True
        Me.txtNomTalla.Location = New System.Drawing.Point(357, 113)
        Me.txtNomTalla.Mayusculas = True
        Me.txtNomTalla.Name = "txtNomTalla"
        Me.txtNomTalla.NroDecimales = 0
        Me.txtNomTalla.Obligatorio = False
        Me.txtNomTalla.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTalla.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTalla.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTalla.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTalla.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTalla.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTalla.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTalla.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTalla.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomTalla.Properties.ReadOnly = True
        Me.txtNomTalla.Size = New System.Drawing.Size(106, 20)
        Me.txtNomTalla.TabIndex = 128
        Me.txtNomTalla.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnTalla
        '
        Me.btnTalla.Location = New System.Drawing.Point(330, 116)
        Me.btnTalla.LookAndFeel.SkinName = "iMaginary"
        Me.btnTalla.Name = "btnTalla"
        Me.btnTalla.Size = New System.Drawing.Size(21, 17)
        Me.btnTalla.TabIndex = 125
        Me.btnTalla.Text = "..."
        '
        'txtCodTalla
        '
        Me.txtCodTalla.EnterMoveNextControl = True
        Me.txtCodTalla.Location = New System.Drawing.Point(269, 113)
        Me.txtCodTalla.Mayusculas = True
        Me.txtCodTalla.Name = "txtCodTalla"
        Me.txtCodTalla.NroDecimales = 0
        Me.txtCodTalla.Obligatorio = False
        Me.txtCodTalla.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodTalla.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTalla.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodTalla.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTalla.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodTalla.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTalla.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodTalla.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTalla.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodTalla.Properties.ReadOnly = True
        Me.txtCodTalla.Size = New System.Drawing.Size(55, 20)
        Me.txtCodTalla.TabIndex = 127
        Me.txtCodTalla.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(241, 116)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl11.TabIndex = 126
        Me.LabelControl11.Text = "Talla"
        '
        'txtNomModelo
        '
        Me.txtNomModelo.EnterMoveNextControl = True
        Me.txtNomModelo.Location = New System.Drawing.Point(164, 139)
        Me.txtNomModelo.Mayusculas = True
        Me.txtNomModelo.Name = "txtNomModelo"
        Me.txtNomModelo.NroDecimales = 0
        Me.txtNomModelo.Obligatorio = False
        Me.txtNomModelo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomModelo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomModelo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomModelo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomModelo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomModelo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomModelo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomModelo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomModelo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomModelo.Properties.ReadOnly = True
        Me.txtNomModelo.Size = New System.Drawing.Size(299, 20)
        Me.txtNomModelo.TabIndex = 132
        Me.txtNomModelo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnModelo
        '
        Me.btnModelo.Location = New System.Drawing.Point(137, 142)
        Me.btnModelo.LookAndFeel.SkinName = "iMaginary"
        Me.btnModelo.Name = "btnModelo"
        Me.btnModelo.Size = New System.Drawing.Size(21, 17)
        Me.btnModelo.TabIndex = 129
        Me.btnModelo.Text = "..."
        '
        'txtCodModelo
        '
        Me.txtCodModelo.EnterMoveNextControl = True
        Me.txtCodModelo.Location = New System.Drawing.Point(76, 139)
        Me.txtCodModelo.Mayusculas = True
        Me.txtCodModelo.Name = "txtCodModelo"
        Me.txtCodModelo.NroDecimales = 0
        Me.txtCodModelo.Obligatorio = False
        Me.txtCodModelo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodModelo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodModelo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodModelo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodModelo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodModelo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodModelo.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodModelo.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodModelo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodModelo.Properties.ReadOnly = True
        Me.txtCodModelo.Size = New System.Drawing.Size(55, 20)
        Me.txtCodModelo.TabIndex = 131
        Me.txtCodModelo.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 142)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl12.TabIndex = 130
        Me.LabelControl12.Text = "Modelo"
        '
        'txtNomComprension
        '
        Me.txtNomComprension.EnterMoveNextControl = True
        Me.txtNomComprension.Location = New System.Drawing.Point(164, 165)
        Me.txtNomComprension.Mayusculas = True
        Me.txtNomComprension.Name = "txtNomComprension"
        Me.txtNomComprension.NroDecimales = 0
        Me.txtNomComprension.Obligatorio = False
        Me.txtNomComprension.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomComprension.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomComprension.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomComprension.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomComprension.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomComprension.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomComprension.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomComprension.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomComprension.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomComprension.Properties.ReadOnly = True
        Me.txtNomComprension.Size = New System.Drawing.Size(299, 20)
        Me.txtNomComprension.TabIndex = 136
        Me.txtNomComprension.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnComprension
        '
        Me.btnComprension.Location = New System.Drawing.Point(137, 168)
        Me.btnComprension.LookAndFeel.SkinName = "iMaginary"
        Me.btnComprension.Name = "btnComprension"
        Me.btnComprension.Size = New System.Drawing.Size(21, 17)
        Me.btnComprension.TabIndex = 133
        Me.btnComprension.Text = "..."
        '
        'txtCodComprension
        '
        Me.txtCodComprension.EnterMoveNextControl = True
        Me.txtCodComprension.Location = New System.Drawing.Point(76, 165)
        Me.txtCodComprension.Mayusculas = True
        Me.txtCodComprension.Name = "txtCodComprension"
        Me.txtCodComprension.NroDecimales = 0
        Me.txtCodComprension.Obligatorio = False
        Me.txtCodComprension.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodComprension.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodComprension.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodComprension.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodComprension.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodComprension.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodComprension.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodComprension.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodComprension.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodComprension.Properties.ReadOnly = True
        Me.txtCodComprension.Size = New System.Drawing.Size(55, 20)
        Me.txtCodComprension.TabIndex = 135
        Me.txtCodComprension.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 168)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl13.TabIndex = 134
        Me.LabelControl13.Text = "Comprension"
        '
        'txtPrecioVenta
        '
        Me.txtPrecioVenta.EnterMoveNextControl = True
        Me.txtPrecioVenta.Location = New System.Drawing.Point(76, 217)
        Me.txtPrecioVenta.Mayusculas = True
        Me.txtPrecioVenta.Name = "txtPrecioVenta"
        Me.txtPrecioVenta.NroDecimales = 4
        Me.txtPrecioVenta.Obligatorio = False
        Me.txtPrecioVenta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioVenta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioVenta.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPrecioVenta.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioVenta.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPrecioVenta.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioVenta.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPrecioVenta.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioVenta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrecioVenta.Size = New System.Drawing.Size(82, 20)
        Me.txtPrecioVenta.TabIndex = 137
        Me.txtPrecioVenta.Tipo = Controles.TxtExpress.EnumTipo.Numerico
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(12, 220)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl14.TabIndex = 138
        Me.LabelControl14.Text = "Precio Venta"
        '
        'frmAddProductos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 250)
        Me.Controls.Add(Me.txtPrecioVenta)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.txtNomComprension)
        Me.Controls.Add(Me.btnComprension)
        Me.Controls.Add(Me.txtCodComprension)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtNomModelo)
        Me.Controls.Add(Me.btnModelo)
        Me.Controls.Add(Me.txtCodModelo)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtNomTalla)
        Me.Controls.Add(Me.btnTalla)
        Me.Controls.Add(Me.txtCodTalla)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtNomColor)
        Me.Controls.Add(Me.btnColor)
        Me.Controls.Add(Me.txtCodColor)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtNomMarca)
        Me.Controls.Add(Me.btnMarca)
        Me.Controls.Add(Me.txtCodMarca)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.chkActivo)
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
        CType(Me.chkActivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTalla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTalla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomComprension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodComprension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents chkActivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNomMarca As Controles.TxtExpress
    Friend WithEvents btnMarca As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodMarca As Controles.TxtExpress
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomColor As Controles.TxtExpress
    Friend WithEvents btnColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodColor As Controles.TxtExpress
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomTalla As Controles.TxtExpress
    Friend WithEvents btnTalla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodTalla As Controles.TxtExpress
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomModelo As Controles.TxtExpress
    Friend WithEvents btnModelo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodModelo As Controles.TxtExpress
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomComprension As Controles.TxtExpress
    Friend WithEvents btnComprension As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodComprension As Controles.TxtExpress
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrecioVenta As Controles.TxtExpress
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEntradaRapida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddEntradaRapida))
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
        Me.btnTipoMovi = New DevExpress.XtraEditors.SimpleButton
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.txtNomMovi = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoMovi = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNroEntrada = New Controles.TxtExpress(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomProducto = New Controles.TxtExpress(Me.components)
        Me.txtCodProducto = New Controles.TxtExpress(Me.components)
        Me.txtCantidad = New Controles.TxtExpress(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtDocReferencia = New Controles.TxtExpress(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.txtLote = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtRegSanitario = New Controles.TxtExpress(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.dtpFechaVence = New Controles.DtpMaestro(Me.components)
        Me.chkSinVencimiento = New DevExpress.XtraEditors.CheckEdit
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegSanitario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSinVencimiento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(121, 67)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 87
        Me.btnBodega.Text = "..."
        '
        'btnTipoMovi
        '
        Me.btnTipoMovi.Location = New System.Drawing.Point(120, 41)
        Me.btnTipoMovi.LookAndFeel.SkinName = "iMaginary"
        Me.btnTipoMovi.Name = "btnTipoMovi"
        Me.btnTipoMovi.Size = New System.Drawing.Size(21, 17)
        Me.btnTipoMovi.TabIndex = 86
        Me.btnTipoMovi.Text = "..."
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(284, 11)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 94
        '
        'txtNomMovi
        '
        Me.txtNomMovi.EnterMoveNextControl = True
        Me.txtNomMovi.Location = New System.Drawing.Point(147, 38)
        Me.txtNomMovi.Mayusculas = False
        Me.txtNomMovi.Name = "txtNomMovi"
        Me.txtNomMovi.NroDecimales = 0
        Me.txtNomMovi.Obligatorio = False
        Me.txtNomMovi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomMovi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMovi.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomMovi.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMovi.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomMovi.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMovi.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomMovi.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMovi.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomMovi.Properties.ReadOnly = True
        Me.txtNomMovi.Size = New System.Drawing.Size(216, 20)
        Me.txtNomMovi.TabIndex = 93
        Me.txtNomMovi.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodTipoMovi
        '
        Me.txtCodTipoMovi.EnterMoveNextControl = True
        Me.txtCodTipoMovi.Location = New System.Drawing.Point(82, 38)
        Me.txtCodTipoMovi.Mayusculas = False
        Me.txtCodTipoMovi.Name = "txtCodTipoMovi"
        Me.txtCodTipoMovi.NroDecimales = 0
        Me.txtCodTipoMovi.Obligatorio = False
        Me.txtCodTipoMovi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodTipoMovi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTipoMovi.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodTipoMovi.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTipoMovi.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodTipoMovi.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTipoMovi.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodTipoMovi.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTipoMovi.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodTipoMovi.Properties.ReadOnly = True
        Me.txtCodTipoMovi.Size = New System.Drawing.Size(32, 20)
        Me.txtCodTipoMovi.TabIndex = 92
        Me.txtCodTipoMovi.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtNomBodega
        '
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(147, 64)
        Me.txtNomBodega.Mayusculas = False
        Me.txtNomBodega.Name = "txtNomBodega"
        Me.txtNomBodega.NroDecimales = 0
        Me.txtNomBodega.Obligatorio = False
        Me.txtNomBodega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomBodega.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomBodega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomBodega.Properties.ReadOnly = True
        Me.txtNomBodega.Size = New System.Drawing.Size(216, 20)
        Me.txtNomBodega.TabIndex = 91
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodBodega
        '
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(82, 64)
        Me.txtCodBodega.Mayusculas = False
        Me.txtCodBodega.Name = "txtCodBodega"
        Me.txtCodBodega.NroDecimales = 0
        Me.txtCodBodega.Obligatorio = False
        Me.txtCodBodega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodBodega.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodBodega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodBodega.Properties.ReadOnly = True
        Me.txtCodBodega.Size = New System.Drawing.Size(32, 20)
        Me.txtCodBodega.TabIndex = 90
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtNroEntrada
        '
        Me.txtNroEntrada.EnterMoveNextControl = True
        Me.txtNroEntrada.Location = New System.Drawing.Point(82, 12)
        Me.txtNroEntrada.Mayusculas = False
        Me.txtNroEntrada.Name = "txtNroEntrada"
        Me.txtNroEntrada.NroDecimales = 0
        Me.txtNroEntrada.Obligatorio = True
        Me.txtNroEntrada.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroEntrada.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroEntrada.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtNroEntrada.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNroEntrada.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroEntrada.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroEntrada.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroEntrada.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroEntrada.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroEntrada.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroEntrada.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroEntrada.Size = New System.Drawing.Size(59, 20)
        Me.txtNroEntrada.TabIndex = 89
        Me.txtNroEntrada.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 67)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 88
        Me.LabelControl12.Text = "Bodega"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(249, 15)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 85
        Me.LabelControl7.Text = "Fecha"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(6, 41)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 84
        Me.LabelControl6.Text = "Tipo Movimi."
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 83
        Me.LabelControl1.Text = "Nro. Entrada"
        '
        'txtNomProducto
        '
        Me.txtNomProducto.EnterMoveNextControl = True
        Me.txtNomProducto.Location = New System.Drawing.Point(82, 90)
        Me.txtNomProducto.Mayusculas = False
        Me.txtNomProducto.Name = "txtNomProducto"
        Me.txtNomProducto.NroDecimales = 0
        Me.txtNomProducto.Obligatorio = False
        Me.txtNomProducto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomProducto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomProducto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomProducto.Properties.ReadOnly = True
        Me.txtNomProducto.Size = New System.Drawing.Size(281, 20)
        Me.txtNomProducto.TabIndex = 96
        Me.txtNomProducto.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodProducto
        '
        Me.txtCodProducto.EnterMoveNextControl = True
        Me.txtCodProducto.Location = New System.Drawing.Point(6, 90)
        Me.txtCodProducto.Mayusculas = False
        Me.txtCodProducto.Name = "txtCodProducto"
        Me.txtCodProducto.NroDecimales = 0
        Me.txtCodProducto.Obligatorio = False
        Me.txtCodProducto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodProducto.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProducto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodProducto.Properties.ReadOnly = True
        Me.txtCodProducto.Size = New System.Drawing.Size(70, 20)
        Me.txtCodProducto.TabIndex = 95
        Me.txtCodProducto.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCantidad
        '
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(82, 116)
        Me.txtCantidad.Mayusculas = False
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.NroDecimales = 0
        Me.txtCantidad.Obligatorio = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtCantidad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCantidad.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidad.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidad.Size = New System.Drawing.Size(59, 20)
        Me.txtCantidad.TabIndex = 0
        Me.txtCantidad.Tipo = Controles.TxtExpress.EnumTipo.Cantidad
        Me.txtCantidad.ToolTip = "Cantidad que ingresa al Almacen"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 119)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 98
        Me.LabelControl2.Text = "Cantidad"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(210, 119)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl3.TabIndex = 110
        Me.LabelControl3.Text = "Doc.Ref"
        '
        'txtDocReferencia
        '
        Me.txtDocReferencia.EnterMoveNextControl = True
        Me.txtDocReferencia.Location = New System.Drawing.Point(255, 116)
        Me.txtDocReferencia.Mayusculas = False
        Me.txtDocReferencia.Name = "txtDocReferencia"
        Me.txtDocReferencia.NroDecimales = 0
        Me.txtDocReferencia.Obligatorio = False
        Me.txtDocReferencia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDocReferencia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDocReferencia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtDocReferencia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDocReferencia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDocReferencia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDocReferencia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDocReferencia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDocReferencia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDocReferencia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDocReferencia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDocReferencia.Size = New System.Drawing.Size(108, 20)
        Me.txtDocReferencia.TabIndex = 1
        Me.txtDocReferencia.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        Me.txtDocReferencia.ToolTip = "Documento de Referencia"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(147, 15)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl4.TabIndex = 111
        Me.LabelControl4.Text = "T.C"
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.EnterMoveNextControl = True
        Me.txtTipoCambio.Location = New System.Drawing.Point(170, 12)
        Me.txtTipoCambio.Mayusculas = False
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.txtTipoCambio.NroDecimales = 3
        Me.txtTipoCambio.Obligatorio = True
        Me.txtTipoCambio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtTipoCambio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTipoCambio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTipoCambio.Size = New System.Drawing.Size(59, 20)
        Me.txtTipoCambio.TabIndex = 112
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.Costo
        '
        'txtLote
        '
        Me.txtLote.EnterMoveNextControl = True
        Me.txtLote.Location = New System.Drawing.Point(82, 142)
        Me.txtLote.Mayusculas = False
        Me.txtLote.Name = "txtLote"
        Me.txtLote.NroDecimales = 0
        Me.txtLote.Obligatorio = False
        Me.txtLote.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLote.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtLote.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtLote.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLote.Size = New System.Drawing.Size(60, 20)
        Me.txtLote.TabIndex = 113
        Me.txtLote.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        Me.txtLote.ToolTip = "Documento de Referencia"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 145)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl5.TabIndex = 114
        Me.LabelControl5.Text = "Nro. Lote"
        '
        'txtRegSanitario
        '
        Me.txtRegSanitario.EnterMoveNextControl = True
        Me.txtRegSanitario.Location = New System.Drawing.Point(255, 142)
        Me.txtRegSanitario.Mayusculas = False
        Me.txtRegSanitario.Name = "txtRegSanitario"
        Me.txtRegSanitario.NroDecimales = 0
        Me.txtRegSanitario.Obligatorio = False
        Me.txtRegSanitario.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRegSanitario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRegSanitario.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtRegSanitario.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtRegSanitario.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRegSanitario.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRegSanitario.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRegSanitario.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRegSanitario.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRegSanitario.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRegSanitario.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRegSanitario.Size = New System.Drawing.Size(108, 20)
        Me.txtRegSanitario.TabIndex = 115
        Me.txtRegSanitario.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        Me.txtRegSanitario.ToolTip = "Documento de Referencia"
        Me.txtRegSanitario.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(181, 145)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl8.TabIndex = 116
        Me.LabelControl8.Text = "Reg. Sanitario"
        Me.LabelControl8.Visible = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 173)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl9.TabIndex = 117
        Me.LabelControl9.Text = "F.Vence"
        Me.LabelControl9.Visible = False
        '
        'dtpFechaVence
        '
        Me.dtpFechaVence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaVence.Location = New System.Drawing.Point(82, 167)
        Me.dtpFechaVence.Name = "dtpFechaVence"
        Me.dtpFechaVence.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaVence.TabIndex = 118
        Me.dtpFechaVence.Visible = False
        '
        'chkSinVencimiento
        '
        Me.chkSinVencimiento.Location = New System.Drawing.Point(167, 170)
        Me.chkSinVencimiento.Name = "chkSinVencimiento"
        Me.chkSinVencimiento.Properties.Caption = "Sin Vencimiento"
        Me.chkSinVencimiento.Size = New System.Drawing.Size(95, 18)
        Me.chkSinVencimiento.TabIndex = 119
        Me.chkSinVencimiento.Visible = False
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(288, 168)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 109
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(207, 168)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 108
        Me.btnGuardar.Text = "Guardar"
        '
        'frmAddEntradaRapida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 204)
        Me.Controls.Add(Me.chkSinVencimiento)
        Me.Controls.Add(Me.dtpFechaVence)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtRegSanitario)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtLote)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtTipoCambio)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtDocReferencia)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.txtNomProducto)
        Me.Controls.Add(Me.txtCodProducto)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.btnTipoMovi)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.txtNomMovi)
        Me.Controls.Add(Me.txtCodTipoMovi)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtNroEntrada)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddEntradaRapida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddEntradaRapida"
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegSanitario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSinVencimiento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBodega As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTipoMovi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents txtNomMovi As Controles.TxtExpress
    Friend WithEvents txtCodTipoMovi As Controles.TxtExpress
    Friend WithEvents txtNomBodega As Controles.TxtExpress
    Friend WithEvents txtCodBodega As Controles.TxtExpress
    Friend WithEvents txtNroEntrada As Controles.TxtExpress
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomProducto As Controles.TxtExpress
    Friend WithEvents txtCodProducto As Controles.TxtExpress
    Friend WithEvents txtCantidad As Controles.TxtExpress
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDocReferencia As Controles.TxtExpress
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTipoCambio As Controles.TxtExpress
    Friend WithEvents txtLote As Controles.TxtExpress
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRegSanitario As Controles.TxtExpress
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFechaVence As Controles.DtpMaestro
    Friend WithEvents chkSinVencimiento As DevExpress.XtraEditors.CheckEdit
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEntradas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddEntradas))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroEntrada = New Controles.TxtExpress(Me.components)
        Me.txtCodProveedor = New Controles.TxtExpress(Me.components)
        Me.txtNomProveedor = New Controles.TxtExpress(Me.components)
        Me.txtNroGuia = New Controles.TxtExpress(Me.components)
        Me.txtNroFactura = New Controles.TxtExpress(Me.components)
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoMovi = New Controles.TxtExpress(Me.components)
        Me.txtNomMovi = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.btnProveedor = New DevExpress.XtraEditors.SimpleButton
        Me.btnTipoMovi = New DevExpress.XtraEditors.SimpleButton
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolAdicionar = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEliminarFila = New System.Windows.Forms.ToolStripMenuItem
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Editor = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.dtpFechaFac = New Controles.DtpMaestro(Me.components)
        Me.dtpFechaFacVence = New Controles.DtpMaestro(Me.components)
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.txtTotalMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.txtImpuestoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtDescuentoMN = New Controles.TxtExpress(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtSubTotalMN = New Controles.TxtExpress(Me.components)
        Me.txtOrdenCompra = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro. Entrada"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(343, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Vence Fac"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Proveedor"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(492, 38)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Nro. Guia"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Tipo Movimi."
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(202, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Fecha"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "Factura"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(18, 329)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl10.TabIndex = 9
        Me.LabelControl10.Text = "Obervacion"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(14, 116)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "Bodega"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(203, 38)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl13.TabIndex = 12
        Me.LabelControl13.Text = "Fecha Fac"
        '
        'txtNroEntrada
        '
        Me.txtNroEntrada.EnterMoveNextControl = True
        Me.txtNroEntrada.Location = New System.Drawing.Point(88, 9)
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
        Me.txtNroEntrada.Size = New System.Drawing.Size(108, 20)
        Me.txtNroEntrada.TabIndex = 16
        Me.txtNroEntrada.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodProveedor
        '
        Me.txtCodProveedor.EnterMoveNextControl = True
        Me.txtCodProveedor.Location = New System.Drawing.Point(88, 61)
        Me.txtCodProveedor.Mayusculas = False
        Me.txtCodProveedor.Name = "txtCodProveedor"
        Me.txtCodProveedor.NroDecimales = 0
        Me.txtCodProveedor.Obligatorio = False
        Me.txtCodProveedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodProveedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProveedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodProveedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProveedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodProveedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProveedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodProveedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProveedor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodProveedor.Properties.ReadOnly = True
        Me.txtCodProveedor.Size = New System.Drawing.Size(108, 20)
        Me.txtCodProveedor.TabIndex = 18
        Me.txtCodProveedor.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomProveedor
        '
        Me.txtNomProveedor.EnterMoveNextControl = True
        Me.txtNomProveedor.Location = New System.Drawing.Point(229, 61)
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
        Me.txtNomProveedor.Properties.ReadOnly = True
        Me.txtNomProveedor.Size = New System.Drawing.Size(369, 20)
        Me.txtNomProveedor.TabIndex = 19
        Me.txtNomProveedor.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNroGuia
        '
        Me.txtNroGuia.EnterMoveNextControl = True
        Me.txtNroGuia.Location = New System.Drawing.Point(543, 35)
        Me.txtNroGuia.Mayusculas = False
        Me.txtNroGuia.Name = "txtNroGuia"
        Me.txtNroGuia.NroDecimales = 0
        Me.txtNroGuia.Obligatorio = False
        Me.txtNroGuia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroGuia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroGuia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroGuia.Size = New System.Drawing.Size(108, 20)
        Me.txtNroGuia.TabIndex = 4
        Me.txtNroGuia.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNroFactura
        '
        Me.txtNroFactura.EnterMoveNextControl = True
        Me.txtNroFactura.Location = New System.Drawing.Point(88, 35)
        Me.txtNroFactura.Mayusculas = False
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.NroDecimales = 0
        Me.txtNroFactura.Obligatorio = False
        Me.txtNroFactura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroFactura.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroFactura.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroFactura.Size = New System.Drawing.Size(108, 20)
        Me.txtNroFactura.TabIndex = 1
        Me.txtNroFactura.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtObservacion
        '
        Me.txtObservacion.EnterMoveNextControl = True
        Me.txtObservacion.Location = New System.Drawing.Point(79, 326)
        Me.txtObservacion.Mayusculas = False
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.NroDecimales = 0
        Me.txtObservacion.Obligatorio = False
        Me.txtObservacion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtObservacion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtObservacion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtObservacion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacion.Size = New System.Drawing.Size(528, 20)
        Me.txtObservacion.TabIndex = 24
        Me.txtObservacion.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodBodega
        '
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(88, 113)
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
        Me.txtCodBodega.Size = New System.Drawing.Size(55, 20)
        Me.txtCodBodega.TabIndex = 26
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomBodega
        '
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(176, 113)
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
        Me.txtNomBodega.TabIndex = 27
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodTipoMovi
        '
        Me.txtCodTipoMovi.EnterMoveNextControl = True
        Me.txtCodTipoMovi.Location = New System.Drawing.Point(88, 87)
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
        Me.txtCodTipoMovi.Size = New System.Drawing.Size(55, 20)
        Me.txtCodTipoMovi.TabIndex = 32
        Me.txtCodTipoMovi.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomMovi
        '
        Me.txtNomMovi.EnterMoveNextControl = True
        Me.txtNomMovi.Location = New System.Drawing.Point(176, 87)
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
        Me.txtNomMovi.TabIndex = 33
        Me.txtNomMovi.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(258, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 82
        '
        'btnProveedor
        '
        Me.btnProveedor.Location = New System.Drawing.Point(202, 64)
        Me.btnProveedor.LookAndFeel.SkinName = "iMaginary"
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(21, 17)
        Me.btnProveedor.TabIndex = 5
        Me.btnProveedor.Text = "..."
        '
        'btnTipoMovi
        '
        Me.btnTipoMovi.Location = New System.Drawing.Point(149, 90)
        Me.btnTipoMovi.LookAndFeel.SkinName = "iMaginary"
        Me.btnTipoMovi.Name = "btnTipoMovi"
        Me.btnTipoMovi.Size = New System.Drawing.Size(21, 17)
        Me.btnTipoMovi.TabIndex = 6
        Me.btnTipoMovi.Text = "..."
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(12, 139)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Editor})
        Me.grd.Size = New System.Drawing.Size(796, 181)
        Me.grd.TabIndex = 103
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdicionar, Me.toolEliminarFila})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(139, 48)
        '
        'toolAdicionar
        '
        Me.toolAdicionar.Image = My.Resources.Resources.Document_2
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(138, 22)
        Me.toolAdicionar.Text = "Nueva Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Image = My.Resources.Resources.Document_Delete
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(138, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.ColumnEdit = Me.Editor
        Me.GridColumn1.FieldName = "INV_CODIGO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 126
        '
        'Editor
        '
        Me.Editor.AutoHeight = False
        Me.Editor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.Editor.Name = "Editor"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Descripcion"
        Me.GridColumn2.FieldName = "INV_NOMBRE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 370
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.FieldName = "UNI_NOMBRE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 86
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Cantidad"
        Me.GridColumn4.FieldName = "ENT_CANTIDAD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 145
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Total"
        Me.GridColumn5.FieldName = "ENT_TOTAL"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 145
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Desc."
        Me.GridColumn6.FieldName = "ORD_PORC_DESC"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.ToolTip = "Descuento Aplicado"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 145
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "C.Unitario"
        Me.GridColumn7.FieldName = "ENT_COSTO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.ToolTip = "Costo Unitario"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 157
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "C.UnitarioD"
        Me.GridColumn8.FieldName = "INV_COSTO_DOLAR"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Nro. Orden"
        Me.GridColumn9.FieldName = "ORD_NUMERO"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(149, 116)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 7
        Me.btnBodega.Text = "..."
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtTipoCambio)
        Me.GroupControl1.Location = New System.Drawing.Point(654, 34)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(154, 99)
        Me.GroupControl1.TabIndex = 105
        Me.GroupControl1.Text = "Otros Datos"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(23, 30)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl14.TabIndex = 32
        Me.LabelControl14.Text = "T.C"
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.EnterMoveNextControl = True
        Me.txtTipoCambio.Location = New System.Drawing.Point(52, 27)
        Me.txtTipoCambio.Mayusculas = False
        Me.txtTipoCambio.Name = "txtTipoCambio"
        Me.txtTipoCambio.NroDecimales = 3
        Me.txtTipoCambio.Obligatorio = False
        Me.txtTipoCambio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTipoCambio.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTipoCambio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTipoCambio.Properties.ReadOnly = True
        Me.txtTipoCambio.Size = New System.Drawing.Size(97, 20)
        Me.txtTipoCambio.TabIndex = 33
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.Porcentual
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(358, 384)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 107
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(277, 384)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 8
        Me.btnGuardar.Text = "Guardar"
        '
        'dtpFechaFac
        '
        Me.dtpFechaFac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFac.Location = New System.Drawing.Point(258, 34)
        Me.dtpFechaFac.Name = "dtpFechaFac"
        Me.dtpFechaFac.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaFac.TabIndex = 2
        '
        'dtpFechaFacVence
        '
        Me.dtpFechaFacVence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFacVence.Location = New System.Drawing.Point(408, 35)
        Me.dtpFechaFacVence.Name = "dtpFechaFacVence"
        Me.dtpFechaFacVence.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaFacVence.TabIndex = 3
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(343, 12)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl22.TabIndex = 111
        Me.LabelControl22.Text = "Orden Com"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.txtTotalMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.txtImpuestoMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.txtDescuentoMN)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.txtSubTotalMN)
        Me.GroupControl2.Location = New System.Drawing.Point(646, 326)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(162, 116)
        Me.GroupControl2.TabIndex = 131
        Me.GroupControl2.Text = "Nuevos Soles"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(13, 92)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl19.TabIndex = 132
        Me.LabelControl19.Text = "Total"
        '
        'txtTotalMN
        '
        Me.txtTotalMN.EnterMoveNextControl = True
        Me.txtTotalMN.Location = New System.Drawing.Point(65, 89)
        Me.txtTotalMN.Mayusculas = False
        Me.txtTotalMN.Name = "txtTotalMN"
        Me.txtTotalMN.NroDecimales = 2
        Me.txtTotalMN.Obligatorio = False
        Me.txtTotalMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotalMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalMN.Properties.ReadOnly = True
        Me.txtTotalMN.Size = New System.Drawing.Size(84, 20)
        Me.txtTotalMN.TabIndex = 133
        Me.txtTotalMN.Tipo = Controles.TxtExpress.EnumTipo.Porcentual
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(13, 70)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl18.TabIndex = 130
        Me.LabelControl18.Text = "Impuesto"
        '
        'txtImpuestoMN
        '
        Me.txtImpuestoMN.EnterMoveNextControl = True
        Me.txtImpuestoMN.Location = New System.Drawing.Point(65, 67)
        Me.txtImpuestoMN.Mayusculas = False
        Me.txtImpuestoMN.Name = "txtImpuestoMN"
        Me.txtImpuestoMN.NroDecimales = 2
        Me.txtImpuestoMN.Obligatorio = False
        Me.txtImpuestoMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtImpuestoMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpuestoMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtImpuestoMN.Properties.ReadOnly = True
        Me.txtImpuestoMN.Size = New System.Drawing.Size(84, 20)
        Me.txtImpuestoMN.TabIndex = 131
        Me.txtImpuestoMN.Tipo = Controles.TxtExpress.EnumTipo.Porcentual
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(13, 48)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl17.TabIndex = 128
        Me.LabelControl17.Text = "Descuento"
        '
        'txtDescuentoMN
        '
        Me.txtDescuentoMN.EnterMoveNextControl = True
        Me.txtDescuentoMN.Location = New System.Drawing.Point(65, 45)
        Me.txtDescuentoMN.Mayusculas = False
        Me.txtDescuentoMN.Name = "txtDescuentoMN"
        Me.txtDescuentoMN.NroDecimales = 2
        Me.txtDescuentoMN.Obligatorio = False
        Me.txtDescuentoMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDescuentoMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescuentoMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescuentoMN.Properties.ReadOnly = True
        Me.txtDescuentoMN.Size = New System.Drawing.Size(84, 20)
        Me.txtDescuentoMN.TabIndex = 129
        Me.txtDescuentoMN.Tipo = Controles.TxtExpress.EnumTipo.Porcentual
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(13, 25)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl11.TabIndex = 126
        Me.LabelControl11.Text = "Sub Total"
        '
        'txtSubTotalMN
        '
        Me.txtSubTotalMN.EnterMoveNextControl = True
        Me.txtSubTotalMN.Location = New System.Drawing.Point(65, 23)
        Me.txtSubTotalMN.Mayusculas = False
        Me.txtSubTotalMN.Name = "txtSubTotalMN"
        Me.txtSubTotalMN.NroDecimales = 2
        Me.txtSubTotalMN.Obligatorio = False
        Me.txtSubTotalMN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtSubTotalMN.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubTotalMN.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSubTotalMN.Properties.ReadOnly = True
        Me.txtSubTotalMN.Size = New System.Drawing.Size(84, 20)
        Me.txtSubTotalMN.TabIndex = 127
        Me.txtSubTotalMN.Tipo = Controles.TxtExpress.EnumTipo.Porcentual
        '
        'txtOrdenCompra
        '
        Me.txtOrdenCompra.Location = New System.Drawing.Point(408, 9)
        Me.txtOrdenCompra.Name = "txtOrdenCompra"
        Me.txtOrdenCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtOrdenCompra.Size = New System.Drawing.Size(100, 20)
        Me.txtOrdenCompra.TabIndex = 132
        '
        'frmAddEntradas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 446)
        Me.Controls.Add(Me.txtOrdenCompra)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.dtpFechaFacVence)
        Me.Controls.Add(Me.dtpFechaFac)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.btnTipoMovi)
        Me.Controls.Add(Me.btnProveedor)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.txtCodTipoMovi)
        Me.Controls.Add(Me.txtNomMovi)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtNroGuia)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.txtNomProveedor)
        Me.Controls.Add(Me.txtCodProveedor)
        Me.Controls.Add(Me.txtNroEntrada)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddEntradas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddGuias"
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpuestoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuentoMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotalMN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroEntrada As Controles.TxtExpress
    Friend WithEvents txtCodProveedor As Controles.TxtExpress
    Friend WithEvents txtNomProveedor As Controles.TxtExpress
    Friend WithEvents txtNroGuia As Controles.TxtExpress
    Friend WithEvents txtNroFactura As Controles.TxtExpress
    Friend WithEvents txtObservacion As Controles.TxtExpress
    Friend WithEvents txtCodBodega As Controles.TxtExpress
    Friend WithEvents txtNomBodega As Controles.TxtExpress
    Friend WithEvents txtCodTipoMovi As Controles.TxtExpress
    Friend WithEvents txtNomMovi As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents btnProveedor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTipoMovi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnBodega As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toolAdicionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEliminarFila As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Editor As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dtpFechaFac As Controles.DtpMaestro
    Friend WithEvents dtpFechaFacVence As Controles.DtpMaestro
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTipoCambio As Controles.TxtExpress
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalMN As Controles.TxtExpress
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpuestoMN As Controles.TxtExpress
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentoMN As Controles.TxtExpress
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubTotalMN As Controles.TxtExpress
    Friend WithEvents txtOrdenCompra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn

End Class

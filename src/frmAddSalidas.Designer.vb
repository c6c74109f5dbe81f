<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSalidas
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroSalida = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.txtNroDocumento = New Controles.TxtExpress(Me.components)
        Me.txtLote = New Controles.TxtExpress(Me.components)
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.txtCodSolicitante = New Controles.TxtExpress(Me.components)
        Me.txtNomSolicitante = New Controles.TxtExpress(Me.components)
        Me.btnSolicitante = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodTipoMovi = New Controles.TxtExpress(Me.components)
        Me.txtNomMovi = New Controles.TxtExpress(Me.components)
        Me.btnTipoMovi = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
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
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtNroSalida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodSolicitante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomSolicitante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro. Salida"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(202, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Fecha"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Documento"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(202, 38)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Lote"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(380, 38)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "T. Cambio"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Solicitud"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 14
        Me.LabelControl6.Text = "Tipo Movimi."
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 116)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl7.TabIndex = 18
        Me.LabelControl7.Text = "Bodega"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 329)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl9.TabIndex = 25
        Me.LabelControl9.Text = "Observacion"
        '
        'txtNroSalida
        '
        Me.txtNroSalida.EnterMoveNextControl = True
        Me.txtNroSalida.Location = New System.Drawing.Point(88, 9)
        Me.txtNroSalida.Mayusculas = False
        Me.txtNroSalida.Name = "txtNroSalida"
        Me.txtNroSalida.NroDecimales = 0
        Me.txtNroSalida.Obligatorio = True
        Me.txtNroSalida.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroSalida.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSalida.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtNroSalida.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNroSalida.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroSalida.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSalida.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroSalida.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSalida.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroSalida.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSalida.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroSalida.Size = New System.Drawing.Size(108, 20)
        Me.txtNroSalida.TabIndex = 1
        Me.txtNroSalida.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(258, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(90, 21)
        Me.dtpFecha.TabIndex = 3
        '
        'txtNroDocumento
        '
        Me.txtNroDocumento.EnterMoveNextControl = True
        Me.txtNroDocumento.Location = New System.Drawing.Point(88, 35)
        Me.txtNroDocumento.Mayusculas = False
        Me.txtNroDocumento.Name = "txtNroDocumento"
        Me.txtNroDocumento.NroDecimales = 0
        Me.txtNroDocumento.Obligatorio = False
        Me.txtNroDocumento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroDocumento.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroDocumento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroDocumento.Size = New System.Drawing.Size(108, 20)
        Me.txtNroDocumento.TabIndex = 5
        Me.txtNroDocumento.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtLote
        '
        Me.txtLote.EnterMoveNextControl = True
        Me.txtLote.Location = New System.Drawing.Point(258, 35)
        Me.txtLote.Mayusculas = False
        Me.txtLote.Name = "txtLote"
        Me.txtLote.NroDecimales = 0
        Me.txtLote.Obligatorio = False
        Me.txtLote.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLote.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtLote.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtLote.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLote.Size = New System.Drawing.Size(108, 20)
        Me.txtLote.TabIndex = 7
        Me.txtLote.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtTipoCambio
        '
        Me.txtTipoCambio.EnterMoveNextControl = True
        Me.txtTipoCambio.Location = New System.Drawing.Point(440, 35)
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
        Me.txtTipoCambio.Size = New System.Drawing.Size(70, 20)
        Me.txtTipoCambio.TabIndex = 9
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.Decimales
        '
        'txtCodSolicitante
        '
        Me.txtCodSolicitante.EnterMoveNextControl = True
        Me.txtCodSolicitante.Location = New System.Drawing.Point(88, 61)
        Me.txtCodSolicitante.Mayusculas = False
        Me.txtCodSolicitante.Name = "txtCodSolicitante"
        Me.txtCodSolicitante.NroDecimales = 0
        Me.txtCodSolicitante.Obligatorio = False
        Me.txtCodSolicitante.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodSolicitante.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodSolicitante.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodSolicitante.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodSolicitante.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodSolicitante.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodSolicitante.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodSolicitante.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodSolicitante.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodSolicitante.Properties.ReadOnly = True
        Me.txtCodSolicitante.Size = New System.Drawing.Size(55, 20)
        Me.txtCodSolicitante.TabIndex = 11
        Me.txtCodSolicitante.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnSolicitante
        '
        Me.btnSolicitante.Location = New System.Drawing.Point(149, 63)
        Me.btnSolicitante.Name = "btnSolicitante"
        Me.btnSolicitante.Size = New System.Drawing.Size(21, 17)
        Me.btnSolicitante.TabIndex = 12
        Me.btnSolicitante.Text = "..."
        '
        'txtNomSolicitante
        '
        Me.txtNomSolicitante.EnterMoveNextControl = True
        Me.txtNomSolicitante.Location = New System.Drawing.Point(176, 61)
        Me.txtNomSolicitante.Mayusculas = False
        Me.txtNomSolicitante.Name = "txtNomSolicitante"
        Me.txtNomSolicitante.NroDecimales = 0
        Me.txtNomSolicitante.Obligatorio = False
        Me.txtNomSolicitante.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomSolicitante.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSolicitante.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomSolicitante.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSolicitante.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomSolicitante.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSolicitante.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomSolicitante.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomSolicitante.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomSolicitante.Properties.ReadOnly = True
        Me.txtNomSolicitante.Size = New System.Drawing.Size(300, 20)
        Me.txtNomSolicitante.TabIndex = 13
        Me.txtNomSolicitante.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodTipoMovi
        '
        Me.txtCodTipoMovi.EnterMoveNextControl = True
        Me.txtCodTipoMovi.Location = New System.Drawing.Point(88, 87)
        Me.txtCodTipoMovi.Mayusculas = False
        Me.txtCodTipoMovi.Name = "txtCodTipoMovi"
        Me.txtCodTipoMovi.NroDecimales = 0
        Me.txtCodTipoMovi.Obligatorio = True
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
        Me.txtCodTipoMovi.TabIndex = 15
        Me.txtCodTipoMovi.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnTipoMovi
        '
        Me.btnTipoMovi.Location = New System.Drawing.Point(149, 89)
        Me.btnTipoMovi.Name = "btnTipoMovi"
        Me.btnTipoMovi.Size = New System.Drawing.Size(21, 17)
        Me.btnTipoMovi.TabIndex = 16
        Me.btnTipoMovi.Text = "..."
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
        Me.txtNomMovi.Size = New System.Drawing.Size(300, 20)
        Me.txtNomMovi.TabIndex = 17
        Me.txtNomMovi.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtCodBodega
        '
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(88, 113)
        Me.txtCodBodega.Mayusculas = False
        Me.txtCodBodega.Name = "txtCodBodega"
        Me.txtCodBodega.NroDecimales = 0
        Me.txtCodBodega.Obligatorio = True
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
        Me.txtCodBodega.TabIndex = 19
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(149, 115)
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 20
        Me.btnBodega.Text = "..."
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
        Me.txtNomBodega.Size = New System.Drawing.Size(300, 20)
        Me.txtNomBodega.TabIndex = 21
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(12, 139)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Editor})
        Me.grd.Size = New System.Drawing.Size(650, 181)
        Me.grd.TabIndex = 22
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdicionar, Me.toolEliminarFila})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(139, 48)
        '
        'toolAdicionar
        '
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(138, 22)
        Me.toolAdicionar.Text = "Nueva Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(138, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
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
        Me.GridColumn1.Width = 120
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
        Me.GridColumn2.Width = 340
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.FieldName = "UNI_NOMBRE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 80
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Cantidad"
        Me.GridColumn4.FieldName = "SAL_CANTIDAD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 90
        '
        'txtObservacion
        '
        Me.txtObservacion.EnterMoveNextControl = True
        Me.txtObservacion.Location = New System.Drawing.Point(88, 326)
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
        Me.txtObservacion.Size = New System.Drawing.Size(400, 20)
        Me.txtObservacion.TabIndex = 23
        Me.txtObservacion.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'btnGuardar
        '
        Me.btnGuardar.Location = New System.Drawing.Point(506, 323)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 24
        Me.btnGuardar.Text = "Guardar"
        '
        'btnSalir
        '
        Me.btnSalir.Location = New System.Drawing.Point(587, 323)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 26
        Me.btnSalir.Text = "Salir"
        '
        'frmAddSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 364)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.btnTipoMovi)
        Me.Controls.Add(Me.txtNomMovi)
        Me.Controls.Add(Me.txtCodTipoMovi)
        Me.Controls.Add(Me.btnSolicitante)
        Me.Controls.Add(Me.txtNomSolicitante)
        Me.Controls.Add(Me.txtCodSolicitante)
        Me.Controls.Add(Me.txtTipoCambio)
        Me.Controls.Add(Me.txtLote)
        Me.Controls.Add(Me.txtNroDocumento)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.txtNroSalida)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSalidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Salidas"
        CType(Me.txtNroSalida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodSolicitante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomSolicitante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTipoMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroSalida As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents txtNroDocumento As Controles.TxtExpress
    Friend WithEvents txtLote As Controles.TxtExpress
    Friend WithEvents txtTipoCambio As Controles.TxtExpress
    Friend WithEvents txtCodSolicitante As Controles.TxtExpress
    Friend WithEvents txtNomSolicitante As Controles.TxtExpress
    Friend WithEvents btnSolicitante As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodTipoMovi As Controles.TxtExpress
    Friend WithEvents txtNomMovi As Controles.TxtExpress
    Friend WithEvents btnTipoMovi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodBodega As Controles.TxtExpress
    Friend WithEvents txtNomBodega As Controles.TxtExpress
    Friend WithEvents btnBodega As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toolAdicionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEliminarFila As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Editor As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtObservacion As Controles.TxtExpress
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
End Class

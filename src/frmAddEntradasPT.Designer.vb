<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEntradasPT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddEntradasPT))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroEntrada = New Controles.TxtExpress(Me.components)
        Me.txtNroGuia = New Controles.TxtExpress(Me.components)
        Me.txtNroFactura = New Controles.TxtExpress(Me.components)
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtCodTipoMovi = New Controles.TxtExpress(Me.components)
        Me.txtNomMovi = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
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
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.txtOrdenCompra = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(207, 38)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Nro. Guia"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 64)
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
        Me.LabelControl9.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "Orden Prod."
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
        Me.LabelControl12.Location = New System.Drawing.Point(14, 90)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "Bodega"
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
        'txtNroGuia
        '
        Me.txtNroGuia.EnterMoveNextControl = True
        Me.txtNroGuia.Location = New System.Drawing.Point(258, 35)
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
        Me.txtNroGuia.TabIndex = 22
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
        Me.txtNroFactura.TabIndex = 23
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
        Me.txtCodBodega.Location = New System.Drawing.Point(88, 87)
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
        Me.txtCodBodega.TabIndex = 26
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomBodega
        '
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(153, 87)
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
        Me.txtCodTipoMovi.Location = New System.Drawing.Point(88, 61)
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
        Me.txtCodTipoMovi.TabIndex = 32
        Me.txtCodTipoMovi.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomMovi
        '
        Me.txtNomMovi.EnterMoveNextControl = True
        Me.txtNomMovi.Location = New System.Drawing.Point(153, 61)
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
        'btnTipoMovi
        '
        Me.btnTipoMovi.Location = New System.Drawing.Point(126, 64)
        Me.btnTipoMovi.LookAndFeel.SkinName = "iMaginary"
        Me.btnTipoMovi.Name = "btnTipoMovi"
        Me.btnTipoMovi.Size = New System.Drawing.Size(21, 17)
        Me.btnTipoMovi.TabIndex = 102
        Me.btnTipoMovi.Text = "..."
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(12, 113)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Editor})
        Me.grd.Size = New System.Drawing.Size(796, 207)
        Me.grd.TabIndex = 103
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAdicionar, Me.toolEliminarFila})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 48)
        '
        'toolAdicionar
        '
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(146, 22)
        Me.toolAdicionar.Text = "Adicionar Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(146, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.ColumnEdit = Me.Editor
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 101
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
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 744
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 179
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Cantidad"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 150
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'btnBodega
        '
        Me.btnBodega.Location = New System.Drawing.Point(127, 90)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 104
        Me.btnBodega.Text = "..."
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtTipoCambio)
        Me.GroupControl1.Location = New System.Drawing.Point(654, 8)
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
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.Numerico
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
        Me.btnGuardar.TabIndex = 106
        Me.btnGuardar.Text = "Guardar"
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
        'txtOrdenCompra
        '
        Me.txtOrdenCompra.Location = New System.Drawing.Point(408, 9)
        Me.txtOrdenCompra.Name = "txtOrdenCompra"
        Me.txtOrdenCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtOrdenCompra.Size = New System.Drawing.Size(100, 20)
        Me.txtOrdenCompra.TabIndex = 132
        '
        'frmAddEntradasPT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 446)
        Me.Controls.Add(Me.txtOrdenCompra)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.btnTipoMovi)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.txtNomMovi)
        Me.Controls.Add(Me.txtCodTipoMovi)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtNroGuia)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.txtNroEntrada)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddEntradasPT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddGuias"
        CType(Me.txtNroEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroEntrada As Controles.TxtExpress
    Friend WithEvents txtNroGuia As Controles.TxtExpress
    Friend WithEvents txtNroFactura As Controles.TxtExpress
    Friend WithEvents txtObservacion As Controles.TxtExpress
    Friend WithEvents txtCodBodega As Controles.TxtExpress
    Friend WithEvents txtNomBodega As Controles.TxtExpress
    Friend WithEvents txtCodTipoMovi As Controles.TxtExpress
    Friend WithEvents txtNomMovi As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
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
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTipoCambio As Controles.TxtExpress
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtOrdenCompra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn

End Class

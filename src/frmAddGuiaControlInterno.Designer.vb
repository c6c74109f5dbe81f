<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddGuiaControlInterno
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddGuiaControlInterno))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtTipoCambio = New Controles.TxtExpress(Me.components)
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.edito = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.txtRucEmpresa = New Controles.TxtExpress(Me.components)
        Me.txtNroPlaca = New Controles.TxtExpress(Me.components)
        Me.txtEmpresaTransporte = New Controles.TxtExpress(Me.components)
        Me.btnBodega = New DevExpress.XtraEditors.SimpleButton
        Me.btnDireDespacho = New DevExpress.XtraEditors.SimpleButton
        Me.bntTransportista = New DevExpress.XtraEditors.SimpleButton
        Me.btnCliente = New DevExpress.XtraEditors.SimpleButton
        Me.dtpFechaTraslado = New Controles.DtpMaestro(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.txtNomDireDespacho = New Controles.TxtExpress(Me.components)
        Me.txtCodDireDespacho = New Controles.TxtExpress(Me.components)
        Me.txtOrdenProduccion = New Controles.TxtExpress(Me.components)
        Me.txtNomBodega = New Controles.TxtExpress(Me.components)
        Me.txtCodBodega = New Controles.TxtExpress(Me.components)
        Me.txtHoraAtencion = New Controles.TxtExpress(Me.components)
        Me.txtObservacion = New Controles.TxtExpress(Me.components)
        Me.txtNroFactura = New Controles.TxtExpress(Me.components)
        Me.txtDireOficina = New Controles.TxtExpress(Me.components)
        Me.txtNomTransportista = New Controles.TxtExpress(Me.components)
        Me.txtCodTransportista = New Controles.TxtExpress(Me.components)
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.txtOrdenCompra = New Controles.TxtExpress(Me.components)
        Me.txtNroGuia = New Controles.TxtExpress(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtRucEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroPlaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmpresaTransporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomDireDespacho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodDireDespacho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.txtTipoCambio)
        Me.GroupControl2.Location = New System.Drawing.Point(611, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(197, 51)
        Me.GroupControl2.TabIndex = 148
        Me.GroupControl2.Text = "Otros Datos"
        Me.LabelControl17.Location = New System.Drawing.Point(23, 30)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl17.TabIndex = 32
        Me.LabelControl17.Text = "T.C"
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
        Me.txtTipoCambio.Tipo = Controles.TxtExpress.EnumTipo.Decimal
        Me.grd.Location = New System.Drawing.Point(12, 165)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.edito})
        Me.grd.Size = New System.Drawing.Size(796, 190)
        Me.grd.TabIndex = 147
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.ColumnEdit = Me.edito
        Me.GridColumn1.FieldName = "INV_CODIGO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 79
        Me.edito.AutoHeight = False
        Me.edito.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edito.Name = "edito"
        Me.GridColumn2.Caption = "Cantidad"
        Me.GridColumn2.FieldName = "DET_CANTIDAD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 79
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.FieldName = "UNI_NOMBRE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 48
        Me.GridColumn4.Caption = "Descripcion"
        Me.GridColumn4.FieldName = "INV_NOMBRE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 384
        Me.GridColumn5.Caption = "Serie"
        Me.GridColumn5.FieldName = "TIPO_PRODUCTO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 16
        Me.GridColumn5.Width = 128
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(733, 391)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 146
        Me.btnSalir.Text = "Salir"
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(652, 391)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 145
        Me.btnGuardar.Text = "Guardar"
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.txtRucEmpresa)
        Me.GroupControl1.Controls.Add(Me.txtNroPlaca)
        Me.GroupControl1.Controls.Add(Me.txtEmpresaTransporte)
        Me.GroupControl1.Location = New System.Drawing.Point(611, 60)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(197, 99)
        Me.GroupControl1.TabIndex = 144
        Me.GroupControl1.Text = "Datos del Transporte"
        Me.LabelControl14.Location = New System.Drawing.Point(5, 26)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Ruc"
        Me.LabelControl15.Location = New System.Drawing.Point(5, 52)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "Placa"
        Me.LabelControl16.Location = New System.Drawing.Point(5, 78)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl16.TabIndex = 15
        Me.LabelControl16.Text = "Empresa"
        Me.txtRucEmpresa.EnterMoveNextControl = True
        Me.txtRucEmpresa.Location = New System.Drawing.Point(52, 23)
        Me.txtRucEmpresa.Mayusculas = False
        Me.txtRucEmpresa.Name = "txtRucEmpresa"
        Me.txtRucEmpresa.NroDecimales = 0
        Me.txtRucEmpresa.Obligatorio = False
        Me.txtRucEmpresa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRucEmpresa.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtRucEmpresa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRucEmpresa.Properties.ReadOnly = True
        Me.txtRucEmpresa.Size = New System.Drawing.Size(92, 20)
        Me.txtRucEmpresa.TabIndex = 29
        Me.txtRucEmpresa.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNroPlaca.EnterMoveNextControl = True
        Me.txtNroPlaca.Location = New System.Drawing.Point(52, 49)
        Me.txtNroPlaca.Mayusculas = False
        Me.txtNroPlaca.Name = "txtNroPlaca"
        Me.txtNroPlaca.NroDecimales = 0
        Me.txtNroPlaca.Obligatorio = False
        Me.txtNroPlaca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroPlaca.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroPlaca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroPlaca.Properties.ReadOnly = True
        Me.txtNroPlaca.Size = New System.Drawing.Size(140, 20)
        Me.txtNroPlaca.TabIndex = 30
        Me.txtNroPlaca.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtEmpresaTransporte.EnterMoveNextControl = True
        Me.txtEmpresaTransporte.Location = New System.Drawing.Point(52, 75)
        Me.txtEmpresaTransporte.Mayusculas = False
        Me.txtEmpresaTransporte.Name = "txtEmpresaTransporte"
        Me.txtEmpresaTransporte.NroDecimales = 0
        Me.txtEmpresaTransporte.Obligatorio = False
        Me.txtEmpresaTransporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtEmpresaTransporte.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtEmpresaTransporte.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmpresaTransporte.Properties.ReadOnly = True
        Me.txtEmpresaTransporte.Size = New System.Drawing.Size(140, 20)
        Me.txtEmpresaTransporte.TabIndex = 31
        Me.txtEmpresaTransporte.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.btnBodega.Location = New System.Drawing.Point(493, 142)
        Me.btnBodega.LookAndFeel.SkinName = "iMaginary"
        Me.btnBodega.Name = "btnBodega"
        Me.btnBodega.Size = New System.Drawing.Size(21, 17)
        Me.btnBodega.TabIndex = 143
        Me.btnBodega.Text = "..."
        Me.btnDireDespacho.Location = New System.Drawing.Point(126, 116)
        Me.btnDireDespacho.LookAndFeel.SkinName = "iMaginary"
        Me.btnDireDespacho.Name = "btnDireDespacho"
        Me.btnDireDespacho.Size = New System.Drawing.Size(21, 17)
        Me.btnDireDespacho.TabIndex = 142
        Me.btnDireDespacho.Text = "..."
        Me.bntTransportista.Location = New System.Drawing.Point(126, 142)
        Me.bntTransportista.LookAndFeel.SkinName = "iMaginary"
        Me.bntTransportista.Name = "bntTransportista"
        Me.bntTransportista.Size = New System.Drawing.Size(21, 17)
        Me.bntTransportista.TabIndex = 141
        Me.bntTransportista.Text = "..."
        Me.btnCliente.Location = New System.Drawing.Point(202, 64)
        Me.btnCliente.LookAndFeel.SkinName = "iMaginary"
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(21, 17)
        Me.btnCliente.TabIndex = 140
        Me.btnCliente.Text = "..."
        Me.dtpFechaTraslado.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechaTraslado.Location = New System.Drawing.Point(519, 8)
        Me.dtpFechaTraslado.Name = "dtpFechaTraslado"
        Me.dtpFechaTraslado.Size = New System.Drawing.Size(79, 21)
        Me.dtpFechaTraslado.TabIndex = 139
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Location = New System.Drawing.Point(247, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 138
        Me.txtNomDireDespacho.EnterMoveNextControl = True
        Me.txtNomDireDespacho.Location = New System.Drawing.Point(153, 113)
        Me.txtNomDireDespacho.Mayusculas = False
        Me.txtNomDireDespacho.Name = "txtNomDireDespacho"
        Me.txtNomDireDespacho.NroDecimales = 0
        Me.txtNomDireDespacho.Obligatorio = False
        Me.txtNomDireDespacho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomDireDespacho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDireDespacho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomDireDespacho.Properties.ReadOnly = True
        Me.txtNomDireDespacho.Size = New System.Drawing.Size(216, 20)
        Me.txtNomDireDespacho.TabIndex = 137
        Me.txtNomDireDespacho.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtCodDireDespacho.EnterMoveNextControl = True
        Me.txtCodDireDespacho.Location = New System.Drawing.Point(88, 113)
        Me.txtCodDireDespacho.Mayusculas = False
        Me.txtCodDireDespacho.Name = "txtCodDireDespacho"
        Me.txtCodDireDespacho.NroDecimales = 0
        Me.txtCodDireDespacho.Obligatorio = False
        Me.txtCodDireDespacho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodDireDespacho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDireDespacho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodDireDespacho.Properties.ReadOnly = True
        Me.txtCodDireDespacho.Size = New System.Drawing.Size(32, 20)
        Me.txtCodDireDespacho.TabIndex = 136
        Me.txtCodDireDespacho.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtOrdenProduccion.EnterMoveNextControl = True
        Me.txtOrdenProduccion.Location = New System.Drawing.Point(519, 35)
        Me.txtOrdenProduccion.Mayusculas = False
        Me.txtOrdenProduccion.Name = "txtOrdenProduccion"
        Me.txtOrdenProduccion.NroDecimales = 0
        Me.txtOrdenProduccion.Obligatorio = False
        Me.txtOrdenProduccion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOrdenProduccion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenProduccion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtOrdenProduccion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenProduccion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtOrdenProduccion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenProduccion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtOrdenProduccion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenProduccion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdenProduccion.Size = New System.Drawing.Size(79, 20)
        Me.txtOrdenProduccion.TabIndex = 135
        Me.txtOrdenProduccion.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNomBodega.EnterMoveNextControl = True
        Me.txtNomBodega.Location = New System.Drawing.Point(519, 139)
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
        Me.txtNomBodega.Size = New System.Drawing.Size(79, 20)
        Me.txtNomBodega.TabIndex = 134
        Me.txtNomBodega.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtCodBodega.EnterMoveNextControl = True
        Me.txtCodBodega.Location = New System.Drawing.Point(455, 139)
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
        Me.txtCodBodega.TabIndex = 133
        Me.txtCodBodega.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtHoraAtencion.EnterMoveNextControl = True
        Me.txtHoraAtencion.Location = New System.Drawing.Point(455, 113)
        Me.txtHoraAtencion.Mayusculas = False
        Me.txtHoraAtencion.Name = "txtHoraAtencion"
        Me.txtHoraAtencion.NroDecimales = 0
        Me.txtHoraAtencion.Obligatorio = False
        Me.txtHoraAtencion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtHoraAtencion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtHoraAtencion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHoraAtencion.Properties.ReadOnly = True
        Me.txtHoraAtencion.Size = New System.Drawing.Size(143, 20)
        Me.txtHoraAtencion.TabIndex = 132
        Me.txtHoraAtencion.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtObservacion.EnterMoveNextControl = True
        Me.txtObservacion.Location = New System.Drawing.Point(70, 361)
        Me.txtObservacion.Mayusculas = True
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
        Me.txtObservacion.TabIndex = 131
        Me.txtObservacion.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNroFactura.EnterMoveNextControl = True
        Me.txtNroFactura.Location = New System.Drawing.Point(247, 35)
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
        Me.txtNroFactura.TabIndex = 130
        Me.txtNroFactura.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtDireOficina.EnterMoveNextControl = True
        Me.txtDireOficina.Location = New System.Drawing.Point(88, 87)
        Me.txtDireOficina.Mayusculas = False
        Me.txtDireOficina.Name = "txtDireOficina"
        Me.txtDireOficina.NroDecimales = 0
        Me.txtDireOficina.Obligatorio = False
        Me.txtDireOficina.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDireOficina.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireOficina.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireOficina.Properties.ReadOnly = True
        Me.txtDireOficina.Size = New System.Drawing.Size(510, 20)
        Me.txtDireOficina.TabIndex = 129
        Me.txtDireOficina.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNomTransportista.EnterMoveNextControl = True
        Me.txtNomTransportista.Location = New System.Drawing.Point(153, 139)
        Me.txtNomTransportista.Mayusculas = False
        Me.txtNomTransportista.Name = "txtNomTransportista"
        Me.txtNomTransportista.NroDecimales = 0
        Me.txtNomTransportista.Obligatorio = False
        Me.txtNomTransportista.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomTransportista.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomTransportista.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomTransportista.Properties.ReadOnly = True
        Me.txtNomTransportista.Size = New System.Drawing.Size(216, 20)
        Me.txtNomTransportista.TabIndex = 128
        Me.txtNomTransportista.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtCodTransportista.EnterMoveNextControl = True
        Me.txtCodTransportista.Location = New System.Drawing.Point(88, 139)
        Me.txtCodTransportista.Mayusculas = False
        Me.txtCodTransportista.Name = "txtCodTransportista"
        Me.txtCodTransportista.NroDecimales = 0
        Me.txtCodTransportista.Obligatorio = False
        Me.txtCodTransportista.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodTransportista.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodTransportista.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodTransportista.Properties.ReadOnly = True
        Me.txtCodTransportista.Size = New System.Drawing.Size(32, 20)
        Me.txtCodTransportista.TabIndex = 127
        Me.txtCodTransportista.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(229, 61)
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
        Me.txtNomCliente.Size = New System.Drawing.Size(369, 20)
        Me.txtNomCliente.TabIndex = 126
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(88, 61)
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
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 20)
        Me.txtCodCliente.TabIndex = 125
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtOrdenCompra.EnterMoveNextControl = True
        Me.txtOrdenCompra.Location = New System.Drawing.Point(88, 35)
        Me.txtOrdenCompra.Mayusculas = False
        Me.txtOrdenCompra.Name = "txtOrdenCompra"
        Me.txtOrdenCompra.NroDecimales = 0
        Me.txtOrdenCompra.Obligatorio = False
        Me.txtOrdenCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtOrdenCompra.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOrdenCompra.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdenCompra.Size = New System.Drawing.Size(108, 20)
        Me.txtOrdenCompra.TabIndex = 124
        Me.txtOrdenCompra.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.txtNroGuia.EnterMoveNextControl = True
        Me.txtNroGuia.Location = New System.Drawing.Point(88, 9)
        Me.txtNroGuia.Mayusculas = False
        Me.txtNroGuia.Name = "txtNroGuia"
        Me.txtNroGuia.NroDecimales = 0
        Me.txtNroGuia.Obligatorio = True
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
        Me.txtNroGuia.TabIndex = 123
        Me.txtNroGuia.Tipo = Controles.TxtExpress.EnumTipo.Normal
        Me.LabelControl13.Location = New System.Drawing.Point(422, 38)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl13.TabIndex = 122
        Me.LabelControl13.Text = "Orden Produccion"
        Me.LabelControl12.Location = New System.Drawing.Point(380, 142)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 121
        Me.LabelControl12.Text = "Bodega"
        Me.LabelControl11.Location = New System.Drawing.Point(381, 116)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl11.TabIndex = 120
        Me.LabelControl11.Text = "Hora Atencion"
        Me.LabelControl10.Location = New System.Drawing.Point(9, 364)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl10.TabIndex = 119
        Me.LabelControl10.Text = "Obervacion"
        Me.LabelControl9.Location = New System.Drawing.Point(202, 38)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 118
        Me.LabelControl9.Text = "Factura"
        Me.LabelControl8.Location = New System.Drawing.Point(422, 12)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl8.TabIndex = 117
        Me.LabelControl8.Text = "Fecha Traslado"
        Me.LabelControl7.Location = New System.Drawing.Point(202, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 116
        Me.LabelControl7.Text = "Fecha"
        Me.LabelControl6.Location = New System.Drawing.Point(12, 116)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl6.TabIndex = 115
        Me.LabelControl6.Text = "Direc.Despacho"
        Me.LabelControl5.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 114
        Me.LabelControl5.Text = "Direc. Oficina"
        Me.LabelControl4.Location = New System.Drawing.Point(12, 142)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl4.TabIndex = 113
        Me.LabelControl4.Text = "Transportista"
        Me.LabelControl3.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 112
        Me.LabelControl3.Text = "Cliente"
        Me.LabelControl2.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 111
        Me.LabelControl2.Text = "Orden Compra"
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 110
        Me.LabelControl1.Text = "Nro. Guia"
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        Me.GridColumn6.Caption = "26"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 38
        Me.GridColumn7.Caption = "27"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 38
        Me.GridColumn8.Caption = "28"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 38
        Me.GridColumn9.Caption = "29"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 7
        Me.GridColumn9.Width = 38
        Me.GridColumn10.Caption = "30"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 8
        Me.GridColumn10.Width = 38
        Me.GridColumn11.Caption = "31"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 9
        Me.GridColumn11.Width = 38
        Me.GridColumn12.Caption = "32"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 10
        Me.GridColumn12.Width = 38
        Me.GridColumn13.Caption = "33"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        Me.GridColumn13.Width = 38
        Me.GridColumn14.Caption = "34"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 12
        Me.GridColumn14.Width = 38
        Me.GridColumn15.Caption = "36"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 13
        Me.GridColumn15.Width = 38
        Me.GridColumn16.Caption = "38"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 14
        Me.GridColumn16.Width = 38
        Me.GridColumn17.Caption = "40"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 15
        Me.GridColumn17.Width = 38
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 430)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnBodega)
        Me.Controls.Add(Me.btnDireDespacho)
        Me.Controls.Add(Me.bntTransportista)
        Me.Controls.Add(Me.btnCliente)
        Me.Controls.Add(Me.dtpFechaTraslado)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.txtNomDireDespacho)
        Me.Controls.Add(Me.txtCodDireDespacho)
        Me.Controls.Add(Me.txtOrdenProduccion)
        Me.Controls.Add(Me.txtNomBodega)
        Me.Controls.Add(Me.txtCodBodega)
        Me.Controls.Add(Me.txtHoraAtencion)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.txtNroFactura)
        Me.Controls.Add(Me.txtDireOficina)
        Me.Controls.Add(Me.txtNomTransportista)
        Me.Controls.Add(Me.txtCodTransportista)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.txtOrdenCompra)
        Me.Controls.Add(Me.txtNroGuia)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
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
        Me.Name = "frmAddGuiaControlInterno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddGuiaControlInterno"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTipoCambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtRucEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroPlaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmpresaTransporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomDireDespacho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodDireDespacho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBodega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireOficina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroGuia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTipoCambio As Controles.TxtExpress
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents edito As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRucEmpresa As Controles.TxtExpress
    Friend WithEvents txtNroPlaca As Controles.TxtExpress
    Friend WithEvents txtEmpresaTransporte As Controles.TxtExpress
    Friend WithEvents btnBodega As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDireDespacho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bntTransportista As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFechaTraslado As Controles.DtpMaestro
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents txtNomDireDespacho As Controles.TxtExpress
    Friend WithEvents txtCodDireDespacho As Controles.TxtExpress
    Friend WithEvents txtOrdenProduccion As Controles.TxtExpress
    Friend WithEvents txtNomBodega As Controles.TxtExpress
    Friend WithEvents txtCodBodega As Controles.TxtExpress
    Friend WithEvents txtHoraAtencion As Controles.TxtExpress
    Friend WithEvents txtObservacion As Controles.TxtExpress
    Friend WithEvents txtNroFactura As Controles.TxtExpress
    Friend WithEvents txtDireOficina As Controles.TxtExpress
    Friend WithEvents txtNomTransportista As Controles.TxtExpress
    Friend WithEvents txtCodTransportista As Controles.TxtExpress
    Friend WithEvents txtNomCliente As Controles.TxtExpress
    Friend WithEvents txtCodCliente As Controles.TxtExpress
    Friend WithEvents txtOrdenCompra As Controles.TxtExpress
    Friend WithEvents txtNroGuia As Controles.TxtExpress
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
End Class

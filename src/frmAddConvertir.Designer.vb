<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddConvertir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddConvertir))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.txtMalas = New Controles.TxtExpress(Me.components)
        Me.txtCantidadOT = New Controles.TxtExpress(Me.components)
        Me.txtCorteOT = New Controles.TxtExpress(Me.components)
        Me.txtNombreOT = New Controles.TxtExpress(Me.components)
        Me.txtCodProductoOT = New Controles.TxtExpress(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodOT = New DevExpress.XtraEditors.ButtonEdit
        Me.txtCodProducto = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtGramaje = New Controles.TxtExpress(Me.components)
        Me.txtAncho = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtPesoOT = New Controles.TxtExpress(Me.components)
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtMalas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidadOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorteOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodProductoOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGramaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAncho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPesoOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro."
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
        Me.txtCodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigo.TabIndex = 73
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(182, 35)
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
        Me.txtNombre.Size = New System.Drawing.Size(387, 20)
        Me.txtNombre.TabIndex = 74
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(618, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(583, 14)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Fecha"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(622, 377)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 77
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(541, 377)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 76
        Me.btnGuardar.Text = "Guardar"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl7.TabIndex = 107
        Me.LabelControl7.Text = "Codigo"
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(12, 103)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(351, 268)
        Me.grd.TabIndex = 108
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Importacion"
        Me.GridColumn1.FieldName = "INV_CODIMPORTA"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 285
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Codigo"
        Me.GridColumn2.FieldName = "INV_CODINTERNO"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 220
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Peso"
        Me.GridColumn3.FieldName = "TRA_PESO"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 220
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Consumo"
        Me.GridColumn4.FieldName = "TRA_CONSUMIDO"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 220
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Saldo"
        Me.GridColumn5.FieldName = "TRA_SALDO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 229
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtPesoOT)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtMalas)
        Me.GroupControl1.Controls.Add(Me.txtCantidadOT)
        Me.GroupControl1.Controls.Add(Me.txtCorteOT)
        Me.GroupControl1.Controls.Add(Me.txtNombreOT)
        Me.GroupControl1.Controls.Add(Me.txtCodProductoOT)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.txtCodOT)
        Me.GroupControl1.Location = New System.Drawing.Point(369, 103)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(328, 268)
        Me.GroupControl1.TabIndex = 109
        Me.GroupControl1.Text = "Material Requerido"
        '
        'txtMalas
        '
        Me.txtMalas.EnterMoveNextControl = True
        Me.txtMalas.Location = New System.Drawing.Point(75, 193)
        Me.txtMalas.Mayusculas = False
        Me.txtMalas.Name = "txtMalas"
        Me.txtMalas.NroDecimales = 0
        Me.txtMalas.Obligatorio = True
        Me.txtMalas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMalas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMalas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtMalas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtMalas.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMalas.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMalas.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtMalas.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMalas.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMalas.Size = New System.Drawing.Size(108, 20)
        Me.txtMalas.TabIndex = 122
        Me.txtMalas.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCantidadOT
        '
        Me.txtCantidadOT.EnterMoveNextControl = True
        Me.txtCantidadOT.Location = New System.Drawing.Point(75, 167)
        Me.txtCantidadOT.Mayusculas = False
        Me.txtCantidadOT.Name = "txtCantidadOT"
        Me.txtCantidadOT.NroDecimales = 0
        Me.txtCantidadOT.Obligatorio = True
        Me.txtCantidadOT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadOT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCantidadOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtCantidadOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCantidadOT.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidadOT.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCantidadOT.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidadOT.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCantidadOT.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidadOT.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCantidadOT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadOT.Size = New System.Drawing.Size(108, 20)
        Me.txtCantidadOT.TabIndex = 121
        Me.txtCantidadOT.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCorteOT
        '
        Me.txtCorteOT.EnterMoveNextControl = True
        Me.txtCorteOT.Location = New System.Drawing.Point(75, 141)
        Me.txtCorteOT.Mayusculas = False
        Me.txtCorteOT.Name = "txtCorteOT"
        Me.txtCorteOT.NroDecimales = 0
        Me.txtCorteOT.Obligatorio = True
        Me.txtCorteOT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCorteOT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCorteOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtCorteOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCorteOT.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCorteOT.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCorteOT.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCorteOT.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCorteOT.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCorteOT.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCorteOT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCorteOT.Size = New System.Drawing.Size(108, 20)
        Me.txtCorteOT.TabIndex = 120
        Me.txtCorteOT.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtNombreOT
        '
        Me.txtNombreOT.EnterMoveNextControl = True
        Me.txtNombreOT.Location = New System.Drawing.Point(75, 77)
        Me.txtNombreOT.Mayusculas = False
        Me.txtNombreOT.Name = "txtNombreOT"
        Me.txtNombreOT.NroDecimales = 0
        Me.txtNombreOT.Obligatorio = True
        Me.txtNombreOT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNombreOT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtNombreOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNombreOT.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNombreOT.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreOT.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNombreOT.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreOT.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNombreOT.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNombreOT.Properties.AutoHeight = False
        Me.txtNombreOT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreOT.Properties.ReadOnly = True
        Me.txtNombreOT.Size = New System.Drawing.Size(248, 58)
        Me.txtNombreOT.TabIndex = 119
        Me.txtNombreOT.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtCodProductoOT
        '
        Me.txtCodProductoOT.EnterMoveNextControl = True
        Me.txtCodProductoOT.Location = New System.Drawing.Point(75, 49)
        Me.txtCodProductoOT.Mayusculas = False
        Me.txtCodProductoOT.Name = "txtCodProductoOT"
        Me.txtCodProductoOT.NroDecimales = 0
        Me.txtCodProductoOT.Obligatorio = True
        Me.txtCodProductoOT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodProductoOT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProductoOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtCodProductoOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCodProductoOT.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodProductoOT.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProductoOT.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodProductoOT.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProductoOT.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodProductoOT.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodProductoOT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodProductoOT.Properties.ReadOnly = True
        Me.txtCodProductoOT.Size = New System.Drawing.Size(100, 20)
        Me.txtCodProductoOT.TabIndex = 118
        Me.txtCodProductoOT.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(5, 196)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl13.TabIndex = 117
        Me.LabelControl13.Text = "Malas"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(5, 170)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl12.TabIndex = 116
        Me.LabelControl12.Text = "Cantidad"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(5, 144)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl11.TabIndex = 115
        Me.LabelControl11.Text = "Corte"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(5, 52)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl10.TabIndex = 114
        Me.LabelControl10.Text = "Codigo"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(5, 80)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl9.TabIndex = 113
        Me.LabelControl9.Text = "Descripcion"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(5, 26)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl8.TabIndex = 112
        Me.LabelControl8.Text = "OT"
        '
        'txtCodOT
        '
        Me.txtCodOT.Location = New System.Drawing.Point(75, 23)
        Me.txtCodOT.Name = "txtCodOT"
        Me.txtCodOT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodOT.Size = New System.Drawing.Size(100, 20)
        Me.txtCodOT.TabIndex = 111
        '
        'txtCodProducto
        '
        Me.txtCodProducto.Location = New System.Drawing.Point(76, 35)
        Me.txtCodProducto.Name = "txtCodProducto"
        Me.txtCodProducto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodProducto.Size = New System.Drawing.Size(100, 20)
        Me.txtCodProducto.TabIndex = 110
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl2.TabIndex = 111
        Me.LabelControl2.Text = "Gramaje"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(182, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl4.TabIndex = 112
        Me.LabelControl4.Text = "Ancho"
        '
        'txtGramaje
        '
        Me.txtGramaje.EnterMoveNextControl = True
        Me.txtGramaje.Location = New System.Drawing.Point(76, 61)
        Me.txtGramaje.Mayusculas = True
        Me.txtGramaje.Name = "txtGramaje"
        Me.txtGramaje.NroDecimales = 0
        Me.txtGramaje.Obligatorio = True
        Me.txtGramaje.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGramaje.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtGramaje.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGramaje.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGramaje.Properties.ReadOnly = True
        Me.txtGramaje.Size = New System.Drawing.Size(100, 20)
        Me.txtGramaje.TabIndex = 113
        Me.txtGramaje.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'txtAncho
        '
        Me.txtAncho.EnterMoveNextControl = True
        Me.txtAncho.Location = New System.Drawing.Point(218, 61)
        Me.txtAncho.Mayusculas = True
        Me.txtAncho.Name = "txtAncho"
        Me.txtAncho.NroDecimales = 0
        Me.txtAncho.Obligatorio = True
        Me.txtAncho.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAncho.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtAncho.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtAncho.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAncho.Properties.ReadOnly = True
        Me.txtAncho.Size = New System.Drawing.Size(82, 20)
        Me.txtAncho.TabIndex = 114
        Me.txtAncho.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 222)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl5.TabIndex = 123
        Me.LabelControl5.Text = "Peso"
        '
        'txtPesoOT
        '
        Me.txtPesoOT.EnterMoveNextControl = True
        Me.txtPesoOT.Location = New System.Drawing.Point(75, 219)
        Me.txtPesoOT.Mayusculas = False
        Me.txtPesoOT.Name = "txtPesoOT"
        Me.txtPesoOT.NroDecimales = 0
        Me.txtPesoOT.Obligatorio = True
        Me.txtPesoOT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPesoOT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPesoOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtPesoOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPesoOT.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPesoOT.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPesoOT.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPesoOT.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPesoOT.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtPesoOT.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPesoOT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPesoOT.Properties.ReadOnly = True
        Me.txtPesoOT.Size = New System.Drawing.Size(108, 20)
        Me.txtPesoOT.TabIndex = 124
        Me.txtPesoOT.Tipo = Controles.TxtExpress.EnumTipo.Alfanumerico
        '
        'frmAddConvertir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 415)
        Me.Controls.Add(Me.txtAncho)
        Me.Controls.Add(Me.txtGramaje)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtCodProducto)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmAddConvertir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddProducto"
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtMalas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidadOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorteOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodProductoOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGramaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAncho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPesoOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodOT As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtCodProducto As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtMalas As Controles.TxtExpress
    Friend WithEvents txtCantidadOT As Controles.TxtExpress
    Friend WithEvents txtCorteOT As Controles.TxtExpress
    Friend WithEvents txtNombreOT As Controles.TxtExpress
    Friend WithEvents txtCodProductoOT As Controles.TxtExpress
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGramaje As Controles.TxtExpress
    Friend WithEvents txtAncho As Controles.TxtExpress
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPesoOT As Controles.TxtExpress
End Class

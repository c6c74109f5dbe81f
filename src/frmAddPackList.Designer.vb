<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddPackList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddPackList))
        Me.txtNroLote = New DevExpress.XtraEditors.ButtonEdit
        Me.TxtCantidad = New Controles.TxtExpress(Me.components)
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomCliente = New Controles.TxtExpress(Me.components)
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.txtNroPackingList = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.btnAdicionar = New DevExpress.XtraEditors.SimpleButton
        Me.lueProducto = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtCantidadPaquetes = New Controles.TxtExpress(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtTotal = New Controles.TxtExpress(Me.components)
        CType(Me.txtNroLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroPackingList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidadPaquetes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNroLote
        '
        Me.txtNroLote.Location = New System.Drawing.Point(113, 38)
        Me.txtNroLote.Name = "txtNroLote"
        Me.txtNroLote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNroLote.Size = New System.Drawing.Size(100, 20)
        Me.txtNroLote.TabIndex = 0
        '
        'TxtCantidad
        '
        Me.TxtCantidad.EditValue = ""
        Me.TxtCantidad.EnterMoveNextControl = True
        Me.TxtCantidad.Location = New System.Drawing.Point(268, 116)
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
        Me.TxtCantidad.Properties.ReadOnly = True
        Me.TxtCantidad.Size = New System.Drawing.Size(100, 20)
        Me.TxtCantidad.TabIndex = 2
        Me.TxtCantidad.Tipo = Controles.TxtExpress.EnumTipo.Entero
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(12, 166)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(544, 227)
        Me.grd.TabIndex = 3
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Nro. Lote"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(219, 119)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Cantidad"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 145)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Total"
        '
        'txtNomCliente
        '
        Me.txtNomCliente.EditValue = ""
        Me.txtNomCliente.EnterMoveNextControl = True
        Me.txtNomCliente.Location = New System.Drawing.Point(219, 64)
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
        Me.txtNomCliente.TabIndex = 9
        Me.txtNomCliente.Tipo = Controles.TxtExpress.EnumTipo.AlfaNumerico
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(481, 399)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 79
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(400, 399)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 78
        Me.btnGuardar.Text = "Guardar"
        '
        'txtNroPackingList
        '
        Me.txtNroPackingList.EnterMoveNextControl = True
        Me.txtNroPackingList.Location = New System.Drawing.Point(113, 12)
        Me.txtNroPackingList.Mayusculas = False
        Me.txtNroPackingList.Name = "txtNroPackingList"
        Me.txtNroPackingList.NroDecimales = 0
        Me.txtNroPackingList.Obligatorio = False
        Me.txtNroPackingList.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroPackingList.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroPackingList.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroPackingList.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroPackingList.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroPackingList.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroPackingList.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroPackingList.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNroPackingList.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroPackingList.Size = New System.Drawing.Size(100, 20)
        Me.txtNroPackingList.TabIndex = 80
        Me.txtNroPackingList.Tipo = Controles.TxtExpress.EnumTipo.Entero
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 15)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl5.TabIndex = 81
        Me.LabelControl5.Text = "Nro. Packing List"
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(477, 11)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 83
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(442, 15)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl6.TabIndex = 82
        Me.LabelControl6.Text = "Fecha"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Image = My.Resources.Resources.Symbol_Add_2
        Me.btnAdicionar.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionar.Location = New System.Drawing.Point(476, 116)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(75, 46)
        Me.btnAdicionar.TabIndex = 84
        Me.btnAdicionar.ToolTip = "Adiciona los Datos"
        '
        'lueProducto
        '
        Me.lueProducto.Location = New System.Drawing.Point(113, 90)
        Me.lueProducto.Name = "lueProducto"
        Me.lueProducto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProducto.Properties.NullText = ""
        Me.lueProducto.Size = New System.Drawing.Size(443, 20)
        Me.lueProducto.TabIndex = 85
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(14, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl7.TabIndex = 86
        Me.LabelControl7.Text = "Producto"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EditValue = ""
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(113, 64)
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
        Me.txtCodCliente.TabIndex = 87
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.AlfaNumerico
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(16, 67)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl8.TabIndex = 88
        Me.LabelControl8.Text = "Cliente"
        '
        'txtCantidadPaquetes
        '
        Me.txtCantidadPaquetes.EnterMoveNextControl = True
        Me.txtCantidadPaquetes.Location = New System.Drawing.Point(113, 116)
        Me.txtCantidadPaquetes.Mayusculas = False
        Me.txtCantidadPaquetes.Name = "txtCantidadPaquetes"
        Me.txtCantidadPaquetes.NroDecimales = 0
        Me.txtCantidadPaquetes.Obligatorio = False
        Me.txtCantidadPaquetes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidadPaquetes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPaquetes.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCantidadPaquetes.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPaquetes.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCantidadPaquetes.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPaquetes.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCantidadPaquetes.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidadPaquetes.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadPaquetes.Size = New System.Drawing.Size(100, 20)
        Me.txtCantidadPaquetes.TabIndex = 1
        Me.txtCantidadPaquetes.Tipo = Controles.TxtExpress.EnumTipo.Entero
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 119)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Paquetes"
        '
        'txtTotal
        '
        Me.txtTotal.EditValue = ""
        Me.txtTotal.EnterMoveNextControl = True
        Me.txtTotal.Location = New System.Drawing.Point(113, 142)
        Me.txtTotal.Mayusculas = False
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.NroDecimales = 0
        Me.txtTotal.Obligatorio = False
        Me.txtTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTotal.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(100, 20)
        Me.txtTotal.TabIndex = 8
        Me.txtTotal.Tipo = Controles.TxtExpress.EnumTipo.Entero
        '
        'frmAddPackList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 440)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.lueProducto)
        Me.Controls.Add(Me.btnAdicionar)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtNroPackingList)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtNomCliente)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.TxtCantidad)
        Me.Controls.Add(Me.txtCantidadPaquetes)
        Me.Controls.Add(Me.txtNroLote)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddPackList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddPackList"
        CType(Me.txtNroLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroPackingList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidadPaquetes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNroLote As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TxtCantidad As Controles.TxtExpress
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomCliente As Controles.TxtExpress
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNroPackingList As Controles.TxtExpress
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lueProducto As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodCliente As Controles.TxtExpress
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidadPaquetes As Controles.TxtExpress
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As Controles.TxtExpress
End Class

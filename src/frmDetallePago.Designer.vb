<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetallePago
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
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.txtTipoDoc = New Controles.TxtExpress(Me.components)
        Me.txtCodVendedor = New Controles.TxtExpress(Me.components)
        Me.txtCodCliente = New Controles.TxtExpress(Me.components)
        Me.txtVendedor = New Controles.TxtExpress(Me.components)
        Me.txtCliente = New Controles.TxtExpress(Me.components)
        Me.txtFecha = New Controles.TxtExpress(Me.components)
        Me.txtNroDocumento = New Controles.TxtExpress(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodVendedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVendedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(12, 93)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(538, 282)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Nro Recibo"
        Me.GridColumn1.FieldName = "CXC_RECIBO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fecha"
        Me.GridColumn2.FieldName = "CXC_FECHA"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Abono"
        Me.GridColumn3.FieldName = "CXC_ABONO"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Moneda"
        Me.GridColumn4.FieldName = "CXC_MONEDA"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'txtTipoDoc
        '
        Me.txtTipoDoc.EnterMoveNextControl = True
        Me.txtTipoDoc.Location = New System.Drawing.Point(92, 9)
        Me.txtTipoDoc.Mayusculas = False
        Me.txtTipoDoc.Name = "txtTipoDoc"
        Me.txtTipoDoc.NroDecimales = 0
        Me.txtTipoDoc.Obligatorio = False
        Me.txtTipoDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtTipoDoc.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTipoDoc.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTipoDoc.Properties.ReadOnly = True
        Me.txtTipoDoc.Size = New System.Drawing.Size(25, 20)
        Me.txtTipoDoc.TabIndex = 105
        Me.txtTipoDoc.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'txtCodVendedor
        '
        Me.txtCodVendedor.EnterMoveNextControl = True
        Me.txtCodVendedor.Location = New System.Drawing.Point(92, 67)
        Me.txtCodVendedor.Mayusculas = False
        Me.txtCodVendedor.Name = "txtCodVendedor"
        Me.txtCodVendedor.NroDecimales = 0
        Me.txtCodVendedor.Obligatorio = False
        Me.txtCodVendedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodVendedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodVendedor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodVendedor.Properties.ReadOnly = True
        Me.txtCodVendedor.Size = New System.Drawing.Size(106, 20)
        Me.txtCodVendedor.TabIndex = 104
        Me.txtCodVendedor.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'txtCodCliente
        '
        Me.txtCodCliente.EnterMoveNextControl = True
        Me.txtCodCliente.Location = New System.Drawing.Point(92, 38)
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
        Me.txtCodCliente.Size = New System.Drawing.Size(106, 20)
        Me.txtCodCliente.TabIndex = 103
        Me.txtCodCliente.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'txtVendedor
        '
        Me.txtVendedor.EnterMoveNextControl = True
        Me.txtVendedor.Location = New System.Drawing.Point(204, 67)
        Me.txtVendedor.Mayusculas = False
        Me.txtVendedor.Name = "txtVendedor"
        Me.txtVendedor.NroDecimales = 0
        Me.txtVendedor.Obligatorio = False
        Me.txtVendedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVendedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtVendedor.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVendedor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVendedor.Properties.ReadOnly = True
        Me.txtVendedor.Size = New System.Drawing.Size(346, 20)
        Me.txtVendedor.TabIndex = 102
        Me.txtVendedor.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'txtCliente
        '
        Me.txtCliente.EnterMoveNextControl = True
        Me.txtCliente.Location = New System.Drawing.Point(204, 38)
        Me.txtCliente.Mayusculas = False
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.NroDecimales = 0
        Me.txtCliente.Obligatorio = False
        Me.txtCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCliente.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCliente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCliente.Properties.ReadOnly = True
        Me.txtCliente.Size = New System.Drawing.Size(346, 20)
        Me.txtCliente.TabIndex = 101
        Me.txtCliente.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'txtFecha
        '
        Me.txtFecha.EnterMoveNextControl = True
        Me.txtFecha.Location = New System.Drawing.Point(450, 9)
        Me.txtFecha.Mayusculas = False
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.NroDecimales = 0
        Me.txtFecha.Obligatorio = False
        Me.txtFecha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFecha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtFecha.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFecha.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFecha.Properties.ReadOnly = True
        Me.txtFecha.Size = New System.Drawing.Size(100, 20)
        Me.txtFecha.TabIndex = 100
        Me.txtFecha.Tipo = Controles.TxtExpress.EnumTipo.DateTime
        '
        'txtNroDocumento
        '
        Me.txtNroDocumento.EnterMoveNextControl = True
        Me.txtNroDocumento.Location = New System.Drawing.Point(123, 9)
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
        Me.txtNroDocumento.Properties.ReadOnly = True
        Me.txtNroDocumento.Size = New System.Drawing.Size(75, 20)
        Me.txtNroDocumento.TabIndex = 99
        Me.txtNroDocumento.Tipo = Controles.TxtExpress.EnumTipo.FreeTextBox
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 70)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl4.TabIndex = 98
        Me.LabelControl4.Text = "Vendedor"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 97
        Me.LabelControl3.Text = "Cliente"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(415, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 96
        Me.LabelControl2.Text = "Fecha"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl1.TabIndex = 95
        Me.LabelControl1.Text = "Nro Documento"
        '
        'frmDetallePago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 387)
        Me.Controls.Add(Me.txtTipoDoc)
        Me.Controls.Add(Me.txtCodVendedor)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.txtVendedor)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.txtFecha)
        Me.Controls.Add(Me.txtNroDocumento)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.grd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDetallePago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDetallePago"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodVendedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVendedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTipoDoc As Controles.TxtExpress
    Friend WithEvents txtCodVendedor As Controles.TxtExpress
    Friend WithEvents txtCodCliente As Controles.TxtExpress
    Friend WithEvents txtVendedor As Controles.TxtExpress
    Friend WithEvents txtCliente As Controles.TxtExpress
    Friend WithEvents txtFecha As Controles.TxtExpress
    Friend WithEvents txtNroDocumento As Controles.TxtExpress
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
End Class

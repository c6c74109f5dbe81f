<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSeguimientoProcesos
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
        Me.txtNroOrden = New Controles.TxtExpress(Me.components)
        Me.txtNomProducto = New Controles.TxtExpress(Me.components)
        Me.cboProceso = New DevExpress.XtraEditors.LookUpEdit
        Me.btnAdicionar = New DevExpress.XtraEditors.SimpleButton
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtNroOrden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProceso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Orden T."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Producto"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Proceso"
        '
        'txtNroOrden
        '
        Me.txtNroOrden.EnterMoveNextControl = True
        Me.txtNroOrden.Location = New System.Drawing.Point(76, 9)
        Me.txtNroOrden.Mayusculas = False
        Me.txtNroOrden.Name = "txtNroOrden"
        Me.txtNroOrden.NroDecimales = 0
        Me.txtNroOrden.Obligatorio = False
        Me.txtNroOrden.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroOrden.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroOrden.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNroOrden.Properties.ReadOnly = True
        Me.txtNroOrden.Size = New System.Drawing.Size(100, 20)
        Me.txtNroOrden.TabIndex = 1
        Me.txtNroOrden.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'txtNomProducto
        '
        Me.txtNomProducto.EnterMoveNextControl = True
        Me.txtNomProducto.Location = New System.Drawing.Point(76, 35)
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
        Me.txtNomProducto.Size = New System.Drawing.Size(400, 20)
        Me.txtNomProducto.TabIndex = 3
        Me.txtNomProducto.Tipo = Controles.TxtExpress.EnumTipo.Caracter
        '
        'cboProceso
        '
        Me.cboProceso.Location = New System.Drawing.Point(76, 61)
        Me.cboProceso.Name = "cboProceso"
        Me.cboProceso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProceso.Size = New System.Drawing.Size(250, 20)
        Me.cboProceso.TabIndex = 5
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Location = New System.Drawing.Point(332, 58)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(75, 25)
        Me.btnAdicionar.TabIndex = 6
        Me.btnAdicionar.Text = "Adicionar"
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(12, 90)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(700, 250)
        Me.grd.TabIndex = 7
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Nro."
        Me.GridColumn1.FieldName = "PRO_NRO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Proceso"
        Me.GridColumn2.FieldName = "PRO_NOMBRE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 150
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Fecha Ini"
        Me.GridColumn3.FieldName = "FECHAINI"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 75
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Hora Ini"
        Me.GridColumn4.FieldName = "HORAINI"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 60
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Fecha Fin"
        Me.GridColumn5.FieldName = "FECHAFIN"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 75
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Hora Fin"
        Me.GridColumn6.FieldName = "HORAFIN"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 60
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Turno"
        Me.GridColumn7.FieldName = "TURNO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 45
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Buenas"
        Me.GridColumn8.FieldName = "BUENAS"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 60
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Malas"
        Me.GridColumn9.FieldName = "MALAS"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 60
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Observacion"
        Me.GridColumn10.FieldName = "OBS"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 150
        '
        'btnSalir
        '
        Me.btnSalir.Location = New System.Drawing.Point(637, 348)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 8
        Me.btnSalir.Text = "Salir"
        '
        'frmAddSeguimientoProcesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 389)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnAdicionar)
        Me.Controls.Add(Me.cboProceso)
        Me.Controls.Add(Me.txtNomProducto)
        Me.Controls.Add(Me.txtNroOrden)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSeguimientoProcesos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seguimiento de Procesos"
        CType(Me.txtNroOrden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProceso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroOrden As Controles.TxtExpress
    Friend WithEvents txtNomProducto As Controles.TxtExpress
    Friend WithEvents cboProceso As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddClientesDireDespacho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddClientesDireDespacho))
        Me.txtNombre = New Controles.TxtExpress(Me.components)
        Me.txtCodigoCliente = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtDireccion = New Controles.TxtExpress(Me.components)
        Me.txtHoraAtencion = New Controles.TxtExpress(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.txtCodigo = New Controles.TxtExpress(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.chkUtilizaOficina = New DevExpress.XtraEditors.CheckEdit
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilizaOficina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNombre
        '
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(68, 37)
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
        Me.txtNombre.TabIndex = 83
        Me.txtNombre.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.EnterMoveNextControl = True
        Me.txtCodigoCliente.Location = New System.Drawing.Point(68, 11)
        Me.txtCodigoCliente.Mayusculas = False
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.NroDecimales = 0
        Me.txtCodigoCliente.Obligatorio = True
        Me.txtCodigoCliente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoCliente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigoCliente.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodigoCliente.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigoCliente.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodigoCliente.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodigoCliente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoCliente.Properties.ReadOnly = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(108, 20)
        Me.txtCodigoCliente.TabIndex = 82
        Me.txtCodigoCliente.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Location = New System.Drawing.Point(376, 10)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 81
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(345, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 80
        Me.LabelControl3.Text = "Fecha"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 79
        Me.LabelControl2.Text = "Nombre"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 78
        Me.LabelControl1.Text = "Codigo"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 92)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl6.TabIndex = 88
        Me.LabelControl6.Text = "Direccion"
        '
        'txtDireccion
        '
        Me.txtDireccion.EnterMoveNextControl = True
        Me.txtDireccion.Location = New System.Drawing.Point(68, 89)
        Me.txtDireccion.Mayusculas = True
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.NroDecimales = 0
        Me.txtDireccion.Obligatorio = False
        Me.txtDireccion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDireccion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtDireccion.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDireccion.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireccion.Size = New System.Drawing.Size(387, 20)
        Me.txtDireccion.TabIndex = 95
        Me.txtDireccion.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'txtHoraAtencion
        '
        Me.txtHoraAtencion.EnterMoveNextControl = True
        Me.txtHoraAtencion.Location = New System.Drawing.Point(68, 115)
        Me.txtHoraAtencion.Mayusculas = True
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
        Me.txtHoraAtencion.Size = New System.Drawing.Size(387, 20)
        Me.txtHoraAtencion.TabIndex = 97
        Me.txtHoraAtencion.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 118)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl4.TabIndex = 96
        Me.LabelControl4.Text = "Hora Ate."
        Me.LabelControl4.ToolTip = "Horario de Atencion"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(380, 141)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 85
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(299, 141)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 84
        Me.btnGuardar.Text = "Guardar"
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(68, 63)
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
        Me.txtCodigo.TabIndex = 99
        Me.txtCodigo.Tipo = Controles.TxtExpress.EnumTipo.SoloTexto
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 66)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 98
        Me.LabelControl5.Text = "Cod.Desp."
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(12, 176)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(443, 164)
        Me.grd.TabIndex = 100
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn1, Me.GridColumn2})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Codigo"
        Me.GridColumn3.FieldName = "CLI_CODIGO_DIRECCION"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 34
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Direccion"
        Me.GridColumn1.FieldName = "CLI_DIRECCION"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 226
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Horario de Atencion"
        Me.GridColumn2.FieldName = "CLI_H_ATENCION"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 162
        '
        'chkUtilizaOficina
        '
        Me.chkUtilizaOficina.Location = New System.Drawing.Point(182, 12)
        Me.chkUtilizaOficina.Name = "chkUtilizaOficina"
        Me.chkUtilizaOficina.Properties.Caption = "Utiliza la Direccion de Oficina"
        Me.chkUtilizaOficina.Size = New System.Drawing.Size(153, 18)
        Me.chkUtilizaOficina.TabIndex = 101
        '
        'frmAddClientesDireDespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 352)
        Me.Controls.Add(Me.chkUtilizaOficina)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtHoraAtencion)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigoCliente)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddClientesDireDespacho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddClientes"
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraAtencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilizaOficina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNombre As Controles.TxtExpress
    Friend WithEvents txtCodigoCliente As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDireccion As Controles.TxtExpress
    Friend WithEvents txtHoraAtencion As Controles.TxtExpress
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigo As Controles.TxtExpress
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkUtilizaOficina As DevExpress.XtraEditors.CheckEdit
End Class

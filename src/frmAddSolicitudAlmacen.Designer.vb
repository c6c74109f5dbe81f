Imports Cdatos.FuncionesBasicas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSolicitudAlmacen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSolicitudAlmacen))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtNroSolicitud = New Controles.TxtExpress(Me.components)
        Me.txtNomSolicitante = New Controles.TxtExpress(Me.components)
        Me.dtpFecha = New Controles.DtpMaestro(Me.components)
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
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnDepartamento = New DevExpress.XtraEditors.SimpleButton
        Me.txtNomDepartamento = New Controles.TxtExpress(Me.components)
        Me.txtCodDepartamento = New Controles.TxtExpress(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodMaquina = New DevExpress.XtraEditors.ButtonEdit
        Me.txtNroOT = New DevExpress.XtraEditors.ButtonEdit
        Me.txtNomMaquina = New Controles.TxtExpress(Me.components)
        CType(Me.txtNroSolicitud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomSolicitante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodMaquina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNroOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomMaquina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nro. Solicitud"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Solicitante"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(203, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Fecha"
        '
        'txtNroSolicitud
        '
        Me.txtNroSolicitud.EnterMoveNextControl = True
        Me.txtNroSolicitud.Location = New System.Drawing.Point(88, 9)
        Me.txtNroSolicitud.Mayusculas = False
        Me.txtNroSolicitud.Name = "txtNroSolicitud"
        Me.txtNroSolicitud.NroDecimales = 0
        Me.txtNroSolicitud.Obligatorio = True
        Me.txtNroSolicitud.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNroSolicitud.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSolicitud.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Blue
        Me.txtNroSolicitud.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNroSolicitud.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNroSolicitud.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSolicitud.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNroSolicitud.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSolicitud.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNroSolicitud.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNroSolicitud.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNroSolicitud.Size = New System.Drawing.Size(108, 20)
        Me.txtNroSolicitud.TabIndex = 16
        Me.txtNroSolicitud.Tipo = Controles.TxtExpress.EnumTipo.Normal_
        '
        'txtNomSolicitante
        '
        Me.txtNomSolicitante.EnterMoveNextControl = True
        Me.txtNomSolicitante.Location = New System.Drawing.Point(88, 35)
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
        Me.txtNomSolicitante.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomSolicitante.Size = New System.Drawing.Size(510, 20)
        Me.txtNomSolicitante.TabIndex = 19
        Me.txtNomSolicitante.Tipo = Controles.TxtExpress.EnumTipo.Normal_
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(258, 8)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(79, 21)
        Me.dtpFecha.TabIndex = 82
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(12, 113)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Editor})
        Me.grd.Size = New System.Drawing.Size(796, 230)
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
        Me.toolAdicionar.Image = My.Resources.Resources.Symbol_Add
        Me.toolAdicionar.Name = "toolAdicionar"
        Me.toolAdicionar.Size = New System.Drawing.Size(146, 22)
        Me.toolAdicionar.Text = "Adicionar Fila"
        '
        'toolEliminarFila
        '
        Me.toolEliminarFila.Image = My.Resources.Resources.Symbol_Delete
        Me.toolEliminarFila.Name = "toolEliminarFila"
        Me.toolEliminarFila.Size = New System.Drawing.Size(146, 22)
        Me.toolEliminarFila.Text = "Eliminar Fila"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Codigo"
        Me.GridColumn1.ColumnEdit = Me.Editor
        Me.GridColumn1.FieldName = "SOLIAL_TARJETA"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 71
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
        Me.GridColumn2.Width = 304
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Unidad"
        Me.GridColumn3.FieldName = "UNI_NOMBRE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Disponible"
        Me.GridColumn4.FieldName = "INV_DISPONIBLE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 77
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Cantidad"
        Me.GridColumn5.FieldName = "SOLIAL_CANTIDAD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 80
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Obs."
        Me.GridColumn6.FieldName = "OBS"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 168
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.Location = New System.Drawing.Point(733, 349)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 29)
        Me.btnSalir.TabIndex = 107
        Me.btnSalir.Text = "Salir"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.Location = New System.Drawing.Point(652, 349)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 29)
        Me.btnGuardar.TabIndex = 106
        Me.btnGuardar.Text = "Guardar"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'btnDepartamento
        '
        Me.btnDepartamento.Location = New System.Drawing.Point(126, 64)
        Me.btnDepartamento.LookAndFeel.SkinName = "iMaginary"
        Me.btnDepartamento.Name = "btnDepartamento"
        Me.btnDepartamento.Size = New System.Drawing.Size(21, 17)
        Me.btnDepartamento.TabIndex = 140
        Me.btnDepartamento.Text = "..."
        '
        'txtNomDepartamento
        '
        Me.txtNomDepartamento.EnterMoveNextControl = True
        Me.txtNomDepartamento.Location = New System.Drawing.Point(153, 61)
        Me.txtNomDepartamento.Mayusculas = False
        Me.txtNomDepartamento.Name = "txtNomDepartamento"
        Me.txtNomDepartamento.NroDecimales = 0
        Me.txtNomDepartamento.Obligatorio = False
        Me.txtNomDepartamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomDepartamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDepartamento.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomDepartamento.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDepartamento.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomDepartamento.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDepartamento.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomDepartamento.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomDepartamento.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomDepartamento.Properties.ReadOnly = True
        Me.txtNomDepartamento.Size = New System.Drawing.Size(445, 20)
        Me.txtNomDepartamento.TabIndex = 138
        Me.txtNomDepartamento.Tipo = Controles.TxtExpress.EnumTipo.Normal_
        '
        'txtCodDepartamento
        '
        Me.txtCodDepartamento.EnterMoveNextControl = True
        Me.txtCodDepartamento.Location = New System.Drawing.Point(88, 61)
        Me.txtCodDepartamento.Mayusculas = False
        Me.txtCodDepartamento.Name = "txtCodDepartamento"
        Me.txtCodDepartamento.NroDecimales = 0
        Me.txtCodDepartamento.Obligatorio = False
        Me.txtCodDepartamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodDepartamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDepartamento.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCodDepartamento.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDepartamento.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodDepartamento.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDepartamento.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtCodDepartamento.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtCodDepartamento.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodDepartamento.Properties.ReadOnly = True
        Me.txtCodDepartamento.Size = New System.Drawing.Size(32, 20)
        Me.txtCodDepartamento.TabIndex = 137
        Me.txtCodDepartamento.Tipo = Controles.TxtExpress.EnumTipo.Normal_
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl6.TabIndex = 134
        Me.LabelControl6.Text = "Departamento"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl2.TabIndex = 143
        Me.LabelControl2.Text = "O.T."
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(153, 90)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl4.TabIndex = 144
        Me.LabelControl4.Text = "Maquina"
        '
        'txtCodMaquina
        '
        Me.txtCodMaquina.Location = New System.Drawing.Point(203, 87)
        Me.txtCodMaquina.Name = "txtCodMaquina"
        Me.txtCodMaquina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtCodMaquina.Size = New System.Drawing.Size(62, 20)
        Me.txtCodMaquina.TabIndex = 145
        '
        'txtNroOT
        '
        Me.txtNroOT.Location = New System.Drawing.Point(88, 87)
        Me.txtNroOT.Name = "txtNroOT"
        Me.txtNroOT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNroOT.Size = New System.Drawing.Size(59, 20)
        Me.txtNroOT.TabIndex = 146
        '
        'txtNomMaquina
        '
        Me.txtNomMaquina.EnterMoveNextControl = True
        Me.txtNomMaquina.Location = New System.Drawing.Point(271, 87)
        Me.txtNomMaquina.Mayusculas = False
        Me.txtNomMaquina.Name = "txtNomMaquina"
        Me.txtNomMaquina.NroDecimales = 0
        Me.txtNomMaquina.Obligatorio = False
        Me.txtNomMaquina.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNomMaquina.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMaquina.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNomMaquina.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMaquina.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNomMaquina.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMaquina.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNomMaquina.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtNomMaquina.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNomMaquina.Properties.ReadOnly = True
        Me.txtNomMaquina.Size = New System.Drawing.Size(327, 20)
        Me.txtNomMaquina.TabIndex = 147
        Me.txtNomMaquina.Tipo = Controles.TxtExpress.EnumTipo.Normal_
        '
        'frmAddSolicitudAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 389)
        Me.Controls.Add(Me.txtNomMaquina)
        Me.Controls.Add(Me.txtNroOT)
        Me.Controls.Add(Me.txtCodMaquina)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnDepartamento)
        Me.Controls.Add(Me.txtNomDepartamento)
        Me.Controls.Add(Me.txtCodDepartamento)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtNroSolicitud)
        Me.Controls.Add(Me.txtNomSolicitante)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSolicitudAlmacen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddGuias"
        CType(Me.txtNroSolicitud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomSolicitante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomDepartamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodDepartamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodMaquina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNroOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomMaquina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNroSolicitud As Controles.TxtExpress
    Friend WithEvents txtNomSolicitante As Controles.TxtExpress
    Friend WithEvents dtpFecha As Controles.DtpMaestro
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toolAdicionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEliminarFila As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Editor As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnDepartamento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomDepartamento As Controles.TxtExpress
    Friend WithEvents txtCodDepartamento As Controles.TxtExpress
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodMaquina As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtNroOT As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtNomMaquina As Controles.TxtExpress
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
End Class

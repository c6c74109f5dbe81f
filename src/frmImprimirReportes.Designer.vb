<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImprimirReportes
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
        Me.crReporte = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.rptOT1 = New PRD_ORDENTRABAJO.rptOT
        Me.SuspendLayout()
        '
        'crReporte
        '
        Me.crReporte.ActiveViewIndex = 0
        Me.crReporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crReporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crReporte.Location = New System.Drawing.Point(0, 0)
        Me.crReporte.Name = "crReporte"
        Me.crReporte.ReportSource = Me.rptOT1
        Me.crReporte.Size = New System.Drawing.Size(598, 453)
        Me.crReporte.TabIndex = 0
        '
        'frmImprimirReportes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 453)
        Me.Controls.Add(Me.crReporte)
        Me.Name = "frmImprimirReportes"
        Me.Text = "frmImprimirReportes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crReporte As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rptOT1 As PRD_ORDENTRABAJO.rptOT
End Class

' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer):
' it shows the report's name and the data it was given plainly, in a grid. Without .rpt layouts
' nothing is laid out or printed.

Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly lblReporte As New System.Windows.Forms.Label
        Private ReadOnly grdDatos As New System.Windows.Forms.DataGridView
        Private m_ReportSource As Object

        ''' <summary>
        ''' These four only store values in this stub; in the real viewer DisplayGroupTree shows or
        ''' hides the group tree and SelectionFormula filters the records, while here neither
        ''' changes the grid.
        ''' </summary>
        Public Property ActiveViewIndex() As Integer
        Public Property DisplayGroupTree() As Boolean
        Public Property SelectionFormula() As String
        Public Property ViewTimeSelectionFormula() As String

        Public Sub New()
            grdDatos.Dock = System.Windows.Forms.DockStyle.Fill
            grdDatos.ReadOnly = True
            grdDatos.AllowUserToAddRows = False
            lblReporte.Dock = System.Windows.Forms.DockStyle.Top
            Me.Controls.Add(grdDatos)
            Me.Controls.Add(lblReporte)
        End Sub

        ''' <summary>A report (ReportDocument) or a DataTable; the grid shows its rows.</summary>
        Public Property ReportSource() As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                Dim datos As Object = value
                If TypeOf value Is ReportClass Then
                    lblReporte.Text = CType(value, ReportClass).ResourceName
                    datos = CType(value, ReportDocument).DataSource
                ElseIf TypeOf value Is ReportDocument Then
                    lblReporte.Text = value.GetType().Name
                    datos = CType(value, ReportDocument).DataSource
                ElseIf TypeOf value Is DataTable Then
                    lblReporte.Text = CType(value, DataTable).TableName
                Else
                    lblReporte.Text = ""
                End If
                If TypeOf datos Is DataSet AndAlso CType(datos, DataSet).Tables.Count > 0 Then
                    grdDatos.DataSource = datos
                    grdDatos.DataMember = CType(datos, DataSet).Tables(0).TableName
                ElseIf TypeOf datos Is DataTable Then
                    grdDatos.DataMember = ""
                    grdDatos.DataSource = datos
                Else
                    grdDatos.DataMember = ""
                    grdDatos.DataSource = Nothing
                End If
            End Set
        End Property
    End Class

End Namespace

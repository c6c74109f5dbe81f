Imports System.Data.OracleClient
Public Class frmImprimirReportes
    Public m_str As String = ""
    Public m_ModificaNro As String = ""
    Public Property NuevoStr() As String
        Get
            Return m_str
        End Get
        Set(ByVal Value As String)
            m_str = Value
        End Set
    End Property
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the query held in NuevoStr on Variables.cnn, both handed in by the caller before the
    ''' viewer loads (a :CIA_CODIGO in it takes the session's company); its first result table
    ''' is the data of the report assigned in the designer.
    ''' </summary>
    Private Sub crReporte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crReporte.Load
        Dim da As New OracleDataAdapter(m_str, Variables.cnn)
        If InStr(m_str, ":CIA_CODIGO") > 0 Then da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        da.Fill(ds)
        rptOT1.SetDataSource(ds.Tables(0))
        crReporte.ReportSource = rptOT1
    End Sub
End Class

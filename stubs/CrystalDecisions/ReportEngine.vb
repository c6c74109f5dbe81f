' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine, .ReportSource, .Shared):
' only the members the program's report classes and cached report wrappers use. There are no .rpt layouts:
' a report keeps the data handed to SetDataSource, and its sections are empty placeholders.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly m_ReportDefinition As New ReportDefinition
        Private m_DataSource As Object

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_ReportDefinition
            End Get
        End Property

        ''' <summary>The DataTable or DataSet last given to SetDataSource (Nothing if none).</summary>
        Public ReadOnly Property DataSource() As Object
            Get
                Return m_DataSource
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSource As Object)
            m_DataSource = dataSource
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_Sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    ''' <summary>Placeholder sections: each index asked for gets its own (empty) Section.</summary>
    Public Class Sections
        Private ReadOnly m_Items As New Dictionary(Of Integer, Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If Not m_Items.ContainsKey(index) Then m_Items(index) = New Section
                Return m_Items(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace

' Stand-in for the Crystal Reports runtime, a report renderer that is not rebuilt here.
' It keeps what the program hands a report (its name, its data source and its selection
' formula) so that the viewer can show them; it reads no .rpt layout and evaluates no formula.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class Section
    End Class

    Public Class ReportDefinition
        ''' <summary>Empty: the stand-in loads no layout, so a report has no sections.</summary>
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class DataSourceConnections
        Private ReadOnly Veza As New CrystalDecisions.Shared.ConnectionInfo

        ''' <summary>A report here has one data source, at index 0.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As CrystalDecisions.Shared.ConnectionInfo
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException("index")
                Return Veza
            End Get
        End Property
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataSourceConnections As New DataSourceConnections
        Public Property RecordSelectionFormula As String = ""
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property FullResourceName As String
        Public Overridable Property NewGenerator As Boolean
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property IntegratedSecurity As Boolean

        Public Sub SetConnection(ByVal server As String, ByVal database As String, ByVal useIntegratedSecurity As Boolean)
            ServerName = server
            DatabaseName = database
            IntegratedSecurity = useIntegratedSecurity
        End Sub
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

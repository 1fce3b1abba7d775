' Stand-in for the report engine (CrystalDecisions), which this machine lacks: the report classes keep
' the table bound to them, and the viewer shows that table's rows in a grid.
Imports System.ComponentModel

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public Property DataSource As DataTable

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String

        Public Sub SetDataSource(ByVal table As DataTable)
            DataSource = table
        End Sub

        ''' <summary>
        ''' The body is empty here, so nothing is released; the real Close unloads the report it
        ''' holds.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits DataGridView

        Private report As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Property ReportSource As Object
            Get
                Return report
            End Get
            Set(ByVal value As Object)
                report = value
                ' Only a ReportDocument's bound table reaches the grid; any other value, such as
                ' the report file path the real viewer also accepts, throws here.
                DataSource = If(value Is Nothing, Nothing, CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource)
            End Set
        End Property
    End Class
End Namespace

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Crystal Reports class for the embedded StockALL.rpt.
''' </summary>
Public Class StockALL
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter discards any value, so the report always names StockALL.rpt as its resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "StockALL.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Always True, since the setter ignores what is assigned.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' This is the namespace-qualified name of the embedded report, and assignment cannot change
    ''' it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "BrivoLio.StockALL.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Crystal Reports class for the embedded Gatepass.rpt.
''' </summary>
Public Class Gatepass
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' The embedded report is loaded under this name. The empty setter drops any assigned
            ' value, so this name is always returned.
            Return "Gatepass.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' This is ResourceName with the "BrivoLio." prefix. Assignments to this property are
            ' discarded.
            Return "BrivoLio.Gatepass.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

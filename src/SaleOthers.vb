' Declares the controls and state fields of a Windows Forms form as one part of a partial class.
' The constructor calls InitializeComponent to build the controls. The fields hold amounts,
' counters and text that the form's other code reads and writes. Dispose releases the designer
' component container before handing off to the base form's cleanup.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any code in the same assembly reach these controls and lets Handles
    ''' clauses bind their events; assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents UpdateBran As System.Windows.Forms.Button
    Friend WithEvents oilP As System.Windows.Forms.Label
    Friend WithEvents lessRat As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents OtherAmt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents OtherAmt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents OtherAmt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents OtherLess3 As System.Windows.Forms.ComboBox
    Friend WithEvents OtherLess2 As System.Windows.Forms.ComboBox
    Friend WithEvents OtherLess1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CGSTamt As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents SGSTamt As System.Windows.Forms.TextBox
    Friend WithEvents CGSTrat As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents SGSTrat As System.Windows.Forms.TextBox
    Friend WithEvents bNam As System.Windows.Forms.ComboBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ratG As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents BillSumm As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents aadh As System.Windows.Forms.TextBox
    Friend WithEvents uni As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents balQ As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents hsn As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button

    ''' <summary>
    ''' Starts at zero, so it reads as 0 until something assigns it.
    ''' </summary>
    Private balQty As Double = 0
    Private printAmt As String
    ''' <summary>
    ''' VB array bounds are upper indexes, so u has 11 slots (0 to 10), t and teen have 10, and mon
    ''' has 13.
    ''' </summary>
    Dim u(10) As String, t(9) As String, teen(9) As String, mon(12) As String, w As String
    Dim pFlag As Integer
    ''' <summary>
    ''' Public, so other forms can read or reset this running total and count directly.
    ''' </summary>
    Public totamt As Double = 0
    Public count As Integer = 0
    Public forma As String, forma2 As String, forma3 As String
    Private TextToPrint As String = ""
    Public oi As String, oiP As String, oiR As String
    Public ff As String, ffR As String
    Public OthChar1 As String, OthAmt1 As String, OthChar2 As String, OthAmt2 As String, OthChar3 As String, OthAmt3 As String

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer;
            ' the Nothing check covers a form with no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' A Windows Forms form whose partial class declares its designer controls and the form-level
' string, number and array fields that other code reads and fills. The constructor builds the
' form, and Dispose releases the shared component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CommonExp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents exp_excel As System.Windows.Forms.Button
    Friend WithEvents PayPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    Dim printAmt As String
    ''' <summary>
    ''' VB bounds are inclusive, so u holds 11 elements, t and teen hold 10 each, and mon holds 13.
    ''' </summary>
    Dim u(0 To 10) As String
    Dim t(0 To 9) As String
    Dim teen(0 To 9) As String
    Dim mon(0 To 12) As String
    Dim w As String
    Dim pFlag As Integer
    Public totamt As Double = 0
    Public count As Integer = 0
    Public forma, forma2, forma3 As String

    Dim TextToPrint As String = ""
    Public oi, oiP, oiR As String
    Public ff, ffR As String
    Public OthChar1 As String
    Public OthAmt1 As String
    Public OthChar2 As String
    Public OthAmt2 As String
    Public OthChar3 As String
    Public OthAmt3 As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on an explicit dispose, and only when the
            ' container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose even if releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

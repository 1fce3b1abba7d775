' A Windows Forms window that declares its buttons, text boxes, combo boxes, date picker, labels
' and panel as WithEvents fields, along with public string and number fields that hold per-form
' state. The constructor calls InitializeComponent to create the controls. Dispose then releases
' the designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseRice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, and is skipped when it
            ' is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses, and Public lets
    ''' other forms read or set them.
    ''' </summary>
    Public WithEvents print As System.Windows.Forms.Button
    Public WithEvents SAVE As System.Windows.Forms.Button
    Public WithEvents cAdd As System.Windows.Forms.TextBox
    Public WithEvents rat As System.Windows.Forms.TextBox
    Public WithEvents drcr As System.Windows.Forms.ComboBox
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents fAmt As System.Windows.Forms.TextBox
    Public WithEvents cdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents OtherLess3 As System.Windows.Forms.ComboBox
    Friend WithEvents OtherLess2 As System.Windows.Forms.ComboBox
    Friend WithEvents OtherLess1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CGSTamt As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SGSTamt As System.Windows.Forms.TextBox
    Friend WithEvents CGSTrat As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents SGSTrat As System.Windows.Forms.TextBox
    Friend WithEvents hsn As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents uni As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label

    ''' <summary>
    ''' pFlag has no initializer, so it starts at 0.
    ''' </summary>
    Dim pFlag As Integer
    ''' <summary>
    ''' totamt and count start at zero for each new instance of the form.
    ''' </summary>
    Public totamt As Double = 0.0
    Public count As Integer = 0

    Public forma As String
    Public forma2 As String
    Public forma3 As String
    ''' <summary>
    ''' TextToPrint starts as an empty string rather than Nothing.
    ''' </summary>
    Private TextToPrint As String = ""
    Public oi As String
    Public oiP As String
    Public oiR As String
    Public ff As String
    Public ffR As String
    Public OthChar As String
    Public OthAmt As String
    Private d As Integer

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent has run, so no code may touch
    ''' the controls before that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class

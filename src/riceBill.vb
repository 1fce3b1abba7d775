' Holds the designer-managed half of a Windows Forms form: the constructor runs
' InitializeComponent, Dispose frees the component container before handing off to the base form,
' and the fields declare the form's labels, buttons, text boxes, combo boxes, panels, a check box
' and two date pickers. A few plain fields after the controls hold per-form state in string
' arrays.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class riceBill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent is the first step of construction, so whatever it prepares is ready
    ''' before the form is shown or any other member runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, managed objects must not be touched. The container can also
            ' be Nothing when no component needed one, so both conditions are checked.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its window and controls even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class catch these controls' events through Handles clauses,
    ''' and Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cnew As System.Windows.Forms.Button
    Friend WithEvents lshow As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents showComm As System.Windows.Forms.Button
    Friend WithEvents tno As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gtot As System.Windows.Forms.Label
    Friend WithEvents tamt As System.Windows.Forms.Label
    Friend WithEvents ttax As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tax As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents net As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents hsn As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents cShipAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents SGSTrat As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cnam1 As System.Windows.Forms.ComboBox
    Friend WithEvents totPeri As System.Windows.Forms.Button
    Friend WithEvents totType As System.Windows.Forms.Button
    Friend WithEvents dp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents totSeller As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents dp1 As System.Windows.Forms.DateTimePicker

    Dim r As Integer
    ''' <summary>
    ''' VB array sizes give the upper index, so u holds 11 strings (0 to 10), t and teen hold 10
    ''' each, and mon holds 13. Every slot starts as Nothing.
    ''' </summary>
    Dim u() As String = New String(10) {}
    Dim t() As String = New String(9) {}
    Dim teen() As String = New String(9) {}
    Dim mon() As String = New String(12) {}
    Dim w As String
End Class

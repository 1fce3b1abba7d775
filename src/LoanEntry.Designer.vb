<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoanEntry
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.dDat = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.asset = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.payFrom = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dAmt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rema = New System.Windows.Forms.TextBox
        Me.loan = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.loanL = New System.Windows.Forms.ComboBox
        Me.loan1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lAmt = New System.Windows.Forms.TextBox
        Me.save = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.dg1 = New System.Windows.Forms.DataGridView
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.loan.SuspendLayout()
        Me.loan1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date"
        '
        'dDat
        '
        Me.dDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDat.Location = New System.Drawing.Point(130, 12)
        Me.dDat.Name = "dDat"
        Me.dDat.Size = New System.Drawing.Size(200, 20)
        Me.dDat.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Asset Ledger"
        '
        'asset
        '
        Me.asset.FormattingEnabled = True
        Me.asset.Location = New System.Drawing.Point(130, 44)
        Me.asset.Name = "asset"
        Me.asset.Size = New System.Drawing.Size(250, 21)
        Me.asset.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Paid From"
        '
        'payFrom
        '
        Me.payFrom.FormattingEnabled = True
        Me.payFrom.Location = New System.Drawing.Point(130, 76)
        Me.payFrom.Name = "payFrom"
        Me.payFrom.Size = New System.Drawing.Size(250, 21)
        Me.payFrom.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Amount"
        '
        'dAmt
        '
        Me.dAmt.Location = New System.Drawing.Point(130, 108)
        Me.dAmt.Name = "dAmt"
        Me.dAmt.Size = New System.Drawing.Size(120, 20)
        Me.dAmt.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Remark"
        '
        'rema
        '
        Me.rema.Location = New System.Drawing.Point(130, 140)
        Me.rema.Name = "rema"
        Me.rema.Size = New System.Drawing.Size(250, 20)
        Me.rema.TabIndex = 9
        '
        'loan
        '
        Me.loan.Controls.Add(Me.Label6)
        Me.loan.Controls.Add(Me.loanL)
        Me.loan.BackColor = System.Drawing.Color.Yellow
        Me.loan.Location = New System.Drawing.Point(400, 40)
        Me.loan.Name = "loan"
        Me.loan.Size = New System.Drawing.Size(330, 36)
        Me.loan.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Loan Ledger"
        '
        'loanL
        '
        Me.loanL.FormattingEnabled = True
        Me.loanL.Location = New System.Drawing.Point(100, 7)
        Me.loanL.Name = "loanL"
        Me.loanL.Size = New System.Drawing.Size(220, 21)
        Me.loanL.TabIndex = 12
        '
        'loan1
        '
        Me.loan1.Controls.Add(Me.Label7)
        Me.loan1.Controls.Add(Me.lAmt)
        Me.loan1.BackColor = System.Drawing.Color.Yellow
        Me.loan1.Location = New System.Drawing.Point(400, 80)
        Me.loan1.Name = "loan1"
        Me.loan1.Size = New System.Drawing.Size(330, 36)
        Me.loan1.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Loan Amount"
        '
        'lAmt
        '
        Me.lAmt.Location = New System.Drawing.Point(100, 7)
        Me.lAmt.Name = "lAmt"
        Me.lAmt.Size = New System.Drawing.Size(120, 20)
        Me.lAmt.TabIndex = 15
        '
        'save
        '
        Me.save.Location = New System.Drawing.Point(130, 175)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(84, 28)
        Me.save.TabIndex = 16
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(230, 175)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 28)
        Me.Button9.TabIndex = 17
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.ReadOnly = True
        Me.dg1.Location = New System.Drawing.Point(12, 215)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(720, 250)
        Me.dg1.TabIndex = 18
        '
        'LoanEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 480)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.loan1)
        Me.Controls.Add(Me.loan)
        Me.Controls.Add(Me.rema)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dAmt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.payFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.asset)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dDat)
        Me.Controls.Add(Me.Label1)
        Me.Name = "LoanEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fixed Assets Purchase"
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.loan.ResumeLayout(False)
        Me.loan.PerformLayout()
        Me.loan1.ResumeLayout(False)
        Me.loan1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents asset As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents payFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rema As System.Windows.Forms.TextBox
    Friend WithEvents loan As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents loanL As System.Windows.Forms.ComboBox
    Friend WithEvents loan1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lAmt As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
End Class

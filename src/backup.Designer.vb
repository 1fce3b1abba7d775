<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class backup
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fname = New System.Windows.Forms.TextBox()
        Me.bak = New System.Windows.Forms.Button()
        Me.close1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Backup File (empty for a dated name)"
        '
        'fname
        '
        Me.fname.Location = New System.Drawing.Point(15, 40)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(330, 20)
        Me.fname.TabIndex = 1
        '
        'bak
        '
        Me.bak.Location = New System.Drawing.Point(189, 75)
        Me.bak.Name = "bak"
        Me.bak.Size = New System.Drawing.Size(75, 25)
        Me.bak.TabIndex = 2
        Me.bak.Text = "Backup"
        Me.bak.UseVisualStyleBackColor = True
        '
        'close1
        '
        Me.close1.Location = New System.Drawing.Point(270, 75)
        Me.close1.Name = "close1"
        Me.close1.Size = New System.Drawing.Size(75, 25)
        Me.close1.TabIndex = 3
        Me.close1.Text = "Close"
        Me.close1.UseVisualStyleBackColor = True
        '
        'backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 115)
        Me.Controls.Add(Me.close1)
        Me.Controls.Add(Me.bak)
        Me.Controls.Add(Me.fname)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fname As System.Windows.Forms.TextBox
    Friend WithEvents bak As System.Windows.Forms.Button
    Friend WithEvents close1 As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Developer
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
        Me.mes = New System.Windows.Forms.Label()
        Me.close1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'mes
        '
        Me.mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.mes.ForeColor = System.Drawing.Color.Maroon
        Me.mes.Location = New System.Drawing.Point(12, 15)
        Me.mes.Name = "mes"
        Me.mes.Size = New System.Drawing.Size(396, 80)
        Me.mes.TabIndex = 0
        Me.mes.Text = "For support, contact the developer of this software."
        Me.mes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'close1
        '
        Me.close1.Location = New System.Drawing.Point(168, 105)
        Me.close1.Name = "close1"
        Me.close1.Size = New System.Drawing.Size(84, 28)
        Me.close1.TabIndex = 1
        Me.close1.Text = "Close"
        Me.close1.UseVisualStyleBackColor = True
        '
        'Developer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 145)
        Me.Controls.Add(Me.close1)
        Me.Controls.Add(Me.mes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Developer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Support"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mes As System.Windows.Forms.Label
    Friend WithEvents close1 As System.Windows.Forms.Button
End Class

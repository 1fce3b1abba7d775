<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetOpening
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
        Me.cnam = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rat = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.oqty = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.odat = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.uni = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.hsn = New System.Windows.Forms.TextBox
        Me.save = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Commodity"
        '
        'cnam
        '
        Me.cnam.Location = New System.Drawing.Point(110, 18)
        Me.cnam.Name = "cnam"
        Me.cnam.Size = New System.Drawing.Size(200, 20)
        Me.cnam.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Rate"
        '
        'rat
        '
        Me.rat.Location = New System.Drawing.Point(110, 50)
        Me.rat.Name = "rat"
        Me.rat.Size = New System.Drawing.Size(200, 20)
        Me.rat.TabIndex = 3
        Me.rat.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Opening Qty"
        '
        'oqty
        '
        Me.oqty.Location = New System.Drawing.Point(110, 82)
        Me.oqty.Name = "oqty"
        Me.oqty.Size = New System.Drawing.Size(200, 20)
        Me.oqty.TabIndex = 5
        Me.oqty.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Opening Date"
        '
        'odat
        '
        Me.odat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.odat.Location = New System.Drawing.Point(110, 114)
        Me.odat.Name = "odat"
        Me.odat.Size = New System.Drawing.Size(200, 20)
        Me.odat.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Unit"
        '
        'uni
        '
        Me.uni.FormattingEnabled = True
        Me.uni.Items.AddRange(New Object() {"Kg", "Lt.", "Qtl."})
        Me.uni.Location = New System.Drawing.Point(110, 146)
        Me.uni.Name = "uni"
        Me.uni.Size = New System.Drawing.Size(200, 20)
        Me.uni.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "HSN"
        '
        'hsn
        '
        Me.hsn.Location = New System.Drawing.Point(110, 178)
        Me.hsn.Name = "hsn"
        Me.hsn.Size = New System.Drawing.Size(200, 20)
        Me.hsn.TabIndex = 11
        '
        'save
        '
        Me.save.Location = New System.Drawing.Point(110, 216)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(84, 28)
        Me.save.TabIndex = 12
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(226, 216)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 28)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'SetOpening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 260)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.hsn)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.uni)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.odat)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.oqty)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cnam)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SetOpening"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Opening Balance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cnam As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents oqty As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents odat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents uni As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hsn As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransferQ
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
        Me.refNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comm = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tDat = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.qty = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rema = New System.Windows.Forms.TextBox
        Me.save = New System.Windows.Forms.Button
        Me.dele = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.dg1 = New System.Windows.Forms.DataGridView
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reference"
        '
        'refNo
        '
        Me.refNo.Location = New System.Drawing.Point(130, 12)
        Me.refNo.Name = "refNo"
        Me.refNo.Size = New System.Drawing.Size(200, 20)
        Me.refNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Commodity"
        '
        'comm
        '
        Me.comm.FormattingEnabled = True
        Me.comm.Location = New System.Drawing.Point(130, 44)
        Me.comm.Name = "comm"
        Me.comm.Size = New System.Drawing.Size(200, 21)
        Me.comm.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Date"
        '
        'tDat
        '
        Me.tDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.tDat.Location = New System.Drawing.Point(130, 76)
        Me.tDat.Name = "tDat"
        Me.tDat.Size = New System.Drawing.Size(200, 20)
        Me.tDat.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Quantity"
        '
        'qty
        '
        Me.qty.Location = New System.Drawing.Point(130, 108)
        Me.qty.Name = "qty"
        Me.qty.Size = New System.Drawing.Size(120, 20)
        Me.qty.TabIndex = 7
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
        'save
        '
        Me.save.Location = New System.Drawing.Point(130, 175)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(84, 28)
        Me.save.TabIndex = 10
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = True
        '
        'dele
        '
        Me.dele.Location = New System.Drawing.Point(230, 175)
        Me.dele.Name = "dele"
        Me.dele.Size = New System.Drawing.Size(84, 28)
        Me.dele.TabIndex = 11
        Me.dele.Text = "Delete"
        Me.dele.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(330, 175)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 28)
        Me.Button9.TabIndex = 12
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.ReadOnly = True
        Me.dg1.Location = New System.Drawing.Point(12, 215)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(720, 190)
        Me.dg1.TabIndex = 13
        '
        'TransferQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 420)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.dele)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.rema)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.qty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tDat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.comm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.refNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "TransferQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive From WholeSale"
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents refNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comm As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents qty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rema As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents dele As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
End Class

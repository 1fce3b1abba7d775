<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Invest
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tit = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.PanelBankFrom = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.toBan = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.toAcno = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lna = New System.Windows.Forms.TextBox
        Me.FD = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.dNam = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.dNo = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.dAmt = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.dDat = New System.Windows.Forms.DateTimePicker
        Me.Label23 = New System.Windows.Forms.Label
        Me.atNam = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Note = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.vno = New System.Windows.Forms.TextBox
        Me.save = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.PanelBankFrom.SuspendLayout()
        Me.FD.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.tit)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 34)
        Me.Panel1.TabIndex = 0
        '
        'tit
        '
        Me.tit.AutoSize = True
        Me.tit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tit.ForeColor = System.Drawing.Color.Red
        Me.tit.Location = New System.Drawing.Point(12, 5)
        Me.tit.Name = "tit"
        Me.tit.Size = New System.Drawing.Size(272, 20)
        Me.tit.TabIndex = 0
        Me.tit.Text = "Fixed Deposit && other Investment"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(580, -1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 29)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'PanelBankFrom
        '
        Me.PanelBankFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelBankFrom.Controls.Add(Me.Label26)
        Me.PanelBankFrom.Controls.Add(Me.Label27)
        Me.PanelBankFrom.Controls.Add(Me.toBan)
        Me.PanelBankFrom.Controls.Add(Me.Label8)
        Me.PanelBankFrom.Controls.Add(Me.toAcno)
        Me.PanelBankFrom.Controls.Add(Me.Label5)
        Me.PanelBankFrom.Controls.Add(Me.lna)
        Me.PanelBankFrom.Location = New System.Drawing.Point(7, 40)
        Me.PanelBankFrom.Name = "PanelBankFrom"
        Me.PanelBankFrom.Size = New System.Drawing.Size(560, 116)
        Me.PanelBankFrom.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(2, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 18)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "FROM BANK::"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(128, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 16)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Paid From Bank:"
        '
        'toBan
        '
        Me.toBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBan.FormattingEnabled = True
        Me.toBan.Location = New System.Drawing.Point(241, 15)
        Me.toBan.Name = "toBan"
        Me.toBan.Size = New System.Drawing.Size(160, 23)
        Me.toBan.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(183, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "A/c No."
        '
        'toAcno
        '
        Me.toAcno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toAcno.FormattingEnabled = True
        Me.toAcno.Location = New System.Drawing.Point(241, 48)
        Me.toAcno.Name = "toAcno"
        Me.toAcno.Size = New System.Drawing.Size(160, 23)
        Me.toAcno.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(144, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Bank Ledger:"
        '
        'lna
        '
        Me.lna.Enabled = False
        Me.lna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lna.Location = New System.Drawing.Point(241, 81)
        Me.lna.Name = "lna"
        Me.lna.Size = New System.Drawing.Size(160, 21)
        Me.lna.TabIndex = 6
        '
        'FD
        '
        Me.FD.BackColor = System.Drawing.Color.Yellow
        Me.FD.Controls.Add(Me.Label40)
        Me.FD.Controls.Add(Me.dNam)
        Me.FD.Controls.Add(Me.Label21)
        Me.FD.Controls.Add(Me.dNo)
        Me.FD.Controls.Add(Me.Label25)
        Me.FD.Controls.Add(Me.dAmt)
        Me.FD.Controls.Add(Me.Label24)
        Me.FD.Controls.Add(Me.dDat)
        Me.FD.Controls.Add(Me.Label23)
        Me.FD.Controls.Add(Me.atNam)
        Me.FD.Controls.Add(Me.Label39)
        Me.FD.Controls.Add(Me.Note)
        Me.FD.Controls.Add(Me.Label20)
        Me.FD.Controls.Add(Me.vno)
        Me.FD.Location = New System.Drawing.Point(7, 162)
        Me.FD.Name = "FD"
        Me.FD.Size = New System.Drawing.Size(560, 200)
        Me.FD.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(11, 13)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(101, 16)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Deposits Type:"
        '
        'dNam
        '
        Me.dNam.Location = New System.Drawing.Point(118, 11)
        Me.dNam.Name = "dNam"
        Me.dNam.Size = New System.Drawing.Size(188, 20)
        Me.dNam.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(26, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Deposit No.:"
        '
        'dNo
        '
        Me.dNo.Location = New System.Drawing.Point(118, 38)
        Me.dNo.Name = "dNo"
        Me.dNo.Size = New System.Drawing.Size(188, 20)
        Me.dNo.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(53, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 16)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Amount:"
        '
        'dAmt
        '
        Me.dAmt.Location = New System.Drawing.Point(118, 65)
        Me.dAmt.Name = "dAmt"
        Me.dAmt.Size = New System.Drawing.Size(105, 20)
        Me.dAmt.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 16)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Deposits Date:"
        '
        'dDat
        '
        Me.dDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDat.Location = New System.Drawing.Point(118, 93)
        Me.dDat.Name = "dDat"
        Me.dDat.Size = New System.Drawing.Size(105, 20)
        Me.dDat.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(29, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 16)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Deposits At:"
        '
        'atNam
        '
        Me.atNam.Location = New System.Drawing.Point(118, 120)
        Me.atNam.Name = "atNam"
        Me.atNam.Size = New System.Drawing.Size(188, 20)
        Me.atNam.TabIndex = 9
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(62, 149)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 16)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "Notes:"
        '
        'Note
        '
        Me.Note.Multiline = True
        Me.Note.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Note.Location = New System.Drawing.Point(118, 147)
        Me.Note.Name = "Note"
        Me.Note.Size = New System.Drawing.Size(188, 40)
        Me.Note.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(340, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 16)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Voucher No."
        '
        'vno
        '
        Me.vno.Enabled = False
        Me.vno.Location = New System.Drawing.Point(431, 11)
        Me.vno.Name = "vno"
        Me.vno.Size = New System.Drawing.Size(83, 20)
        Me.vno.TabIndex = 13
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.save.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(580, 40)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(92, 77)
        Me.save.TabIndex = 3
        Me.save.Text = "Save Entry"
        Me.save.UseVisualStyleBackColor = False
        '
        'Invest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(690, 372)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelBankFrom)
        Me.Controls.Add(Me.FD)
        Me.Controls.Add(Me.save)
        Me.Name = "Invest"
        Me.Text = "Fixed Deposit & other Investment"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelBankFrom.ResumeLayout(False)
        Me.PanelBankFrom.PerformLayout()
        Me.FD.ResumeLayout(False)
        Me.FD.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents tit As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PanelBankFrom As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents toBan As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents toAcno As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lna As System.Windows.Forms.TextBox
    Friend WithEvents FD As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents dNam As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents dNo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents dAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents dDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents atNam As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Note As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents vno As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
End Class

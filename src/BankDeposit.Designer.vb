<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankDeposit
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
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.Label7 = New System.Windows.Forms.Label
        Me.dele = New System.Windows.Forms.Button
        Me.co = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.save = New System.Windows.Forms.Button
        Me.dche = New System.Windows.Forms.TextBox
        Me.dban = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.dDat = New System.Windows.Forms.DateTimePicker
        Me.rd11 = New System.Windows.Forms.RadioButton
        Me.rd22 = New System.Windows.Forms.RadioButton
        Me.dAmt = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chDat = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.recFrom = New System.Windows.Forms.ComboBox
        Me.disp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.rema = New System.Windows.Forms.TextBox
        Me.bal = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.toBal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.toAcno = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.toBan = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.tit = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.PanelBankto = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.idno = New System.Windows.Forms.ComboBox
        Me.lnagrp = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lna = New System.Windows.Forms.ComboBox
        Me.rd2 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.rd1 = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.showAll = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.grp = New System.Windows.Forms.ComboBox
        Me.PanelBankFrom = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.loadLeg = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.totD = New System.Windows.Forms.Label
        Me.totc = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.gNat = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.drcr = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.vty = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.vno = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.creaSunCr = New System.Windows.Forms.Button
        Me.FD = New System.Windows.Forms.Panel
        Me.atNam = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.dat = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.dNo = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.amt = New System.Windows.Forms.TextBox
        Me.showDepre = New System.Windows.Forms.Button
        Me.printDepre = New System.Windows.Forms.Button
        Me.Note = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.dNam = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelBankto.SuspendLayout()
        Me.PanelBankFrom.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FD.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(7, 443)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(935, 245)
        Me.dg1.TabIndex = 1375
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(185, 426)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(206, 14)
        Me.Label7.TabIndex = 1374
        Me.Label7.Text = "To Update or Delete Record Double  Click:"
        Me.Label7.UseWaitCursor = True
        '
        'dele
        '
        Me.dele.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dele.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dele.Location = New System.Drawing.Point(828, 359)
        Me.dele.Name = "dele"
        Me.dele.Size = New System.Drawing.Size(92, 40)
        Me.dele.TabIndex = 1372
        Me.dele.Text = "Delete  Transaction"
        Me.dele.UseVisualStyleBackColor = False
        '
        'co
        '
        Me.co.AutoSize = True
        Me.co.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.co.ForeColor = System.Drawing.Color.Red
        Me.co.Location = New System.Drawing.Point(497, 424)
        Me.co.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.co.Name = "co"
        Me.co.Size = New System.Drawing.Size(42, 15)
        Me.co.TabIndex = 1370
        Me.co.Text = "count"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(399, 425)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(80, 13)
        Me.Label59.TabIndex = 1369
        Me.Label59.Text = "No. of Items:"
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.save.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(828, 232)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(92, 77)
        Me.save.TabIndex = 1368
        Me.save.Text = "Save Entry"
        Me.save.UseVisualStyleBackColor = False
        '
        'dche
        '
        Me.dche.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dche.Location = New System.Drawing.Point(239, 6)
        Me.dche.Name = "dche"
        Me.dche.Size = New System.Drawing.Size(105, 22)
        Me.dche.TabIndex = 1328
        '
        'dban
        '
        Me.dban.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dban.FormatString = "N0"
        Me.dban.FormattingEnabled = True
        Me.dban.Location = New System.Drawing.Point(240, 40)
        Me.dban.Name = "dban"
        Me.dban.Size = New System.Drawing.Size(161, 23)
        Me.dban.TabIndex = 1323
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(120, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 16)
        Me.Label28.TabIndex = 1327
        Me.Label28.Text = "Cheque/Ref. No.:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(61, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 16)
        Me.Label29.TabIndex = 1330
        Me.Label29.Text = "Date:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(77, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(158, 16)
        Me.Label27.TabIndex = 1327
        Me.Label27.Text = "Bank Name of Cheque :"
        '
        'dDat
        '
        Me.dDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDat.Location = New System.Drawing.Point(108, 41)
        Me.dDat.Name = "dDat"
        Me.dDat.Size = New System.Drawing.Size(105, 20)
        Me.dDat.TabIndex = 1329
        '
        'rd11
        '
        Me.rd11.AutoSize = True
        Me.rd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd11.Location = New System.Drawing.Point(21, 12)
        Me.rd11.Name = "rd11"
        Me.rd11.Size = New System.Drawing.Size(61, 20)
        Me.rd11.TabIndex = 1328
        Me.rd11.Text = "Cash"
        Me.rd11.UseVisualStyleBackColor = True
        '
        'rd22
        '
        Me.rd22.AutoSize = True
        Me.rd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd22.Location = New System.Drawing.Point(91, 13)
        Me.rd22.Name = "rd22"
        Me.rd22.Size = New System.Drawing.Size(113, 20)
        Me.rd22.TabIndex = 1328
        Me.rd22.Text = "NEFT/RTGS"
        Me.rd22.UseVisualStyleBackColor = True
        '
        'dAmt
        '
        Me.dAmt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dAmt.Location = New System.Drawing.Point(108, 67)
        Me.dAmt.Name = "dAmt"
        Me.dAmt.Size = New System.Drawing.Size(105, 22)
        Me.dAmt.TabIndex = 1323
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(37, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 16)
        Me.Label18.TabIndex = 1321
        Me.Label18.Text = "Amount :"
        '
        'chDat
        '
        Me.chDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.chDat.Location = New System.Drawing.Point(499, 9)
        Me.chDat.Name = "chDat"
        Me.chDat.Size = New System.Drawing.Size(105, 20)
        Me.chDat.TabIndex = 1376
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(371, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 16)
        Me.Label1.TabIndex = 1377
        Me.Label1.Text = "Cheque/Ref. Date:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(227, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 1381
        Me.Label2.Text = "Received From :"
        '
        'recFrom
        '
        Me.recFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recFrom.FormatString = "N0"
        Me.recFrom.FormattingEnabled = True
        Me.recFrom.Location = New System.Drawing.Point(336, 41)
        Me.recFrom.Name = "recFrom"
        Me.recFrom.Size = New System.Drawing.Size(157, 21)
        Me.recFrom.TabIndex = 1380
        Me.recFrom.Text = "<Assets/Incomes Nature Ledgers>"
        '
        'disp
        '
        Me.disp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.disp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disp.Location = New System.Drawing.Point(828, 315)
        Me.disp.Name = "disp"
        Me.disp.Size = New System.Drawing.Size(92, 40)
        Me.disp.TabIndex = 1388
        Me.disp.Text = "Show ALL"
        Me.disp.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 32)
        Me.Label6.TabIndex = 1389
        Me.Label6.Text = "Narration/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Description :"
        '
        'rema
        '
        Me.rema.Location = New System.Drawing.Point(108, 94)
        Me.rema.Multiline = True
        Me.rema.Name = "rema"
        Me.rema.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.rema.Size = New System.Drawing.Size(164, 31)
        Me.rema.TabIndex = 1390
        '
        'bal
        '
        Me.bal.Enabled = False
        Me.bal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bal.Location = New System.Drawing.Point(430, 81)
        Me.bal.Name = "bal"
        Me.bal.Size = New System.Drawing.Size(119, 22)
        Me.bal.TabIndex = 1435
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(427, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 16)
        Me.Label10.TabIndex = 1434
        Me.Label10.Text = "After Clearance, Balance will be:"
        '
        'toBal
        '
        Me.toBal.Enabled = False
        Me.toBal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBal.Location = New System.Drawing.Point(428, 33)
        Me.toBal.Name = "toBal"
        Me.toBal.Size = New System.Drawing.Size(121, 22)
        Me.toBal.TabIndex = 1433
        Me.toBal.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(427, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 16)
        Me.Label9.TabIndex = 1432
        Me.Label9.Text = "Current Balance:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(183, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 1431
        Me.Label8.Text = "A/c No."
        '
        'toAcno
        '
        Me.toAcno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toAcno.FormatString = "N0"
        Me.toAcno.FormattingEnabled = True
        Me.toAcno.Location = New System.Drawing.Point(241, 48)
        Me.toAcno.Name = "toAcno"
        Me.toAcno.Size = New System.Drawing.Size(160, 23)
        Me.toAcno.TabIndex = 1430
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(83, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 16)
        Me.Label11.TabIndex = 1429
        Me.Label11.Text = "Deposit To Bank Name:"
        '
        'toBan
        '
        Me.toBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBan.FormatString = "N0"
        Me.toBan.FormattingEnabled = True
        Me.toBan.Location = New System.Drawing.Point(241, 15)
        Me.toBan.Name = "toBan"
        Me.toBan.Size = New System.Drawing.Size(160, 23)
        Me.toBan.TabIndex = 1428
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.tit)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(946, 34)
        Me.Panel1.TabIndex = 1436
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(589, -1)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 29)
        Me.Button2.TabIndex = 333
        Me.Button2.Text = "Refresh"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tit
        '
        Me.tit.AutoSize = True
        Me.tit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tit.ForeColor = System.Drawing.Color.Red
        Me.tit.Location = New System.Drawing.Point(12, 5)
        Me.tit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tit.Name = "tit"
        Me.tit.Size = New System.Drawing.Size(412, 20)
        Me.tit.TabIndex = 0
        Me.tit.Text = "Cash, Cheque or Other Deposit into Bank Account"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(678, -1)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 29)
        Me.Button9.TabIndex = 324
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'PanelBankto
        '
        Me.PanelBankto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelBankto.Controls.Add(Me.Label30)
        Me.PanelBankto.Controls.Add(Me.Label15)
        Me.PanelBankto.Controls.Add(Me.idno)
        Me.PanelBankto.Controls.Add(Me.lnagrp)
        Me.PanelBankto.Controls.Add(Me.Label4)
        Me.PanelBankto.Controls.Add(Me.Label14)
        Me.PanelBankto.Controls.Add(Me.lna)
        Me.PanelBankto.Controls.Add(Me.rd2)
        Me.PanelBankto.Controls.Add(Me.Label5)
        Me.PanelBankto.Controls.Add(Me.rd1)
        Me.PanelBankto.Controls.Add(Me.toAcno)
        Me.PanelBankto.Controls.Add(Me.toBan)
        Me.PanelBankto.Controls.Add(Me.Label11)
        Me.PanelBankto.Controls.Add(Me.Label8)
        Me.PanelBankto.Controls.Add(Me.bal)
        Me.PanelBankto.Controls.Add(Me.Label9)
        Me.PanelBankto.Controls.Add(Me.Label10)
        Me.PanelBankto.Controls.Add(Me.toBal)
        Me.PanelBankto.Location = New System.Drawing.Point(7, 302)
        Me.PanelBankto.Name = "PanelBankto"
        Me.PanelBankto.Size = New System.Drawing.Size(786, 116)
        Me.PanelBankto.TabIndex = 1474
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(2, 1)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 18)
        Me.Label30.TabIndex = 1783
        Me.Label30.Text = "TO BANK::"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(568, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 16)
        Me.Label15.TabIndex = 1473
        Me.Label15.Text = "Bank ID."
        '
        'idno
        '
        Me.idno.Enabled = False
        Me.idno.FormattingEnabled = True
        Me.idno.Location = New System.Drawing.Point(565, 34)
        Me.idno.Name = "idno"
        Me.idno.Size = New System.Drawing.Size(80, 21)
        Me.idno.TabIndex = 1472
        Me.idno.Text = "0"
        '
        'lnagrp
        '
        Me.lnagrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnagrp.FormatString = "N0"
        Me.lnagrp.FormattingEnabled = True
        Me.lnagrp.Location = New System.Drawing.Point(652, 82)
        Me.lnagrp.Name = "lnagrp"
        Me.lnagrp.Size = New System.Drawing.Size(128, 23)
        Me.lnagrp.TabIndex = 1780
        Me.lnagrp.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(651, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 15)
        Me.Label4.TabIndex = 1779
        Me.Label4.Text = "Ledger Group :"
        Me.Label4.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(137, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 16)
        Me.Label14.TabIndex = 1465
        Me.Label14.Text = "Account Type:"
        '
        'lna
        '
        Me.lna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lna.FormatString = "N0"
        Me.lna.FormattingEnabled = True
        Me.lna.Location = New System.Drawing.Point(652, 33)
        Me.lna.Name = "lna"
        Me.lna.Size = New System.Drawing.Size(128, 23)
        Me.lna.TabIndex = 1778
        '
        'rd2
        '
        Me.rd2.AutoSize = True
        Me.rd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd2.Location = New System.Drawing.Point(307, 82)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(51, 20)
        Me.rd2.TabIndex = 1464
        Me.rd2.TabStop = True
        Me.rd2.Text = "C/A"
        Me.rd2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(649, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 15)
        Me.Label5.TabIndex = 1777
        Me.Label5.Text = "To  Ledgers :"
        '
        'rd1
        '
        Me.rd1.AutoSize = True
        Me.rd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd1.Location = New System.Drawing.Point(243, 82)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(48, 20)
        Me.rd1.TabIndex = 1463
        Me.rd1.TabStop = True
        Me.rd1.Text = "OD"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 423)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 16)
        Me.Label16.TabIndex = 1475
        Me.Label16.Text = "Transaction Data:"
        '
        'showAll
        '
        Me.showAll.BackColor = System.Drawing.Color.Cyan
        Me.showAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showAll.Location = New System.Drawing.Point(498, 80)
        Me.showAll.Name = "showAll"
        Me.showAll.Size = New System.Drawing.Size(105, 26)
        Me.showAll.TabIndex = 1529
        Me.showAll.Text = "Load Ledgers"
        Me.showAll.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(280, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 1535
        Me.Label3.Text = "Group :"
        Me.Label3.Visible = False
        '
        'grp
        '
        Me.grp.FormattingEnabled = True
        Me.grp.Location = New System.Drawing.Point(336, 69)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(157, 21)
        Me.grp.TabIndex = 1536
        Me.grp.Visible = False
        '
        'PanelBankFrom
        '
        Me.PanelBankFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelBankFrom.Controls.Add(Me.Label26)
        Me.PanelBankFrom.Controls.Add(Me.loadLeg)
        Me.PanelBankFrom.Controls.Add(Me.chDat)
        Me.PanelBankFrom.Controls.Add(Me.Label1)
        Me.PanelBankFrom.Controls.Add(Me.dban)
        Me.PanelBankFrom.Controls.Add(Me.Label27)
        Me.PanelBankFrom.Controls.Add(Me.dche)
        Me.PanelBankFrom.Controls.Add(Me.Label28)
        Me.PanelBankFrom.Location = New System.Drawing.Point(6, 219)
        Me.PanelBankFrom.Name = "PanelBankFrom"
        Me.PanelBankFrom.Size = New System.Drawing.Size(787, 77)
        Me.PanelBankFrom.TabIndex = 1537
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Black", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 18)
        Me.Label26.TabIndex = 1779
        Me.Label26.Text = "FROM BANK::"
        '
        'loadLeg
        '
        Me.loadLeg.BackColor = System.Drawing.Color.Cyan
        Me.loadLeg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLeg.Location = New System.Drawing.Point(483, 40)
        Me.loadLeg.Name = "loadLeg"
        Me.loadLeg.Size = New System.Drawing.Size(174, 24)
        Me.loadLeg.TabIndex = 1782
        Me.loadLeg.Text = "Load Company Bank Ledger"
        Me.loadLeg.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(212, 692)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 16)
        Me.Label12.TabIndex = 1538
        Me.Label12.Text = "Total Debit="
        '
        'totD
        '
        Me.totD.AutoSize = True
        Me.totD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totD.ForeColor = System.Drawing.Color.Red
        Me.totD.Location = New System.Drawing.Point(303, 692)
        Me.totD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.totD.Name = "totD"
        Me.totD.Size = New System.Drawing.Size(15, 15)
        Me.totD.TabIndex = 1539
        Me.totD.Text = "0"
        '
        'totc
        '
        Me.totc.AutoSize = True
        Me.totc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totc.ForeColor = System.Drawing.Color.Red
        Me.totc.Location = New System.Drawing.Point(546, 691)
        Me.totc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.totc.Name = "totc"
        Me.totc.Size = New System.Drawing.Size(15, 15)
        Me.totc.TabIndex = 1541
        Me.totc.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(455, 691)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 16)
        Me.Label19.TabIndex = 1540
        Me.Label19.Text = "Total Credit="
        '
        'gNat
        '
        Me.gNat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gNat.Location = New System.Drawing.Point(379, 99)
        Me.gNat.Name = "gNat"
        Me.gNat.Size = New System.Drawing.Size(114, 22)
        Me.gNat.TabIndex = 1550
        Me.gNat.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(287, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 16)
        Me.Label22.TabIndex = 1549
        Me.Label22.Text = "Nature :"
        Me.Label22.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.drcr)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.vty)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.vno)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Location = New System.Drawing.Point(6, 177)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(612, 36)
        Me.Panel2.TabIndex = 1776
        '
        'drcr
        '
        Me.drcr.Enabled = False
        Me.drcr.FormattingEnabled = True
        Me.drcr.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.drcr.Location = New System.Drawing.Point(299, 10)
        Me.drcr.Name = "drcr"
        Me.drcr.Size = New System.Drawing.Size(83, 21)
        Me.drcr.TabIndex = 1777
        Me.drcr.Text = "Cr"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(195, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 16)
        Me.Label17.TabIndex = 1778
        Me.Label17.Text = "Debit / Credit :"
        '
        'vty
        '
        Me.vty.Enabled = False
        Me.vty.FormattingEnabled = True
        Me.vty.Items.AddRange(New Object() {"Payment", "Receipt", "Journal", "Contra", "Sale", "Purchase"})
        Me.vty.Location = New System.Drawing.Point(496, 9)
        Me.vty.Name = "vty"
        Me.vty.Size = New System.Drawing.Size(83, 21)
        Me.vty.TabIndex = 1775
        Me.vty.Text = "Receipt"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(390, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 16)
        Me.Label13.TabIndex = 1776
        Me.Label13.Text = "Voucher Type:"
        '
        'vno
        '
        Me.vno.Enabled = False
        Me.vno.FormattingEnabled = True
        Me.vno.Location = New System.Drawing.Point(101, 7)
        Me.vno.Name = "vno"
        Me.vno.Size = New System.Drawing.Size(83, 21)
        Me.vno.TabIndex = 1773
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 16)
        Me.Label20.TabIndex = 1774
        Me.Label20.Text = "Voucher No."
        '
        'creaSunCr
        '
        Me.creaSunCr.BackColor = System.Drawing.Color.Cyan
        Me.creaSunCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creaSunCr.Location = New System.Drawing.Point(498, 43)
        Me.creaSunCr.Name = "creaSunCr"
        Me.creaSunCr.Size = New System.Drawing.Size(105, 26)
        Me.creaSunCr.TabIndex = 1782
        Me.creaSunCr.Text = "Create Ledger"
        Me.creaSunCr.UseVisualStyleBackColor = False
        '
        'FD
        '
        Me.FD.BackColor = System.Drawing.Color.Yellow
        Me.FD.Controls.Add(Me.atNam)
        Me.FD.Controls.Add(Me.Label23)
        Me.FD.Controls.Add(Me.dat)
        Me.FD.Controls.Add(Me.Label24)
        Me.FD.Controls.Add(Me.dNo)
        Me.FD.Controls.Add(Me.Label25)
        Me.FD.Controls.Add(Me.Label21)
        Me.FD.Controls.Add(Me.amt)
        Me.FD.Controls.Add(Me.showDepre)
        Me.FD.Controls.Add(Me.printDepre)
        Me.FD.Controls.Add(Me.Note)
        Me.FD.Controls.Add(Me.Label39)
        Me.FD.Controls.Add(Me.dNam)
        Me.FD.Controls.Add(Me.Label40)
        Me.FD.Location = New System.Drawing.Point(624, 37)
        Me.FD.Name = "FD"
        Me.FD.Size = New System.Drawing.Size(318, 176)
        Me.FD.TabIndex = 1806
        Me.FD.Visible = False
        '
        'atNam
        '
        Me.atNam.FormattingEnabled = True
        Me.atNam.Location = New System.Drawing.Point(107, 115)
        Me.atNam.Name = "atNam"
        Me.atNam.Size = New System.Drawing.Size(177, 21)
        Me.atNam.TabIndex = 1833
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 117)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 15)
        Me.Label23.TabIndex = 1832
        Me.Label23.Text = "Deposits At:"
        '
        'dat
        '
        Me.dat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dat.Location = New System.Drawing.Point(109, 93)
        Me.dat.Name = "dat"
        Me.dat.Size = New System.Drawing.Size(105, 20)
        Me.dat.TabIndex = 1827
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 15)
        Me.Label24.TabIndex = 1829
        Me.Label24.Text = "Deposits Date:"
        '
        'dNo
        '
        Me.dNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dNo.FormatString = "N0"
        Me.dNo.FormattingEnabled = True
        Me.dNo.Location = New System.Drawing.Point(108, 38)
        Me.dNo.Name = "dNo"
        Me.dNo.Size = New System.Drawing.Size(188, 21)
        Me.dNo.TabIndex = 1831
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(44, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 15)
        Me.Label25.TabIndex = 1828
        Me.Label25.Text = "Amount:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 15)
        Me.Label21.TabIndex = 1830
        Me.Label21.Text = "Deposit No.:"
        '
        'amt
        '
        Me.amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amt.Location = New System.Drawing.Point(107, 65)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(105, 20)
        Me.amt.TabIndex = 1826
        '
        'showDepre
        '
        Me.showDepre.BackColor = System.Drawing.Color.Black
        Me.showDepre.Location = New System.Drawing.Point(300, 164)
        Me.showDepre.Name = "showDepre"
        Me.showDepre.Size = New System.Drawing.Size(16, 11)
        Me.showDepre.TabIndex = 1816
        Me.showDepre.Text = "O"
        Me.showDepre.UseVisualStyleBackColor = False
        '
        'printDepre
        '
        Me.printDepre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.printDepre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printDepre.Location = New System.Drawing.Point(239, 67)
        Me.printDepre.Name = "printDepre"
        Me.printDepre.Size = New System.Drawing.Size(71, 27)
        Me.printDepre.TabIndex = 1815
        Me.printDepre.Text = "Show All"
        Me.printDepre.UseVisualStyleBackColor = False
        Me.printDepre.Visible = False
        '
        'Note
        '
        Me.Note.Location = New System.Drawing.Point(107, 142)
        Me.Note.Multiline = True
        Me.Note.Name = "Note"
        Me.Note.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Note.Size = New System.Drawing.Size(155, 26)
        Me.Note.TabIndex = 1812
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(20, 142)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 26)
        Me.Label39.TabIndex = 1813
        Me.Label39.Text = "Depreciation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Notes:"
        '
        'dNam
        '
        Me.dNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dNam.FormatString = "N0"
        Me.dNam.FormattingEnabled = True
        Me.dNam.Location = New System.Drawing.Point(108, 11)
        Me.dNam.Name = "dNam"
        Me.dNam.Size = New System.Drawing.Size(188, 21)
        Me.dNam.TabIndex = 1799
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(11, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 13)
        Me.Label40.TabIndex = 1798
        Me.Label40.Text = "Deposits Type:"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.gNat)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.dDat)
        Me.Panel3.Controls.Add(Me.creaSunCr)
        Me.Panel3.Controls.Add(Me.rd11)
        Me.Panel3.Controls.Add(Me.rd22)
        Me.Panel3.Controls.Add(Me.dAmt)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.recFrom)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.rema)
        Me.Panel3.Controls.Add(Me.showAll)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.grp)
        Me.Panel3.Location = New System.Drawing.Point(6, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(612, 134)
        Me.Panel3.TabIndex = 1807
        '
        'BankDeposit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(946, 714)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.FD)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.totc)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.totD)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PanelBankFrom)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.PanelBankto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.disp)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dele)
        Me.Controls.Add(Me.co)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.save)
        Me.Name = "BankDeposit"
        Me.Text = "Cash, Cheque or Other Receive"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelBankto.ResumeLayout(False)
        Me.PanelBankto.PerformLayout()
        Me.PanelBankFrom.ResumeLayout(False)
        Me.PanelBankFrom.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FD.ResumeLayout(False)
        Me.FD.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dele As System.Windows.Forms.Button
    Friend WithEvents co As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents dche As System.Windows.Forms.TextBox
    Friend WithEvents dban As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents disp As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Public WithEvents dAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents PanelBankto As System.Windows.Forms.Panel
    Public WithEvents rd2 As System.Windows.Forms.RadioButton
    Public WithEvents rd1 As System.Windows.Forms.RadioButton
    Public WithEvents bal As System.Windows.Forms.TextBox
    Public WithEvents toBal As System.Windows.Forms.TextBox
    Public WithEvents toAcno As System.Windows.Forms.ComboBox
    Public WithEvents toBan As System.Windows.Forms.ComboBox
    Public WithEvents dDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents rema As System.Windows.Forms.TextBox
    Public WithEvents recFrom As System.Windows.Forms.ComboBox
    Friend WithEvents showAll As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grp As System.Windows.Forms.ComboBox
    Public WithEvents PanelBankFrom As System.Windows.Forms.Panel
    Public WithEvents tit As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents totD As System.Windows.Forms.Label
    Friend WithEvents totc As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents gNat As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents drcr As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents vno As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lnagrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lna As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents idno As System.Windows.Forms.ComboBox
    Friend WithEvents loadLeg As System.Windows.Forms.Button
    Public WithEvents vty As System.Windows.Forms.ComboBox
    Public WithEvents rd22 As System.Windows.Forms.RadioButton
    Friend WithEvents creaSunCr As System.Windows.Forms.Button
    Public WithEvents rd11 As System.Windows.Forms.RadioButton
    Public WithEvents FD As System.Windows.Forms.Panel
    Friend WithEvents showDepre As System.Windows.Forms.Button
    Friend WithEvents printDepre As System.Windows.Forms.Button
    Friend WithEvents Note As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents dNam As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents dat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents atNam As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class

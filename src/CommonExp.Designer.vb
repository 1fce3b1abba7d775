Partial Class CommonExp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rd22 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dAmt = New System.Windows.Forms.TextBox()
        Me.rema = New System.Windows.Forms.TextBox()
        Me.rd11 = New System.Windows.Forms.RadioButton()
        Me.head = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.save = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.payTo = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ti = New System.Windows.Forms.Label()
        Me.lnagrp = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.creaSunCr = New System.Windows.Forms.Button()
        Me.disp = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.dele = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lna = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.vno = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.drcr = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.vty = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rPur = New System.Windows.Forms.RadioButton()
        Me.rPay = New System.Windows.Forms.RadioButton()
        Me.rSal = New System.Windows.Forms.RadioButton()
        Me.rCon = New System.Windows.Forms.RadioButton()
        Me.rRec = New System.Windows.Forms.RadioButton()
        Me.rJou = New System.Windows.Forms.RadioButton()
        Me.rd33 = New System.Windows.Forms.RadioButton()
        Me.PanelBnk = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rd2 = New System.Windows.Forms.RadioButton()
        Me.idno = New System.Windows.Forms.ComboBox()
        Me.rd1 = New System.Windows.Forms.RadioButton()
        Me.toAcno = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.toBan = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bal = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.toBal = New System.Windows.Forms.TextBox()
        Me.dche = New System.Windows.Forms.TextBox()
        Me.chDat = New System.Windows.Forms.DateTimePicker()
        Me.gNat = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.grp = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.showAll = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.co = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.totc = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.totD = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.loan = New System.Windows.Forms.Panel()
        Me.rdOD = New System.Windows.Forms.RadioButton()
        Me.showLoan = New System.Windows.Forms.Button()
        Me.rdBank = New System.Windows.Forms.RadioButton()
        Me.rdInt = New System.Windows.Forms.RadioButton()
        Me.rdLoan = New System.Windows.Forms.RadioButton()
        Me.tax = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.showTax = New System.Windows.Forms.Button()
        Me.rdPan = New System.Windows.Forms.RadioButton()
        Me.rdProf = New System.Windows.Forms.RadioButton()
        Me.rdTrad = New System.Windows.Forms.RadioButton()
        Me.fual = New System.Windows.Forms.Panel()
        Me.showFual = New System.Windows.Forms.Button()
        Me.fFor = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.fQty = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.fNam = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.salary = New System.Windows.Forms.Panel()
        Me.cadd = New System.Windows.Forms.TextBox()
        Me.showSalary = New System.Windows.Forms.Button()
        Me.creaEmp = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.printInd = New System.Windows.Forms.Button()
        Me.printMon = New System.Windows.Forms.Button()
        Me.printTy = New System.Windows.Forms.Button()
        Me.dp2 = New System.Windows.Forms.DateTimePicker()
        Me.print = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.dp1 = New System.Windows.Forms.DateTimePicker()
        Me.desc = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.camt = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cnam = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cMon = New System.Windows.Forms.ComboBox()
        Me.rdAdv = New System.Windows.Forms.RadioButton()
        Me.rdBon = New System.Windows.Forms.RadioButton()
        Me.rdWas = New System.Windows.Forms.RadioButton()
        Me.rdSal = New System.Windows.Forms.RadioButton()
        Me.repair = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rdPol = New System.Windows.Forms.RadioButton()
        Me.rdIns = New System.Windows.Forms.RadioButton()
        Me.showRepair = New System.Windows.Forms.Button()
        Me.ReBy = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ReNote = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ReNa = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Depre = New System.Windows.Forms.Panel()
        Me.showDepre = New System.Windows.Forms.Button()
        Me.printDepre = New System.Windows.Forms.Button()
        Me.creaDepre = New System.Windows.Forms.Button()
        Me.asNote = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.afterVal = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.dVal = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.curVal = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.asNam = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.common = New System.Windows.Forms.Panel()
        Me.comAmt = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.comSingle = New System.Windows.Forms.Button()
        Me.comShow = New System.Windows.Forms.Button()
        Me.comNote = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.comNa = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comAdd = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.dDat = New System.Windows.Forms.DateTimePicker()
        Me.exp_excel = New System.Windows.Forms.Button()
        Me.PayPrint = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelBnk.SuspendLayout()
        Me.loan.SuspendLayout()
        Me.tax.SuspendLayout()
        Me.fual.SuspendLayout()
        Me.salary.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.repair.SuspendLayout()
        Me.Depre.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.common.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(49, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.TabIndex = 1730
        Me.Label11.Text = "Date:"
        '
        'rd22
        '
        Me.rd22.AutoSize = true
        Me.rd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd22.Location = New System.Drawing.Point(96, 45)
        Me.rd22.Name = "rd22"
        Me.rd22.Size = New System.Drawing.Size(113, 20)
        Me.rd22.TabIndex = 1768
        Me.rd22.Text = "RTGS/NEFT"
        Me.rd22.UseVisualStyleBackColor = true
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 105)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 16)
        Me.Label14.TabIndex = 1763
        Me.Label14.Text = "Amount :"
        '
        'dAmt
        '
        Me.dAmt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dAmt.Location = New System.Drawing.Point(96, 102)
        Me.dAmt.Name = "dAmt"
        Me.dAmt.Size = New System.Drawing.Size(113, 22)
        Me.dAmt.TabIndex = 1764
        '
        'rema
        '
        Me.rema.Location = New System.Drawing.Point(10, 30)
        Me.rema.Multiline = true
        Me.rema.Name = "rema"
        Me.rema.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.rema.Size = New System.Drawing.Size(219, 56)
        Me.rema.TabIndex = 1762
        '
        'rd11
        '
        Me.rd11.AutoSize = true
        Me.rd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd11.Location = New System.Drawing.Point(19, 45)
        Me.rd11.Name = "rd11"
        Me.rd11.Size = New System.Drawing.Size(61, 20)
        Me.rd11.TabIndex = 1767
        Me.rd11.Text = "Cash"
        Me.rd11.UseVisualStyleBackColor = true
        '
        'head
        '
        Me.head.AutoSize = true
        Me.head.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.head.Location = New System.Drawing.Point(252, 8)
        Me.head.Name = "head"
        Me.head.Size = New System.Drawing.Size(93, 16)
        Me.head.TabIndex = 1766
        Me.head.Text = "Pay-Through:"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(720, -1)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 29)
        Me.Button9.TabIndex = 324
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = false
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.save.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(792, 173)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(98, 84)
        Me.save.TabIndex = 1735
        Me.save.Text = "Save "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Entry"
        Me.save.UseVisualStyleBackColor = false
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(222, 16)
        Me.Label6.TabIndex = 1761
        Me.Label6.Text = "Narration / Description / Purpose :"
        '
        'payTo
        '
        Me.payTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payTo.FormatString = "N0"
        Me.payTo.FormattingEnabled = true
        Me.payTo.Location = New System.Drawing.Point(351, 3)
        Me.payTo.Name = "payTo"
        Me.payTo.Size = New System.Drawing.Size(211, 23)
        Me.payTo.TabIndex = 1757
        '
        'Panel1
        '
        Me.Panel1.AutoSize = true
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.ti)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.lnagrp)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1227, 34)
        Me.Panel1.TabIndex = 1756
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(622, -1)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 29)
        Me.Button2.TabIndex = 333
        Me.Button2.Text = "Refresh"
        Me.Button2.UseVisualStyleBackColor = true
        '
        'ti
        '
        Me.ti.AutoSize = true
        Me.ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ti.ForeColor = System.Drawing.Color.Red
        Me.ti.Location = New System.Drawing.Point(12, 8)
        Me.ti.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ti.Name = "ti"
        Me.ti.Size = New System.Drawing.Size(109, 20)
        Me.ti.TabIndex = 0
        Me.ti.Text = "CommonExp"
        '
        'lnagrp
        '
        Me.lnagrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnagrp.FormatString = "N0"
        Me.lnagrp.FormattingEnabled = true
        Me.lnagrp.Location = New System.Drawing.Point(892, 3)
        Me.lnagrp.Name = "lnagrp"
        Me.lnagrp.Size = New System.Drawing.Size(180, 23)
        Me.lnagrp.TabIndex = 1772
        Me.lnagrp.Visible = false
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(817, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 15)
        Me.Label13.TabIndex = 1771
        Me.Label13.Text = "Ledger Group :"
        Me.Label13.Visible = false
        '
        'creaSunCr
        '
        Me.creaSunCr.BackColor = System.Drawing.Color.Lime
        Me.creaSunCr.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creaSunCr.Location = New System.Drawing.Point(351, 31)
        Me.creaSunCr.Name = "creaSunCr"
        Me.creaSunCr.Size = New System.Drawing.Size(211, 32)
        Me.creaSunCr.TabIndex = 1738
        Me.creaSunCr.Text = "Create Pay-Through Ledger"
        Me.creaSunCr.UseVisualStyleBackColor = false
        '
        'disp
        '
        Me.disp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.disp.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disp.Location = New System.Drawing.Point(792, 307)
        Me.disp.Name = "disp"
        Me.disp.Size = New System.Drawing.Size(98, 41)
        Me.disp.TabIndex = 1749
        Me.disp.Text = "Display"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Ledger"
        Me.disp.UseVisualStyleBackColor = false
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(603, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 15)
        Me.Label5.TabIndex = 1746
        Me.Label5.Text = "Under-Ledger :"
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(6, 476)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(885, 221)
        Me.dg1.TabIndex = 1742
        '
        'dele
        '
        Me.dele.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.dele.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dele.Location = New System.Drawing.Point(792, 354)
        Me.dele.Name = "dele"
        Me.dele.Size = New System.Drawing.Size(98, 40)
        Me.dele.TabIndex = 1739
        Me.dele.Text = "Delete  Transaction"
        Me.dele.UseVisualStyleBackColor = false
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(16, 576)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(629, 13)
        Me.Label12.TabIndex = 1769
        Me.Label12.Text = "two operations- if cash, cash-in-hand reduces, expense ledger rises. if cheque, ba"& _ 
            "nk balance of A/c reduces."
        Me.Label12.Visible = false
        '
        'lna
        '
        Me.lna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lna.FormatString = "N0"
        Me.lna.FormattingEnabled = true
        Me.lna.Location = New System.Drawing.Point(606, 167)
        Me.lna.Name = "lna"
        Me.lna.Size = New System.Drawing.Size(180, 23)
        Me.lna.TabIndex = 1770
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 16)
        Me.Label15.TabIndex = 1774
        Me.Label15.Text = "Voucher No."
        '
        'vno
        '
        Me.vno.FormattingEnabled = true
        Me.vno.Location = New System.Drawing.Point(101, 7)
        Me.vno.Name = "vno"
        Me.vno.Size = New System.Drawing.Size(83, 21)
        Me.vno.TabIndex = 1773
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Panel2.Controls.Add(Me.drcr)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.vty)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.vno)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(6, 382)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(594, 44)
        Me.Panel2.TabIndex = 1775
        '
        'drcr
        '
        Me.drcr.Enabled = false
        Me.drcr.FormattingEnabled = true
        Me.drcr.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.drcr.Location = New System.Drawing.Point(299, 10)
        Me.drcr.Name = "drcr"
        Me.drcr.Size = New System.Drawing.Size(83, 21)
        Me.drcr.TabIndex = 1777
        Me.drcr.Text = "Cr"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(195, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 16)
        Me.Label17.TabIndex = 1778
        Me.Label17.Text = "Debit / Credit :"
        '
        'vty
        '
        Me.vty.Enabled = false
        Me.vty.FormattingEnabled = true
        Me.vty.Items.AddRange(New Object() {"Payment", "Receipt", "Journal", "Contra", "Sale", "Purchase"})
        Me.vty.Location = New System.Drawing.Point(496, 9)
        Me.vty.Name = "vty"
        Me.vty.Size = New System.Drawing.Size(83, 21)
        Me.vty.TabIndex = 1775
        Me.vty.Text = "Payment"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(390, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 16)
        Me.Label16.TabIndex = 1776
        Me.Label16.Text = "Voucher Type:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GroupBox3.Controls.Add(Me.rPur)
        Me.GroupBox3.Controls.Add(Me.rPay)
        Me.GroupBox3.Controls.Add(Me.rSal)
        Me.GroupBox3.Controls.Add(Me.rCon)
        Me.GroupBox3.Controls.Add(Me.rRec)
        Me.GroupBox3.Controls.Add(Me.rJou)
        Me.GroupBox3.Location = New System.Drawing.Point(680, 524)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(195, 127)
        Me.GroupBox3.TabIndex = 1776
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Voucher Type"
        Me.GroupBox3.Visible = false
        '
        'rPur
        '
        Me.rPur.AutoSize = true
        Me.rPur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rPur.Location = New System.Drawing.Point(99, 93)
        Me.rPur.Name = "rPur"
        Me.rPur.Size = New System.Drawing.Size(91, 20)
        Me.rPur.TabIndex = 162
        Me.rPur.TabStop = true
        Me.rPur.Text = "Purchase"
        Me.rPur.UseVisualStyleBackColor = true
        '
        'rPay
        '
        Me.rPay.AutoSize = true
        Me.rPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rPay.Location = New System.Drawing.Point(10, 19)
        Me.rPay.Name = "rPay"
        Me.rPay.Size = New System.Drawing.Size(86, 20)
        Me.rPay.TabIndex = 159
        Me.rPay.TabStop = true
        Me.rPay.Text = "Payment"
        Me.rPay.UseVisualStyleBackColor = true
        '
        'rSal
        '
        Me.rSal.AutoSize = true
        Me.rSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rSal.Location = New System.Drawing.Point(10, 93)
        Me.rSal.Name = "rSal"
        Me.rSal.Size = New System.Drawing.Size(58, 20)
        Me.rSal.TabIndex = 161
        Me.rSal.TabStop = true
        Me.rSal.Text = "Sale"
        Me.rSal.UseVisualStyleBackColor = true
        '
        'rCon
        '
        Me.rCon.AutoSize = true
        Me.rCon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rCon.Location = New System.Drawing.Point(10, 58)
        Me.rCon.Name = "rCon"
        Me.rCon.Size = New System.Drawing.Size(71, 20)
        Me.rCon.TabIndex = 158
        Me.rCon.TabStop = true
        Me.rCon.Text = "Contra"
        Me.rCon.UseVisualStyleBackColor = true
        '
        'rRec
        '
        Me.rRec.AutoSize = true
        Me.rRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rRec.Location = New System.Drawing.Point(98, 19)
        Me.rRec.Name = "rRec"
        Me.rRec.Size = New System.Drawing.Size(80, 20)
        Me.rRec.TabIndex = 160
        Me.rRec.TabStop = true
        Me.rRec.Text = "Receipt"
        Me.rRec.UseVisualStyleBackColor = true
        '
        'rJou
        '
        Me.rJou.AutoSize = true
        Me.rJou.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rJou.Location = New System.Drawing.Point(98, 58)
        Me.rJou.Name = "rJou"
        Me.rJou.Size = New System.Drawing.Size(77, 20)
        Me.rJou.TabIndex = 157
        Me.rJou.TabStop = true
        Me.rJou.Text = "Journal"
        Me.rJou.UseVisualStyleBackColor = true
        '
        'rd33
        '
        Me.rd33.AutoSize = true
        Me.rd33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd33.Location = New System.Drawing.Point(226, 45)
        Me.rd33.Name = "rd33"
        Me.rd33.Size = New System.Drawing.Size(67, 20)
        Me.rd33.TabIndex = 1777
        Me.rd33.Text = "Credit"
        Me.rd33.UseVisualStyleBackColor = true
        '
        'PanelBnk
        '
        Me.PanelBnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.PanelBnk.Controls.Add(Me.Label43)
        Me.PanelBnk.Controls.Add(Me.Label1)
        Me.PanelBnk.Controls.Add(Me.rd2)
        Me.PanelBnk.Controls.Add(Me.idno)
        Me.PanelBnk.Controls.Add(Me.rd1)
        Me.PanelBnk.Controls.Add(Me.toAcno)
        Me.PanelBnk.Controls.Add(Me.Label19)
        Me.PanelBnk.Controls.Add(Me.toBan)
        Me.PanelBnk.Controls.Add(Me.Label20)
        Me.PanelBnk.Controls.Add(Me.Label2)
        Me.PanelBnk.Controls.Add(Me.Label8)
        Me.PanelBnk.Controls.Add(Me.bal)
        Me.PanelBnk.Controls.Add(Me.Label9)
        Me.PanelBnk.Controls.Add(Me.Label10)
        Me.PanelBnk.Controls.Add(Me.toBal)
        Me.PanelBnk.Controls.Add(Me.dche)
        Me.PanelBnk.Controls.Add(Me.chDat)
        Me.PanelBnk.Location = New System.Drawing.Point(7, 147)
        Me.PanelBnk.Name = "PanelBnk"
        Me.PanelBnk.Size = New System.Drawing.Size(590, 117)
        Me.PanelBnk.TabIndex = 1778
        '
        'Label43
        '
        Me.Label43.AutoSize = true
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(496, 83)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(82, 16)
        Me.Label43.TabIndex = 1803
        Me.Label43.Text = "Ledger No.:"
        Me.Label43.Visible = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 1465
        Me.Label1.Text = "Type:"
        '
        'rd2
        '
        Me.rd2.AutoSize = true
        Me.rd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd2.Location = New System.Drawing.Point(125, 81)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(51, 20)
        Me.rd2.TabIndex = 1464
        Me.rd2.TabStop = true
        Me.rd2.Text = "C/A"
        Me.rd2.UseVisualStyleBackColor = true
        '
        'idno
        '
        Me.idno.Enabled = false
        Me.idno.FormattingEnabled = true
        Me.idno.Location = New System.Drawing.Point(521, 86)
        Me.idno.Name = "idno"
        Me.idno.Size = New System.Drawing.Size(66, 21)
        Me.idno.TabIndex = 1528
        Me.idno.Visible = false
        '
        'rd1
        '
        Me.rd1.AutoSize = true
        Me.rd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd1.Location = New System.Drawing.Point(71, 81)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(48, 20)
        Me.rd1.TabIndex = 1463
        Me.rd1.TabStop = true
        Me.rd1.Text = "OD"
        Me.rd1.UseVisualStyleBackColor = true
        '
        'toAcno
        '
        Me.toAcno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toAcno.FormatString = "N0"
        Me.toAcno.FormattingEnabled = true
        Me.toAcno.Location = New System.Drawing.Point(71, 52)
        Me.toAcno.Name = "toAcno"
        Me.toAcno.Size = New System.Drawing.Size(173, 23)
        Me.toAcno.TabIndex = 1430
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(250, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 16)
        Me.Label19.TabIndex = 1527
        Me.Label19.Text = "Ref./Cheq. Date:"
        '
        'toBan
        '
        Me.toBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBan.FormatString = "N0"
        Me.toBan.FormattingEnabled = true
        Me.toBan.Location = New System.Drawing.Point(71, 23)
        Me.toBan.Name = "toBan"
        Me.toBan.Size = New System.Drawing.Size(173, 23)
        Me.toBan.TabIndex = 1428
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(250, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 16)
        Me.Label20.TabIndex = 1526
        Me.Label20.Text = "Ref./Cheq. No.:"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.TabIndex = 1429
        Me.Label2.Text = "Bank "
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 1431
        Me.Label8.Text = "A/c No."
        '
        'bal
        '
        Me.bal.Enabled = false
        Me.bal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bal.Location = New System.Drawing.Point(370, 83)
        Me.bal.Name = "bal"
        Me.bal.Size = New System.Drawing.Size(119, 22)
        Me.bal.TabIndex = 1435
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(367, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 16)
        Me.Label9.TabIndex = 1432
        Me.Label9.Text = "Cur. Balance"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(367, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 16)
        Me.Label10.TabIndex = 1434
        Me.Label10.Text = "After Clearance, Balance will be:"
        '
        'toBal
        '
        Me.toBal.Enabled = false
        Me.toBal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBal.Location = New System.Drawing.Point(368, 27)
        Me.toBal.Name = "toBal"
        Me.toBal.Size = New System.Drawing.Size(93, 22)
        Me.toBal.TabIndex = 1433
        '
        'dche
        '
        Me.dche.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dche.Location = New System.Drawing.Point(253, 26)
        Me.dche.Name = "dche"
        Me.dche.Size = New System.Drawing.Size(107, 22)
        Me.dche.TabIndex = 1483
        '
        'chDat
        '
        Me.chDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.chDat.Location = New System.Drawing.Point(253, 79)
        Me.chDat.Name = "chDat"
        Me.chDat.Size = New System.Drawing.Size(105, 20)
        Me.chDat.TabIndex = 1493
        '
        'gNat
        '
        Me.gNat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gNat.Location = New System.Drawing.Point(522, 61)
        Me.gNat.Name = "gNat"
        Me.gNat.Size = New System.Drawing.Size(41, 22)
        Me.gNat.TabIndex = 1782
        Me.gNat.Visible = false
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(458, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 16)
        Me.Label22.TabIndex = 1781
        Me.Label22.Text = "Nature :"
        Me.Label22.Visible = false
        '
        'grp
        '
        Me.grp.FormattingEnabled = true
        Me.grp.Location = New System.Drawing.Point(389, 66)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(63, 21)
        Me.grp.TabIndex = 1780
        Me.grp.Visible = false
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(280, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 15)
        Me.Label21.TabIndex = 1784
        Me.Label21.Text = "Ledger Group :"
        Me.Label21.Visible = false
        '
        'showAll
        '
        Me.showAll.BackColor = System.Drawing.Color.Lime
        Me.showAll.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showAll.Location = New System.Drawing.Point(791, 442)
        Me.showAll.Name = "showAll"
        Me.showAll.Size = New System.Drawing.Size(98, 25)
        Me.showAll.TabIndex = 1785
        Me.showAll.Text = "Load Ledgers"
        Me.showAll.UseVisualStyleBackColor = false
        Me.showAll.Visible = false
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 454)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 16)
        Me.Label18.TabIndex = 1789
        Me.Label18.Text = "Transaction Data:"
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label23.Location = New System.Drawing.Point(124, 456)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(206, 14)
        Me.Label23.TabIndex = 1788
        Me.Label23.Text = "To Update or Delete Record Double  Click:"
        Me.Label23.UseWaitCursor = true
        '
        'co
        '
        Me.co.AutoSize = true
        Me.co.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.co.ForeColor = System.Drawing.Color.Red
        Me.co.Location = New System.Drawing.Point(420, 456)
        Me.co.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.co.Name = "co"
        Me.co.Size = New System.Drawing.Size(42, 15)
        Me.co.TabIndex = 1787
        Me.co.Text = "count"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(338, 458)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 13)
        Me.Label24.TabIndex = 1786
        Me.Label24.Text = "No. of Items:"
        '
        'totc
        '
        Me.totc.AutoSize = true
        Me.totc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totc.ForeColor = System.Drawing.Color.Red
        Me.totc.Location = New System.Drawing.Point(367, 711)
        Me.totc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.totc.Name = "totc"
        Me.totc.Size = New System.Drawing.Size(15, 15)
        Me.totc.TabIndex = 1793
        Me.totc.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(276, 711)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 16)
        Me.Label7.TabIndex = 1792
        Me.Label7.Text = "Total Credit="
        '
        'totD
        '
        Me.totD.AutoSize = true
        Me.totD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totD.ForeColor = System.Drawing.Color.Red
        Me.totD.Location = New System.Drawing.Point(124, 712)
        Me.totD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.totD.Name = "totD"
        Me.totD.Size = New System.Drawing.Size(15, 15)
        Me.totD.TabIndex = 1791
        Me.totD.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(33, 712)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 16)
        Me.Label25.TabIndex = 1790
        Me.Label25.Text = "Total Debit="
        '
        'loan
        '
        Me.loan.BackColor = System.Drawing.Color.Yellow
        Me.loan.Controls.Add(Me.rdOD)
        Me.loan.Controls.Add(Me.showLoan)
        Me.loan.Controls.Add(Me.rdBank)
        Me.loan.Controls.Add(Me.rdInt)
        Me.loan.Controls.Add(Me.rdLoan)
        Me.loan.Location = New System.Drawing.Point(365, 36)
        Me.loan.Name = "loan"
        Me.loan.Size = New System.Drawing.Size(134, 97)
        Me.loan.TabIndex = 1795
        Me.loan.Visible = false
        '
        'rdOD
        '
        Me.rdOD.AutoSize = true
        Me.rdOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdOD.Location = New System.Drawing.Point(8, 71)
        Me.rdOD.Name = "rdOD"
        Me.rdOD.Size = New System.Drawing.Size(93, 17)
        Me.rdOD.TabIndex = 1807
        Me.rdOD.TabStop = true
        Me.rdOD.Text = "OD Charges"
        Me.rdOD.UseVisualStyleBackColor = true
        '
        'showLoan
        '
        Me.showLoan.BackColor = System.Drawing.Color.Black
        Me.showLoan.Location = New System.Drawing.Point(118, 84)
        Me.showLoan.Name = "showLoan"
        Me.showLoan.Size = New System.Drawing.Size(16, 11)
        Me.showLoan.TabIndex = 1806
        Me.showLoan.Text = "O"
        Me.showLoan.UseVisualStyleBackColor = false
        '
        'rdBank
        '
        Me.rdBank.AutoSize = true
        Me.rdBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBank.Location = New System.Drawing.Point(8, 48)
        Me.rdBank.Name = "rdBank"
        Me.rdBank.Size = New System.Drawing.Size(104, 17)
        Me.rdBank.TabIndex = 4
        Me.rdBank.TabStop = true
        Me.rdBank.Text = "Bank Charges"
        Me.rdBank.UseVisualStyleBackColor = true
        '
        'rdInt
        '
        Me.rdInt.AutoSize = true
        Me.rdInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdInt.Location = New System.Drawing.Point(8, 27)
        Me.rdInt.Name = "rdInt"
        Me.rdInt.Size = New System.Drawing.Size(100, 17)
        Me.rdInt.TabIndex = 3
        Me.rdInt.TabStop = true
        Me.rdInt.Text = "Loan Interest"
        Me.rdInt.UseVisualStyleBackColor = true
        '
        'rdLoan
        '
        Me.rdLoan.AutoSize = true
        Me.rdLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdLoan.Location = New System.Drawing.Point(9, 6)
        Me.rdLoan.Name = "rdLoan"
        Me.rdLoan.Size = New System.Drawing.Size(118, 17)
        Me.rdLoan.TabIndex = 2
        Me.rdLoan.TabStop = true
        Me.rdLoan.Text = "Loan Installment"
        Me.rdLoan.UseVisualStyleBackColor = true
        '
        'tax
        '
        Me.tax.BackColor = System.Drawing.Color.Yellow
        Me.tax.Controls.Add(Me.RadioButton1)
        Me.tax.Controls.Add(Me.showTax)
        Me.tax.Controls.Add(Me.rdPan)
        Me.tax.Controls.Add(Me.rdProf)
        Me.tax.Controls.Add(Me.rdTrad)
        Me.tax.Location = New System.Drawing.Point(506, 36)
        Me.tax.Name = "tax"
        Me.tax.Size = New System.Drawing.Size(134, 97)
        Me.tax.TabIndex = 1796
        Me.tax.Visible = false
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = true
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(8, 71)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton1.TabIndex = 1807
        Me.RadioButton1.TabStop = true
        Me.RadioButton1.Text = "Others"
        Me.RadioButton1.UseVisualStyleBackColor = true
        '
        'showTax
        '
        Me.showTax.BackColor = System.Drawing.Color.Black
        Me.showTax.Location = New System.Drawing.Point(117, 83)
        Me.showTax.Name = "showTax"
        Me.showTax.Size = New System.Drawing.Size(16, 11)
        Me.showTax.TabIndex = 1806
        Me.showTax.Text = "O"
        Me.showTax.UseVisualStyleBackColor = false
        '
        'rdPan
        '
        Me.rdPan.AutoSize = true
        Me.rdPan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPan.Location = New System.Drawing.Point(8, 48)
        Me.rdPan.Name = "rdPan"
        Me.rdPan.Size = New System.Drawing.Size(103, 17)
        Me.rdPan.TabIndex = 4
        Me.rdPan.TabStop = true
        Me.rdPan.Text = "Panchyat Tax"
        Me.rdPan.UseVisualStyleBackColor = true
        '
        'rdProf
        '
        Me.rdProf.AutoSize = true
        Me.rdProf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdProf.Location = New System.Drawing.Point(8, 27)
        Me.rdProf.Name = "rdProf"
        Me.rdProf.Size = New System.Drawing.Size(119, 17)
        Me.rdProf.TabIndex = 3
        Me.rdProf.TabStop = true
        Me.rdProf.Text = "Professional Tax"
        Me.rdProf.UseVisualStyleBackColor = true
        '
        'rdTrad
        '
        Me.rdTrad.AutoSize = true
        Me.rdTrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdTrad.Location = New System.Drawing.Point(9, 6)
        Me.rdTrad.Name = "rdTrad"
        Me.rdTrad.Size = New System.Drawing.Size(107, 17)
        Me.rdTrad.TabIndex = 2
        Me.rdTrad.TabStop = true
        Me.rdTrad.Text = "Trade Licence"
        Me.rdTrad.UseVisualStyleBackColor = true
        '
        'fual
        '
        Me.fual.BackColor = System.Drawing.Color.Yellow
        Me.fual.Controls.Add(Me.showFual)
        Me.fual.Controls.Add(Me.fFor)
        Me.fual.Controls.Add(Me.Label28)
        Me.fual.Controls.Add(Me.fQty)
        Me.fual.Controls.Add(Me.Label27)
        Me.fual.Controls.Add(Me.fNam)
        Me.fual.Controls.Add(Me.Label26)
        Me.fual.Location = New System.Drawing.Point(646, 36)
        Me.fual.Name = "fual"
        Me.fual.Size = New System.Drawing.Size(264, 98)
        Me.fual.TabIndex = 1797
        Me.fual.Visible = false
        '
        'showFual
        '
        Me.showFual.BackColor = System.Drawing.Color.Black
        Me.showFual.Location = New System.Drawing.Point(247, 84)
        Me.showFual.Name = "showFual"
        Me.showFual.Size = New System.Drawing.Size(16, 11)
        Me.showFual.TabIndex = 1803
        Me.showFual.Text = "O"
        Me.showFual.UseVisualStyleBackColor = false
        '
        'fFor
        '
        Me.fFor.Location = New System.Drawing.Point(63, 39)
        Me.fFor.Multiline = true
        Me.fFor.Name = "fFor"
        Me.fFor.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.fFor.Size = New System.Drawing.Size(194, 37)
        Me.fFor.TabIndex = 1798
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 1802
        Me.Label28.Text = "Purpose::"
        '
        'fQty
        '
        Me.fQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fQty.FormatString = "N0"
        Me.fQty.FormattingEnabled = true
        Me.fQty.Items.AddRange(New Object() {"1L", "2L", "3L", "4L", "5L", "10L", "20L", "30L", "40L", "50L"})
        Me.fQty.Location = New System.Drawing.Point(204, 9)
        Me.fQty.Name = "fQty"
        Me.fQty.Size = New System.Drawing.Size(53, 21)
        Me.fQty.TabIndex = 1801
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(148, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(54, 13)
        Me.Label27.TabIndex = 1800
        Me.Label27.Text = "Quantity"
        '
        'fNam
        '
        Me.fNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fNam.FormatString = "N0"
        Me.fNam.FormattingEnabled = true
        Me.fNam.Items.AddRange(New Object() {"Bike", "Car", "Mill", "Tructor"})
        Me.fNam.Location = New System.Drawing.Point(63, 8)
        Me.fNam.Name = "fNam"
        Me.fNam.Size = New System.Drawing.Size(73, 21)
        Me.fNam.TabIndex = 1799
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 1798
        Me.Label26.Text = "Fual For:"
        '
        'salary
        '
        Me.salary.BackColor = System.Drawing.Color.Yellow
        Me.salary.Controls.Add(Me.cadd)
        Me.salary.Controls.Add(Me.showSalary)
        Me.salary.Controls.Add(Me.creaEmp)
        Me.salary.Controls.Add(Me.Panel3)
        Me.salary.Controls.Add(Me.desc)
        Me.salary.Controls.Add(Me.Label32)
        Me.salary.Controls.Add(Me.Label31)
        Me.salary.Controls.Add(Me.camt)
        Me.salary.Controls.Add(Me.Label30)
        Me.salary.Controls.Add(Me.Label29)
        Me.salary.Controls.Add(Me.cnam)
        Me.salary.Controls.Add(Me.Label37)
        Me.salary.Controls.Add(Me.cMon)
        Me.salary.Controls.Add(Me.rdAdv)
        Me.salary.Controls.Add(Me.rdBon)
        Me.salary.Controls.Add(Me.rdWas)
        Me.salary.Controls.Add(Me.rdSal)
        Me.salary.Location = New System.Drawing.Point(896, 140)
        Me.salary.Name = "salary"
        Me.salary.Size = New System.Drawing.Size(318, 297)
        Me.salary.TabIndex = 1798
        Me.salary.Visible = false
        '
        'cadd
        '
        Me.cadd.Location = New System.Drawing.Point(90, 92)
        Me.cadd.Name = "cadd"
        Me.cadd.Size = New System.Drawing.Size(198, 20)
        Me.cadd.TabIndex = 1812
        '
        'showSalary
        '
        Me.showSalary.BackColor = System.Drawing.Color.Black
        Me.showSalary.Location = New System.Drawing.Point(301, 285)
        Me.showSalary.Name = "showSalary"
        Me.showSalary.Size = New System.Drawing.Size(16, 11)
        Me.showSalary.TabIndex = 1811
        Me.showSalary.Text = "O"
        Me.showSalary.UseVisualStyleBackColor = false
        '
        'creaEmp
        '
        Me.creaEmp.BackColor = System.Drawing.Color.Lime
        Me.creaEmp.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creaEmp.Location = New System.Drawing.Point(199, 30)
        Me.creaEmp.Name = "creaEmp"
        Me.creaEmp.Size = New System.Drawing.Size(116, 28)
        Me.creaEmp.TabIndex = 1810
        Me.creaEmp.Text = "Create Ledger"
        Me.creaEmp.UseVisualStyleBackColor = false
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.printInd)
        Me.Panel3.Controls.Add(Me.printMon)
        Me.Panel3.Controls.Add(Me.printTy)
        Me.Panel3.Controls.Add(Me.dp2)
        Me.Panel3.Controls.Add(Me.print)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.dp1)
        Me.Panel3.Location = New System.Drawing.Point(9, 185)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(279, 102)
        Me.Panel3.TabIndex = 1809
        '
        'printInd
        '
        Me.printInd.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.printInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printInd.Location = New System.Drawing.Point(101, 68)
        Me.printInd.Name = "printInd"
        Me.printInd.Size = New System.Drawing.Size(89, 27)
        Me.printInd.TabIndex = 1544
        Me.printInd.Text = "Individual"
        Me.printInd.UseVisualStyleBackColor = false
        '
        'printMon
        '
        Me.printMon.BackColor = System.Drawing.Color.Yellow
        Me.printMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printMon.Location = New System.Drawing.Point(6, 68)
        Me.printMon.Name = "printMon"
        Me.printMon.Size = New System.Drawing.Size(89, 27)
        Me.printMon.TabIndex = 1543
        Me.printMon.Text = "Month Based"
        Me.printMon.UseVisualStyleBackColor = false
        '
        'printTy
        '
        Me.printTy.BackColor = System.Drawing.Color.Yellow
        Me.printTy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printTy.Location = New System.Drawing.Point(187, 34)
        Me.printTy.Name = "printTy"
        Me.printTy.Size = New System.Drawing.Size(84, 27)
        Me.printTy.TabIndex = 1542
        Me.printTy.Text = "Type Based"
        Me.printTy.UseVisualStyleBackColor = false
        '
        'dp2
        '
        Me.dp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dp2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2.Location = New System.Drawing.Point(81, 41)
        Me.dp2.Name = "dp2"
        Me.dp2.Size = New System.Drawing.Size(76, 20)
        Me.dp2.TabIndex = 10
        '
        'print
        '
        Me.print.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print.Location = New System.Drawing.Point(187, 5)
        Me.print.Name = "print"
        Me.print.Size = New System.Drawing.Size(84, 27)
        Me.print.TabIndex = 1541
        Me.print.Text = "Show All"
        Me.print.UseVisualStyleBackColor = false
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(6, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 13)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "Start Date:"
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(11, 44)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "End Date:"
        '
        'dp1
        '
        Me.dp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dp1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1.Location = New System.Drawing.Point(80, 9)
        Me.dp1.Name = "dp1"
        Me.dp1.Size = New System.Drawing.Size(76, 20)
        Me.dp1.TabIndex = 9
        '
        'desc
        '
        Me.desc.Location = New System.Drawing.Point(90, 146)
        Me.desc.Multiline = true
        Me.desc.Name = "desc"
        Me.desc.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.desc.Size = New System.Drawing.Size(190, 32)
        Me.desc.TabIndex = 1807
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(11, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 13)
        Me.Label32.TabIndex = 1808
        Me.Label32.Text = "Description:"
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 94)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(66, 15)
        Me.Label31.TabIndex = 1806
        Me.Label31.Text = "Address :"
        '
        'camt
        '
        Me.camt.Location = New System.Drawing.Point(89, 120)
        Me.camt.Name = "camt"
        Me.camt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.camt.Size = New System.Drawing.Size(97, 20)
        Me.camt.TabIndex = 1803
        Me.camt.Visible = false
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(32, 124)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 1804
        Me.Label30.Text = "Amount:"
        Me.Label30.Visible = false
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(33, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 15)
        Me.Label29.TabIndex = 1393
        Me.Label29.Text = "Name :"
        '
        'cnam
        '
        Me.cnam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnam.FormatString = "N0"
        Me.cnam.FormattingEnabled = true
        Me.cnam.Location = New System.Drawing.Point(89, 63)
        Me.cnam.Name = "cnam"
        Me.cnam.Size = New System.Drawing.Size(202, 21)
        Me.cnam.TabIndex = 1392
        '
        'Label37
        '
        Me.Label37.AutoSize = true
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(10, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(76, 15)
        Me.Label37.TabIndex = 1391
        Me.Label37.Text = "For Month:"
        '
        'cMon
        '
        Me.cMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMon.FormatString = "N0"
        Me.cMon.FormattingEnabled = true
        Me.cMon.Location = New System.Drawing.Point(89, 36)
        Me.cMon.Name = "cMon"
        Me.cMon.Size = New System.Drawing.Size(97, 21)
        Me.cMon.TabIndex = 1390
        '
        'rdAdv
        '
        Me.rdAdv.AutoSize = true
        Me.rdAdv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAdv.Location = New System.Drawing.Point(216, 11)
        Me.rdAdv.Name = "rdAdv"
        Me.rdAdv.Size = New System.Drawing.Size(75, 17)
        Me.rdAdv.TabIndex = 8
        Me.rdAdv.TabStop = true
        Me.rdAdv.Text = "Advance"
        Me.rdAdv.UseVisualStyleBackColor = true
        '
        'rdBon
        '
        Me.rdBon.AutoSize = true
        Me.rdBon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBon.Location = New System.Drawing.Point(150, 11)
        Me.rdBon.Name = "rdBon"
        Me.rdBon.Size = New System.Drawing.Size(60, 17)
        Me.rdBon.TabIndex = 7
        Me.rdBon.TabStop = true
        Me.rdBon.Text = "Bonus"
        Me.rdBon.UseVisualStyleBackColor = true
        '
        'rdWas
        '
        Me.rdWas.AutoSize = true
        Me.rdWas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdWas.Location = New System.Drawing.Point(80, 10)
        Me.rdWas.Name = "rdWas"
        Me.rdWas.Size = New System.Drawing.Size(64, 17)
        Me.rdWas.TabIndex = 6
        Me.rdWas.TabStop = true
        Me.rdWas.Text = "Wages"
        Me.rdWas.UseVisualStyleBackColor = true
        '
        'rdSal
        '
        Me.rdSal.AutoSize = true
        Me.rdSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSal.Location = New System.Drawing.Point(14, 10)
        Me.rdSal.Name = "rdSal"
        Me.rdSal.Size = New System.Drawing.Size(60, 17)
        Me.rdSal.TabIndex = 5
        Me.rdSal.TabStop = true
        Me.rdSal.Text = "Salary"
        Me.rdSal.UseVisualStyleBackColor = true
        '
        'repair
        '
        Me.repair.BackColor = System.Drawing.Color.Yellow
        Me.repair.Controls.Add(Me.Button1)
        Me.repair.Controls.Add(Me.rdPol)
        Me.repair.Controls.Add(Me.rdIns)
        Me.repair.Controls.Add(Me.showRepair)
        Me.repair.Controls.Add(Me.ReBy)
        Me.repair.Controls.Add(Me.Label36)
        Me.repair.Controls.Add(Me.ReNote)
        Me.repair.Controls.Add(Me.Label35)
        Me.repair.Controls.Add(Me.ReNa)
        Me.repair.Controls.Add(Me.Label38)
        Me.repair.Location = New System.Drawing.Point(916, 36)
        Me.repair.Name = "repair"
        Me.repair.Size = New System.Drawing.Size(299, 97)
        Me.repair.TabIndex = 1803
        Me.repair.Visible = false
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(223, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 18)
        Me.Button1.TabIndex = 1545
        Me.Button1.Text = "Individual"
        Me.Button1.UseVisualStyleBackColor = false
        Me.Button1.Visible = false
        '
        'rdPol
        '
        Me.rdPol.AutoSize = true
        Me.rdPol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPol.Location = New System.Drawing.Point(130, 75)
        Me.rdPol.Name = "rdPol"
        Me.rdPol.Size = New System.Drawing.Size(74, 17)
        Me.rdPol.TabIndex = 1807
        Me.rdPol.TabStop = true
        Me.rdPol.Text = "Pollution"
        Me.rdPol.UseVisualStyleBackColor = true
        Me.rdPol.Visible = false
        '
        'rdIns
        '
        Me.rdIns.AutoSize = true
        Me.rdIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdIns.Location = New System.Drawing.Point(13, 72)
        Me.rdIns.Name = "rdIns"
        Me.rdIns.Size = New System.Drawing.Size(93, 20)
        Me.rdIns.TabIndex = 1806
        Me.rdIns.TabStop = true
        Me.rdIns.Text = "Insurance"
        Me.rdIns.UseVisualStyleBackColor = true
        Me.rdIns.Visible = false
        '
        'showRepair
        '
        Me.showRepair.BackColor = System.Drawing.Color.Black
        Me.showRepair.Location = New System.Drawing.Point(282, 84)
        Me.showRepair.Name = "showRepair"
        Me.showRepair.Size = New System.Drawing.Size(16, 11)
        Me.showRepair.TabIndex = 1805
        Me.showRepair.Text = "O"
        Me.showRepair.UseVisualStyleBackColor = false
        '
        'ReBy
        '
        Me.ReBy.Location = New System.Drawing.Point(179, 31)
        Me.ReBy.Multiline = true
        Me.ReBy.Name = "ReBy"
        Me.ReBy.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ReBy.Size = New System.Drawing.Size(117, 35)
        Me.ReBy.TabIndex = 1804
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(216, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 13)
        Me.Label36.TabIndex = 1803
        Me.Label36.Text = "Paid To:"
        '
        'ReNote
        '
        Me.ReNote.Location = New System.Drawing.Point(10, 43)
        Me.ReNote.Multiline = true
        Me.ReNote.Name = "ReNote"
        Me.ReNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ReNote.Size = New System.Drawing.Size(163, 23)
        Me.ReNote.TabIndex = 1798
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(10, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(63, 13)
        Me.Label35.TabIndex = 1802
        Me.Label35.Text = "Purposes:"
        '
        'ReNa
        '
        Me.ReNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReNa.FormatString = "N0"
        Me.ReNa.FormattingEnabled = true
        Me.ReNa.Location = New System.Drawing.Point(88, 4)
        Me.ReNa.Name = "ReNa"
        Me.ReNa.Size = New System.Drawing.Size(120, 21)
        Me.ReNa.TabIndex = 1799
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(7, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(78, 13)
        Me.Label38.TabIndex = 1798
        Me.Label38.Text = "Asset Name:"
        '
        'Depre
        '
        Me.Depre.BackColor = System.Drawing.Color.Yellow
        Me.Depre.Controls.Add(Me.showDepre)
        Me.Depre.Controls.Add(Me.printDepre)
        Me.Depre.Controls.Add(Me.creaDepre)
        Me.Depre.Controls.Add(Me.asNote)
        Me.Depre.Controls.Add(Me.Label39)
        Me.Depre.Controls.Add(Me.afterVal)
        Me.Depre.Controls.Add(Me.Label42)
        Me.Depre.Controls.Add(Me.dVal)
        Me.Depre.Controls.Add(Me.Label41)
        Me.Depre.Controls.Add(Me.curVal)
        Me.Depre.Controls.Add(Me.Label4)
        Me.Depre.Controls.Add(Me.asNam)
        Me.Depre.Controls.Add(Me.Label40)
        Me.Depre.Location = New System.Drawing.Point(896, 443)
        Me.Depre.Name = "Depre"
        Me.Depre.Size = New System.Drawing.Size(318, 160)
        Me.Depre.TabIndex = 1805
        Me.Depre.Visible = false
        '
        'showDepre
        '
        Me.showDepre.BackColor = System.Drawing.Color.Black
        Me.showDepre.Location = New System.Drawing.Point(302, 148)
        Me.showDepre.Name = "showDepre"
        Me.showDepre.Size = New System.Drawing.Size(16, 11)
        Me.showDepre.TabIndex = 1816
        Me.showDepre.Text = "O"
        Me.showDepre.UseVisualStyleBackColor = false
        '
        'printDepre
        '
        Me.printDepre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.printDepre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printDepre.Location = New System.Drawing.Point(234, 120)
        Me.printDepre.Name = "printDepre"
        Me.printDepre.Size = New System.Drawing.Size(71, 27)
        Me.printDepre.TabIndex = 1815
        Me.printDepre.Text = "Show All"
        Me.printDepre.UseVisualStyleBackColor = false
        Me.printDepre.Visible = false
        '
        'creaDepre
        '
        Me.creaDepre.BackColor = System.Drawing.Color.Lime
        Me.creaDepre.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creaDepre.Location = New System.Drawing.Point(234, 11)
        Me.creaDepre.Name = "creaDepre"
        Me.creaDepre.Size = New System.Drawing.Size(65, 22)
        Me.creaDepre.TabIndex = 1814
        Me.creaDepre.Text = "Create Sundry Creditors, if not Present."
        Me.creaDepre.UseVisualStyleBackColor = false
        '
        'asNote
        '
        Me.asNote.Location = New System.Drawing.Point(107, 120)
        Me.asNote.Multiline = true
        Me.asNote.Name = "asNote"
        Me.asNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.asNote.Size = New System.Drawing.Size(121, 26)
        Me.asNote.TabIndex = 1812
        '
        'Label39
        '
        Me.Label39.AutoSize = true
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(20, 120)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 26)
        Me.Label39.TabIndex = 1813
        Me.Label39.Text = "Depreciation "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Notes:"
        '
        'afterVal
        '
        Me.afterVal.Location = New System.Drawing.Point(189, 94)
        Me.afterVal.Name = "afterVal"
        Me.afterVal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.afterVal.Size = New System.Drawing.Size(102, 20)
        Me.afterVal.TabIndex = 1809
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(14, 97)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(170, 13)
        Me.Label42.TabIndex = 1810
        Me.Label42.Text = "Valuation after Depreciation:"
        '
        'dVal
        '
        Me.dVal.Location = New System.Drawing.Point(189, 66)
        Me.dVal.Name = "dVal"
        Me.dVal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.dVal.Size = New System.Drawing.Size(102, 20)
        Me.dVal.TabIndex = 1807
        '
        'Label41
        '
        Me.Label41.AutoSize = true
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(30, 70)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(153, 13)
        Me.Label41.TabIndex = 1808
        Me.Label41.Text = "Enter Depreciation Value:"
        '
        'curVal
        '
        Me.curVal.Location = New System.Drawing.Point(188, 39)
        Me.curVal.Name = "curVal"
        Me.curVal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.curVal.Size = New System.Drawing.Size(103, 20)
        Me.curVal.TabIndex = 1805
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(75, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 1806
        Me.Label4.Text = "Current Valuation:"
        '
        'asNam
        '
        Me.asNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.asNam.FormatString = "N0"
        Me.asNam.FormattingEnabled = true
        Me.asNam.Location = New System.Drawing.Point(89, 11)
        Me.asNam.Name = "asNam"
        Me.asNam.Size = New System.Drawing.Size(139, 21)
        Me.asNam.TabIndex = 1799
        '
        'Label40
        '
        Me.Label40.AutoSize = true
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(82, 13)
        Me.Label40.TabIndex = 1798
        Me.Label40.Text = "Fixed Assets:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Panel4.Controls.Add(Me.rema)
        Me.Panel4.Controls.Add(Me.payTo)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.head)
        Me.Panel4.Controls.Add(Me.grp)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.gNat)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.creaSunCr)
        Me.Panel4.Location = New System.Drawing.Point(6, 270)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(594, 100)
        Me.Panel4.TabIndex = 1806
        '
        'common
        '
        Me.common.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.common.Controls.Add(Me.comAmt)
        Me.common.Controls.Add(Me.Label46)
        Me.common.Controls.Add(Me.comSingle)
        Me.common.Controls.Add(Me.comShow)
        Me.common.Controls.Add(Me.comNote)
        Me.common.Controls.Add(Me.Label45)
        Me.common.Controls.Add(Me.comNa)
        Me.common.Controls.Add(Me.Label3)
        Me.common.Location = New System.Drawing.Point(606, 237)
        Me.common.Name = "common"
        Me.common.Size = New System.Drawing.Size(179, 230)
        Me.common.TabIndex = 1807
        Me.common.Visible = false
        '
        'comAmt
        '
        Me.comAmt.Location = New System.Drawing.Point(69, 98)
        Me.comAmt.Name = "comAmt"
        Me.comAmt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.comAmt.Size = New System.Drawing.Size(97, 20)
        Me.comAmt.TabIndex = 1818
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(12, 102)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 1819
        Me.Label46.Text = "Amount:"
        '
        'comSingle
        '
        Me.comSingle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.comSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comSingle.Location = New System.Drawing.Point(91, 195)
        Me.comSingle.Name = "comSingle"
        Me.comSingle.Size = New System.Drawing.Size(85, 27)
        Me.comSingle.TabIndex = 1817
        Me.comSingle.Text = "Show Single"
        Me.comSingle.UseVisualStyleBackColor = false
        '
        'comShow
        '
        Me.comShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.comShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comShow.Location = New System.Drawing.Point(8, 196)
        Me.comShow.Name = "comShow"
        Me.comShow.Size = New System.Drawing.Size(69, 27)
        Me.comShow.TabIndex = 1816
        Me.comShow.Text = "Show All"
        Me.comShow.UseVisualStyleBackColor = false
        '
        'comNote
        '
        Me.comNote.Location = New System.Drawing.Point(7, 152)
        Me.comNote.Multiline = true
        Me.comNote.Name = "comNote"
        Me.comNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.comNote.Size = New System.Drawing.Size(159, 38)
        Me.comNote.TabIndex = 1815
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(8, 129)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(135, 13)
        Me.Label45.TabIndex = 1814
        Me.Label45.Text = "Description / Purpose:"
        '
        'comNa
        '
        Me.comNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comNa.FormatString = "N0"
        Me.comNa.FormattingEnabled = true
        Me.comNa.Location = New System.Drawing.Point(5, 23)
        Me.comNa.Name = "comNa"
        Me.comNa.Size = New System.Drawing.Size(161, 21)
        Me.comNa.TabIndex = 1395
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 1394
        Me.Label3.Text = "Name :"
        '
        'comAdd
        '
        Me.comAdd.Location = New System.Drawing.Point(606, 214)
        Me.comAdd.Name = "comAdd"
        Me.comAdd.Size = New System.Drawing.Size(179, 20)
        Me.comAdd.TabIndex = 1813
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(609, 194)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(66, 15)
        Me.Label44.TabIndex = 1807
        Me.Label44.Text = "Address :"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Lime
        Me.Button3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(718, 135)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(172, 27)
        Me.Button3.TabIndex = 1785
        Me.Button3.Text = "Create Under-Ledger"
        Me.Button3.UseVisualStyleBackColor = false
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(791, 395)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(98, 40)
        Me.Button4.TabIndex = 1808
        Me.Button4.Text = "Delete Error"
        Me.Button4.UseVisualStyleBackColor = false
        '
        'dDat
        '
        Me.dDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDat.Location = New System.Drawing.Point(96, 76)
        Me.dDat.Name = "dDat"
        Me.dDat.Size = New System.Drawing.Size(113, 20)
        Me.dDat.TabIndex = 1493
        '
        'exp_excel
        '
        Me.exp_excel.BackColor = System.Drawing.Color.Yellow
        Me.exp_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exp_excel.ForeColor = System.Drawing.Color.Black
        Me.exp_excel.Location = New System.Drawing.Point(483, 450)
        Me.exp_excel.Margin = New System.Windows.Forms.Padding(4)
        Me.exp_excel.Name = "exp_excel"
        Me.exp_excel.Size = New System.Drawing.Size(117, 24)
        Me.exp_excel.TabIndex = 2368
        Me.exp_excel.Text = "Export to Excel"
        Me.exp_excel.UseVisualStyleBackColor = false
        Me.exp_excel.UseWaitCursor = true
        '
        'PayPrint
        '
        Me.PayPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.PayPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayPrint.Location = New System.Drawing.Point(791, 260)
        Me.PayPrint.Name = "PayPrint"
        Me.PayPrint.Size = New System.Drawing.Size(98, 43)
        Me.PayPrint.TabIndex = 2369
        Me.PayPrint.Text = "Print"
        Me.PayPrint.UseVisualStyleBackColor = false
        Me.PayPrint.Visible = false
        '
        'CommonExp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 732)
        Me.Controls.Add(Me.PayPrint)
        Me.Controls.Add(Me.exp_excel)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.common)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.comAdd)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Depre)
        Me.Controls.Add(Me.repair)
        Me.Controls.Add(Me.salary)
        Me.Controls.Add(Me.fual)
        Me.Controls.Add(Me.tax)
        Me.Controls.Add(Me.loan)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.totc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.totD)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.dDat)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.co)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.showAll)
        Me.Controls.Add(Me.PanelBnk)
        Me.Controls.Add(Me.rd33)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lna)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rd22)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.dAmt)
        Me.Controls.Add(Me.rd11)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.disp)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.dele)
        Me.Name = "CommonExp"
        Me.Text = "CommonExp"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.dg1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.PanelBnk.ResumeLayout(false)
        Me.PanelBnk.PerformLayout
        Me.loan.ResumeLayout(false)
        Me.loan.PerformLayout
        Me.tax.ResumeLayout(false)
        Me.tax.PerformLayout
        Me.fual.ResumeLayout(false)
        Me.fual.PerformLayout
        Me.salary.ResumeLayout(false)
        Me.salary.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.repair.ResumeLayout(false)
        Me.repair.PerformLayout
        Me.Depre.ResumeLayout(false)
        Me.Depre.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.common.ResumeLayout(false)
        Me.common.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class

Partial Class riceBill
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lrefresh = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.bdat = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.bno = New System.Windows.Forms.ComboBox()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.co = New System.Windows.Forms.Label()
        Me.tqt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cBuy = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.brem = New System.Windows.Forms.TextBox()
        Me.exp_excel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.updat = New System.Windows.Forms.Button()
        Me.lsave = New System.Windows.Forms.Button()
        Me.ldelete = New System.Windows.Forms.Button()
        Me.bPrint = New System.Windows.Forms.Button()
        Me.cBuyAdd = New System.Windows.Forms.TextBox()
        Me.inw = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.bTy = New System.Windows.Forms.ComboBox()
        Me.saveMaster = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.busi = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.bvatno = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cno = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cdat = New System.Windows.Forms.DateTimePicker()
        Me.pur_gb1 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.hsn = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tax = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.net = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cess = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.IGSTamt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.IGSTrat = New System.Windows.Forms.TextBox()
        Me.SGSTamt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.bsave_1 = New System.Windows.Forms.Button()
        Me.delete_item = New System.Windows.Forms.Button()
        Me.lamt = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.uni = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.camt = New System.Windows.Forms.TextBox()
        Me.crat = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cnam = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CGSTamt = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cqt = New System.Windows.Forms.TextBox()
        Me.SGSTrat = New System.Windows.Forms.TextBox()
        Me.CGSTrat = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.netAmount = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cnew = New System.Windows.Forms.Button()
        Me.lshow = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.showComm = New System.Windows.Forms.Button()
        Me.tno = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gtot = New System.Windows.Forms.Label()
        Me.tamt = New System.Windows.Forms.Label()
        Me.ttax = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cShipAdd = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cnam1 = New System.Windows.Forms.ComboBox()
        Me.totPeri = New System.Windows.Forms.Button()
        Me.totType = New System.Windows.Forms.Button()
        Me.dp2 = New System.Windows.Forms.DateTimePicker()
        Me.totSeller = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.dp1 = New System.Windows.Forms.DateTimePicker()
        Me.Panel1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pur_gb1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lrefresh)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 38)
        Me.Panel1.TabIndex = 1311
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(710, 3)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 29)
        Me.Button9.TabIndex = 300
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(182, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Bill / TAX INVOICE"
        '
        'lrefresh
        '
        Me.lrefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lrefresh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrefresh.Location = New System.Drawing.Point(635, 3)
        Me.lrefresh.Name = "lrefresh"
        Me.lrefresh.Size = New System.Drawing.Size(68, 30)
        Me.lrefresh.TabIndex = 1328
        Me.lrefresh.Text = "Refresh"
        Me.lrefresh.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(54, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 16)
        Me.Label32.TabIndex = 102
        Me.Label32.Text = "Bill Date :"
        '
        'bdat
        '
        Me.bdat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.bdat.Location = New System.Drawing.Point(139, 42)
        Me.bdat.Name = "bdat"
        Me.bdat.Size = New System.Drawing.Size(103, 22)
        Me.bdat.TabIndex = 103
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(62, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 16)
        Me.Label34.TabIndex = 1330
        Me.Label34.Text = "Bill No. :"
        '
        'bno
        '
        Me.bno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bno.FormatString = "N0"
        Me.bno.FormattingEnabled = True
        Me.bno.Location = New System.Drawing.Point(139, 13)
        Me.bno.Name = "bno"
        Me.bno.Size = New System.Drawing.Size(71, 23)
        Me.bno.TabIndex = 1331
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(9, 285)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(1141, 208)
        Me.dg1.TabIndex = 1340
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 502)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 15)
        Me.Label1.TabIndex = 1384
        Me.Label1.Text = "Total Quantity :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(583, 267)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 1391
        Me.Label5.Text = "No. of Items:"
        '
        'co
        '
        Me.co.AutoSize = True
        Me.co.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.co.ForeColor = System.Drawing.Color.Red
        Me.co.Location = New System.Drawing.Point(666, 268)
        Me.co.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.co.Name = "co"
        Me.co.Size = New System.Drawing.Size(39, 13)
        Me.co.TabIndex = 1392
        Me.co.Text = "count"
        '
        'tqt
        '
        Me.tqt.Enabled = False
        Me.tqt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tqt.Location = New System.Drawing.Point(104, 498)
        Me.tqt.Name = "tqt"
        Me.tqt.Size = New System.Drawing.Size(73, 22)
        Me.tqt.TabIndex = 1395
        Me.tqt.Text = "0"
        Me.tqt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(325, 267)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(223, 15)
        Me.Label9.TabIndex = 1402
        Me.Label9.Text = "To Delete Entry Click on Any Cell of Row"
        Me.Label9.UseWaitCursor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(464, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 16)
        Me.Label7.TabIndex = 1403
        Me.Label7.Text = "Buyer's Billing Address :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 16)
        Me.Label2.TabIndex = 1405
        Me.Label2.Text = "Buyer's Name :"
        '
        'cBuy
        '
        Me.cBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cBuy.FormatString = "N0"
        Me.cBuy.FormattingEnabled = True
        Me.cBuy.Location = New System.Drawing.Point(139, 74)
        Me.cBuy.Name = "cBuy"
        Me.cBuy.Size = New System.Drawing.Size(312, 23)
        Me.cBuy.TabIndex = 1406
        Me.cBuy.Text = "NA"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(64, 138)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 16)
        Me.Label33.TabIndex = 1410
        Me.Label33.Text = "Remark : "
        '
        'brem
        '
        Me.brem.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brem.Location = New System.Drawing.Point(139, 137)
        Me.brem.Multiline = True
        Me.brem.Name = "brem"
        Me.brem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.brem.Size = New System.Drawing.Size(312, 22)
        Me.brem.TabIndex = 1411
        '
        'exp_excel
        '
        Me.exp_excel.BackColor = System.Drawing.Color.Yellow
        Me.exp_excel.ForeColor = System.Drawing.Color.Red
        Me.exp_excel.Location = New System.Drawing.Point(847, 254)
        Me.exp_excel.Margin = New System.Windows.Forms.Padding(4)
        Me.exp_excel.Name = "exp_excel"
        Me.exp_excel.Size = New System.Drawing.Size(113, 27)
        Me.exp_excel.TabIndex = 1378
        Me.exp_excel.Text = "Export to Excel"
        Me.exp_excel.UseVisualStyleBackColor = False
        Me.exp_excel.UseWaitCursor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.updat)
        Me.Panel2.Controls.Add(Me.lsave)
        Me.Panel2.Controls.Add(Me.ldelete)
        Me.Panel2.Controls.Add(Me.bPrint)
        Me.Panel2.Location = New System.Drawing.Point(839, 497)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(311, 88)
        Me.Panel2.TabIndex = 1421
        '
        'updat
        '
        Me.updat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.updat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updat.Location = New System.Drawing.Point(127, 8)
        Me.updat.Name = "updat"
        Me.updat.Size = New System.Drawing.Size(109, 39)
        Me.updat.TabIndex = 1331
        Me.updat.Text = "Update Bill"
        Me.updat.UseVisualStyleBackColor = False
        '
        'lsave
        '
        Me.lsave.BackColor = System.Drawing.Color.Yellow
        Me.lsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsave.Location = New System.Drawing.Point(12, 8)
        Me.lsave.Name = "lsave"
        Me.lsave.Size = New System.Drawing.Size(109, 39)
        Me.lsave.TabIndex = 1330
        Me.lsave.Text = "Save && Finalize Bill"
        Me.lsave.UseVisualStyleBackColor = False
        Me.lsave.Visible = False
        '
        'ldelete
        '
        Me.ldelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ldelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldelete.Location = New System.Drawing.Point(12, 50)
        Me.ldelete.Name = "ldelete"
        Me.ldelete.Size = New System.Drawing.Size(109, 31)
        Me.ldelete.TabIndex = 1329
        Me.ldelete.Text = "Delete Bill"
        Me.ldelete.UseVisualStyleBackColor = False
        '
        'bPrint
        '
        Me.bPrint.BackColor = System.Drawing.Color.Yellow
        Me.bPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPrint.Location = New System.Drawing.Point(127, 50)
        Me.bPrint.Name = "bPrint"
        Me.bPrint.Size = New System.Drawing.Size(109, 31)
        Me.bPrint.TabIndex = 1328
        Me.bPrint.Text = "Print Bill"
        Me.bPrint.UseVisualStyleBackColor = False
        '
        'cBuyAdd
        '
        Me.cBuyAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cBuyAdd.Location = New System.Drawing.Point(464, 96)
        Me.cBuyAdd.Multiline = True
        Me.cBuyAdd.Name = "cBuyAdd"
        Me.cBuyAdd.Size = New System.Drawing.Size(174, 63)
        Me.cBuyAdd.TabIndex = 1418
        '
        'inw
        '
        Me.inw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inw.Location = New System.Drawing.Point(9, 538)
        Me.inw.Multiline = True
        Me.inw.Name = "inw"
        Me.inw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inw.Size = New System.Drawing.Size(370, 40)
        Me.inw.TabIndex = 1422
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 266)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 16)
        Me.Label27.TabIndex = 1423
        Me.Label27.Text = "Item List ::"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(965, -15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 16)
        Me.Label28.TabIndex = 1424
        '
        'bTy
        '
        Me.bTy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTy.FormatString = "N0"
        Me.bTy.FormattingEnabled = True
        Me.bTy.Location = New System.Drawing.Point(289, 105)
        Me.bTy.Name = "bTy"
        Me.bTy.Size = New System.Drawing.Size(114, 23)
        Me.bTy.TabIndex = 1425
        Me.bTy.Text = "/ECSC/CMR/CentralPool/2016-17"
        Me.bTy.Visible = False
        '
        'saveMaster
        '
        Me.saveMaster.BackColor = System.Drawing.Color.Yellow
        Me.saveMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveMaster.Location = New System.Drawing.Point(823, 2)
        Me.saveMaster.Name = "saveMaster"
        Me.saveMaster.Size = New System.Drawing.Size(74, 41)
        Me.saveMaster.TabIndex = 1426
        Me.saveMaster.Text = "Save Master Data"
        Me.saveMaster.UseVisualStyleBackColor = False
        Me.saveMaster.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(393, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 13)
        Me.Label29.TabIndex = 1428
        Me.Label29.Text = "Business Year:"
        Me.Label29.Visible = False
        '
        'busi
        '
        Me.busi.DisplayMember = "0"
        Me.busi.Enabled = False
        Me.busi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busi.FormattingEnabled = True
        Me.busi.Items.AddRange(New Object() {"1516", "1617"})
        Me.busi.Location = New System.Drawing.Point(402, 23)
        Me.busi.Name = "busi"
        Me.busi.Size = New System.Drawing.Size(49, 21)
        Me.busi.TabIndex = 1427
        Me.busi.Text = "1718"
        Me.busi.ValueMember = "1"
        Me.busi.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(7, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 16)
        Me.Label31.TabIndex = 1429
        Me.Label31.Text = "Buyer's GSTIN No.:"
        '
        'bvatno
        '
        Me.bvatno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bvatno.Location = New System.Drawing.Point(140, 105)
        Me.bvatno.Name = "bvatno"
        Me.bvatno.Size = New System.Drawing.Size(143, 22)
        Me.bvatno.TabIndex = 1430
        Me.bvatno.Text = "NA"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(490, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 16)
        Me.Label35.TabIndex = 1431
        Me.Label35.Text = "Challan No. :"
        '
        'cno
        '
        Me.cno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cno.FormatString = "N0"
        Me.cno.FormattingEnabled = True
        Me.cno.Location = New System.Drawing.Point(582, 1)
        Me.cno.Name = "cno"
        Me.cno.Size = New System.Drawing.Size(56, 23)
        Me.cno.TabIndex = 1432
        Me.cno.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(480, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(98, 16)
        Me.Label36.TabIndex = 1433
        Me.Label36.Text = "Challan Date :"
        '
        'cdat
        '
        Me.cdat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cdat.Location = New System.Drawing.Point(582, 44)
        Me.cdat.Name = "cdat"
        Me.cdat.Size = New System.Drawing.Size(103, 22)
        Me.cdat.TabIndex = 1434
        '
        'pur_gb1
        '
        Me.pur_gb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pur_gb1.Controls.Add(Me.Label41)
        Me.pur_gb1.Controls.Add(Me.amt)
        Me.pur_gb1.Controls.Add(Me.hsn)
        Me.pur_gb1.Controls.Add(Me.Label40)
        Me.pur_gb1.Controls.Add(Me.tax)
        Me.pur_gb1.Controls.Add(Me.Label11)
        Me.pur_gb1.Controls.Add(Me.net)
        Me.pur_gb1.Controls.Add(Me.Label39)
        Me.pur_gb1.Controls.Add(Me.cess)
        Me.pur_gb1.Controls.Add(Me.Label37)
        Me.pur_gb1.Controls.Add(Me.Label20)
        Me.pur_gb1.Controls.Add(Me.Label18)
        Me.pur_gb1.Controls.Add(Me.IGSTamt)
        Me.pur_gb1.Controls.Add(Me.Label19)
        Me.pur_gb1.Controls.Add(Me.IGSTrat)
        Me.pur_gb1.Controls.Add(Me.SGSTamt)
        Me.pur_gb1.Controls.Add(Me.Label17)
        Me.pur_gb1.Controls.Add(Me.bsave_1)
        Me.pur_gb1.Controls.Add(Me.delete_item)
        Me.pur_gb1.Controls.Add(Me.lamt)
        Me.pur_gb1.Controls.Add(Me.Label30)
        Me.pur_gb1.Controls.Add(Me.uni)
        Me.pur_gb1.Controls.Add(Me.Label24)
        Me.pur_gb1.Controls.Add(Me.Label16)
        Me.pur_gb1.Controls.Add(Me.camt)
        Me.pur_gb1.Controls.Add(Me.crat)
        Me.pur_gb1.Controls.Add(Me.Label13)
        Me.pur_gb1.Controls.Add(Me.cnam)
        Me.pur_gb1.Controls.Add(Me.Label38)
        Me.pur_gb1.Controls.Add(Me.CGSTamt)
        Me.pur_gb1.Controls.Add(Me.Label25)
        Me.pur_gb1.Controls.Add(Me.cqt)
        Me.pur_gb1.Controls.Add(Me.SGSTrat)
        Me.pur_gb1.Controls.Add(Me.CGSTrat)
        Me.pur_gb1.Controls.Add(Me.Label8)
        Me.pur_gb1.Controls.Add(Me.Label4)
        Me.pur_gb1.Location = New System.Drawing.Point(5, 173)
        Me.pur_gb1.Name = "pur_gb1"
        Me.pur_gb1.Size = New System.Drawing.Size(1145, 79)
        Me.pur_gb1.TabIndex = 1445
        Me.pur_gb1.TabStop = False
        Me.pur_gb1.Text = "Challan Item"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(349, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(49, 13)
        Me.Label41.TabIndex = 1468
        Me.Label41.Text = "Amount"
        '
        'amt
        '
        Me.amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amt.Location = New System.Drawing.Point(338, 47)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(64, 20)
        Me.amt.TabIndex = 1467
        Me.amt.Text = "0"
        Me.amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hsn
        '
        Me.hsn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hsn.Enabled = False
        Me.hsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsn.Location = New System.Drawing.Point(113, 46)
        Me.hsn.Name = "hsn"
        Me.hsn.Size = New System.Drawing.Size(54, 18)
        Me.hsn.TabIndex = 700
        Me.hsn.Text = "0"
        Me.hsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(118, 17)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 26)
        Me.Label40.TabIndex = 1465
        Me.Label40.Text = "HSN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Code"
        '
        'tax
        '
        Me.tax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tax.Enabled = False
        Me.tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tax.Location = New System.Drawing.Point(926, 45)
        Me.tax.Name = "tax"
        Me.tax.Size = New System.Drawing.Size(68, 20)
        Me.tax.TabIndex = 514
        Me.tax.Text = "0"
        Me.tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(947, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 26)
        Me.Label11.TabIndex = 1463
        Me.Label11.Text = "Total" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tax"
        '
        'net
        '
        Me.net.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.net.Enabled = False
        Me.net.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.net.Location = New System.Drawing.Point(998, 45)
        Me.net.Name = "net"
        Me.net.Size = New System.Drawing.Size(74, 20)
        Me.net.TabIndex = 515
        Me.net.Text = "0"
        Me.net.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(1006, 13)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 26)
        Me.Label39.TabIndex = 1462
        Me.Label39.Text = "Amount " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after Tax"
        '
        'cess
        '
        Me.cess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cess.Location = New System.Drawing.Point(875, 45)
        Me.cess.Name = "cess"
        Me.cess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cess.Size = New System.Drawing.Size(45, 20)
        Me.cess.TabIndex = 513
        Me.cess.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(879, 11)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 30)
        Me.Label37.TabIndex = 1459
        Me.Label37.Text = "CESS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Amt :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(779, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 30)
        Me.Label20.TabIndex = 1458
        Me.Label20.Text = "IGST " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate in %"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(663, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 30)
        Me.Label18.TabIndex = 1457
        Me.Label18.Text = "SGST " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate in %"
        '
        'IGSTamt
        '
        Me.IGSTamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGSTamt.Enabled = False
        Me.IGSTamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGSTamt.Location = New System.Drawing.Point(834, 45)
        Me.IGSTamt.Name = "IGSTamt"
        Me.IGSTamt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.IGSTamt.Size = New System.Drawing.Size(36, 20)
        Me.IGSTamt.TabIndex = 5112
        Me.IGSTamt.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(837, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 30)
        Me.Label19.TabIndex = 1453
        Me.Label19.Text = "IGST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Amt :"
        '
        'IGSTrat
        '
        Me.IGSTrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGSTrat.Location = New System.Drawing.Point(785, 45)
        Me.IGSTrat.Name = "IGSTrat"
        Me.IGSTrat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.IGSTrat.Size = New System.Drawing.Size(41, 20)
        Me.IGSTrat.TabIndex = 511
        Me.IGSTrat.Text = "0"
        '
        'SGSTamt
        '
        Me.SGSTamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SGSTamt.Enabled = False
        Me.SGSTamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SGSTamt.Location = New System.Drawing.Point(714, 45)
        Me.SGSTamt.Name = "SGSTamt"
        Me.SGSTamt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SGSTamt.Size = New System.Drawing.Size(60, 20)
        Me.SGSTamt.TabIndex = 5110
        Me.SGSTamt.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(728, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 30)
        Me.Label17.TabIndex = 1449
        Me.Label17.Text = "SGST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Amt :"
        '
        'bsave_1
        '
        Me.bsave_1.BackColor = System.Drawing.Color.Yellow
        Me.bsave_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave_1.Location = New System.Drawing.Point(1074, 9)
        Me.bsave_1.Name = "bsave_1"
        Me.bsave_1.Size = New System.Drawing.Size(65, 29)
        Me.bsave_1.TabIndex = 516
        Me.bsave_1.Text = "Save"
        Me.bsave_1.UseVisualStyleBackColor = False
        '
        'delete_item
        '
        Me.delete_item.BackColor = System.Drawing.Color.Yellow
        Me.delete_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delete_item.Location = New System.Drawing.Point(1074, 44)
        Me.delete_item.Name = "delete_item"
        Me.delete_item.Size = New System.Drawing.Size(65, 25)
        Me.delete_item.TabIndex = 520
        Me.delete_item.Text = " Delete "
        Me.delete_item.UseVisualStyleBackColor = False
        '
        'lamt
        '
        Me.lamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lamt.Location = New System.Drawing.Point(405, 47)
        Me.lamt.Name = "lamt"
        Me.lamt.Size = New System.Drawing.Size(44, 20)
        Me.lamt.TabIndex = 505
        Me.lamt.Text = "0"
        Me.lamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(402, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 26)
        Me.Label30.TabIndex = 1446
        Me.Label30.Text = "Disc./" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Less"
        '
        'uni
        '
        Me.uni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uni.FormatString = "N0"
        Me.uni.FormattingEnabled = True
        Me.uni.Items.AddRange(New Object() {"Qtl"})
        Me.uni.Location = New System.Drawing.Point(241, 45)
        Me.uni.Name = "uni"
        Me.uni.Size = New System.Drawing.Size(39, 21)
        Me.uni.TabIndex = 800
        Me.uni.Text = "Qtl"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(243, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 13)
        Me.Label24.TabIndex = 1443
        Me.Label24.Text = "Unit"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(463, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 26)
        Me.Label16.TabIndex = 1442
        Me.Label16.Text = "Taxable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Amount"
        '
        'camt
        '
        Me.camt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.camt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.camt.Location = New System.Drawing.Point(452, 47)
        Me.camt.Name = "camt"
        Me.camt.Size = New System.Drawing.Size(84, 20)
        Me.camt.TabIndex = 900
        Me.camt.Text = "0"
        Me.camt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'crat
        '
        Me.crat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crat.Location = New System.Drawing.Point(283, 47)
        Me.crat.Name = "crat"
        Me.crat.Size = New System.Drawing.Size(49, 20)
        Me.crat.TabIndex = 504
        Me.crat.Text = "0"
        Me.crat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(280, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 26)
        Me.Label13.TabIndex = 1439
        Me.Label13.Text = "Rate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per Unit"
        '
        'cnam
        '
        Me.cnam.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnam.FormatString = "N0"
        Me.cnam.FormattingEnabled = True
        Me.cnam.Location = New System.Drawing.Point(8, 45)
        Me.cnam.Name = "cnam"
        Me.cnam.Size = New System.Drawing.Size(101, 20)
        Me.cnam.TabIndex = 500
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 13)
        Me.Label38.TabIndex = 231
        Me.Label38.Text = "Particulars :"
        '
        'CGSTamt
        '
        Me.CGSTamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CGSTamt.Enabled = False
        Me.CGSTamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CGSTamt.Location = New System.Drawing.Point(593, 45)
        Me.CGSTamt.Name = "CGSTamt"
        Me.CGSTamt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CGSTamt.Size = New System.Drawing.Size(68, 20)
        Me.CGSTamt.TabIndex = 5108
        Me.CGSTamt.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(602, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 30)
        Me.Label25.TabIndex = 1418
        Me.Label25.Text = "CGST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Amt :"
        '
        'cqt
        '
        Me.cqt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cqt.Location = New System.Drawing.Point(171, 46)
        Me.cqt.Name = "cqt"
        Me.cqt.Size = New System.Drawing.Size(67, 20)
        Me.cqt.TabIndex = 502
        Me.cqt.Text = "0"
        Me.cqt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SGSTrat
        '
        Me.SGSTrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SGSTrat.Location = New System.Drawing.Point(667, 46)
        Me.SGSTrat.Name = "SGSTrat"
        Me.SGSTrat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SGSTrat.Size = New System.Drawing.Size(41, 20)
        Me.SGSTrat.TabIndex = 507
        Me.SGSTrat.Text = "5"
        '
        'CGSTrat
        '
        Me.CGSTrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CGSTrat.Location = New System.Drawing.Point(547, 45)
        Me.CGSTrat.Name = "CGSTrat"
        Me.CGSTrat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CGSTrat.Size = New System.Drawing.Size(41, 20)
        Me.CGSTrat.TabIndex = 507
        Me.CGSTrat.Text = "5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(175, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 1416
        Me.Label8.Text = "Quantity"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(543, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 30)
        Me.Label4.TabIndex = 1447
        Me.Label4.Text = "CGST " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate in %"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 520)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 15)
        Me.Label14.TabIndex = 1450
        Me.Label14.Text = "Payable Amount In Word.:"
        '
        'netAmount
        '
        Me.netAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.netAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.netAmount.Location = New System.Drawing.Point(396, 500)
        Me.netAmount.Name = "netAmount"
        Me.netAmount.Size = New System.Drawing.Size(124, 50)
        Me.netAmount.TabIndex = 1417
        Me.netAmount.Text = "Display Payable Amount"
        Me.netAmount.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(512, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 13)
        Me.Label6.TabIndex = 1455
        Me.Label6.Text = "('0' means No Challan)"
        '
        'cnew
        '
        Me.cnew.BackColor = System.Drawing.Color.Cyan
        Me.cnew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnew.Location = New System.Drawing.Point(267, 2)
        Me.cnew.Name = "cnew"
        Me.cnew.Size = New System.Drawing.Size(91, 26)
        Me.cnew.TabIndex = 1456
        Me.cnew.Text = "New Bill"
        Me.cnew.UseVisualStyleBackColor = False
        '
        'lshow
        '
        Me.lshow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lshow.Location = New System.Drawing.Point(267, 35)
        Me.lshow.Name = "lshow"
        Me.lshow.Size = New System.Drawing.Size(91, 28)
        Me.lshow.TabIndex = 1339
        Me.lshow.Text = "Show All Bill"
        Me.lshow.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(701, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 15)
        Me.Label15.TabIndex = 1452
        Me.Label15.Text = "Vehicle No."
        '
        'showComm
        '
        Me.showComm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.showComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showComm.Location = New System.Drawing.Point(119, 256)
        Me.showComm.Name = "showComm"
        Me.showComm.Size = New System.Drawing.Size(153, 23)
        Me.showComm.TabIndex = 1444
        Me.showComm.Text = "Display All Commodity"
        Me.showComm.UseVisualStyleBackColor = False
        Me.showComm.Visible = False
        '
        'tno
        '
        Me.tno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tno.FormatString = "N0"
        Me.tno.FormattingEnabled = True
        Me.tno.Location = New System.Drawing.Point(700, 41)
        Me.tno.Name = "tno"
        Me.tno.Size = New System.Drawing.Size(117, 23)
        Me.tno.TabIndex = 1453
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label60)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.gtot)
        Me.Panel4.Controls.Add(Me.tamt)
        Me.Panel4.Controls.Add(Me.ttax)
        Me.Panel4.Location = New System.Drawing.Point(533, 497)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(287, 91)
        Me.Panel4.TabIndex = 1461
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 7)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 16)
        Me.Label12.TabIndex = 1457
        Me.Label12.Text = "Total Taxable Amount::"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(13, 61)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(144, 20)
        Me.Label60.TabIndex = 1413
        Me.Label60.Text = "Payable Amount:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 33)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(137, 16)
        Me.Label22.TabIndex = 1459
        Me.Label22.Text = "Total Tax Amount::"
        '
        'gtot
        '
        Me.gtot.AutoSize = True
        Me.gtot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gtot.ForeColor = System.Drawing.Color.Red
        Me.gtot.Location = New System.Drawing.Point(165, 61)
        Me.gtot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gtot.Name = "gtot"
        Me.gtot.Size = New System.Drawing.Size(19, 20)
        Me.gtot.TabIndex = 1460
        Me.gtot.Text = "0"
        '
        'tamt
        '
        Me.tamt.AutoSize = True
        Me.tamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tamt.ForeColor = System.Drawing.Color.Red
        Me.tamt.Location = New System.Drawing.Point(174, 6)
        Me.tamt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tamt.Name = "tamt"
        Me.tamt.Size = New System.Drawing.Size(16, 16)
        Me.tamt.TabIndex = 1458
        Me.tamt.Text = "0"
        '
        'ttax
        '
        Me.ttax.AutoSize = True
        Me.ttax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttax.ForeColor = System.Drawing.Color.Black
        Me.ttax.Location = New System.Drawing.Point(174, 33)
        Me.ttax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ttax.Name = "ttax"
        Me.ttax.Size = New System.Drawing.Size(16, 16)
        Me.ttax.TabIndex = 1460
        Me.ttax.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(944, 262)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 15)
        Me.Label23.TabIndex = 1461
        Me.Label23.Text = "GST Compensation Cess Amount :"
        Me.Label23.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.exp_excel)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.cShipAdd)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.netAmount)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.tno)
        Me.Panel5.Controls.Add(Me.showComm)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.lshow)
        Me.Panel5.Controls.Add(Me.cnew)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.pur_gb1)
        Me.Panel5.Controls.Add(Me.cdat)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.cno)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.bvatno)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.busi)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.saveMaster)
        Me.Panel5.Controls.Add(Me.bTy)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.inw)
        Me.Panel5.Controls.Add(Me.cBuyAdd)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.brem)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.cBuy)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.tqt)
        Me.Panel5.Controls.Add(Me.co)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.dg1)
        Me.Panel5.Controls.Add(Me.bno)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.bdat)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Location = New System.Drawing.Point(0, 40)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1163, 597)
        Me.Panel5.TabIndex = 1310
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(645, 105)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 43)
        Me.CheckBox1.TabIndex = 1464
        Me.CheckBox1.Text = "Same " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   as " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Billing"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cShipAdd
        '
        Me.cShipAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cShipAdd.Location = New System.Drawing.Point(701, 96)
        Me.cShipAdd.Multiline = True
        Me.cShipAdd.Name = "cShipAdd"
        Me.cShipAdd.Size = New System.Drawing.Size(174, 63)
        Me.cShipAdd.TabIndex = 1463
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(697, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 16)
        Me.Label10.TabIndex = 1462
        Me.Label10.Text = "Buyer's Shipping Address :"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.cnam1)
        Me.Panel3.Controls.Add(Me.totPeri)
        Me.Panel3.Controls.Add(Me.totType)
        Me.Panel3.Controls.Add(Me.dp2)
        Me.Panel3.Controls.Add(Me.totSeller)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.dp1)
        Me.Panel3.Location = New System.Drawing.Point(905, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(216, 207)
        Me.Panel3.TabIndex = 2349
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(5, 141)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 15)
        Me.Label21.TabIndex = 1421
        Me.Label21.Text = "Commodity : "
        '
        'cnam1
        '
        Me.cnam1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnam1.FormatString = "N0"
        Me.cnam1.FormattingEnabled = True
        Me.cnam1.Location = New System.Drawing.Point(86, 137)
        Me.cnam1.Name = "cnam1"
        Me.cnam1.Size = New System.Drawing.Size(112, 23)
        Me.cnam1.TabIndex = 1422
        '
        'totPeri
        '
        Me.totPeri.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.totPeri.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totPeri.Location = New System.Drawing.Point(38, 56)
        Me.totPeri.Name = "totPeri"
        Me.totPeri.Size = New System.Drawing.Size(160, 38)
        Me.totPeri.TabIndex = 433
        Me.totPeri.Text = "Bill in the Period"
        Me.totPeri.UseVisualStyleBackColor = False
        '
        'totType
        '
        Me.totType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.totType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totType.Location = New System.Drawing.Point(38, 166)
        Me.totType.Name = "totType"
        Me.totType.Size = New System.Drawing.Size(160, 38)
        Me.totType.TabIndex = 432
        Me.totType.Text = "Bill for the Commodity"
        Me.totType.UseVisualStyleBackColor = False
        '
        'dp2
        '
        Me.dp2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2.Location = New System.Drawing.Point(103, 30)
        Me.dp2.Name = "dp2"
        Me.dp2.Size = New System.Drawing.Size(95, 20)
        Me.dp2.TabIndex = 10
        '
        'totSeller
        '
        Me.totSeller.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.totSeller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totSeller.Location = New System.Drawing.Point(38, 94)
        Me.totSeller.Name = "totSeller"
        Me.totSeller.Size = New System.Drawing.Size(160, 38)
        Me.totSeller.TabIndex = 431
        Me.totSeller.Text = "Bill of the Buyer"
        Me.totSeller.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(12, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 13)
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "Start Date:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(17, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 13)
        Me.Label42.TabIndex = 77
        Me.Label42.Text = "End Date:"
        '
        'dp1
        '
        Me.dp1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1.Location = New System.Drawing.Point(103, 4)
        Me.dp1.Name = "dp1"
        Me.dp1.Size = New System.Drawing.Size(95, 20)
        Me.dp1.TabIndex = 9
        '
        'riceBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1163, 640)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "riceBill"
        Me.Text = "Bill"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pur_gb1.ResumeLayout(False)
        Me.pur_gb1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

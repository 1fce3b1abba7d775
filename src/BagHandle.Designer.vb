<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BagHandle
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
        Me.dp2 = New System.Windows.Forms.DateTimePicker
        Me.print = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.new_inv = New System.Windows.Forms.Button
        Me.ti = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dp1 = New System.Windows.Forms.DateTimePicker
        Me.PanelBnk = New System.Windows.Forms.Panel
        Me.chb1 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.lna = New System.Windows.Forms.ComboBox
        Me.panBank = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.toBan = New System.Windows.Forms.ComboBox
        Me.idno = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.toAcno = New System.Windows.Forms.ComboBox
        Me.rd2 = New System.Windows.Forms.RadioButton
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.rd1 = New System.Windows.Forms.RadioButton
        Me.bal = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.toBal = New System.Windows.Forms.TextBox
        Me.panComm = New System.Windows.Forms.Panel
        Me.cnam = New System.Windows.Forms.ComboBox
        Me.TyNa = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.crd3 = New System.Windows.Forms.RadioButton
        Me.crd2 = New System.Windows.Forms.RadioButton
        Me.crd1 = New System.Windows.Forms.RadioButton
        Me.bag = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.panPur = New System.Windows.Forms.Panel
        Me.rd22 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.drat = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.damt = New System.Windows.Forms.TextBox
        Me.rd33 = New System.Windows.Forms.RadioButton
        Me.rd11 = New System.Windows.Forms.RadioButton
        Me.rdat = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.cStock = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.rrem = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.saveMaster = New System.Windows.Forms.Button
        Me.updat = New System.Windows.Forms.Button
        Me.dele = New System.Windows.Forms.Button
        Me.vno = New System.Windows.Forms.ComboBox
        Me.Trd3 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Trd2 = New System.Windows.Forms.RadioButton
        Me.rNo = New System.Windows.Forms.ComboBox
        Me.creaSunCr = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Trd1 = New System.Windows.Forms.RadioButton
        Me.rBuy = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.dgSum = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.exp_excel = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.co = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelBnk.SuspendLayout()
        Me.panBank.SuspendLayout()
        Me.panComm.SuspendLayout()
        Me.panPur.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dp2
        '
        Me.dp2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2.Location = New System.Drawing.Point(80, 42)
        Me.dp2.Name = "dp2"
        Me.dp2.Size = New System.Drawing.Size(95, 20)
        Me.dp2.TabIndex = 10
        '
        'print
        '
        Me.print.BackColor = System.Drawing.Color.Yellow
        Me.print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print.Location = New System.Drawing.Point(181, 14)
        Me.print.Name = "print"
        Me.print.Size = New System.Drawing.Size(105, 48)
        Me.print.TabIndex = 1541
        Me.print.Text = "Show Transaction"
        Me.print.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.new_inv)
        Me.Panel1.Controls.Add(Me.ti)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1169, 41)
        Me.Panel1.TabIndex = 1759
        '
        'new_inv
        '
        Me.new_inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.new_inv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.new_inv.Location = New System.Drawing.Point(439, 7)
        Me.new_inv.Name = "new_inv"
        Me.new_inv.Size = New System.Drawing.Size(64, 28)
        Me.new_inv.TabIndex = 325
        Me.new_inv.Text = "Refresh"
        Me.new_inv.UseVisualStyleBackColor = False
        '
        'ti
        '
        Me.ti.AutoSize = True
        Me.ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ti.ForeColor = System.Drawing.Color.Red
        Me.ti.Location = New System.Drawing.Point(12, 8)
        Me.ti.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ti.Name = "ti"
        Me.ti.Size = New System.Drawing.Size(109, 20)
        Me.ti.TabIndex = 0
        Me.ti.Text = "BAG Handle"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(506, 6)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 29)
        Me.Button9.TabIndex = 324
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "Start Date:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(11, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "End Date:"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.dp2)
        Me.Panel3.Controls.Add(Me.dp1)
        Me.Panel3.Controls.Add(Me.print)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(649, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(297, 76)
        Me.Panel3.TabIndex = 1760
        '
        'dp1
        '
        Me.dp1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1.Location = New System.Drawing.Point(80, 14)
        Me.dp1.Name = "dp1"
        Me.dp1.Size = New System.Drawing.Size(95, 20)
        Me.dp1.TabIndex = 5011
        '
        'PanelBnk
        '
        Me.PanelBnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelBnk.Controls.Add(Me.chb1)
        Me.PanelBnk.Controls.Add(Me.Label29)
        Me.PanelBnk.Controls.Add(Me.lna)
        Me.PanelBnk.Controls.Add(Me.panBank)
        Me.PanelBnk.Controls.Add(Me.panComm)
        Me.PanelBnk.Controls.Add(Me.panPur)
        Me.PanelBnk.Controls.Add(Me.rdat)
        Me.PanelBnk.Controls.Add(Me.Label2)
        Me.PanelBnk.Controls.Add(Me.cStock)
        Me.PanelBnk.Controls.Add(Me.Button1)
        Me.PanelBnk.Controls.Add(Me.rrem)
        Me.PanelBnk.Controls.Add(Me.Label33)
        Me.PanelBnk.Controls.Add(Me.saveMaster)
        Me.PanelBnk.Controls.Add(Me.updat)
        Me.PanelBnk.Controls.Add(Me.dele)
        Me.PanelBnk.Controls.Add(Me.vno)
        Me.PanelBnk.Controls.Add(Me.Trd3)
        Me.PanelBnk.Controls.Add(Me.Label5)
        Me.PanelBnk.Controls.Add(Me.Label1)
        Me.PanelBnk.Controls.Add(Me.Label21)
        Me.PanelBnk.Controls.Add(Me.Trd2)
        Me.PanelBnk.Controls.Add(Me.rNo)
        Me.PanelBnk.Controls.Add(Me.creaSunCr)
        Me.PanelBnk.Controls.Add(Me.Label20)
        Me.PanelBnk.Controls.Add(Me.Trd1)
        Me.PanelBnk.Controls.Add(Me.rBuy)
        Me.PanelBnk.Controls.Add(Me.Panel3)
        Me.PanelBnk.Controls.Add(Me.Label38)
        Me.PanelBnk.Location = New System.Drawing.Point(12, 48)
        Me.PanelBnk.Name = "PanelBnk"
        Me.PanelBnk.Size = New System.Drawing.Size(1148, 454)
        Me.PanelBnk.TabIndex = 1779
        '
        'chb1
        '
        Me.chb1.AutoSize = True
        Me.chb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb1.ForeColor = System.Drawing.Color.Red
        Me.chb1.Location = New System.Drawing.Point(492, 93)
        Me.chb1.Name = "chb1"
        Me.chb1.Size = New System.Drawing.Size(157, 19)
        Me.chb1.TabIndex = 5028
        Me.chb1.Text = "Include Brand Name"
        Me.chb1.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(633, 144)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(108, 15)
        Me.Label29.TabIndex = 5026
        Me.Label29.Text = "From  Ledgers :"
        '
        'lna
        '
        Me.lna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lna.FormatString = "N0"
        Me.lna.FormattingEnabled = True
        Me.lna.Location = New System.Drawing.Point(633, 167)
        Me.lna.Name = "lna"
        Me.lna.Size = New System.Drawing.Size(219, 23)
        Me.lna.TabIndex = 5027
        '
        'panBank
        '
        Me.panBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panBank.Controls.Add(Me.Label46)
        Me.panBank.Controls.Add(Me.toBan)
        Me.panBank.Controls.Add(Me.idno)
        Me.panBank.Controls.Add(Me.ComboBox3)
        Me.panBank.Controls.Add(Me.Label48)
        Me.panBank.Controls.Add(Me.Label50)
        Me.panBank.Controls.Add(Me.toAcno)
        Me.panBank.Controls.Add(Me.rd2)
        Me.panBank.Controls.Add(Me.Label51)
        Me.panBank.Controls.Add(Me.Label52)
        Me.panBank.Controls.Add(Me.rd1)
        Me.panBank.Controls.Add(Me.bal)
        Me.panBank.Controls.Add(Me.Label53)
        Me.panBank.Controls.Add(Me.Label55)
        Me.panBank.Controls.Add(Me.toBal)
        Me.panBank.Location = New System.Drawing.Point(413, 268)
        Me.panBank.Name = "panBank"
        Me.panBank.Size = New System.Drawing.Size(439, 179)
        Me.panBank.TabIndex = 5025
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(45, 72)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 16)
        Me.Label46.TabIndex = 1473
        Me.Label46.Text = "Bank ID."
        '
        'toBan
        '
        Me.toBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBan.FormatString = "N0"
        Me.toBan.FormattingEnabled = True
        Me.toBan.Location = New System.Drawing.Point(17, 37)
        Me.toBan.Name = "toBan"
        Me.toBan.Size = New System.Drawing.Size(190, 23)
        Me.toBan.TabIndex = 1428
        '
        'idno
        '
        Me.idno.Enabled = False
        Me.idno.FormattingEnabled = True
        Me.idno.Location = New System.Drawing.Point(119, 68)
        Me.idno.Name = "idno"
        Me.idno.Size = New System.Drawing.Size(87, 21)
        Me.idno.TabIndex = 1472
        Me.idno.Text = "0"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormatString = "N0"
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(794, 51)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(128, 23)
        Me.ComboBox3.TabIndex = 1780
        Me.ComboBox3.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(793, 29)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(103, 15)
        Me.Label48.TabIndex = 1779
        Me.Label48.Text = "Ledger Group :"
        Me.Label48.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(220, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(97, 16)
        Me.Label50.TabIndex = 1465
        Me.Label50.Text = "Account Type:"
        '
        'toAcno
        '
        Me.toAcno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toAcno.FormatString = "N0"
        Me.toAcno.FormattingEnabled = True
        Me.toAcno.Location = New System.Drawing.Point(220, 37)
        Me.toAcno.Name = "toAcno"
        Me.toAcno.Size = New System.Drawing.Size(200, 23)
        Me.toAcno.TabIndex = 1430
        '
        'rd2
        '
        Me.rd2.AutoSize = True
        Me.rd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd2.Location = New System.Drawing.Point(380, 71)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(51, 20)
        Me.rd2.TabIndex = 1464
        Me.rd2.TabStop = True
        Me.rd2.Text = "C/A"
        Me.rd2.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(15, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(182, 16)
        Me.Label51.TabIndex = 1429
        Me.Label51.Text = "Payment From Bank Name:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(225, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 16)
        Me.Label52.TabIndex = 1431
        Me.Label52.Text = "A/c No."
        '
        'rd1
        '
        Me.rd1.AutoSize = True
        Me.rd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd1.Location = New System.Drawing.Point(326, 70)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(48, 20)
        Me.rd1.TabIndex = 1463
        Me.rd1.TabStop = True
        Me.rd1.Text = "OD"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'bal
        '
        Me.bal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bal.Location = New System.Drawing.Point(237, 134)
        Me.bal.Name = "bal"
        Me.bal.Size = New System.Drawing.Size(119, 22)
        Me.bal.TabIndex = 1435
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(12, 108)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(115, 16)
        Me.Label53.TabIndex = 1432
        Me.Label53.Text = "Current Balance:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 137)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(218, 16)
        Me.Label55.TabIndex = 1434
        Me.Label55.Text = "After Clearance, Balance will be:"
        '
        'toBal
        '
        Me.toBal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toBal.Location = New System.Drawing.Point(129, 103)
        Me.toBal.Name = "toBal"
        Me.toBal.Size = New System.Drawing.Size(121, 22)
        Me.toBal.TabIndex = 1433
        '
        'panComm
        '
        Me.panComm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panComm.Controls.Add(Me.cnam)
        Me.panComm.Controls.Add(Me.TyNa)
        Me.panComm.Controls.Add(Me.Label58)
        Me.panComm.Controls.Add(Me.Label8)
        Me.panComm.Controls.Add(Me.crd3)
        Me.panComm.Controls.Add(Me.crd2)
        Me.panComm.Controls.Add(Me.crd1)
        Me.panComm.Controls.Add(Me.bag)
        Me.panComm.Controls.Add(Me.Label3)
        Me.panComm.Location = New System.Drawing.Point(12, 114)
        Me.panComm.Name = "panComm"
        Me.panComm.Size = New System.Drawing.Size(387, 148)
        Me.panComm.TabIndex = 5023
        '
        'cnam
        '
        Me.cnam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnam.FormatString = "N0"
        Me.cnam.FormattingEnabled = True
        Me.cnam.Location = New System.Drawing.Point(152, 38)
        Me.cnam.Name = "cnam"
        Me.cnam.Size = New System.Drawing.Size(214, 23)
        Me.cnam.TabIndex = 5027
        '
        'TyNa
        '
        Me.TyNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TyNa.FormatString = "N0"
        Me.TyNa.FormattingEnabled = True
        Me.TyNa.Location = New System.Drawing.Point(152, 80)
        Me.TyNa.Name = "TyNa"
        Me.TyNa.Size = New System.Drawing.Size(214, 23)
        Me.TyNa.TabIndex = 5022
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(55, 83)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(95, 15)
        Me.Label58.TabIndex = 5021
        Me.Label58.Text = "Brand Name :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 30)
        Me.Label8.TabIndex = 5026
        Me.Label8.Text = "Bag Type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Commodity Name)"
        '
        'crd3
        '
        Me.crd3.AutoSize = True
        Me.crd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crd3.Location = New System.Drawing.Point(195, 8)
        Me.crd3.Name = "crd3"
        Me.crd3.Size = New System.Drawing.Size(79, 20)
        Me.crd3.TabIndex = 5025
        Me.crd3.Text = "OTHER"
        Me.crd3.UseVisualStyleBackColor = True
        '
        'crd2
        '
        Me.crd2.AutoSize = True
        Me.crd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crd2.Location = New System.Drawing.Point(99, 8)
        Me.crd2.Name = "crd2"
        Me.crd2.Size = New System.Drawing.Size(78, 20)
        Me.crd2.TabIndex = 1779
        Me.crd2.Text = "PADDY"
        Me.crd2.UseVisualStyleBackColor = True
        '
        'crd1
        '
        Me.crd1.AutoSize = True
        Me.crd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crd1.Location = New System.Drawing.Point(25, 8)
        Me.crd1.Name = "crd1"
        Me.crd1.Size = New System.Drawing.Size(61, 20)
        Me.crd1.TabIndex = 1778
        Me.crd1.Text = "RICE"
        Me.crd1.UseVisualStyleBackColor = True
        '
        'bag
        '
        Me.bag.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bag.Location = New System.Drawing.Point(151, 114)
        Me.bag.Name = "bag"
        Me.bag.Size = New System.Drawing.Size(120, 22)
        Me.bag.TabIndex = 1433
        Me.bag.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(69, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 1432
        Me.Label3.Text = "No. of Bag."
        '
        'panPur
        '
        Me.panPur.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panPur.Controls.Add(Me.rd22)
        Me.panPur.Controls.Add(Me.Label10)
        Me.panPur.Controls.Add(Me.drat)
        Me.panPur.Controls.Add(Me.Label6)
        Me.panPur.Controls.Add(Me.damt)
        Me.panPur.Controls.Add(Me.rd33)
        Me.panPur.Controls.Add(Me.rd11)
        Me.panPur.Location = New System.Drawing.Point(12, 329)
        Me.panPur.Name = "panPur"
        Me.panPur.Size = New System.Drawing.Size(387, 118)
        Me.panPur.TabIndex = 5013
        '
        'rd22
        '
        Me.rd22.AutoSize = True
        Me.rd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd22.Location = New System.Drawing.Point(25, 53)
        Me.rd22.Name = "rd22"
        Me.rd22.Size = New System.Drawing.Size(121, 20)
        Me.rd22.TabIndex = 3008
        Me.rd22.Text = "NEFT / RTGS"
        Me.rd22.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(156, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 16)
        Me.Label10.TabIndex = 3006
        Me.Label10.Text = "Rate / Bag :"
        '
        'drat
        '
        Me.drat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drat.Location = New System.Drawing.Point(243, 23)
        Me.drat.Name = "drat"
        Me.drat.Size = New System.Drawing.Size(95, 22)
        Me.drat.TabIndex = 3007
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(171, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 16)
        Me.Label6.TabIndex = 3004
        Me.Label6.Text = "Amount :"
        '
        'damt
        '
        Me.damt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.damt.Location = New System.Drawing.Point(243, 59)
        Me.damt.Name = "damt"
        Me.damt.Size = New System.Drawing.Size(95, 22)
        Me.damt.TabIndex = 3008
        '
        'rd33
        '
        Me.rd33.AutoSize = True
        Me.rd33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd33.Location = New System.Drawing.Point(25, 85)
        Me.rd33.Name = "rd33"
        Me.rd33.Size = New System.Drawing.Size(67, 20)
        Me.rd33.TabIndex = 1779
        Me.rd33.Text = "Credit"
        Me.rd33.UseVisualStyleBackColor = True
        '
        'rd11
        '
        Me.rd11.AutoSize = True
        Me.rd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd11.Location = New System.Drawing.Point(25, 18)
        Me.rd11.Name = "rd11"
        Me.rd11.Size = New System.Drawing.Size(61, 20)
        Me.rd11.TabIndex = 1778
        Me.rd11.Text = "Cash"
        Me.rd11.UseVisualStyleBackColor = True
        '
        'rdat
        '
        Me.rdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.rdat.Location = New System.Drawing.Point(304, 84)
        Me.rdat.Name = "rdat"
        Me.rdat.Size = New System.Drawing.Size(95, 20)
        Me.rdat.TabIndex = 5012
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(489, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 16)
        Me.Label2.TabIndex = 5009
        Me.Label2.Text = "Current Stock"
        '
        'cStock
        '
        Me.cStock.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cStock.Location = New System.Drawing.Point(492, 62)
        Me.cStock.Name = "cStock"
        Me.cStock.Size = New System.Drawing.Size(151, 22)
        Me.cStock.TabIndex = 5010
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Yellow
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(486, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(157, 32)
        Me.Button1.TabIndex = 5008
        Me.Button1.Text = "BAG Stock"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'rrem
        '
        Me.rrem.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rrem.Location = New System.Drawing.Point(415, 159)
        Me.rrem.Multiline = True
        Me.rrem.Name = "rrem"
        Me.rrem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.rrem.Size = New System.Drawing.Size(193, 71)
        Me.rrem.TabIndex = 5007
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(421, 133)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(148, 16)
        Me.Label33.TabIndex = 5006
        Me.Label33.Text = "Remark / Description: "
        '
        'saveMaster
        '
        Me.saveMaster.BackColor = System.Drawing.Color.Lime
        Me.saveMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveMaster.Location = New System.Drawing.Point(866, 269)
        Me.saveMaster.Name = "saveMaster"
        Me.saveMaster.Size = New System.Drawing.Size(80, 76)
        Me.saveMaster.TabIndex = 5004
        Me.saveMaster.Text = "Save "
        Me.saveMaster.UseVisualStyleBackColor = False
        '
        'updat
        '
        Me.updat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.updat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updat.Location = New System.Drawing.Point(866, 351)
        Me.updat.Name = "updat"
        Me.updat.Size = New System.Drawing.Size(79, 32)
        Me.updat.TabIndex = 5003
        Me.updat.Text = "Update "
        Me.updat.UseVisualStyleBackColor = False
        '
        'dele
        '
        Me.dele.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dele.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dele.Location = New System.Drawing.Point(867, 392)
        Me.dele.Name = "dele"
        Me.dele.Size = New System.Drawing.Size(79, 38)
        Me.dele.TabIndex = 5005
        Me.dele.Text = "Delete"
        Me.dele.UseVisualStyleBackColor = False
        '
        'vno
        '
        Me.vno.Enabled = False
        Me.vno.FormattingEnabled = True
        Me.vno.Location = New System.Drawing.Point(721, 204)
        Me.vno.Name = "vno"
        Me.vno.Size = New System.Drawing.Size(131, 21)
        Me.vno.TabIndex = 3007
        '
        'Trd3
        '
        Me.Trd3.AutoSize = True
        Me.Trd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trd3.Location = New System.Drawing.Point(164, 74)
        Me.Trd3.Name = "Trd3"
        Me.Trd3.Size = New System.Drawing.Size(63, 22)
        Me.Trd3.TabIndex = 3013
        Me.Trd3.Text = "Loss"
        Me.Trd3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(631, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 3008
        Me.Label5.Text = "Voucher No."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 19)
        Me.Label1.TabIndex = 1465
        Me.Label1.Text = "Transaction Type:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(301, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(118, 16)
        Me.Label21.TabIndex = 3010
        Me.Label21.Text = "Transaction Date:"
        '
        'Trd2
        '
        Me.Trd2.AutoSize = True
        Me.Trd2.Checked = True
        Me.Trd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trd2.Location = New System.Drawing.Point(164, 46)
        Me.Trd2.Name = "Trd2"
        Me.Trd2.Size = New System.Drawing.Size(97, 22)
        Me.Trd2.TabIndex = 1464
        Me.Trd2.TabStop = True
        Me.Trd2.Text = "Purchase"
        Me.Trd2.UseVisualStyleBackColor = True
        '
        'rNo
        '
        Me.rNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rNo.FormatString = "N0"
        Me.rNo.FormattingEnabled = True
        Me.rNo.Location = New System.Drawing.Point(304, 30)
        Me.rNo.Name = "rNo"
        Me.rNo.Size = New System.Drawing.Size(95, 24)
        Me.rNo.TabIndex = 3011
        '
        'creaSunCr
        '
        Me.creaSunCr.BackColor = System.Drawing.Color.Cyan
        Me.creaSunCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creaSunCr.Location = New System.Drawing.Point(294, 297)
        Me.creaSunCr.Name = "creaSunCr"
        Me.creaSunCr.Size = New System.Drawing.Size(105, 26)
        Me.creaSunCr.TabIndex = 3004
        Me.creaSunCr.Text = "Create Ledger"
        Me.creaSunCr.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(301, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 16)
        Me.Label20.TabIndex = 3009
        Me.Label20.Text = "Transaction No:"
        '
        'Trd1
        '
        Me.Trd1.AutoSize = True
        Me.Trd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trd1.Location = New System.Drawing.Point(164, 18)
        Me.Trd1.Name = "Trd1"
        Me.Trd1.Size = New System.Drawing.Size(124, 22)
        Me.Trd1.TabIndex = 1463
        Me.Trd1.Text = "Sale / Return"
        Me.Trd1.UseVisualStyleBackColor = True
        '
        'rBuy
        '
        Me.rBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rBuy.FormatString = "N0"
        Me.rBuy.FormattingEnabled = True
        Me.rBuy.Location = New System.Drawing.Point(187, 268)
        Me.rBuy.Name = "rBuy"
        Me.rBuy.Size = New System.Drawing.Size(212, 23)
        Me.rBuy.TabIndex = 3005
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(12, 269)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(169, 20)
        Me.Label38.TabIndex = 3002
        Me.Label38.Text = "Issue To / Purchase From"
        '
        'dg1
        '
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(9, 538)
        Me.dg1.Name = "dg1"
        Me.dg1.Size = New System.Drawing.Size(1148, 171)
        Me.dg1.TabIndex = 1780
        '
        'dgSum
        '
        Me.dgSum.BackColor = System.Drawing.Color.Yellow
        Me.dgSum.Location = New System.Drawing.Point(677, 508)
        Me.dgSum.Name = "dgSum"
        Me.dgSum.Size = New System.Drawing.Size(154, 24)
        Me.dgSum.TabIndex = 1785
        Me.dgSum.Text = "Sum of Selected Trans."
        Me.dgSum.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(10, 513)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(271, 15)
        Me.Label7.TabIndex = 1784
        Me.Label7.Text = "To Delete Entry Double Click on Any Cell of Row"
        Me.Label7.UseWaitCursor = True
        '
        'exp_excel
        '
        Me.exp_excel.BackColor = System.Drawing.Color.Yellow
        Me.exp_excel.ForeColor = System.Drawing.Color.Red
        Me.exp_excel.Location = New System.Drawing.Point(543, 508)
        Me.exp_excel.Margin = New System.Windows.Forms.Padding(4)
        Me.exp_excel.Name = "exp_excel"
        Me.exp_excel.Size = New System.Drawing.Size(131, 23)
        Me.exp_excel.TabIndex = 1783
        Me.exp_excel.Text = "Export to Excel"
        Me.exp_excel.UseVisualStyleBackColor = False
        Me.exp_excel.UseWaitCursor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(315, 515)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(118, 13)
        Me.Label54.TabIndex = 1781
        Me.Label54.Text = "No. of  Items listed:"
        '
        'co
        '
        Me.co.AutoSize = True
        Me.co.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.co.ForeColor = System.Drawing.Color.Red
        Me.co.Location = New System.Drawing.Point(433, 514)
        Me.co.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.co.Name = "co"
        Me.co.Size = New System.Drawing.Size(42, 15)
        Me.co.TabIndex = 1782
        Me.co.Text = "count"
        '
        'BagHandle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1169, 721)
        Me.Controls.Add(Me.dgSum)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.exp_excel)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.co)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.PanelBnk)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "BagHandle"
        Me.Text = "BAG Handle"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelBnk.ResumeLayout(False)
        Me.PanelBnk.PerformLayout()
        Me.panBank.ResumeLayout(False)
        Me.panBank.PerformLayout()
        Me.panComm.ResumeLayout(False)
        Me.panComm.PerformLayout()
        Me.panPur.ResumeLayout(False)
        Me.panPur.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents print As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents ti As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents PanelBnk As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Trd2 As System.Windows.Forms.RadioButton
    Public WithEvents Trd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents bag As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents creaSunCr As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Trd3 As System.Windows.Forms.RadioButton
    Friend WithEvents saveMaster As System.Windows.Forms.Button
    Friend WithEvents updat As System.Windows.Forms.Button
    Friend WithEvents dele As System.Windows.Forms.Button
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents rrem As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents new_inv As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgSum As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents exp_excel As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents co As System.Windows.Forms.Label
    Public WithEvents vno As System.Windows.Forms.ComboBox
    Public WithEvents rBuy As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cStock As System.Windows.Forms.TextBox
    Friend WithEvents dp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents panPur As System.Windows.Forms.Panel
    Public WithEvents rd33 As System.Windows.Forms.RadioButton
    Public WithEvents rd11 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents damt As System.Windows.Forms.TextBox
    Friend WithEvents TyNa As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents panComm As System.Windows.Forms.Panel
    Public WithEvents crd3 As System.Windows.Forms.RadioButton
    Public WithEvents crd2 As System.Windows.Forms.RadioButton
    Public WithEvents crd1 As System.Windows.Forms.RadioButton
    Friend WithEvents cnam As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents drat As System.Windows.Forms.TextBox
    Public WithEvents rd22 As System.Windows.Forms.RadioButton
    Public WithEvents panBank As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents toBan As System.Windows.Forms.ComboBox
    Friend WithEvents idno As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents toAcno As System.Windows.Forms.ComboBox
    Public WithEvents rd2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents rd1 As System.Windows.Forms.RadioButton
    Public WithEvents bal As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents toBal As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lna As System.Windows.Forms.ComboBox
    Friend WithEvents chb1 As System.Windows.Forms.CheckBox
End Class

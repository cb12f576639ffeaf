Imports System.Management
Imports System.Data.OleDb

Partial Public Class FormStuMsg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormStuMsg))
        Me.TabControlStuMsg = New System.Windows.Forms.TabControl
        Me.TabPageJb = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PtBStu = New System.Windows.Forms.PictureBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TbAhtc = New System.Windows.Forms.TextBox
        Me.TbXgtz = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbDh = New System.Windows.Forms.TextBox
        Me.TbZz = New System.Windows.Forms.TextBox
        Me.TbEmail = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CbXsnx = New System.Windows.Forms.ComboBox
        Me.CbZxZt = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButtonChgName = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.TbXm = New System.Windows.Forms.TextBox
        Me.TbJg = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TbHkszd = New System.Windows.Forms.TextBox
        Me.TbSfzhm = New System.Windows.Forms.TextBox
        Me.TbNl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.DtCsrq = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.PlRtsj = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.DtRtsj = New System.Windows.Forms.DateTimePicker
        Me.CbXb = New System.Windows.Forms.ComboBox
        Me.CbZzmm = New System.Windows.Forms.ComboBox
        Me.CbMz = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPageJt = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.TbGzzw = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TbDhJt = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.CbXbJt = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.DtpCsrqJt = New System.Windows.Forms.DateTimePicker
        Me.CbWhcd = New System.Windows.Forms.ComboBox
        Me.CbMzJt = New System.Windows.Forms.ComboBox
        Me.CbZzmmJt = New System.Windows.Forms.ComboBox
        Me.TbXmJt = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.CbGx = New System.Windows.Forms.ComboBox
        Me.TbJgJt = New System.Windows.Forms.TextBox
        Me.TbGzdw = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CbDszn = New System.Windows.Forms.ComboBox
        Me.CbJytd = New System.Windows.Forms.ComboBox
        Me.TbJtdz = New System.Windows.Forms.TextBox
        Me.TbJtdh = New System.Windows.Forms.TextBox
        Me.TbJjzk = New System.Windows.Forms.TextBox
        Me.TbJthj = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.CbQzgx = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TabPageZx = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CbbGroup = New System.Windows.Forms.ComboBox
        Me.CbbAssn = New System.Windows.Forms.ComboBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.CbbHouse = New System.Windows.Forms.ComboBox
        Me.CbbBed = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.CbZwX = New System.Windows.Forms.ComboBox
        Me.CbZwY = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TbXxZy = New System.Windows.Forms.ComboBox
        Me.TbXxmb = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.CbXxtd = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CbXrgb = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.PanelJ2 = New System.Windows.Forms.Panel
        Me.CbXrgb2 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.PanelJ1 = New System.Windows.Forms.Panel
        Me.CbXrgb1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TbCrgb = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CbXh = New System.Windows.Forms.ComboBox
        Me.TbKh = New System.Windows.Forms.TextBox
        Me.TbDhZx = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TabPageJk = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TbJkzk = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TbGrbs = New System.Windows.Forms.TextBox
        Me.CbJs = New System.Windows.Forms.ComboBox
        Me.Cbsm = New System.Windows.Forms.ComboBox
        Me.CbXx = New System.Windows.Forms.ComboBox
        Me.TbSg = New System.Windows.Forms.TextBox
        Me.TbTz = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.TabPageRx = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TbRxjd = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.DtRx = New System.Windows.Forms.DateTimePicker
        Me.CbXl = New System.Windows.Forms.ComboBox
        Me.TbYxx = New System.Windows.Forms.TextBox
        Me.TbCj = New System.Windows.Forms.TextBox
        Me.TbCrZw = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.TbChjl = New System.Windows.Forms.TextBox
        Me.TbCscf = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TabPageBy = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.TbByjd = New System.Windows.Forms.TextBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TbBycj = New System.Windows.Forms.TextBox
        Me.CbLxfs = New System.Windows.Forms.ComboBox
        Me.CbQdxl = New System.Windows.Forms.ComboBox
        Me.DtBysj = New System.Windows.Forms.DateTimePicker
        Me.Label77 = New System.Windows.Forms.Label
        Me.CbBydj = New System.Windows.Forms.ComboBox
        Me.TbByqx = New System.Windows.Forms.TextBox
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControlStuMsg.SuspendLayout()
        Me.TabPageJb.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PlRtsj.SuspendLayout()
        Me.TabPageJt.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageZx.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.PanelJ2.SuspendLayout()
        Me.PanelJ1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPageJk.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPageRx.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPageBy.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlStuMsg
        '
        Me.TabControlStuMsg.Controls.Add(Me.TabPageJb)
        Me.TabControlStuMsg.Controls.Add(Me.TabPageJt)
        Me.TabControlStuMsg.Controls.Add(Me.TabPageZx)
        Me.TabControlStuMsg.Controls.Add(Me.TabPageJk)
        Me.TabControlStuMsg.Controls.Add(Me.TabPageRx)
        Me.TabControlStuMsg.Controls.Add(Me.TabPageBy)
        Me.TabControlStuMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlStuMsg.Location = New System.Drawing.Point(0, 0)
        Me.TabControlStuMsg.Name = "TabControlStuMsg"
        Me.TabControlStuMsg.SelectedIndex = 0
        Me.TabControlStuMsg.Size = New System.Drawing.Size(680, 493)
        Me.TabControlStuMsg.TabIndex = 0
        '
        'TabPageJb
        '
        Me.TabPageJb.Controls.Add(Me.GroupBox4)
        Me.TabPageJb.Controls.Add(Me.GroupBox3)
        Me.TabPageJb.Controls.Add(Me.GroupBox1)
        Me.TabPageJb.Controls.Add(Me.GroupBox2)
        Me.TabPageJb.Location = New System.Drawing.Point(4, 21)
        Me.TabPageJb.Name = "TabPageJb"
        Me.TabPageJb.Size = New System.Drawing.Size(672, 468)
        Me.TabPageJb.TabIndex = 0
        Me.TabPageJb.Text = "基本情况"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PtBStu)
        Me.GroupBox4.Controls.Add(Me.ButtonAdd)
        Me.GroupBox4.Controls.Add(Me.ButtonClear)
        Me.GroupBox4.Location = New System.Drawing.Point(440, 136)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(224, 176)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "学生相片"
        '
        'PtBStu
        '
        Me.PtBStu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PtBStu.Location = New System.Drawing.Point(24, 40)
        Me.PtBStu.Name = "PtBStu"
        Me.PtBStu.Size = New System.Drawing.Size(96, 120)
        Me.PtBStu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PtBStu.TabIndex = 19
        Me.PtBStu.TabStop = False
        Me.ToolTips.SetToolTip(Me.PtBStu, "请不要添加大相片，以免使班文件太大，从而降低程序响应速度")
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(136, 64)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(72, 23)
        Me.ButtonAdd.TabIndex = 20
        Me.ButtonAdd.Text = "添加相片"
        Me.ToolTips.SetToolTip(Me.ButtonAdd, "请添加尺寸、大小适当的相片")
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(136, 120)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(72, 23)
        Me.ButtonClear.TabIndex = 21
        Me.ButtonClear.Text = "清除相片"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TbAhtc)
        Me.GroupBox3.Controls.Add(Me.TbXgtz)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TbDh)
        Me.GroupBox3.Controls.Add(Me.TbZz)
        Me.GroupBox3.Controls.Add(Me.TbEmail)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 220)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "联系、性格爱好"
        '
        'TbAhtc
        '
        Me.TbAhtc.Location = New System.Drawing.Point(72, 156)
        Me.TbAhtc.Multiline = True
        Me.TbAhtc.Name = "TbAhtc"
        Me.TbAhtc.Size = New System.Drawing.Size(288, 56)
        Me.TbAhtc.TabIndex = 14
        Me.TbAhtc.Text = ""
        '
        'TbXgtz
        '
        Me.TbXgtz.Location = New System.Drawing.Point(72, 96)
        Me.TbXgtz.Multiline = True
        Me.TbXgtz.Name = "TbXgtz"
        Me.TbXgtz.Size = New System.Drawing.Size(288, 56)
        Me.TbXgtz.TabIndex = 13
        Me.TbXgtz.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "性格特征"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "爱好特长"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbDh
        '
        Me.TbDh.Location = New System.Drawing.Point(72, 48)
        Me.TbDh.Name = "TbDh"
        Me.TbDh.Size = New System.Drawing.Size(184, 21)
        Me.TbDh.TabIndex = 11
        Me.TbDh.Text = ""
        '
        'TbZz
        '
        Me.TbZz.Location = New System.Drawing.Point(72, 24)
        Me.TbZz.Name = "TbZz"
        Me.TbZz.Size = New System.Drawing.Size(328, 21)
        Me.TbZz.TabIndex = 10
        Me.TbZz.Text = ""
        '
        'TbEmail
        '
        Me.TbEmail.Location = New System.Drawing.Point(72, 72)
        Me.TbEmail.Name = "TbEmail"
        Me.TbEmail.Size = New System.Drawing.Size(184, 21)
        Me.TbEmail.TabIndex = 12
        Me.TbEmail.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "联系电话"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 23)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "住址"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 23)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Email"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CbXsnx)
        Me.GroupBox1.Controls.Add(Me.CbZxZt)
        Me.GroupBox1.Location = New System.Drawing.Point(440, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 104)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "学生类型"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "在学状态"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "学生类型"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbXsnx
        '
        Me.CbXsnx.Location = New System.Drawing.Point(72, 64)
        Me.CbXsnx.Name = "CbXsnx"
        Me.CbXsnx.Size = New System.Drawing.Size(88, 20)
        Me.CbXsnx.TabIndex = 17
        '
        'CbZxZt
        '
        Me.CbZxZt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZxZt.Location = New System.Drawing.Point(72, 32)
        Me.CbZxZt.Name = "CbZxZt"
        Me.CbZxZt.Size = New System.Drawing.Size(64, 20)
        Me.CbZxZt.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonChgName)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TbXm)
        Me.GroupBox2.Controls.Add(Me.TbJg)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TbHkszd)
        Me.GroupBox2.Controls.Add(Me.TbSfzhm)
        Me.GroupBox2.Controls.Add(Me.TbNl)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.DtCsrq)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.PlRtsj)
        Me.GroupBox2.Controls.Add(Me.CbXb)
        Me.GroupBox2.Controls.Add(Me.CbZzmm)
        Me.GroupBox2.Controls.Add(Me.CbMz)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 220)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "学籍"
        '
        'ButtonChgName
        '
        Me.ButtonChgName.Location = New System.Drawing.Point(184, 24)
        Me.ButtonChgName.Name = "ButtonChgName"
        Me.ButtonChgName.Size = New System.Drawing.Size(40, 23)
        Me.ButtonChgName.TabIndex = 19
        Me.ButtonChgName.Text = "更名"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "籍贯"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbXm
        '
        Me.TbXm.Location = New System.Drawing.Point(72, 24)
        Me.TbXm.Name = "TbXm"
        Me.TbXm.ReadOnly = True
        Me.TbXm.TabIndex = 1
        Me.TbXm.Text = ""
        '
        'TbJg
        '
        Me.TbJg.Location = New System.Drawing.Point(72, 144)
        Me.TbJg.Name = "TbJg"
        Me.TbJg.Size = New System.Drawing.Size(168, 21)
        Me.TbJg.TabIndex = 7
        Me.TbJg.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "性别"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbHkszd
        '
        Me.TbHkszd.Location = New System.Drawing.Point(72, 168)
        Me.TbHkszd.Name = "TbHkszd"
        Me.TbHkszd.Size = New System.Drawing.Size(168, 21)
        Me.TbHkszd.TabIndex = 8
        Me.TbHkszd.Text = ""
        '
        'TbSfzhm
        '
        Me.TbSfzhm.Location = New System.Drawing.Point(72, 192)
        Me.TbSfzhm.Name = "TbSfzhm"
        Me.TbSfzhm.Size = New System.Drawing.Size(128, 21)
        Me.TbSfzhm.TabIndex = 9
        Me.TbSfzhm.Text = ""
        Me.ToolTips.SetToolTip(Me.TbSfzhm, "要求15位或18位")
        '
        'TbNl
        '
        Me.TbNl.Location = New System.Drawing.Point(264, 72)
        Me.TbNl.Name = "TbNl"
        Me.TbNl.ReadOnly = True
        Me.TbNl.TabIndex = 18
        Me.TbNl.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "户口所在"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 23)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "身份证号"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtCsrq
        '
        Me.DtCsrq.Location = New System.Drawing.Point(72, 72)
        Me.DtCsrq.Name = "DtCsrq"
        Me.DtCsrq.Size = New System.Drawing.Size(112, 21)
        Me.DtCsrq.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(224, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 24)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "年龄"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PlRtsj
        '
        Me.PlRtsj.Controls.Add(Me.Label8)
        Me.PlRtsj.Controls.Add(Me.DtRtsj)
        Me.PlRtsj.Location = New System.Drawing.Point(184, 96)
        Me.PlRtsj.Name = "PlRtsj"
        Me.PlRtsj.Size = New System.Drawing.Size(192, 24)
        Me.PlRtsj.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "入党团时间"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtRtsj
        '
        Me.DtRtsj.Location = New System.Drawing.Point(80, 0)
        Me.DtRtsj.Name = "DtRtsj"
        Me.DtRtsj.Size = New System.Drawing.Size(112, 21)
        Me.DtRtsj.TabIndex = 5
        '
        'CbXb
        '
        Me.CbXb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXb.Location = New System.Drawing.Point(72, 48)
        Me.CbXb.Name = "CbXb"
        Me.CbXb.Size = New System.Drawing.Size(40, 20)
        Me.CbXb.TabIndex = 2
        '
        'CbZzmm
        '
        Me.CbZzmm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZzmm.Location = New System.Drawing.Point(72, 96)
        Me.CbZzmm.Name = "CbZzmm"
        Me.CbZzmm.Size = New System.Drawing.Size(104, 20)
        Me.CbZzmm.TabIndex = 4
        '
        'CbMz
        '
        Me.CbMz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbMz.Location = New System.Drawing.Point(72, 120)
        Me.CbMz.Name = "CbMz"
        Me.CbMz.Size = New System.Drawing.Size(144, 20)
        Me.CbMz.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "政治面貌"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "出生日期"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "姓名"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "民族"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageJt
        '
        Me.TabPageJt.Controls.Add(Me.GroupBox9)
        Me.TabPageJt.Controls.Add(Me.GroupBox10)
        Me.TabPageJt.Location = New System.Drawing.Point(4, 21)
        Me.TabPageJt.Name = "TabPageJt"
        Me.TabPageJt.Size = New System.Drawing.Size(672, 468)
        Me.TabPageJt.TabIndex = 2
        Me.TabPageJt.Text = "家庭情况"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TbGzzw)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.TbDhJt)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.CbXbJt)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.DtpCsrqJt)
        Me.GroupBox9.Controls.Add(Me.CbWhcd)
        Me.GroupBox9.Controls.Add(Me.CbMzJt)
        Me.GroupBox9.Controls.Add(Me.CbZzmmJt)
        Me.GroupBox9.Controls.Add(Me.TbXmJt)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.CbGx)
        Me.GroupBox9.Controls.Add(Me.TbJgJt)
        Me.GroupBox9.Controls.Add(Me.TbGzdw)
        Me.GroupBox9.Location = New System.Drawing.Point(424, 24)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(240, 304)
        Me.GroupBox9.TabIndex = 25
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "监护人"
        '
        'TbGzzw
        '
        Me.TbGzzw.Location = New System.Drawing.Point(72, 240)
        Me.TbGzzw.Name = "TbGzzw"
        Me.TbGzzw.Size = New System.Drawing.Size(128, 21)
        Me.TbGzzw.TabIndex = 10
        Me.TbGzzw.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 120)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 24)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "文化程度"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 24)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "关系"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(16, 216)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 24)
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "工作单位"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbDhJt
        '
        Me.TbDhJt.Location = New System.Drawing.Point(72, 264)
        Me.TbDhJt.Name = "TbDhJt"
        Me.TbDhJt.Size = New System.Drawing.Size(128, 21)
        Me.TbDhJt.TabIndex = 11
        Me.TbDhJt.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(16, 144)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 24)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "政治面貌"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbXbJt
        '
        Me.CbXbJt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXbJt.Location = New System.Drawing.Point(72, 72)
        Me.CbXbJt.Name = "CbXbJt"
        Me.CbXbJt.Size = New System.Drawing.Size(48, 20)
        Me.CbXbJt.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(16, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 24)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "出生日期"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 168)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 24)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "民族"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 192)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 24)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "籍贯"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(16, 240)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 24)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "工作职务"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 264)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 24)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "联系电话"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtpCsrqJt
        '
        Me.DtpCsrqJt.Location = New System.Drawing.Point(72, 96)
        Me.DtpCsrqJt.Name = "DtpCsrqJt"
        Me.DtpCsrqJt.Size = New System.Drawing.Size(112, 21)
        Me.DtpCsrqJt.TabIndex = 4
        '
        'CbWhcd
        '
        Me.CbWhcd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbWhcd.Location = New System.Drawing.Point(72, 120)
        Me.CbWhcd.Name = "CbWhcd"
        Me.CbWhcd.Size = New System.Drawing.Size(96, 20)
        Me.CbWhcd.TabIndex = 5
        '
        'CbMzJt
        '
        Me.CbMzJt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbMzJt.Location = New System.Drawing.Point(72, 168)
        Me.CbMzJt.Name = "CbMzJt"
        Me.CbMzJt.Size = New System.Drawing.Size(96, 20)
        Me.CbMzJt.TabIndex = 7
        '
        'CbZzmmJt
        '
        Me.CbZzmmJt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZzmmJt.Location = New System.Drawing.Point(72, 144)
        Me.CbZzmmJt.Name = "CbZzmmJt"
        Me.CbZzmmJt.Size = New System.Drawing.Size(96, 20)
        Me.CbZzmmJt.TabIndex = 6
        '
        'TbXmJt
        '
        Me.TbXmJt.Location = New System.Drawing.Point(72, 48)
        Me.TbXmJt.Name = "TbXmJt"
        Me.TbXmJt.TabIndex = 2
        Me.TbXmJt.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 24)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "性别"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(16, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 24)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "姓名"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbGx
        '
        Me.CbGx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbGx.Location = New System.Drawing.Point(72, 24)
        Me.CbGx.Name = "CbGx"
        Me.CbGx.Size = New System.Drawing.Size(64, 20)
        Me.CbGx.TabIndex = 1
        '
        'TbJgJt
        '
        Me.TbJgJt.Location = New System.Drawing.Point(72, 192)
        Me.TbJgJt.Name = "TbJgJt"
        Me.TbJgJt.Size = New System.Drawing.Size(88, 21)
        Me.TbJgJt.TabIndex = 8
        Me.TbJgJt.Text = ""
        '
        'TbGzdw
        '
        Me.TbGzdw.Location = New System.Drawing.Point(72, 216)
        Me.TbGzdw.Name = "TbGzdw"
        Me.TbGzdw.Size = New System.Drawing.Size(160, 21)
        Me.TbGzdw.TabIndex = 9
        Me.TbGzdw.Text = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CbDszn)
        Me.GroupBox10.Controls.Add(Me.CbJytd)
        Me.GroupBox10.Controls.Add(Me.TbJtdz)
        Me.GroupBox10.Controls.Add(Me.TbJtdh)
        Me.GroupBox10.Controls.Add(Me.TbJjzk)
        Me.GroupBox10.Controls.Add(Me.TbJthj)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.GroupBox10.Controls.Add(Me.Label50)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.CbQzgx)
        Me.GroupBox10.Controls.Add(Me.Label53)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(400, 328)
        Me.GroupBox10.TabIndex = 24
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "家庭"
        '
        'CbDszn
        '
        Me.CbDszn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbDszn.Location = New System.Drawing.Point(72, 24)
        Me.CbDszn.Name = "CbDszn"
        Me.CbDszn.Size = New System.Drawing.Size(48, 20)
        Me.CbDszn.TabIndex = 12
        '
        'CbJytd
        '
        Me.CbJytd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbJytd.Location = New System.Drawing.Point(72, 72)
        Me.CbJytd.Name = "CbJytd"
        Me.CbJytd.Size = New System.Drawing.Size(112, 20)
        Me.CbJytd.TabIndex = 14
        '
        'TbJtdz
        '
        Me.TbJtdz.Location = New System.Drawing.Point(72, 96)
        Me.TbJtdz.Name = "TbJtdz"
        Me.TbJtdz.Size = New System.Drawing.Size(312, 21)
        Me.TbJtdz.TabIndex = 15
        Me.TbJtdz.Text = ""
        '
        'TbJtdh
        '
        Me.TbJtdh.Location = New System.Drawing.Point(72, 120)
        Me.TbJtdh.Name = "TbJtdh"
        Me.TbJtdh.Size = New System.Drawing.Size(184, 21)
        Me.TbJtdh.TabIndex = 16
        Me.TbJtdh.Text = ""
        '
        'TbJjzk
        '
        Me.TbJjzk.Location = New System.Drawing.Point(72, 224)
        Me.TbJjzk.Multiline = True
        Me.TbJjzk.Name = "TbJjzk"
        Me.TbJjzk.Size = New System.Drawing.Size(312, 88)
        Me.TbJjzk.TabIndex = 18
        Me.TbJjzk.Text = ""
        '
        'TbJthj
        '
        Me.TbJthj.Location = New System.Drawing.Point(72, 144)
        Me.TbJthj.Multiline = True
        Me.TbJthj.Name = "TbJthj"
        Me.TbJthj.Size = New System.Drawing.Size(312, 72)
        Me.TbJthj.TabIndex = 17
        Me.TbJthj.Text = ""
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 24)
        Me.Label47.TabIndex = 14
        Me.Label47.Text = "独生子女"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(16, 72)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 24)
        Me.Label48.TabIndex = 14
        Me.Label48.Text = "教育态度"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 96)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(64, 24)
        Me.Label49.TabIndex = 14
        Me.Label49.Text = "家庭地址"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 144)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 24)
        Me.Label50.TabIndex = 14
        Me.Label50.Text = "家庭环境"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(16, 224)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 24)
        Me.Label51.TabIndex = 14
        Me.Label51.Text = "经济状况"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(16, 120)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 24)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "家庭电话"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbQzgx
        '
        Me.CbQzgx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbQzgx.Location = New System.Drawing.Point(72, 48)
        Me.CbQzgx.Name = "CbQzgx"
        Me.CbQzgx.Size = New System.Drawing.Size(64, 20)
        Me.CbQzgx.TabIndex = 13
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(16, 48)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(56, 24)
        Me.Label53.TabIndex = 14
        Me.Label53.Text = "亲子感情"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageZx
        '
        Me.TabPageZx.Controls.Add(Me.GroupBox5)
        Me.TabPageZx.Controls.Add(Me.GroupBox6)
        Me.TabPageZx.Controls.Add(Me.GroupBox7)
        Me.TabPageZx.Controls.Add(Me.GroupBox8)
        Me.TabPageZx.Location = New System.Drawing.Point(4, 21)
        Me.TabPageZx.Name = "TabPageZx"
        Me.TabPageZx.Size = New System.Drawing.Size(672, 468)
        Me.TabPageZx.TabIndex = 1
        Me.TabPageZx.Text = "在学情况"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CbbGroup)
        Me.GroupBox5.Controls.Add(Me.CbbAssn)
        Me.GroupBox5.Controls.Add(Me.Panel11)
        Me.GroupBox5.Controls.Add(Me.Panel22)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Location = New System.Drawing.Point(288, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(344, 120)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "分属"
        '
        'CbbGroup
        '
        Me.CbbGroup.Location = New System.Drawing.Point(70, 64)
        Me.CbbGroup.Name = "CbbGroup"
        Me.CbbGroup.Size = New System.Drawing.Size(128, 20)
        Me.CbbGroup.TabIndex = 6
        '
        'CbbAssn
        '
        Me.CbbAssn.Location = New System.Drawing.Point(70, 88)
        Me.CbbAssn.Name = "CbbAssn"
        Me.CbbAssn.Size = New System.Drawing.Size(224, 20)
        Me.CbbAssn.TabIndex = 6
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.CbbHouse)
        Me.Panel11.Controls.Add(Me.CbbBed)
        Me.Panel11.Controls.Add(Me.Label18)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Location = New System.Drawing.Point(70, 40)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(258, 24)
        Me.Panel11.TabIndex = 2
        '
        'CbbHouse
        '
        Me.CbbHouse.Location = New System.Drawing.Point(0, 0)
        Me.CbbHouse.Name = "CbbHouse"
        Me.CbbHouse.Size = New System.Drawing.Size(144, 20)
        Me.CbbHouse.TabIndex = 6
        '
        'CbbBed
        '
        Me.CbbBed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbBed.Location = New System.Drawing.Point(184, 0)
        Me.CbbBed.Name = "CbbBed"
        Me.CbbBed.Size = New System.Drawing.Size(40, 20)
        Me.CbbBed.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(144, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "宿舍"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(224, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "号床"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.CbZwX)
        Me.Panel22.Controls.Add(Me.CbZwY)
        Me.Panel22.Controls.Add(Me.Label20)
        Me.Panel22.Controls.Add(Me.Label21)
        Me.Panel22.Location = New System.Drawing.Point(70, 16)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(144, 24)
        Me.Panel22.TabIndex = 1
        '
        'CbZwX
        '
        Me.CbZwX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZwX.Location = New System.Drawing.Point(0, 0)
        Me.CbZwX.Name = "CbZwX"
        Me.CbZwX.Size = New System.Drawing.Size(40, 20)
        Me.CbZwX.TabIndex = 4
        '
        'CbZwY
        '
        Me.CbZwY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZwY.Location = New System.Drawing.Point(72, 0)
        Me.CbZwY.Name = "CbZwY"
        Me.CbZwY.Size = New System.Drawing.Size(40, 20)
        Me.CbZwY.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(40, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "排"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(112, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "列"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 24)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "住宿号"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 24)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "座位号"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 24)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "所属小组"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 24)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "参加社团"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TbXxZy)
        Me.GroupBox6.Controls.Add(Me.TbXxmb)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.CbXxtd)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 272)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(528, 128)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "学习"
        '
        'TbXxZy
        '
        Me.TbXxZy.Location = New System.Drawing.Point(72, 24)
        Me.TbXxZy.Name = "TbXxZy"
        Me.TbXxZy.Size = New System.Drawing.Size(112, 20)
        Me.TbXxZy.TabIndex = 14
        '
        'TbXxmb
        '
        Me.TbXxmb.Location = New System.Drawing.Point(72, 48)
        Me.TbXxmb.Multiline = True
        Me.TbXxmb.Name = "TbXxmb"
        Me.TbXxmb.Size = New System.Drawing.Size(432, 72)
        Me.TbXxmb.TabIndex = 16
        Me.TbXxmb.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(232, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 24)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "学习态度"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 24)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "选修专业"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 24)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "学习目标"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbXxtd
        '
        Me.CbXxtd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXxtd.Location = New System.Drawing.Point(288, 24)
        Me.CbXxtd.Name = "CbXxtd"
        Me.CbXxtd.Size = New System.Drawing.Size(56, 20)
        Me.CbXxtd.TabIndex = 15
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CbXrgb)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.PanelJ2)
        Me.GroupBox7.Controls.Add(Me.PanelJ1)
        Me.GroupBox7.Controls.Add(Me.TbCrgb)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 144)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(528, 120)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "干部"
        '
        'CbXrgb
        '
        Me.CbXrgb.Location = New System.Drawing.Point(72, 24)
        Me.CbXrgb.Name = "CbXrgb"
        Me.CbXrgb.Size = New System.Drawing.Size(120, 20)
        Me.CbXrgb.TabIndex = 10
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(16, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 40)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "曾任干部及任期"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelJ2
        '
        Me.PanelJ2.Controls.Add(Me.CbXrgb2)
        Me.PanelJ2.Controls.Add(Me.Label30)
        Me.PanelJ2.Location = New System.Drawing.Point(344, 24)
        Me.PanelJ2.Name = "PanelJ2"
        Me.PanelJ2.Size = New System.Drawing.Size(160, 24)
        Me.PanelJ2.TabIndex = 12
        Me.PanelJ2.Visible = False
        '
        'CbXrgb2
        '
        Me.CbXrgb2.Location = New System.Drawing.Point(32, 0)
        Me.CbXrgb2.Name = "CbXrgb2"
        Me.CbXrgb2.Size = New System.Drawing.Size(120, 20)
        Me.CbXrgb2.TabIndex = 12
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 24)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "兼"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelJ1
        '
        Me.PanelJ1.Controls.Add(Me.CbXrgb1)
        Me.PanelJ1.Controls.Add(Me.Label31)
        Me.PanelJ1.Location = New System.Drawing.Point(192, 24)
        Me.PanelJ1.Name = "PanelJ1"
        Me.PanelJ1.Size = New System.Drawing.Size(160, 24)
        Me.PanelJ1.TabIndex = 11
        Me.PanelJ1.Visible = False
        '
        'CbXrgb1
        '
        Me.CbXrgb1.Location = New System.Drawing.Point(32, 0)
        Me.CbXrgb1.Name = "CbXrgb1"
        Me.CbXrgb1.Size = New System.Drawing.Size(120, 20)
        Me.CbXrgb1.TabIndex = 11
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "兼"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbCrgb
        '
        Me.TbCrgb.Location = New System.Drawing.Point(72, 48)
        Me.TbCrgb.Multiline = True
        Me.TbCrgb.Name = "TbCrgb"
        Me.TbCrgb.Size = New System.Drawing.Size(432, 64)
        Me.TbCrgb.TabIndex = 13
        Me.TbCrgb.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(16, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 24)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "现任干部"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CbXh)
        Me.GroupBox8.Controls.Add(Me.TbKh)
        Me.GroupBox8.Controls.Add(Me.TbDhZx)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(248, 120)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "编号"
        '
        'CbXh
        '
        Me.CbXh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXh.Location = New System.Drawing.Point(48, 24)
        Me.CbXh.Name = "CbXh"
        Me.CbXh.Size = New System.Drawing.Size(48, 20)
        Me.CbXh.TabIndex = 1
        '
        'TbKh
        '
        Me.TbKh.Location = New System.Drawing.Point(48, 88)
        Me.TbKh.Name = "TbKh"
        Me.TbKh.Size = New System.Drawing.Size(184, 21)
        Me.TbKh.TabIndex = 3
        Me.TbKh.Text = ""
        '
        'TbDhZx
        '
        Me.TbDhZx.Location = New System.Drawing.Point(48, 64)
        Me.TbDhZx.Name = "TbDhZx"
        Me.TbDhZx.Size = New System.Drawing.Size(136, 21)
        Me.TbDhZx.TabIndex = 2
        Me.TbDhZx.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(16, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 24)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "学号"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 24)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "考号"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 24)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "代号"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageJk
        '
        Me.TabPageJk.Controls.Add(Me.GroupBox11)
        Me.TabPageJk.Controls.Add(Me.GroupBox12)
        Me.TabPageJk.Location = New System.Drawing.Point(4, 21)
        Me.TabPageJk.Name = "TabPageJk"
        Me.TabPageJk.Size = New System.Drawing.Size(672, 468)
        Me.TabPageJk.TabIndex = 3
        Me.TabPageJk.Text = "健康情况"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TbJkzk)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Location = New System.Drawing.Point(72, 248)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(480, 136)
        Me.GroupBox11.TabIndex = 19
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "综述"
        '
        'TbJkzk
        '
        Me.TbJkzk.Location = New System.Drawing.Point(56, 24)
        Me.TbJkzk.Multiline = True
        Me.TbJkzk.Name = "TbJkzk"
        Me.TbJkzk.Size = New System.Drawing.Size(400, 104)
        Me.TbJkzk.TabIndex = 7
        Me.TbJkzk.Text = ""
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(24, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 48)
        Me.Label54.TabIndex = 14
        Me.Label54.Text = "健康状况综述"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TbGrbs)
        Me.GroupBox12.Controls.Add(Me.CbJs)
        Me.GroupBox12.Controls.Add(Me.Cbsm)
        Me.GroupBox12.Controls.Add(Me.CbXx)
        Me.GroupBox12.Controls.Add(Me.TbSg)
        Me.GroupBox12.Controls.Add(Me.TbTz)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Controls.Add(Me.Label56)
        Me.GroupBox12.Controls.Add(Me.Label57)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.Label60)
        Me.GroupBox12.Controls.Add(Me.Label61)
        Me.GroupBox12.Controls.Add(Me.Label62)
        Me.GroupBox12.Location = New System.Drawing.Point(72, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(480, 208)
        Me.GroupBox12.TabIndex = 18
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "健康"
        '
        'TbGrbs
        '
        Me.TbGrbs.Location = New System.Drawing.Point(56, 144)
        Me.TbGrbs.Multiline = True
        Me.TbGrbs.Name = "TbGrbs"
        Me.TbGrbs.Size = New System.Drawing.Size(400, 56)
        Me.TbGrbs.TabIndex = 6
        Me.TbGrbs.Text = ""
        '
        'CbJs
        '
        Me.CbJs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbJs.Location = New System.Drawing.Point(56, 24)
        Me.CbJs.Name = "CbJs"
        Me.CbJs.Size = New System.Drawing.Size(48, 20)
        Me.CbJs.TabIndex = 1
        '
        'Cbsm
        '
        Me.Cbsm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbsm.Location = New System.Drawing.Point(56, 48)
        Me.Cbsm.Name = "Cbsm"
        Me.Cbsm.Size = New System.Drawing.Size(48, 20)
        Me.Cbsm.TabIndex = 2
        '
        'CbXx
        '
        Me.CbXx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXx.Location = New System.Drawing.Point(56, 120)
        Me.CbXx.Name = "CbXx"
        Me.CbXx.Size = New System.Drawing.Size(72, 20)
        Me.CbXx.TabIndex = 5
        '
        'TbSg
        '
        Me.TbSg.Location = New System.Drawing.Point(56, 72)
        Me.TbSg.Name = "TbSg"
        Me.TbSg.Size = New System.Drawing.Size(72, 21)
        Me.TbSg.TabIndex = 3
        Me.TbSg.Text = ""
        '
        'TbTz
        '
        Me.TbTz.Location = New System.Drawing.Point(56, 96)
        Me.TbTz.Name = "TbTz"
        Me.TbTz.Size = New System.Drawing.Size(72, 21)
        Me.TbTz.TabIndex = 4
        Me.TbTz.Text = ""
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(24, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(56, 24)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "近视"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(24, 48)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 24)
        Me.Label56.TabIndex = 14
        Me.Label56.Text = "色盲"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(24, 96)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(56, 24)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "体重"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(24, 72)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 24)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "身高"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(24, 120)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(56, 24)
        Me.Label59.TabIndex = 14
        Me.Label59.Text = "血型"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(128, 80)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(32, 16)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "厘米"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(128, 104)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 16)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "公斤"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(24, 136)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 32)
        Me.Label62.TabIndex = 14
        Me.Label62.Text = "病史"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageRx
        '
        Me.TabPageRx.Controls.Add(Me.GroupBox13)
        Me.TabPageRx.Controls.Add(Me.GroupBox14)
        Me.TabPageRx.Controls.Add(Me.GroupBox17)
        Me.TabPageRx.Location = New System.Drawing.Point(4, 21)
        Me.TabPageRx.Name = "TabPageRx"
        Me.TabPageRx.Size = New System.Drawing.Size(672, 468)
        Me.TabPageRx.TabIndex = 4
        Me.TabPageRx.Text = "入学资料"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TbRxjd)
        Me.GroupBox13.Controls.Add(Me.Label63)
        Me.GroupBox13.Location = New System.Drawing.Point(16, 248)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(648, 160)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "鉴定"
        '
        'TbRxjd
        '
        Me.TbRxjd.Location = New System.Drawing.Point(48, 24)
        Me.TbRxjd.Multiline = True
        Me.TbRxjd.Name = "TbRxjd"
        Me.TbRxjd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TbRxjd.Size = New System.Drawing.Size(584, 128)
        Me.TbRxjd.TabIndex = 8
        Me.TbRxjd.Text = ""
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(16, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(32, 32)
        Me.Label63.TabIndex = 15
        Me.Label63.Text = "入学鉴定"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.DtRx)
        Me.GroupBox14.Controls.Add(Me.CbXl)
        Me.GroupBox14.Controls.Add(Me.TbYxx)
        Me.GroupBox14.Controls.Add(Me.TbCj)
        Me.GroupBox14.Controls.Add(Me.TbCrZw)
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.Controls.Add(Me.Label67)
        Me.GroupBox14.Controls.Add(Me.Label68)
        Me.GroupBox14.Controls.Add(Me.Label69)
        Me.GroupBox14.Controls.Add(Me.Label70)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(304, 224)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "入学"
        '
        'DtRx
        '
        Me.DtRx.Location = New System.Drawing.Point(72, 48)
        Me.DtRx.Name = "DtRx"
        Me.DtRx.Size = New System.Drawing.Size(112, 21)
        Me.DtRx.TabIndex = 2
        '
        'CbXl
        '
        Me.CbXl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXl.Location = New System.Drawing.Point(72, 72)
        Me.CbXl.Name = "CbXl"
        Me.CbXl.Size = New System.Drawing.Size(72, 20)
        Me.CbXl.TabIndex = 3
        '
        'TbYxx
        '
        Me.TbYxx.Location = New System.Drawing.Point(72, 24)
        Me.TbYxx.Name = "TbYxx"
        Me.TbYxx.Size = New System.Drawing.Size(224, 21)
        Me.TbYxx.TabIndex = 1
        Me.TbYxx.Text = ""
        '
        'TbCj
        '
        Me.TbCj.Location = New System.Drawing.Point(72, 96)
        Me.TbCj.Multiline = True
        Me.TbCj.Name = "TbCj"
        Me.TbCj.Size = New System.Drawing.Size(224, 68)
        Me.TbCj.TabIndex = 4
        Me.TbCj.Text = ""
        '
        'TbCrZw
        '
        Me.TbCrZw.Location = New System.Drawing.Point(72, 168)
        Me.TbCrZw.Multiline = True
        Me.TbCrZw.Name = "TbCrZw"
        Me.TbCrZw.Size = New System.Drawing.Size(224, 48)
        Me.TbCrZw.TabIndex = 5
        Me.TbCrZw.Text = ""
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 160)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(64, 24)
        Me.Label64.TabIndex = 15
        Me.Label64.Text = "曾任职务"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(72, 24)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "毕业学校"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(16, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 24)
        Me.Label68.TabIndex = 15
        Me.Label68.Text = "入学时间"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(16, 96)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 24)
        Me.Label69.TabIndex = 15
        Me.Label69.Text = "入学成绩"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(16, 72)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(64, 24)
        Me.Label70.TabIndex = 15
        Me.Label70.Text = "入学学历"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TbChjl)
        Me.GroupBox17.Controls.Add(Me.TbCscf)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Location = New System.Drawing.Point(328, 16)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(336, 224)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "奖励、处罚"
        '
        'TbChjl
        '
        Me.TbChjl.Location = New System.Drawing.Point(48, 24)
        Me.TbChjl.Multiline = True
        Me.TbChjl.Name = "TbChjl"
        Me.TbChjl.Size = New System.Drawing.Size(272, 108)
        Me.TbChjl.TabIndex = 6
        Me.TbChjl.Text = ""
        '
        'TbCscf
        '
        Me.TbCscf.Location = New System.Drawing.Point(48, 136)
        Me.TbCscf.Multiline = True
        Me.TbCscf.Name = "TbCscf"
        Me.TbCscf.Size = New System.Drawing.Size(272, 80)
        Me.TbCscf.TabIndex = 7
        Me.TbCscf.Text = ""
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(16, 136)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(32, 32)
        Me.Label66.TabIndex = 15
        Me.Label66.Text = "曾受处罚"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(16, 24)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(40, 40)
        Me.Label65.TabIndex = 15
        Me.Label65.Text = "曾获奖励"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageBy
        '
        Me.TabPageBy.Controls.Add(Me.GroupBox15)
        Me.TabPageBy.Controls.Add(Me.GroupBox16)
        Me.TabPageBy.Location = New System.Drawing.Point(4, 21)
        Me.TabPageBy.Name = "TabPageBy"
        Me.TabPageBy.Size = New System.Drawing.Size(672, 468)
        Me.TabPageBy.TabIndex = 5
        Me.TabPageBy.Text = "毕业资料"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.TbByjd)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 224)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(648, 184)
        Me.GroupBox15.TabIndex = 21
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "鉴定"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(16, 24)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(32, 32)
        Me.Label71.TabIndex = 15
        Me.Label71.Text = "毕业鉴定"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbByjd
        '
        Me.TbByjd.Location = New System.Drawing.Point(48, 24)
        Me.TbByjd.Multiline = True
        Me.TbByjd.Name = "TbByjd"
        Me.TbByjd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TbByjd.Size = New System.Drawing.Size(584, 152)
        Me.TbByjd.TabIndex = 7
        Me.TbByjd.Text = ""
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label73)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.Label75)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.TbBycj)
        Me.GroupBox16.Controls.Add(Me.CbLxfs)
        Me.GroupBox16.Controls.Add(Me.CbQdxl)
        Me.GroupBox16.Controls.Add(Me.DtBysj)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Controls.Add(Me.CbBydj)
        Me.GroupBox16.Controls.Add(Me.TbByqx)
        Me.GroupBox16.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(504, 208)
        Me.GroupBox16.TabIndex = 20
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "离校"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 48)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(56, 24)
        Me.Label72.TabIndex = 15
        Me.Label72.Text = "毕业时间"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(16, 72)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(56, 24)
        Me.Label73.TabIndex = 15
        Me.Label73.Text = "毕业去向"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(16, 96)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(56, 24)
        Me.Label74.TabIndex = 15
        Me.Label74.Text = "取得学历"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(16, 176)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(56, 24)
        Me.Label75.TabIndex = 15
        Me.Label75.Text = "毕业等级"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(16, 120)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(56, 24)
        Me.Label76.TabIndex = 15
        Me.Label76.Text = "毕业成绩"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbBycj
        '
        Me.TbBycj.Location = New System.Drawing.Point(72, 120)
        Me.TbBycj.Multiline = True
        Me.TbBycj.Name = "TbBycj"
        Me.TbBycj.Size = New System.Drawing.Size(416, 52)
        Me.TbBycj.TabIndex = 5
        Me.TbBycj.Text = ""
        '
        'CbLxfs
        '
        Me.CbLxfs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLxfs.Location = New System.Drawing.Point(72, 24)
        Me.CbLxfs.Name = "CbLxfs"
        Me.CbLxfs.Size = New System.Drawing.Size(121, 20)
        Me.CbLxfs.TabIndex = 1
        '
        'CbQdxl
        '
        Me.CbQdxl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbQdxl.Location = New System.Drawing.Point(72, 96)
        Me.CbQdxl.Name = "CbQdxl"
        Me.CbQdxl.Size = New System.Drawing.Size(72, 20)
        Me.CbQdxl.TabIndex = 4
        '
        'DtBysj
        '
        Me.DtBysj.Location = New System.Drawing.Point(72, 48)
        Me.DtBysj.Name = "DtBysj"
        Me.DtBysj.Size = New System.Drawing.Size(112, 21)
        Me.DtBysj.TabIndex = 2
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(16, 24)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(56, 24)
        Me.Label77.TabIndex = 15
        Me.Label77.Text = "离校方式"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbBydj
        '
        Me.CbBydj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBydj.Location = New System.Drawing.Point(72, 176)
        Me.CbBydj.Name = "CbBydj"
        Me.CbBydj.Size = New System.Drawing.Size(64, 20)
        Me.CbBydj.TabIndex = 6
        '
        'TbByqx
        '
        Me.TbByqx.Location = New System.Drawing.Point(72, 72)
        Me.TbByqx.Name = "TbByqx"
        Me.TbByqx.Size = New System.Drawing.Size(224, 21)
        Me.TbByqx.TabIndex = 3
        Me.TbByqx.Text = ""
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(552, 440)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 1
        Me.ButtonOk.Text = "确定"
        '
        'FormStuMsg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 493)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TabControlStuMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormStuMsg"
        Me.Text = "FormStuMsg"
        Me.TabControlStuMsg.ResumeLayout(False)
        Me.TabPageJb.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.PlRtsj.ResumeLayout(False)
        Me.TabPageJt.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPageZx.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.PanelJ2.ResumeLayout(False)
        Me.PanelJ1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPageJk.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.TabPageRx.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.TabPageBy.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

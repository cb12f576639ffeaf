Partial Class FormClaMsg
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents TabPageSeats As System.Windows.Forms.TabPage
    Friend WithEvents TabPageBeds As System.Windows.Forms.TabPage
    Friend WithEvents TabPageDutys As System.Windows.Forms.TabPage
    Friend WithEvents CbbStu As System.Windows.Forms.ComboBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents CbZwX As System.Windows.Forms.ComboBox
    Friend WithEvents CbZwY As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblXm As System.Windows.Forms.Label
    Friend WithEvents PanelSeats As System.Windows.Forms.Panel
    Friend WithEvents ButtonJt As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonToE As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTipS As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBoxNoSeat As System.Windows.Forms.GroupBox
    Friend WithEvents CbbJd As System.Windows.Forms.ComboBox
    Friend WithEvents CbbDs As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CbbPmax As System.Windows.Forms.ComboBox
    Friend WithEvents CbbLmax As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CkbXb As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LtbNoSeat As System.Windows.Forms.ListBox
    Friend WithEvents LtbRepSeat As System.Windows.Forms.ListBox
    Friend WithEvents LtbOveSeat As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxChgSeat As System.Windows.Forms.GroupBox
    Friend WithEvents CkbXh As System.Windows.Forms.CheckBox
    Friend WithEvents CkbXmXh As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControlClaMsg As System.Windows.Forms.TabControl
    Friend WithEvents TbHao As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListViewBed As System.Windows.Forms.ListView
    Friend WithEvents CbbHouse As System.Windows.Forms.ComboBox
    Friend WithEvents CbbBed As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TbMing As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TbXb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TreeViewBed As System.Windows.Forms.TreeView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LblZf As System.Windows.Forms.Label
    Friend WithEvents LblFz As System.Windows.Forms.Label
    Friend WithEvents LblLs As System.Windows.Forms.Label
    Friend WithEvents LblNs As System.Windows.Forms.Label
    Friend WithEvents LblZs As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBg As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxBg As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxTg As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxTg As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxXg As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxXg As System.Windows.Forms.ListBox
    Friend WithEvents CbXrgb As System.Windows.Forms.ComboBox
    Friend WithEvents PanelJ2 As System.Windows.Forms.Panel
    Friend WithEvents CbXrgb2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PanelJ1 As System.Windows.Forms.Panel
    Friend WithEvents CbXrgb1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CbbStuGb As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAuto As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClaMsg))
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.TabControlClaMsg = New System.Windows.Forms.TabControl
        Me.TabPageDutys = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CbbStuGb = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.PanelJ1 = New System.Windows.Forms.Panel
        Me.CbXrgb1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.PanelJ2 = New System.Windows.Forms.Panel
        Me.CbXrgb2 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.CbXrgb = New System.Windows.Forms.ComboBox
        Me.GroupBoxBg = New System.Windows.Forms.GroupBox
        Me.ListBoxBg = New System.Windows.Forms.ListBox
        Me.GroupBoxTg = New System.Windows.Forms.GroupBox
        Me.ListBoxTg = New System.Windows.Forms.ListBox
        Me.GroupBoxXg = New System.Windows.Forms.GroupBox
        Me.ListBoxXg = New System.Windows.Forms.ListBox
        Me.TabPageSeats = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonToE = New System.Windows.Forms.Button
        Me.GroupBoxChgSeat = New System.Windows.Forms.GroupBox
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.CbZwX = New System.Windows.Forms.ComboBox
        Me.CbZwY = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CbbStu = New System.Windows.Forms.ComboBox
        Me.LblXm = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonJt = New System.Windows.Forms.Button
        Me.PanelSeats = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CbbDs = New System.Windows.Forms.ComboBox
        Me.CbbJd = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CbbPmax = New System.Windows.Forms.ComboBox
        Me.CbbLmax = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CkbXb = New System.Windows.Forms.CheckBox
        Me.CkbXh = New System.Windows.Forms.CheckBox
        Me.CkbXmXh = New System.Windows.Forms.CheckBox
        Me.GroupBoxNoSeat = New System.Windows.Forms.GroupBox
        Me.LtbOveSeat = New System.Windows.Forms.ListBox
        Me.LtbRepSeat = New System.Windows.Forms.ListBox
        Me.LtbNoSeat = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ButtonAuto = New System.Windows.Forms.Button
        Me.TabPageBeds = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TreeViewBed = New System.Windows.Forms.TreeView
        Me.Label14 = New System.Windows.Forms.Label
        Me.LblZf = New System.Windows.Forms.Label
        Me.LblFz = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LblLs = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LblNs = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.LblZs = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CbbHouse = New System.Windows.Forms.ComboBox
        Me.CbbBed = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TbMing = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TbXb = New System.Windows.Forms.TextBox
        Me.TbHao = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ListViewBed = New System.Windows.Forms.ListView
        Me.ToolTipS = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControlClaMsg.SuspendLayout()
        Me.TabPageDutys.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.PanelJ1.SuspendLayout()
        Me.PanelJ2.SuspendLayout()
        Me.GroupBoxBg.SuspendLayout()
        Me.GroupBoxTg.SuspendLayout()
        Me.GroupBoxXg.SuspendLayout()
        Me.TabPageSeats.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxChgSeat.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBoxNoSeat.SuspendLayout()
        Me.TabPageBeds.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(552, 440)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 2
        Me.ButtonOk.Text = "确定"
        '
        'TabControlClaMsg
        '
        Me.TabControlClaMsg.Controls.Add(Me.TabPageDutys)
        Me.TabControlClaMsg.Controls.Add(Me.TabPageSeats)
        Me.TabControlClaMsg.Controls.Add(Me.TabPageBeds)
        Me.TabControlClaMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlClaMsg.Location = New System.Drawing.Point(0, 0)
        Me.TabControlClaMsg.Name = "TabControlClaMsg"
        Me.TabControlClaMsg.SelectedIndex = 0
        Me.TabControlClaMsg.Size = New System.Drawing.Size(680, 493)
        Me.TabControlClaMsg.TabIndex = 3
        '
        'TabPageDutys
        '
        Me.TabPageDutys.Controls.Add(Me.GroupBox7)
        Me.TabPageDutys.Controls.Add(Me.GroupBoxBg)
        Me.TabPageDutys.Controls.Add(Me.GroupBoxTg)
        Me.TabPageDutys.Controls.Add(Me.GroupBoxXg)
        Me.TabPageDutys.Location = New System.Drawing.Point(4, 21)
        Me.TabPageDutys.Name = "TabPageDutys"
        Me.TabPageDutys.Size = New System.Drawing.Size(672, 468)
        Me.TabPageDutys.TabIndex = 2
        Me.TabPageDutys.Text = "学生干部"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CbbStuGb)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.PanelJ1)
        Me.GroupBox7.Controls.Add(Me.PanelJ2)
        Me.GroupBox7.Controls.Add(Me.CbXrgb)
        Me.GroupBox7.Location = New System.Drawing.Point(32, 344)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(608, 56)
        Me.GroupBox7.TabIndex = 17
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "安排学生干部"
        '
        'CbbStuGb
        '
        Me.CbbStuGb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbStuGb.Location = New System.Drawing.Point(16, 24)
        Me.CbbStuGb.Name = "CbbStuGb"
        Me.CbbStuGb.Size = New System.Drawing.Size(88, 20)
        Me.CbbStuGb.TabIndex = 17
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(104, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 24)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "现任干部"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelJ1
        '
        Me.PanelJ1.Controls.Add(Me.CbXrgb1)
        Me.PanelJ1.Controls.Add(Me.Label31)
        Me.PanelJ1.Location = New System.Drawing.Point(280, 24)
        Me.PanelJ1.Name = "PanelJ1"
        Me.PanelJ1.Size = New System.Drawing.Size(160, 24)
        Me.PanelJ1.TabIndex = 15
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
        'PanelJ2
        '
        Me.PanelJ2.Controls.Add(Me.CbXrgb2)
        Me.PanelJ2.Controls.Add(Me.Label30)
        Me.PanelJ2.Location = New System.Drawing.Point(432, 24)
        Me.PanelJ2.Name = "PanelJ2"
        Me.PanelJ2.Size = New System.Drawing.Size(160, 24)
        Me.PanelJ2.TabIndex = 16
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
        'CbXrgb
        '
        Me.CbXrgb.Location = New System.Drawing.Point(160, 24)
        Me.CbXrgb.Name = "CbXrgb"
        Me.CbXrgb.Size = New System.Drawing.Size(120, 20)
        Me.CbXrgb.TabIndex = 14
        '
        'GroupBoxBg
        '
        Me.GroupBoxBg.Controls.Add(Me.ListBoxBg)
        Me.GroupBoxBg.Location = New System.Drawing.Point(16, 16)
        Me.GroupBoxBg.Name = "GroupBoxBg"
        Me.GroupBoxBg.Size = New System.Drawing.Size(200, 320)
        Me.GroupBoxBg.TabIndex = 3
        Me.GroupBoxBg.TabStop = False
        Me.GroupBoxBg.Text = "班干部"
        '
        'ListBoxBg
        '
        Me.ListBoxBg.ItemHeight = 12
        Me.ListBoxBg.Location = New System.Drawing.Point(8, 32)
        Me.ListBoxBg.Name = "ListBoxBg"
        Me.ListBoxBg.Size = New System.Drawing.Size(184, 280)
        Me.ListBoxBg.Sorted = True
        Me.ListBoxBg.TabIndex = 1
        '
        'GroupBoxTg
        '
        Me.GroupBoxTg.Controls.Add(Me.ListBoxTg)
        Me.GroupBoxTg.Location = New System.Drawing.Point(240, 16)
        Me.GroupBoxTg.Name = "GroupBoxTg"
        Me.GroupBoxTg.Size = New System.Drawing.Size(200, 320)
        Me.GroupBoxTg.TabIndex = 2
        Me.GroupBoxTg.TabStop = False
        Me.GroupBoxTg.Text = "团干部"
        '
        'ListBoxTg
        '
        Me.ListBoxTg.ItemHeight = 12
        Me.ListBoxTg.Location = New System.Drawing.Point(8, 32)
        Me.ListBoxTg.Name = "ListBoxTg"
        Me.ListBoxTg.Size = New System.Drawing.Size(184, 280)
        Me.ListBoxTg.Sorted = True
        Me.ListBoxTg.TabIndex = 2
        '
        'GroupBoxXg
        '
        Me.GroupBoxXg.Controls.Add(Me.ListBoxXg)
        Me.GroupBoxXg.Location = New System.Drawing.Point(464, 16)
        Me.GroupBoxXg.Name = "GroupBoxXg"
        Me.GroupBoxXg.Size = New System.Drawing.Size(200, 320)
        Me.GroupBoxXg.TabIndex = 1
        Me.GroupBoxXg.TabStop = False
        Me.GroupBoxXg.Text = "学生会、校团委等"
        '
        'ListBoxXg
        '
        Me.ListBoxXg.ItemHeight = 12
        Me.ListBoxXg.Location = New System.Drawing.Point(8, 32)
        Me.ListBoxXg.Name = "ListBoxXg"
        Me.ListBoxXg.Size = New System.Drawing.Size(184, 280)
        Me.ListBoxXg.Sorted = True
        Me.ListBoxXg.TabIndex = 3
        '
        'TabPageSeats
        '
        Me.TabPageSeats.Controls.Add(Me.GroupBox1)
        Me.TabPageSeats.Controls.Add(Me.GroupBoxChgSeat)
        Me.TabPageSeats.Controls.Add(Me.GroupBox3)
        Me.TabPageSeats.Controls.Add(Me.GroupBox2)
        Me.TabPageSeats.Controls.Add(Me.GroupBoxNoSeat)
        Me.TabPageSeats.Location = New System.Drawing.Point(4, 21)
        Me.TabPageSeats.Name = "TabPageSeats"
        Me.TabPageSeats.Size = New System.Drawing.Size(672, 468)
        Me.TabPageSeats.TabIndex = 0
        Me.TabPageSeats.Text = "座位"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonToE)
        Me.GroupBox1.Location = New System.Drawing.Point(312, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 48)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "输出"
        '
        'ButtonToE
        '
        Me.ButtonToE.Location = New System.Drawing.Point(72, 16)
        Me.ButtonToE.Name = "ButtonToE"
        Me.ButtonToE.Size = New System.Drawing.Size(184, 24)
        Me.ButtonToE.TabIndex = 5
        Me.ButtonToE.Text = "将座位表输出到Excel表格"
        '
        'GroupBoxChgSeat
        '
        Me.GroupBoxChgSeat.Controls.Add(Me.Panel22)
        Me.GroupBoxChgSeat.Controls.Add(Me.CbbStu)
        Me.GroupBoxChgSeat.Controls.Add(Me.LblXm)
        Me.GroupBoxChgSeat.Location = New System.Drawing.Point(312, 288)
        Me.GroupBoxChgSeat.Name = "GroupBoxChgSeat"
        Me.GroupBoxChgSeat.Size = New System.Drawing.Size(312, 56)
        Me.GroupBoxChgSeat.TabIndex = 21
        Me.GroupBoxChgSeat.TabStop = False
        Me.GroupBoxChgSeat.Text = "安排座位"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.CbZwX)
        Me.Panel22.Controls.Add(Me.CbZwY)
        Me.Panel22.Controls.Add(Me.Label15)
        Me.Panel22.Controls.Add(Me.Label16)
        Me.Panel22.Location = New System.Drawing.Point(160, 24)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(136, 24)
        Me.Panel22.TabIndex = 14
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
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(40, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "排"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(112, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "列"
        '
        'CbbStu
        '
        Me.CbbStu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbStu.Location = New System.Drawing.Point(16, 24)
        Me.CbbStu.Name = "CbbStu"
        Me.CbbStu.Size = New System.Drawing.Size(88, 20)
        Me.CbbStu.TabIndex = 13
        '
        'LblXm
        '
        Me.LblXm.Location = New System.Drawing.Point(104, 24)
        Me.LblXm.Name = "LblXm"
        Me.LblXm.Size = New System.Drawing.Size(56, 24)
        Me.LblXm.TabIndex = 19
        Me.LblXm.Text = "的座位："
        Me.LblXm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonJt)
        Me.GroupBox3.Controls.Add(Me.PanelSeats)
        Me.GroupBox3.Location = New System.Drawing.Point(104, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(568, 272)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "座位分布"
        '
        'ButtonJt
        '
        Me.ButtonJt.Enabled = False
        Me.ButtonJt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonJt.Location = New System.Drawing.Point(200, 232)
        Me.ButtonJt.Name = "ButtonJt"
        Me.ButtonJt.Size = New System.Drawing.Size(144, 32)
        Me.ButtonJt.TabIndex = 17
        Me.ButtonJt.TabStop = False
        Me.ButtonJt.Text = "讲台"
        '
        'PanelSeats
        '
        Me.PanelSeats.AutoScroll = True
        Me.PanelSeats.BackColor = System.Drawing.SystemColors.Control
        Me.PanelSeats.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSeats.Location = New System.Drawing.Point(8, 16)
        Me.PanelSeats.Name = "PanelSeats"
        Me.PanelSeats.Size = New System.Drawing.Size(552, 208)
        Me.PanelSeats.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CbbDs)
        Me.GroupBox2.Controls.Add(Me.CbbJd)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.CkbXb)
        Me.GroupBox2.Controls.Add(Me.CkbXh)
        Me.GroupBox2.Controls.Add(Me.CkbXmXh)
        Me.GroupBox2.Location = New System.Drawing.Point(104, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 168)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "设置、显示"
        '
        'CbbDs
        '
        Me.CbbDs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbDs.Location = New System.Drawing.Point(48, 72)
        Me.CbbDs.Name = "CbbDs"
        Me.CbbDs.Size = New System.Drawing.Size(96, 20)
        Me.CbbDs.TabIndex = 4
        '
        'CbbJd
        '
        Me.CbbJd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbJd.Location = New System.Drawing.Point(48, 48)
        Me.CbbJd.Name = "CbbJd"
        Me.CbbJd.Size = New System.Drawing.Size(96, 20)
        Me.CbbJd.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 24)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "角度"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 24)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "组型"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 24)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "座位"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CbbPmax)
        Me.Panel3.Controls.Add(Me.CbbLmax)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(48, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 24)
        Me.Panel3.TabIndex = 14
        '
        'CbbPmax
        '
        Me.CbbPmax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbPmax.Location = New System.Drawing.Point(0, 0)
        Me.CbbPmax.Name = "CbbPmax"
        Me.CbbPmax.Size = New System.Drawing.Size(40, 20)
        Me.CbbPmax.TabIndex = 4
        '
        'CbbLmax
        '
        Me.CbbLmax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbLmax.Location = New System.Drawing.Point(56, 0)
        Me.CbbLmax.Name = "CbbLmax"
        Me.CbbLmax.Size = New System.Drawing.Size(40, 20)
        Me.CbbLmax.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "排"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(96, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "列"
        '
        'CkbXb
        '
        Me.CkbXb.Checked = True
        Me.CkbXb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbXb.Location = New System.Drawing.Point(16, 112)
        Me.CkbXb.Name = "CkbXb"
        Me.CkbXb.Size = New System.Drawing.Size(80, 24)
        Me.CkbXb.TabIndex = 22
        Me.CkbXb.Text = "显示性别"
        '
        'CkbXh
        '
        Me.CkbXh.Location = New System.Drawing.Point(96, 112)
        Me.CkbXh.Name = "CkbXh"
        Me.CkbXh.Size = New System.Drawing.Size(80, 24)
        Me.CkbXh.TabIndex = 22
        Me.CkbXh.Text = "显示学号"
        '
        'CkbXmXh
        '
        Me.CkbXmXh.Location = New System.Drawing.Point(16, 136)
        Me.CkbXmXh.Name = "CkbXmXh"
        Me.CkbXmXh.Size = New System.Drawing.Size(120, 24)
        Me.CkbXmXh.TabIndex = 22
        Me.CkbXmXh.Text = "显示姓名和学号"
        '
        'GroupBoxNoSeat
        '
        Me.GroupBoxNoSeat.Controls.Add(Me.LtbOveSeat)
        Me.GroupBoxNoSeat.Controls.Add(Me.LtbRepSeat)
        Me.GroupBoxNoSeat.Controls.Add(Me.LtbNoSeat)
        Me.GroupBoxNoSeat.Controls.Add(Me.Label8)
        Me.GroupBoxNoSeat.Controls.Add(Me.Label9)
        Me.GroupBoxNoSeat.Controls.Add(Me.Label10)
        Me.GroupBoxNoSeat.Controls.Add(Me.ButtonAuto)
        Me.GroupBoxNoSeat.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxNoSeat.Name = "GroupBoxNoSeat"
        Me.GroupBoxNoSeat.Size = New System.Drawing.Size(88, 456)
        Me.GroupBoxNoSeat.TabIndex = 18
        Me.GroupBoxNoSeat.TabStop = False
        Me.GroupBoxNoSeat.Text = "座位"
        '
        'LtbOveSeat
        '
        Me.LtbOveSeat.ItemHeight = 12
        Me.LtbOveSeat.Location = New System.Drawing.Point(4, 388)
        Me.LtbOveSeat.Name = "LtbOveSeat"
        Me.LtbOveSeat.Size = New System.Drawing.Size(82, 64)
        Me.LtbOveSeat.Sorted = True
        Me.LtbOveSeat.TabIndex = 8
        Me.ToolTipS.SetToolTip(Me.LtbOveSeat, "座位超出最大排和最大列的学生")
        '
        'LtbRepSeat
        '
        Me.LtbRepSeat.ItemHeight = 12
        Me.LtbRepSeat.Location = New System.Drawing.Point(4, 280)
        Me.LtbRepSeat.Name = "LtbRepSeat"
        Me.LtbRepSeat.Size = New System.Drawing.Size(82, 88)
        Me.LtbRepSeat.Sorted = True
        Me.LtbRepSeat.TabIndex = 8
        Me.ToolTipS.SetToolTip(Me.LtbRepSeat, "座位与其他学生重复的学生")
        '
        'LtbNoSeat
        '
        Me.LtbNoSeat.ItemHeight = 12
        Me.LtbNoSeat.Location = New System.Drawing.Point(4, 32)
        Me.LtbNoSeat.Name = "LtbNoSeat"
        Me.LtbNoSeat.Size = New System.Drawing.Size(82, 196)
        Me.LtbNoSeat.Sorted = True
        Me.LtbNoSeat.TabIndex = 8
        Me.ToolTipS.SetToolTip(Me.LtbNoSeat, "没有安排座位的学生")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "无座位"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 17)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "座位重复"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 376)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 17)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "座位超出"
        '
        'ButtonAuto
        '
        Me.ButtonAuto.Location = New System.Drawing.Point(8, 228)
        Me.ButtonAuto.Name = "ButtonAuto"
        Me.ButtonAuto.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAuto.TabIndex = 18
        Me.ButtonAuto.Text = "自动安排"
        Me.ToolTipS.SetToolTip(Me.ButtonAuto, "将无座位的学生自动安排到空座位上")
        '
        'TabPageBeds
        '
        Me.TabPageBeds.Controls.Add(Me.GroupBox6)
        Me.TabPageBeds.Controls.Add(Me.GroupBox5)
        Me.TabPageBeds.Controls.Add(Me.GroupBox4)
        Me.TabPageBeds.Location = New System.Drawing.Point(4, 21)
        Me.TabPageBeds.Name = "TabPageBeds"
        Me.TabPageBeds.Size = New System.Drawing.Size(672, 468)
        Me.TabPageBeds.TabIndex = 1
        Me.TabPageBeds.Text = "住宿"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TreeViewBed)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.LblZf)
        Me.GroupBox6.Controls.Add(Me.LblFz)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.LblLs)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.LblNs)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.LblZs)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Location = New System.Drawing.Point(352, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(264, 240)
        Me.GroupBox6.TabIndex = 26
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "住宿统计"
        '
        'TreeViewBed
        '
        Me.TreeViewBed.ImageIndex = -1
        Me.TreeViewBed.Location = New System.Drawing.Point(96, 16)
        Me.TreeViewBed.Name = "TreeViewBed"
        Me.TreeViewBed.SelectedImageIndex = -1
        Me.TreeViewBed.Size = New System.Drawing.Size(152, 216)
        Me.TreeViewBed.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "学生总数"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblZf
        '
        Me.LblZf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZf.Location = New System.Drawing.Point(24, 40)
        Me.LblZf.Name = "LblZf"
        Me.LblZf.Size = New System.Drawing.Size(56, 20)
        Me.LblZf.TabIndex = 15
        Me.LblZf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFz
        '
        Me.LblFz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFz.Location = New System.Drawing.Point(24, 120)
        Me.LblFz.Name = "LblFz"
        Me.LblFz.Size = New System.Drawing.Size(56, 20)
        Me.LblFz.TabIndex = 15
        Me.LblFz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "非住宿生数"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLs
        '
        Me.LblLs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLs.Location = New System.Drawing.Point(24, 168)
        Me.LblLs.Name = "LblLs"
        Me.LblLs.Size = New System.Drawing.Size(56, 20)
        Me.LblLs.TabIndex = 15
        Me.LblLs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipS.SetToolTip(Me.LblLs, "没有统计未知性别的学生")
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "男住宿生数"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNs
        '
        Me.LblNs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNs.Location = New System.Drawing.Point(24, 208)
        Me.LblNs.Name = "LblNs"
        Me.LblNs.Size = New System.Drawing.Size(56, 20)
        Me.LblNs.TabIndex = 15
        Me.LblNs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipS.SetToolTip(Me.LblNs, "没有统计未知性别的学生")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "女住宿生数"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblZs
        '
        Me.LblZs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZs.Location = New System.Drawing.Point(24, 80)
        Me.LblZs.Name = "LblZs"
        Me.LblZs.Size = New System.Drawing.Size(56, 20)
        Me.LblZs.TabIndex = 15
        Me.LblZs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "住宿生数"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CbbHouse)
        Me.GroupBox5.Controls.Add(Me.CbbBed)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.TbMing)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TbXb)
        Me.GroupBox5.Controls.Add(Me.TbHao)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Location = New System.Drawing.Point(352, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(264, 152)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "安排宿舍"
        '
        'CbbHouse
        '
        Me.CbbHouse.Location = New System.Drawing.Point(72, 96)
        Me.CbbHouse.Name = "CbbHouse"
        Me.CbbHouse.Size = New System.Drawing.Size(144, 20)
        Me.CbbHouse.TabIndex = 19
        '
        'CbbBed
        '
        Me.CbbBed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbBed.Location = New System.Drawing.Point(72, 120)
        Me.CbbBed.Name = "CbbBed"
        Me.CbbBed.Size = New System.Drawing.Size(48, 20)
        Me.CbbBed.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 24)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "学号"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 24)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "床号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbMing
        '
        Me.TbMing.Location = New System.Drawing.Point(72, 48)
        Me.TbMing.Name = "TbMing"
        Me.TbMing.ReadOnly = True
        Me.TbMing.TabIndex = 22
        Me.TbMing.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(40, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 24)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "姓名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(40, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 24)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "性别"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbXb
        '
        Me.TbXb.Location = New System.Drawing.Point(72, 72)
        Me.TbXb.Name = "TbXb"
        Me.TbXb.ReadOnly = True
        Me.TbXb.Size = New System.Drawing.Size(40, 21)
        Me.TbXb.TabIndex = 21
        Me.TbXb.Text = ""
        '
        'TbHao
        '
        Me.TbHao.Location = New System.Drawing.Point(72, 24)
        Me.TbHao.Name = "TbHao"
        Me.TbHao.ReadOnly = True
        Me.TbHao.Size = New System.Drawing.Size(40, 21)
        Me.TbHao.TabIndex = 23
        Me.TbHao.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 24)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "宿舍"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListViewBed)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 448)
        Me.GroupBox4.TabIndex = 24
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "学生住宿情况"
        '
        'ListViewBed
        '
        Me.ListViewBed.FullRowSelect = True
        Me.ListViewBed.Location = New System.Drawing.Point(16, 16)
        Me.ListViewBed.MultiSelect = False
        Me.ListViewBed.Name = "ListViewBed"
        Me.ListViewBed.Size = New System.Drawing.Size(288, 424)
        Me.ListViewBed.TabIndex = 13
        Me.ListViewBed.View = System.Windows.Forms.View.Details
        '
        'FormClaMsg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 493)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TabControlClaMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormClaMsg"
        Me.Text = "FormClaMsg"
        Me.TabControlClaMsg.ResumeLayout(False)
        Me.TabPageDutys.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.PanelJ1.ResumeLayout(False)
        Me.PanelJ2.ResumeLayout(False)
        Me.GroupBoxBg.ResumeLayout(False)
        Me.GroupBoxTg.ResumeLayout(False)
        Me.GroupBoxXg.ResumeLayout(False)
        Me.TabPageSeats.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxChgSeat.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBoxNoSeat.ResumeLayout(False)
        Me.TabPageBeds.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

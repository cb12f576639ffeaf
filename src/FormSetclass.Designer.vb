<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormSetclass
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 下面的过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents TabPageSs As System.Windows.Forms.TabPage
    Friend WithEvents TabPageXz As System.Windows.Forms.TabPage
    Friend WithEvents TabPageZy As System.Windows.Forms.TabPage
    Friend WithEvents TabPageBg As System.Windows.Forms.TabPage
    Friend WithEvents TabPageTg As System.Windows.Forms.TabPage
    Friend WithEvents TabPageXsh As System.Windows.Forms.TabPage
    Friend WithEvents TabPageXslx As System.Windows.Forms.TabPage
    Friend WithEvents TabPageSt As System.Windows.Forms.TabPage
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents CbbNew As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControlSet As System.Windows.Forms.TabControl
    Friend WithEvents LtbSet As System.Windows.Forms.ListBox
    Friend WithEvents TabPageKslx As System.Windows.Forms.TabPage
    Friend WithEvents TabPageBxjl As System.Windows.Forms.TabPage
    Friend WithEvents TabPageGzjl As System.Windows.Forms.TabPage
    Friend WithEvents TabPageQmpy As System.Windows.Forms.TabPage
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSet As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxDk As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBw As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxXp As System.Windows.Forms.CheckBox
    Friend WithEvents PanelSz As System.Windows.Forms.Panel
    Friend WithEvents PanelXs As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxZt As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxQd As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxD As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxX As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxQ As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePickerShow As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxThisTerm As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxBz As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSetclass))
        Me.TabControlSet = New System.Windows.Forms.TabControl
        Me.TabPageBg = New System.Windows.Forms.TabPage
        Me.TabPageTg = New System.Windows.Forms.TabPage
        Me.TabPageXsh = New System.Windows.Forms.TabPage
        Me.TabPageSs = New System.Windows.Forms.TabPage
        Me.TabPageXz = New System.Windows.Forms.TabPage
        Me.TabPageZy = New System.Windows.Forms.TabPage
        Me.TabPageSt = New System.Windows.Forms.TabPage
        Me.TabPageKslx = New System.Windows.Forms.TabPage
        Me.TabPageBxjl = New System.Windows.Forms.TabPage
        Me.TabPageGzjl = New System.Windows.Forms.TabPage
        Me.TabPageQmpy = New System.Windows.Forms.TabPage
        Me.TabPageXslx = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.CbbNew = New System.Windows.Forms.ComboBox
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnDown = New System.Windows.Forms.Button
        Me.BtnUp = New System.Windows.Forms.Button
        Me.LtbSet = New System.Windows.Forms.ListBox
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.GroupBoxSet = New System.Windows.Forms.GroupBox
        Me.GroupBoxD = New System.Windows.Forms.GroupBox
        Me.CheckBoxDk = New System.Windows.Forms.CheckBox
        Me.GroupBoxX = New System.Windows.Forms.GroupBox
        Me.CheckBoxBw = New System.Windows.Forms.CheckBox
        Me.CheckBoxXp = New System.Windows.Forms.CheckBox
        Me.CheckBoxZt = New System.Windows.Forms.CheckBox
        Me.CheckBoxBz = New System.Windows.Forms.CheckBox
        Me.PanelSz = New System.Windows.Forms.Panel
        Me.PanelXs = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DateTimePickerShow = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBoxThisTerm = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBoxQ = New System.Windows.Forms.GroupBox
        Me.ComboBoxQd = New System.Windows.Forms.ComboBox
        Me.TabControlSet.SuspendLayout()
        Me.GroupBoxSet.SuspendLayout()
        Me.GroupBoxD.SuspendLayout()
        Me.GroupBoxX.SuspendLayout()
        Me.PanelSz.SuspendLayout()
        Me.PanelXs.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlSet
        '
        Me.TabControlSet.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControlSet.Controls.Add(Me.TabPageBg)
        Me.TabControlSet.Controls.Add(Me.TabPageTg)
        Me.TabControlSet.Controls.Add(Me.TabPageXsh)
        Me.TabControlSet.Controls.Add(Me.TabPageSs)
        Me.TabControlSet.Controls.Add(Me.TabPageXz)
        Me.TabControlSet.Controls.Add(Me.TabPageZy)
        Me.TabControlSet.Controls.Add(Me.TabPageSt)
        Me.TabControlSet.Controls.Add(Me.TabPageKslx)
        Me.TabControlSet.Controls.Add(Me.TabPageBxjl)
        Me.TabControlSet.Controls.Add(Me.TabPageGzjl)
        Me.TabControlSet.Controls.Add(Me.TabPageQmpy)
        Me.TabControlSet.Controls.Add(Me.TabPageXslx)
        Me.TabControlSet.ItemSize = New System.Drawing.Size(40, 30)
        Me.TabControlSet.Location = New System.Drawing.Point(8, 24)
        Me.TabControlSet.Multiline = True
        Me.TabControlSet.Name = "TabControlSet"
        Me.TabControlSet.SelectedIndex = 0
        Me.TabControlSet.Size = New System.Drawing.Size(112, 416)
        Me.TabControlSet.TabIndex = 0
        '
        'TabPageBg
        '
        Me.TabPageBg.Location = New System.Drawing.Point(4, 397)
        Me.TabPageBg.Name = "TabPageBg"
        Me.TabPageBg.Size = New System.Drawing.Size(104, 15)
        Me.TabPageBg.TabIndex = 3
        Me.TabPageBg.Text = "  班干部称谓  "
        '
        'TabPageTg
        '
        Me.TabPageTg.Location = New System.Drawing.Point(4, 397)
        Me.TabPageTg.Name = "TabPageTg"
        Me.TabPageTg.Size = New System.Drawing.Size(104, 15)
        Me.TabPageTg.TabIndex = 4
        Me.TabPageTg.Text = "  团干部称谓  "
        '
        'TabPageXsh
        '
        Me.TabPageXsh.Location = New System.Drawing.Point(4, 397)
        Me.TabPageXsh.Name = "TabPageXsh"
        Me.TabPageXsh.Size = New System.Drawing.Size(104, 15)
        Me.TabPageXsh.TabIndex = 5
        Me.TabPageXsh.Text = "学生会干部称谓"
        '
        'TabPageSs
        '
        Me.TabPageSs.Location = New System.Drawing.Point(4, 397)
        Me.TabPageSs.Name = "TabPageSs"
        Me.TabPageSs.Size = New System.Drawing.Size(104, 15)
        Me.TabPageSs.TabIndex = 0
        Me.TabPageSs.Text = "  宿舍房间号  "
        '
        'TabPageXz
        '
        Me.TabPageXz.Location = New System.Drawing.Point(4, 397)
        Me.TabPageXz.Name = "TabPageXz"
        Me.TabPageXz.Size = New System.Drawing.Size(104, 15)
        Me.TabPageXz.TabIndex = 1
        Me.TabPageXz.Text = "   小组名称   "
        '
        'TabPageZy
        '
        Me.TabPageZy.Location = New System.Drawing.Point(4, 397)
        Me.TabPageZy.Name = "TabPageZy"
        Me.TabPageZy.Size = New System.Drawing.Size(104, 15)
        Me.TabPageZy.TabIndex = 2
        Me.TabPageZy.Text = "   学科名称   "
        '
        'TabPageSt
        '
        Me.TabPageSt.Location = New System.Drawing.Point(4, 397)
        Me.TabPageSt.Name = "TabPageSt"
        Me.TabPageSt.Size = New System.Drawing.Size(104, 15)
        Me.TabPageSt.TabIndex = 7
        Me.TabPageSt.Text = "   社团名称   "
        '
        'TabPageKslx
        '
        Me.TabPageKslx.Location = New System.Drawing.Point(4, 397)
        Me.TabPageKslx.Name = "TabPageKslx"
        Me.TabPageKslx.Size = New System.Drawing.Size(104, 15)
        Me.TabPageKslx.TabIndex = 8
        Me.TabPageKslx.Text = "   考试类型   "
        '
        'TabPageBxjl
        '
        Me.TabPageBxjl.Location = New System.Drawing.Point(4, 397)
        Me.TabPageBxjl.Name = "TabPageBxjl"
        Me.TabPageBxjl.Size = New System.Drawing.Size(104, 15)
        Me.TabPageBxjl.TabIndex = 9
        Me.TabPageBxjl.Text = " 常见学生表现 "
        '
        'TabPageGzjl
        '
        Me.TabPageGzjl.Location = New System.Drawing.Point(4, 397)
        Me.TabPageGzjl.Name = "TabPageGzjl"
        Me.TabPageGzjl.Size = New System.Drawing.Size(104, 15)
        Me.TabPageGzjl.TabIndex = 10
        Me.TabPageGzjl.Text = " 工作记录类型 "
        '
        'TabPageQmpy
        '
        Me.TabPageQmpy.Location = New System.Drawing.Point(4, 397)
        Me.TabPageQmpy.Name = "TabPageQmpy"
        Me.TabPageQmpy.Size = New System.Drawing.Size(104, 15)
        Me.TabPageQmpy.TabIndex = 11
        Me.TabPageQmpy.Text = " 常用期末评语 "
        '
        'TabPageXslx
        '
        Me.TabPageXslx.Location = New System.Drawing.Point(4, 397)
        Me.TabPageXslx.Name = "TabPageXslx"
        Me.TabPageXslx.Size = New System.Drawing.Size(104, 15)
        Me.TabPageXslx.TabIndex = 6
        Me.TabPageXslx.Text = "   学生类型   "
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "请输入新项："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbbNew
        '
        Me.CbbNew.Location = New System.Drawing.Point(16, 40)
        Me.CbbNew.Name = "CbbNew"
        Me.CbbNew.Size = New System.Drawing.Size(248, 20)
        Me.CbbNew.TabIndex = 1
        '
        'BtnDel
        '
        Me.BtnDel.Location = New System.Drawing.Point(248, 64)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(72, 23)
        Me.BtnDel.TabIndex = 5
        Me.BtnDel.Text = "删除"
        '
        'BtnDown
        '
        Me.BtnDown.Location = New System.Drawing.Point(184, 64)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(48, 23)
        Me.BtnDown.TabIndex = 4
        Me.BtnDown.Text = "下移"
        '
        'BtnUp
        '
        Me.BtnUp.Location = New System.Drawing.Point(120, 64)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(48, 24)
        Me.BtnUp.TabIndex = 3
        Me.BtnUp.Text = "上移"
        '
        'LtbSet
        '
        Me.LtbSet.ItemHeight = 12
        Me.LtbSet.Location = New System.Drawing.Point(16, 96)
        Me.LtbSet.Name = "LtbSet"
        Me.LtbSet.Size = New System.Drawing.Size(248, 316)
        Me.LtbSet.TabIndex = 6
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(16, 64)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(72, 23)
        Me.BtnAdd.TabIndex = 2
        Me.BtnAdd.Text = "加入新项"
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(424, 464)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.TabIndex = 7
        Me.BtnClose.Text = "确定"
        '
        'GroupBoxSet
        '
        Me.GroupBoxSet.Controls.Add(Me.CbbNew)
        Me.GroupBoxSet.Controls.Add(Me.BtnDel)
        Me.GroupBoxSet.Controls.Add(Me.BtnDown)
        Me.GroupBoxSet.Controls.Add(Me.BtnUp)
        Me.GroupBoxSet.Controls.Add(Me.LtbSet)
        Me.GroupBoxSet.Controls.Add(Me.BtnAdd)
        Me.GroupBoxSet.Controls.Add(Me.Label1)
        Me.GroupBoxSet.Location = New System.Drawing.Point(104, 8)
        Me.GroupBoxSet.Name = "GroupBoxSet"
        Me.GroupBoxSet.Size = New System.Drawing.Size(472, 424)
        Me.GroupBoxSet.TabIndex = 1
        Me.GroupBoxSet.TabStop = False
        Me.GroupBoxSet.Text = "项目"
        '
        'GroupBoxD
        '
        Me.GroupBoxD.Controls.Add(Me.CheckBoxDk)
        Me.GroupBoxD.Location = New System.Drawing.Point(296, 32)
        Me.GroupBoxD.Name = "GroupBoxD"
        Me.GroupBoxD.Size = New System.Drawing.Size(216, 136)
        Me.GroupBoxD.TabIndex = 3
        Me.GroupBoxD.TabStop = False
        Me.GroupBoxD.Text = "学生资料窗口打开方式设置"
        '
        'CheckBoxDk
        '
        Me.CheckBoxDk.Location = New System.Drawing.Point(32, 64)
        Me.CheckBoxDk.Name = "CheckBoxDk"
        Me.CheckBoxDk.Size = New System.Drawing.Size(168, 24)
        Me.CheckBoxDk.TabIndex = 1
        Me.CheckBoxDk.Text = "在同一资料窗口中中打开"
        '
        'GroupBoxX
        '
        Me.GroupBoxX.Controls.Add(Me.CheckBoxBw)
        Me.GroupBoxX.Controls.Add(Me.CheckBoxXp)
        Me.GroupBoxX.Controls.Add(Me.CheckBoxZt)
        Me.GroupBoxX.Controls.Add(Me.CheckBoxBz)
        Me.GroupBoxX.Location = New System.Drawing.Point(32, 32)
        Me.GroupBoxX.Name = "GroupBoxX"
        Me.GroupBoxX.Size = New System.Drawing.Size(224, 136)
        Me.GroupBoxX.TabIndex = 2
        Me.GroupBoxX.TabStop = False
        Me.GroupBoxX.Text = "显示设置"
        '
        'CheckBoxBw
        '
        Me.CheckBoxBw.Location = New System.Drawing.Point(32, 32)
        Me.CheckBoxBw.Name = "CheckBoxBw"
        Me.CheckBoxBw.Size = New System.Drawing.Size(136, 24)
        Me.CheckBoxBw.TabIndex = 0
        Me.CheckBoxBw.Text = "显示班主任工作备忘"
        '
        'CheckBoxXp
        '
        Me.CheckBoxXp.Location = New System.Drawing.Point(32, 56)
        Me.CheckBoxXp.Name = "CheckBoxXp"
        Me.CheckBoxXp.TabIndex = 1
        Me.CheckBoxXp.Text = "显示学生相片"
        '
        'CheckBoxZt
        '
        Me.CheckBoxZt.Location = New System.Drawing.Point(32, 80)
        Me.CheckBoxZt.Name = "CheckBoxZt"
        Me.CheckBoxZt.Size = New System.Drawing.Size(88, 24)
        Me.CheckBoxZt.TabIndex = 2
        Me.CheckBoxZt.Text = "显示状态栏"
        '
        'CheckBoxBz
        '
        Me.CheckBoxBz.Location = New System.Drawing.Point(32, 104)
        Me.CheckBoxBz.Name = "CheckBoxBz"
        Me.CheckBoxBz.Size = New System.Drawing.Size(88, 24)
        Me.CheckBoxBz.TabIndex = 2
        Me.CheckBoxBz.Text = "显示帮助栏"
        '
        'PanelSz
        '
        Me.PanelSz.Controls.Add(Me.TabControlSet)
        Me.PanelSz.Controls.Add(Me.GroupBoxSet)
        Me.PanelSz.Location = New System.Drawing.Point(16, 8)
        Me.PanelSz.Name = "PanelSz"
        Me.PanelSz.Size = New System.Drawing.Size(592, 496)
        Me.PanelSz.TabIndex = 19
        '
        'PanelXs
        '
        Me.PanelXs.Controls.Add(Me.GroupBox1)
        Me.PanelXs.Controls.Add(Me.GroupBoxD)
        Me.PanelXs.Controls.Add(Me.GroupBoxX)
        Me.PanelXs.Controls.Add(Me.GroupBoxQ)
        Me.PanelXs.Location = New System.Drawing.Point(0, 0)
        Me.PanelXs.Name = "PanelXs"
        Me.PanelXs.Size = New System.Drawing.Size(600, 520)
        Me.PanelXs.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DateTimePickerShow)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxThisTerm)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 360)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 80)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "学期设置"
        '
        'DateTimePickerShow
        '
        Me.DateTimePickerShow.Location = New System.Drawing.Point(352, 40)
        Me.DateTimePickerShow.Name = "DateTimePickerShow"
        Me.DateTimePickerShow.Size = New System.Drawing.Size(120, 21)
        Me.DateTimePickerShow.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(240, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "其第一周某日的日期"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxThisTerm
        '
        Me.ComboBoxThisTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxThisTerm.Location = New System.Drawing.Point(80, 40)
        Me.ComboBoxThisTerm.Name = "ComboBoxThisTerm"
        Me.ComboBoxThisTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxThisTerm.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 24)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "本学期是"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxQ
        '
        Me.GroupBoxQ.Controls.Add(Me.ComboBoxQd)
        Me.GroupBoxQ.Location = New System.Drawing.Point(32, 224)
        Me.GroupBoxQ.Name = "GroupBoxQ"
        Me.GroupBoxQ.Size = New System.Drawing.Size(256, 80)
        Me.GroupBoxQ.TabIndex = 3
        Me.GroupBoxQ.TabStop = False
        Me.GroupBoxQ.Text = "启动时文件打开设置"
        '
        'ComboBoxQd
        '
        Me.ComboBoxQd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQd.Items.AddRange(New Object() {"不打开文件", "打开最近的班文件"})
        Me.ComboBoxQd.Location = New System.Drawing.Point(32, 40)
        Me.ComboBoxQd.Name = "ComboBoxQd"
        Me.ComboBoxQd.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxQd.TabIndex = 0
        '
        'FormSetclass
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(618, 522)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.PanelSz)
        Me.Controls.Add(Me.PanelXs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSetclass"
        Me.Text = "设置"
        Me.TabControlSet.ResumeLayout(False)
        Me.GroupBoxSet.ResumeLayout(False)
        Me.GroupBoxD.ResumeLayout(False)
        Me.GroupBoxX.ResumeLayout(False)
        Me.PanelSz.ResumeLayout(False)
        Me.PanelXs.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxQ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

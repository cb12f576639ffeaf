Partial Class FormMain
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose 以清理组件列表。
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器来修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMain))
        Me.MainMenuM = New System.Windows.Forms.MainMenu()
        Me.MenuItemFile = New System.Windows.Forms.MenuItem()
        Me.MenuItemNewCla = New System.Windows.Forms.MenuItem()
        Me.MenuItemOpenCla = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveACla = New System.Windows.Forms.MenuItem()
        Me.MenuItemSaveAsACla = New System.Windows.Forms.MenuItem()
        Me.MenuItemCloseCla = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItemEnd = New System.Windows.Forms.MenuItem()
        Me.MenuItemClass = New System.Windows.Forms.MenuItem()
        Me.MenuItemDisCla = New System.Windows.Forms.MenuItem()
        Me.MenuItemMoney = New System.Windows.Forms.MenuItem()
        Me.MenuItemRtext = New System.Windows.Forms.MenuItem()
        Me.MenuItemGrid = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItemRecord = New System.Windows.Forms.MenuItem()
        Me.MenuItemRz = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCourse = New System.Windows.Forms.MenuItem()
        Me.MenuItemClaSit = New System.Windows.Forms.MenuItem()
        Me.MenuItemCouPlan = New System.Windows.Forms.MenuItem()
        Me.MenuItemClaList = New System.Windows.Forms.MenuItem()
        Me.MenuItemClaScore = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItemAddStu = New System.Windows.Forms.MenuItem()
        Me.MenuItemAddStuLot = New System.Windows.Forms.MenuItem()
        Me.MenuItemAddXj = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItemSetClass = New System.Windows.Forms.MenuItem()
        Me.MenuItemStudent = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuMsg = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuStu = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuAtt = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuAwa = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuOol = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuCom = New System.Windows.Forms.MenuItem()
        Me.MenuItemCredit = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuDiao = New System.Windows.Forms.MenuItem()
        Me.MenuItemStuDel = New System.Windows.Forms.MenuItem()
        Me.MenuItemTool = New System.Windows.Forms.MenuItem()
        Me.MenuItemToExcel = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItemOpenSet = New System.Windows.Forms.MenuItem()
        Me.MenuItemWindows = New System.Windows.Forms.MenuItem()
        Me.MenuItemCascade = New System.Windows.Forms.MenuItem()
        Me.MenuItemTileH = New System.Windows.Forms.MenuItem()
        Me.MenuItemTileV = New System.Windows.Forms.MenuItem()
        Me.MenuItemArrange = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCloseAll = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelp = New System.Windows.Forms.MenuItem()
        Me.MenuItemHelpFile = New System.Windows.Forms.MenuItem()
        Me.MenuItemreg = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItemAbout = New System.Windows.Forms.MenuItem()
        Me.ToolBar = New System.Windows.Forms.ToolBar()
        Me.Tbtnb3 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb4 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb1 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb2 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb6 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb9 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb7 = New System.Windows.Forms.ToolBarButton()
        Me.Tbtnb8 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.TbtnS1 = New System.Windows.Forms.ToolBarButton()
        Me.TbtnS2 = New System.Windows.Forms.ToolBarButton()
        Me.TbtnS3 = New System.Windows.Forms.ToolBarButton()
        Me.TbtnS4 = New System.Windows.Forms.ToolBarButton()
        Me.TbtnS5 = New System.Windows.Forms.ToolBarButton()
        Me.ImageLst = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeViewM = New System.Windows.Forms.TreeView()
        Me.CMenuShowXh = New System.Windows.Forms.ContextMenu()
        Me.MenuItemXh = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItemRfsh = New System.Windows.Forms.MenuItem()
        Me.SplitterView = New System.Windows.Forms.Splitter()
        Me.OFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanelSp = New System.Windows.Forms.Panel()
        Me.SplitterBw = New System.Windows.Forms.Splitter()
        Me.TextBoxBw = New System.Windows.Forms.TextBox()
        Me.PanelPto = New System.Windows.Forms.Panel()
        Me.PtBStu = New System.Windows.Forms.PictureBox()
        Me.ToolTipS = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelHelp = New System.Windows.Forms.Label()
        Me.TimerAdd = New System.Windows.Forms.Timer(Me.components)
        Me.PanelSp.SuspendLayout()
        Me.PanelPto.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenuM
        '
        Me.MainMenuM.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemFile, Me.MenuItemClass, Me.MenuItemStudent, Me.MenuItemTool, Me.MenuItemWindows, Me.MenuItemHelp})
        '
        'MenuItemFile
        '
        Me.MenuItemFile.Index = 0
        Me.MenuItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNewCla, Me.MenuItemOpenCla, Me.MenuItem26, Me.MenuItemSaveACla, Me.MenuItemSaveAsACla, Me.MenuItemCloseCla, Me.MenuItem22, Me.MenuItemEnd})
        Me.MenuItemFile.Text = " 文件(&F)"
        '
        'MenuItemNewCla
        '
        Me.MenuItemNewCla.Index = 0
        Me.MenuItemNewCla.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItemNewCla.Text = "新建班文件(&N)"
        '
        'MenuItemOpenCla
        '
        Me.MenuItemOpenCla.Index = 1
        Me.MenuItemOpenCla.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItemOpenCla.Text = "打开班文件(&O)"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 2
        Me.MenuItem26.Text = "-"
        '
        'MenuItemSaveACla
        '
        Me.MenuItemSaveACla.Index = 3
        Me.MenuItemSaveACla.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItemSaveACla.Text = "保存班文件(&S)"
        '
        'MenuItemSaveAsACla
        '
        Me.MenuItemSaveAsACla.Index = 4
        Me.MenuItemSaveAsACla.Text = "班文件另存为(&A)"
        '
        'MenuItemCloseCla
        '
        Me.MenuItemCloseCla.Index = 5
        Me.MenuItemCloseCla.Text = "关闭(&C)"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 6
        Me.MenuItem22.Text = "-"
        '
        'MenuItemEnd
        '
        Me.MenuItemEnd.Index = 7
        Me.MenuItemEnd.Text = "退出(&X)"
        '
        'MenuItemClass
        '
        Me.MenuItemClass.Index = 1
        Me.MenuItemClass.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDisCla, Me.MenuItemMoney, Me.MenuItemRtext, Me.MenuItemGrid, Me.MenuItem7, Me.MenuItemRecord, Me.MenuItemRz, Me.MenuItem4, Me.MenuItemCourse, Me.MenuItemClaSit, Me.MenuItemCouPlan, Me.MenuItemClaList, Me.MenuItemClaScore, Me.MenuItem8, Me.MenuItem10, Me.MenuItemAddXj, Me.MenuItem15, Me.MenuItemSetClass})
        Me.MenuItemClass.Text = " 班 (&C)"
        '
        'MenuItemDisCla
        '
        Me.MenuItemDisCla.Index = 0
        Me.MenuItemDisCla.Text = "班属性(&I)"
        '
        'MenuItemMoney
        '
        Me.MenuItemMoney.Index = 1
        Me.MenuItemMoney.Text = "班费收支情况(&F)"
        '
        'MenuItemRtext
        '
        Me.MenuItemRtext.Index = 2
        Me.MenuItemRtext.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.MenuItemRtext.Text = "班文本资料(&T)"
        '
        'MenuItemGrid
        '
        Me.MenuItemGrid.Index = 3
        Me.MenuItemGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.MenuItemGrid.Text = "班表格资料(&B)"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'MenuItemRecord
        '
        Me.MenuItemRecord.Index = 5
        Me.MenuItemRecord.Text = "班主任工作记录(&R)"
        '
        'MenuItemRz
        '
        Me.MenuItemRz.Index = 6
        Me.MenuItemRz.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.MenuItemRz.Text = "班主任日志(&L)"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 7
        Me.MenuItem4.Text = "-"
        '
        'MenuItemCourse
        '
        Me.MenuItemCourse.Index = 8
        Me.MenuItemCourse.Text = "课程.考试.成绩.作业(&C)"
        '
        'MenuItemClaSit
        '
        Me.MenuItemClaSit.Index = 9
        Me.MenuItemClaSit.Text = "学生干部.座位.宿舍(&D)"
        '
        'MenuItemCouPlan
        '
        Me.MenuItemCouPlan.Index = 10
        Me.MenuItemCouPlan.Text = "课程表(&P)"
        '
        'MenuItemClaList
        '
        Me.MenuItemClaList.Index = 11
        Me.MenuItemClaList.Text = "学生情况一览表(&A)"
        '
        'MenuItemClaScore
        '
        Me.MenuItemClaScore.Index = 12
        Me.MenuItemClaScore.Text = "班成绩表(&E)"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 13
        Me.MenuItem8.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 14
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAddStu, Me.MenuItemAddStuLot})
        Me.MenuItem10.Text = "添加学生(&J)"
        '
        'MenuItemAddStu
        '
        Me.MenuItemAddStu.Index = 0
        Me.MenuItemAddStu.Text = "添加一名学生(&O)"
        '
        'MenuItemAddStuLot
        '
        Me.MenuItemAddStuLot.Index = 1
        Me.MenuItemAddStuLot.Text = "添加多名学生(&L)"
        '
        'MenuItemAddXj
        '
        Me.MenuItemAddXj.Index = 15
        Me.MenuItemAddXj.Text = "输入学生资料(&X)"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 16
        Me.MenuItem15.Text = "-"
        '
        'MenuItemSetClass
        '
        Me.MenuItemSetClass.Index = 17
        Me.MenuItemSetClass.Text = "选项设置(&S)"
        '
        'MenuItemStudent
        '
        Me.MenuItemStudent.Index = 2
        Me.MenuItemStudent.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemStuMsg, Me.MenuItem1, Me.MenuItemStuStu, Me.MenuItemStuAtt, Me.MenuItemStuAwa, Me.MenuItemStuOol, Me.MenuItem12, Me.MenuItemStuCom, Me.MenuItemCredit, Me.MenuItem9, Me.MenuItemStuDiao, Me.MenuItemStuDel})
        Me.MenuItemStudent.Text = "学生(&S)"
        '
        'MenuItemStuMsg
        '
        Me.MenuItemStuMsg.Index = 0
        Me.MenuItemStuMsg.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.MenuItemStuMsg.Text = "基本资料(&B)"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'MenuItemStuStu
        '
        Me.MenuItemStuStu.Index = 2
        Me.MenuItemStuStu.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MenuItemStuStu.Text = "学业成绩(&A)"
        '
        'MenuItemStuAtt
        '
        Me.MenuItemStuAtt.Index = 3
        Me.MenuItemStuAtt.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.MenuItemStuAtt.Text = "考勤记录(&K)"
        '
        'MenuItemStuAwa
        '
        Me.MenuItemStuAwa.Index = 4
        Me.MenuItemStuAwa.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuItemStuAwa.Text = "奖惩记录(&P)"
        '
        'MenuItemStuOol
        '
        Me.MenuItemStuOol.Index = 5
        Me.MenuItemStuOol.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuItemStuOol.Text = "表现记录(&Z)"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 6
        Me.MenuItem12.Text = "-"
        '
        'MenuItemStuCom
        '
        Me.MenuItemStuCom.Index = 7
        Me.MenuItemStuCom.Text = "期末评语(&C)"
        '
        'MenuItemCredit
        '
        Me.MenuItemCredit.Index = 8
        Me.MenuItemCredit.Text = "学分登记(&L)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 9
        Me.MenuItem9.Text = "-"
        '
        'MenuItemStuDiao
        '
        Me.MenuItemStuDiao.Index = 10
        Me.MenuItemStuDiao.Text = "调动到其它班(&N)"
        '
        'MenuItemStuDel
        '
        Me.MenuItemStuDel.Index = 11
        Me.MenuItemStuDel.Text = "删除该学生(&D)"
        '
        'MenuItemTool
        '
        Me.MenuItemTool.Index = 3
        Me.MenuItemTool.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemToExcel, Me.MenuItem13, Me.MenuItemOpenSet})
        Me.MenuItemTool.Text = "工具"
        '
        'MenuItemToExcel
        '
        Me.MenuItemToExcel.Index = 0
        Me.MenuItemToExcel.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuItemToExcel.Text = "将选中的表格输出到Excel(&E)"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Text = "-"
        '
        'MenuItemOpenSet
        '
        Me.MenuItemOpenSet.Index = 2
        Me.MenuItemOpenSet.Text = "界面设置(&S)"
        '
        'MenuItemWindows
        '
        Me.MenuItemWindows.Index = 4
        Me.MenuItemWindows.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCascade, Me.MenuItemTileH, Me.MenuItemTileV, Me.MenuItemArrange, Me.MenuItem16, Me.MenuItemCloseAll})
        Me.MenuItemWindows.Text = "窗口(&W)"
        '
        'MenuItemCascade
        '
        Me.MenuItemCascade.Index = 0
        Me.MenuItemCascade.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.MenuItemCascade.Text = "层叠(&D)"
        '
        'MenuItemTileH
        '
        Me.MenuItemTileH.Index = 1
        Me.MenuItemTileH.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.MenuItemTileH.Text = "水平平铺(&H)"
        '
        'MenuItemTileV
        '
        Me.MenuItemTileV.Index = 2
        Me.MenuItemTileV.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.MenuItemTileV.Text = "垂直平铺(&V)"
        '
        'MenuItemArrange
        '
        Me.MenuItemArrange.Index = 3
        Me.MenuItemArrange.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.MenuItemArrange.Text = "对齐最小化窗口(&M)"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.Text = "-"
        '
        'MenuItemCloseAll
        '
        Me.MenuItemCloseAll.Index = 5
        Me.MenuItemCloseAll.Text = "关闭所有子窗口(&C)"
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.Index = 5
        Me.MenuItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemHelpFile, Me.MenuItemreg, Me.MenuItem14, Me.MenuItemAbout})
        Me.MenuItemHelp.Text = "帮助(&H)"
        '
        'MenuItemHelpFile
        '
        Me.MenuItemHelpFile.Index = 0
        Me.MenuItemHelpFile.Text = "帮助文件(&H)"
        '
        'MenuItemreg
        '
        Me.MenuItemreg.Index = 1
        Me.MenuItemreg.Text = "注册(&R)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "-"
        '
        'MenuItemAbout
        '
        Me.MenuItemAbout.Index = 3
        Me.MenuItemAbout.Text = "关于 班级管理系统(&A)…"
        '
        'ToolBar
        '
        Me.ToolBar.AutoSize = False
        Me.ToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.Tbtnb3, Me.Tbtnb4, Me.Tbtnb1, Me.Tbtnb2, Me.Tbtnb6, Me.Tbtnb9, Me.Tbtnb7, Me.Tbtnb8, Me.ToolBarButton1, Me.ToolBarButton2, Me.TbtnS1, Me.TbtnS2, Me.TbtnS3, Me.TbtnS4, Me.TbtnS5})
        Me.ToolBar.DropDownArrows = True
        Me.ToolBar.ImageList = Me.ImageLst
        Me.ToolBar.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.ShowToolTips = True
        Me.ToolBar.Size = New System.Drawing.Size(768, 28)
        Me.ToolBar.TabIndex = 2
        '
        'Tbtnb3
        '
        Me.Tbtnb3.ImageIndex = 13
        Me.Tbtnb3.ToolTipText = "班文本资料"
        '
        'Tbtnb4
        '
        Me.Tbtnb4.ImageIndex = 4
        Me.Tbtnb4.ToolTipText = "班表格资料"
        '
        'Tbtnb1
        '
        Me.Tbtnb1.ImageIndex = 0
        Me.Tbtnb1.ToolTipText = "课程.考试.成绩.作业"
        '
        'Tbtnb2
        '
        Me.Tbtnb2.ImageIndex = 1
        Me.Tbtnb2.ToolTipText = "学生干部.座位.宿舍"
        '
        'Tbtnb6
        '
        Me.Tbtnb6.ImageIndex = 5
        Me.Tbtnb6.ToolTipText = "学生情况一览表"
        '
        'Tbtnb9
        '
        Me.Tbtnb9.ImageIndex = 16
        Me.Tbtnb9.ToolTipText = "班成绩表"
        '
        'Tbtnb7
        '
        Me.Tbtnb7.ImageIndex = 17
        Me.Tbtnb7.ToolTipText = "班主任工作记录"
        '
        'Tbtnb8
        '
        Me.Tbtnb8.ImageIndex = 19
        Me.Tbtnb8.ToolTipText = "班主任日志"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TbtnS1
        '
        Me.TbtnS1.ImageIndex = 21
        Me.TbtnS1.ToolTipText = "学业成绩"
        '
        'TbtnS2
        '
        Me.TbtnS2.ImageIndex = 9
        Me.TbtnS2.ToolTipText = "考勤记录"
        '
        'TbtnS3
        '
        Me.TbtnS3.ImageIndex = 10
        Me.TbtnS3.ToolTipText = "奖惩记录"
        '
        'TbtnS4
        '
        Me.TbtnS4.ImageIndex = 11
        Me.TbtnS4.ToolTipText = "表现记录"
        '
        'TbtnS5
        '
        Me.TbtnS5.ImageIndex = 6
        Me.TbtnS5.ToolTipText = "基本资料"
        '
        'ImageLst
        '
        Me.ImageLst.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageLst.ImageStream = CType(resources.GetObject("ImageLst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageLst.TransparentColor = System.Drawing.Color.Transparent
        '
        'TreeViewM
        '
        Me.TreeViewM.ContextMenu = Me.CMenuShowXh
        Me.TreeViewM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewM.ImageIndex = -1
        Me.TreeViewM.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewM.Name = "TreeViewM"
        Me.TreeViewM.SelectedImageIndex = -1
        Me.TreeViewM.Size = New System.Drawing.Size(104, 225)
        Me.TreeViewM.Sorted = True
        Me.TreeViewM.TabIndex = 1
        Me.ToolTipS.SetToolTip(Me.TreeViewM, "班和学生")
        '
        'CMenuShowXh
        '
        Me.CMenuShowXh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemXh, Me.MenuItem2, Me.MenuItemRfsh})
        '
        'MenuItemXh
        '
        Me.MenuItemXh.Index = 0
        Me.MenuItemXh.Text = "显示姓名和学号"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'MenuItemRfsh
        '
        Me.MenuItemRfsh.Index = 2
        Me.MenuItemRfsh.Text = "刷新"
        '
        'SplitterView
        '
        Me.SplitterView.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitterView.Location = New System.Drawing.Point(104, 28)
        Me.SplitterView.Name = "SplitterView"
        Me.SplitterView.Size = New System.Drawing.Size(4, 473)
        Me.SplitterView.TabIndex = 5
        Me.SplitterView.TabStop = False
        '
        'PanelSp
        '
        Me.PanelSp.Controls.Add(Me.SplitterBw)
        Me.PanelSp.Controls.Add(Me.TreeViewM)
        Me.PanelSp.Controls.Add(Me.TextBoxBw)
        Me.PanelSp.Controls.Add(Me.PanelPto)
        Me.PanelSp.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelSp.Location = New System.Drawing.Point(0, 28)
        Me.PanelSp.Name = "PanelSp"
        Me.PanelSp.Size = New System.Drawing.Size(104, 473)
        Me.PanelSp.TabIndex = 1
        '
        'SplitterBw
        '
        Me.SplitterBw.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitterBw.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterBw.Location = New System.Drawing.Point(0, 221)
        Me.SplitterBw.Name = "SplitterBw"
        Me.SplitterBw.Size = New System.Drawing.Size(104, 4)
        Me.SplitterBw.TabIndex = 1
        Me.SplitterBw.TabStop = False
        '
        'TextBoxBw
        '
        Me.TextBoxBw.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBoxBw.Location = New System.Drawing.Point(0, 225)
        Me.TextBoxBw.Multiline = True
        Me.TextBoxBw.Name = "TextBoxBw"
        Me.TextBoxBw.Size = New System.Drawing.Size(104, 112)
        Me.TextBoxBw.TabIndex = 2
        Me.TextBoxBw.Text = ""
        Me.ToolTipS.SetToolTip(Me.TextBoxBw, "班主任工作备忘")
        '
        'PanelPto
        '
        Me.PanelPto.Controls.Add(Me.PtBStu)
        Me.PanelPto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPto.Location = New System.Drawing.Point(0, 337)
        Me.PanelPto.Name = "PanelPto"
        Me.PanelPto.Size = New System.Drawing.Size(104, 136)
        Me.PanelPto.TabIndex = 18
        '
        'PtBStu
        '
        Me.PtBStu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PtBStu.Location = New System.Drawing.Point(4, 8)
        Me.PtBStu.Name = "PtBStu"
        Me.PtBStu.Size = New System.Drawing.Size(96, 120)
        Me.PtBStu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PtBStu.TabIndex = 17
        Me.PtBStu.TabStop = False
        Me.ToolTipS.SetToolTip(Me.PtBStu, "学生相片")
        '
        'LabelHelp
        '
        Me.LabelHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelHelp.Location = New System.Drawing.Point(328, 4)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(432, 23)
        Me.LabelHelp.TabIndex = 31
        Me.LabelHelp.Text = "动态帮助位置"
        Me.LabelHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelHelp.Visible = False
        '
        'TimerAdd
        '
        Me.TimerAdd.Enabled = True
        Me.TimerAdd.Interval = 60000
        '
        'FormMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(768, 501)
        Me.Controls.Add(Me.LabelHelp)
        Me.Controls.Add(Me.SplitterView)
        Me.Controls.Add(Me.PanelSp)
        Me.Controls.Add(Me.ToolBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenuM
        Me.Name = "FormMain"
        Me.Text = "班级管理系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelSp.ResumeLayout(False)
        Me.PanelPto.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItemClaList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemGrid As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSaveACla As System.Windows.Forms.MenuItem
    Friend WithEvents CMenuShowXh As System.Windows.Forms.ContextMenu
    Friend WithEvents OFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItemXh As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRfsh As System.Windows.Forms.MenuItem
    Friend WithEvents Tbtnb3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Tbtnb4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TimerAdd As System.Windows.Forms.Timer
    Friend WithEvents MenuItemreg As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTipS As System.Windows.Forms.ToolTip
    Friend WithEvents MenuItemTool As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents LabelHelp As System.Windows.Forms.Label
    Friend WithEvents ToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents SFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItemSaveAsACla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNewCla As System.Windows.Forms.MenuItem
    Friend WithEvents SplitterView As System.Windows.Forms.Splitter
    Friend WithEvents MenuItemDisCla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAddStu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSetClass As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStudent As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuStu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuAwa As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuAtt As System.Windows.Forms.MenuItem
    Friend WithEvents TreeViewM As System.Windows.Forms.TreeView
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemCouPlan As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCourse As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemClass As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOpenCla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCredit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuDel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemWindows As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemClaSit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCloseAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTileH As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTileV As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCascade As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemArrange As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenuM As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAddXj As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuOol As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuDiao As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAddStuLot As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemToExcel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRtext As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCloseCla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents Tbtnb1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemOpenSet As System.Windows.Forms.MenuItem
    Friend WithEvents PtBStu As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItemMoney As System.Windows.Forms.MenuItem
    Friend WithEvents Tbtnb2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Tbtnb6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Tbtnb7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Tbtnb8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TbtnS1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TbtnS2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TbtnS3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemStuMsg As System.Windows.Forms.MenuItem
    Friend WithEvents TbtnS4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TbtnS5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRecord As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSp As System.Windows.Forms.Panel
    Friend WithEvents SplitterBw As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxBw As System.Windows.Forms.TextBox
    Friend WithEvents PanelPto As System.Windows.Forms.Panel
    Friend WithEvents MenuItemRz As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemEnd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemStuCom As System.Windows.Forms.MenuItem
    Friend WithEvents Tbtnb9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemClaScore As System.Windows.Forms.MenuItem
    Friend WithEvents ImageLst As System.Windows.Forms.ImageList
End Class

Partial Class FormOutofline

    '窗体重写 dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents TabControlAtt As System.Windows.Forms.TabControl
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
    Friend WithEvents TbBzC As System.Windows.Forms.TextBox
    Friend WithEvents CbSdC As System.Windows.Forms.ComboBox
    Friend WithEvents DtRqC As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents CbKqC As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents TbBzA As System.Windows.Forms.TextBox
    Friend WithEvents CbSdA As System.Windows.Forms.ComboBox
    Friend WithEvents DtRqA As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents CbKqA As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewAtt As System.Windows.Forms.ListView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TbWj As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CbKfC As System.Windows.Forms.ComboBox
    Friend WithEvents CbKfA As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TbKf As System.Windows.Forms.TextBox
    Friend WithEvents TabPageM As System.Windows.Forms.TabPage
    Friend WithEvents ClstM As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonMore As System.Windows.Forms.Button
    Friend WithEvents CbbKfM As System.Windows.Forms.ComboBox
    Friend WithEvents TbSmM As System.Windows.Forms.TextBox
    Friend WithEvents CbbSdM As System.Windows.Forms.ComboBox
    Friend WithEvents CbbBxM As System.Windows.Forms.ComboBox
    Friend WithEvents DtpRqM As System.Windows.Forms.DateTimePicker
    Friend WithEvents CkbAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormOutofline))
        Me.TabControlAtt = New System.Windows.Forms.TabControl()
        Me.TabPageChg = New System.Windows.Forms.TabPage()
        Me.CbKfC = New System.Windows.Forms.ComboBox()
        Me.CbXqC = New System.Windows.Forms.ComboBox()
        Me.TbBzC = New System.Windows.Forms.TextBox()
        Me.CbSdC = New System.Windows.Forms.ComboBox()
        Me.DtRqC = New System.Windows.Forms.DateTimePicker()
        Me.TbIdC = New System.Windows.Forms.TextBox()
        Me.CbKqC = New System.Windows.Forms.ComboBox()
        Me.ButtonDel = New System.Windows.Forms.Button()
        Me.ButtonChg = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabPageAdd = New System.Windows.Forms.TabPage()
        Me.CbKfA = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TbBzA = New System.Windows.Forms.TextBox()
        Me.CbSdA = New System.Windows.Forms.ComboBox()
        Me.DtRqA = New System.Windows.Forms.DateTimePicker()
        Me.TbIdA = New System.Windows.Forms.TextBox()
        Me.CbKqA = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.TabPageM = New System.Windows.Forms.TabPage()
        Me.ButtonMore = New System.Windows.Forms.Button()
        Me.CbbKfM = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TbSmM = New System.Windows.Forms.TextBox()
        Me.CbbSdM = New System.Windows.Forms.ComboBox()
        Me.DtpRqM = New System.Windows.Forms.DateTimePicker()
        Me.CbbBxM = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ClstM = New System.Windows.Forms.CheckedListBox()
        Me.CkbAll = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox()
        Me.ListViewAtt = New System.Windows.Forms.ListView()
        Me.TbWj = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TbKf = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabControlAtt.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.TabPageM.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlAtt
        '
        Me.TabControlAtt.Controls.Add(Me.TabPageChg)
        Me.TabControlAtt.Controls.Add(Me.TabPageAdd)
        Me.TabControlAtt.Controls.Add(Me.TabPageM)
        Me.TabControlAtt.Location = New System.Drawing.Point(496, 48)
        Me.TabControlAtt.Name = "TabControlAtt"
        Me.TabControlAtt.SelectedIndex = 0
        Me.TabControlAtt.Size = New System.Drawing.Size(224, 384)
        Me.TabControlAtt.TabIndex = 6
        '
        'TabPageChg
        '
        Me.TabPageChg.Controls.Add(Me.CbKfC)
        Me.TabPageChg.Controls.Add(Me.CbXqC)
        Me.TabPageChg.Controls.Add(Me.TbBzC)
        Me.TabPageChg.Controls.Add(Me.CbSdC)
        Me.TabPageChg.Controls.Add(Me.DtRqC)
        Me.TabPageChg.Controls.Add(Me.TbIdC)
        Me.TabPageChg.Controls.Add(Me.CbKqC)
        Me.TabPageChg.Controls.Add(Me.ButtonDel)
        Me.TabPageChg.Controls.Add(Me.ButtonChg)
        Me.TabPageChg.Controls.Add(Me.Label10)
        Me.TabPageChg.Controls.Add(Me.Label5)
        Me.TabPageChg.Controls.Add(Me.Label6)
        Me.TabPageChg.Controls.Add(Me.Label7)
        Me.TabPageChg.Controls.Add(Me.Label8)
        Me.TabPageChg.Controls.Add(Me.Label11)
        Me.TabPageChg.Controls.Add(Me.Label13)
        Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChg.Name = "TabPageChg"
        Me.TabPageChg.Size = New System.Drawing.Size(216, 359)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
        '
        'CbKfC
        '
        Me.CbKfC.Location = New System.Drawing.Point(40, 136)
        Me.CbKfC.Name = "CbKfC"
        Me.CbKfC.Size = New System.Drawing.Size(64, 20)
        Me.CbKfC.TabIndex = 5
        '
        'CbXqC
        '
        Me.CbXqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXqC.Location = New System.Drawing.Point(40, 16)
        Me.CbXqC.Name = "CbXqC"
        Me.CbXqC.Size = New System.Drawing.Size(144, 20)
        Me.CbXqC.TabIndex = 1
        '
        'TbBzC
        '
        Me.TbBzC.Location = New System.Drawing.Point(40, 160)
        Me.TbBzC.Multiline = True
        Me.TbBzC.Name = "TbBzC"
        Me.TbBzC.Size = New System.Drawing.Size(168, 80)
        Me.TbBzC.TabIndex = 6
        Me.TbBzC.Text = ""
        '
        'CbSdC
        '
        Me.CbSdC.Location = New System.Drawing.Point(40, 88)
        Me.CbSdC.Name = "CbSdC"
        Me.CbSdC.Size = New System.Drawing.Size(88, 20)
        Me.CbSdC.TabIndex = 3
        '
        'DtRqC
        '
        Me.DtRqC.Location = New System.Drawing.Point(40, 64)
        Me.DtRqC.Name = "DtRqC"
        Me.DtRqC.Size = New System.Drawing.Size(112, 21)
        Me.DtRqC.TabIndex = 2
        '
        'TbIdC
        '
        Me.TbIdC.Location = New System.Drawing.Point(40, 40)
        Me.TbIdC.Name = "TbIdC"
        Me.TbIdC.ReadOnly = True
        Me.TbIdC.Size = New System.Drawing.Size(168, 21)
        Me.TbIdC.TabIndex = 9
        Me.TbIdC.Text = ""
        '
        'CbKqC
        '
        Me.CbKqC.Location = New System.Drawing.Point(40, 112)
        Me.CbKqC.Name = "CbKqC"
        Me.CbKqC.Size = New System.Drawing.Size(168, 20)
        Me.CbKqC.TabIndex = 4
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(56, 312)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(104, 23)
        Me.ButtonDel.TabIndex = 8
        Me.ButtonDel.Text = "删除该表现记录"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(40, 264)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(136, 23)
        Me.ButtonChg.TabIndex = 7
        Me.ButtonChg.Text = "修改该表现记录"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "说明"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 24)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = " ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 24)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "日期"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "时段"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "表现"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 24)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "学期"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 24)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "加分"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageAdd
        '
        Me.TabPageAdd.Controls.Add(Me.CbKfA)
        Me.TabPageAdd.Controls.Add(Me.Label14)
        Me.TabPageAdd.Controls.Add(Me.TbBzA)
        Me.TabPageAdd.Controls.Add(Me.CbSdA)
        Me.TabPageAdd.Controls.Add(Me.DtRqA)
        Me.TabPageAdd.Controls.Add(Me.TbIdA)
        Me.TabPageAdd.Controls.Add(Me.CbKqA)
        Me.TabPageAdd.Controls.Add(Me.Label1)
        Me.TabPageAdd.Controls.Add(Me.Label2)
        Me.TabPageAdd.Controls.Add(Me.Label3)
        Me.TabPageAdd.Controls.Add(Me.Label4)
        Me.TabPageAdd.Controls.Add(Me.Label9)
        Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
        Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAdd.Name = "TabPageAdd"
        Me.TabPageAdd.Size = New System.Drawing.Size(216, 359)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        Me.TabPageAdd.Visible = False
        '
        'CbKfA
        '
        Me.CbKfA.Location = New System.Drawing.Point(40, 112)
        Me.CbKfA.Name = "CbKfA"
        Me.CbKfA.Size = New System.Drawing.Size(64, 20)
        Me.CbKfA.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 24)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "加分"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbBzA
        '
        Me.TbBzA.Location = New System.Drawing.Point(40, 136)
        Me.TbBzA.Multiline = True
        Me.TbBzA.Name = "TbBzA"
        Me.TbBzA.Size = New System.Drawing.Size(168, 80)
        Me.TbBzA.TabIndex = 12
        Me.TbBzA.Text = ""
        '
        'CbSdA
        '
        Me.CbSdA.Location = New System.Drawing.Point(40, 64)
        Me.CbSdA.Name = "CbSdA"
        Me.CbSdA.Size = New System.Drawing.Size(88, 20)
        Me.CbSdA.TabIndex = 9
        '
        'DtRqA
        '
        Me.DtRqA.Location = New System.Drawing.Point(40, 40)
        Me.DtRqA.Name = "DtRqA"
        Me.DtRqA.Size = New System.Drawing.Size(112, 21)
        Me.DtRqA.TabIndex = 8
        '
        'TbIdA
        '
        Me.TbIdA.Location = New System.Drawing.Point(40, 16)
        Me.TbIdA.Name = "TbIdA"
        Me.TbIdA.ReadOnly = True
        Me.TbIdA.Size = New System.Drawing.Size(168, 21)
        Me.TbIdA.TabIndex = 14
        Me.TbIdA.Text = ""
        '
        'CbKqA
        '
        Me.CbKqA.Location = New System.Drawing.Point(40, 88)
        Me.CbKqA.Name = "CbKqA"
        Me.CbKqA.Size = New System.Drawing.Size(168, 20)
        Me.CbKqA.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "日期"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "时段"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "表现"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "说明"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(16, 248)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(192, 23)
        Me.ButtonAdd.TabIndex = 13
        Me.ButtonAdd.Text = "添加新的表现记录到选定的学期"
        '
        'TabPageM
        '
        Me.TabPageM.Controls.Add(Me.ButtonMore)
        Me.TabPageM.Controls.Add(Me.CbbKfM)
        Me.TabPageM.Controls.Add(Me.Label16)
        Me.TabPageM.Controls.Add(Me.TbSmM)
        Me.TabPageM.Controls.Add(Me.CbbSdM)
        Me.TabPageM.Controls.Add(Me.DtpRqM)
        Me.TabPageM.Controls.Add(Me.CbbBxM)
        Me.TabPageM.Controls.Add(Me.Label18)
        Me.TabPageM.Controls.Add(Me.Label19)
        Me.TabPageM.Controls.Add(Me.Label20)
        Me.TabPageM.Controls.Add(Me.Label21)
        Me.TabPageM.Controls.Add(Me.ClstM)
        Me.TabPageM.Controls.Add(Me.CkbAll)
        Me.TabPageM.Controls.Add(Me.Label22)
        Me.TabPageM.Location = New System.Drawing.Point(4, 21)
        Me.TabPageM.Name = "TabPageM"
        Me.TabPageM.Size = New System.Drawing.Size(216, 359)
        Me.TabPageM.TabIndex = 2
        Me.TabPageM.Text = "添加到多个学生"
        '
        'ButtonMore
        '
        Me.ButtonMore.Location = New System.Drawing.Point(24, 328)
        Me.ButtonMore.Name = "ButtonMore"
        Me.ButtonMore.Size = New System.Drawing.Size(168, 23)
        Me.ButtonMore.TabIndex = 27
        Me.ButtonMore.Text = "将此表现添加到选择的学生"
        '
        'CbbKfM
        '
        Me.CbbKfM.Location = New System.Drawing.Point(40, 80)
        Me.CbbKfM.Name = "CbbKfM"
        Me.CbbKfM.Size = New System.Drawing.Size(64, 20)
        Me.CbbKfM.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 24)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "加分"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbSmM
        '
        Me.TbSmM.Location = New System.Drawing.Point(40, 104)
        Me.TbSmM.Multiline = True
        Me.TbSmM.Name = "TbSmM"
        Me.TbSmM.Size = New System.Drawing.Size(168, 40)
        Me.TbSmM.TabIndex = 24
        Me.TbSmM.Text = ""
        '
        'CbbSdM
        '
        Me.CbbSdM.Location = New System.Drawing.Point(40, 32)
        Me.CbbSdM.Name = "CbbSdM"
        Me.CbbSdM.Size = New System.Drawing.Size(88, 20)
        Me.CbbSdM.TabIndex = 21
        '
        'DtpRqM
        '
        Me.DtpRqM.Location = New System.Drawing.Point(40, 8)
        Me.DtpRqM.Name = "DtpRqM"
        Me.DtpRqM.Size = New System.Drawing.Size(112, 21)
        Me.DtpRqM.TabIndex = 20
        '
        'CbbBxM
        '
        Me.CbbBxM.Location = New System.Drawing.Point(40, 56)
        Me.CbbBxM.Name = "CbbBxM"
        Me.CbbBxM.Size = New System.Drawing.Size(168, 20)
        Me.CbbBxM.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 24)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "日期"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 24)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "时段"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 24)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "表现"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 24)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "说明"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClstM
        '
        Me.ClstM.CheckOnClick = True
        Me.ClstM.Location = New System.Drawing.Point(8, 168)
        Me.ClstM.MultiColumn = True
        Me.ClstM.Name = "ClstM"
        Me.ClstM.ScrollAlwaysVisible = True
        Me.ClstM.Size = New System.Drawing.Size(200, 148)
        Me.ClstM.TabIndex = 6
        '
        'CkbAll
        '
        Me.CkbAll.Location = New System.Drawing.Point(160, 144)
        Me.CkbAll.Name = "CkbAll"
        Me.CkbAll.Size = New System.Drawing.Size(52, 24)
        Me.CkbAll.TabIndex = 28
        Me.CkbAll.Text = "全选"
        Me.CkbAll.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 144)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 24)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "要添加表现的学生"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(8, 16)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 4
        '
        'ListViewAtt
        '
        Me.ListViewAtt.FullRowSelect = True
        Me.ListViewAtt.Location = New System.Drawing.Point(8, 48)
        Me.ListViewAtt.MultiSelect = False
        Me.ListViewAtt.Name = "ListViewAtt"
        Me.ListViewAtt.Size = New System.Drawing.Size(480, 384)
        Me.ListViewAtt.TabIndex = 5
        Me.ListViewAtt.View = System.Windows.Forms.View.Details
        '
        'TbWj
        '
        Me.TbWj.Location = New System.Drawing.Point(112, 440)
        Me.TbWj.Name = "TbWj"
        Me.TbWj.ReadOnly = True
        Me.TbWj.Size = New System.Drawing.Size(32, 21)
        Me.TbWj.TabIndex = 8
        Me.TbWj.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(56, 440)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 24)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "表现次数"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 440)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "统计："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbKf
        '
        Me.TbKf.Location = New System.Drawing.Point(216, 440)
        Me.TbKf.Name = "TbKf"
        Me.TbKf.ReadOnly = True
        Me.TbKf.Size = New System.Drawing.Size(48, 21)
        Me.TbKf.TabIndex = 9
        Me.TbKf.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(160, 440)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 24)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "合计得分"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormOutofline
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(728, 477)
        Me.Controls.Add(Me.TbWj)
        Me.Controls.Add(Me.TbKf)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TabControlAtt)
        Me.Controls.Add(Me.ComboBoxTerm)
        Me.Controls.Add(Me.ListViewAtt)
        Me.Controls.Add(Me.Label15)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormOutofline"
        Me.Text = "FormOutofline"
        Me.TabControlAtt.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.TabPageM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class FormCredit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlAtt As System.Windows.Forms.TabControl
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents TbBzA As System.Windows.Forms.TextBox
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ListViewCre As System.Windows.Forms.ListView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents CbXfA As System.Windows.Forms.ComboBox
    Friend WithEvents CbFsA As System.Windows.Forms.ComboBox
    Friend WithEvents CbKcA As System.Windows.Forms.ComboBox
    Friend WithEvents TbBzC As System.Windows.Forms.TextBox
    Friend WithEvents CbXfC As System.Windows.Forms.ComboBox
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents CbFsC As System.Windows.Forms.ComboBox
    Friend WithEvents CbKcC As System.Windows.Forms.ComboBox
    Friend WithEvents TbCr0 As System.Windows.Forms.TextBox
    Friend WithEvents TbCr1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPageMore As System.Windows.Forms.TabPage
    Friend WithEvents CbbXfM As System.Windows.Forms.ComboBox
    Friend WithEvents CbbFsM As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CbbKcM As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonMore As System.Windows.Forms.Button
    Friend WithEvents ClstM As System.Windows.Forms.CheckedListBox
    Friend WithEvents LabelM As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TbbBzM As System.Windows.Forms.TextBox
    Friend WithEvents CkbAll As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCredit))
        Me.TbCr0 = New System.Windows.Forms.TextBox
        Me.TbCr1 = New System.Windows.Forms.TextBox
        Me.TabControlAtt = New System.Windows.Forms.TabControl
        Me.TabPageChg = New System.Windows.Forms.TabPage
        Me.TbBzC = New System.Windows.Forms.TextBox
        Me.CbXfC = New System.Windows.Forms.ComboBox
        Me.TbIdC = New System.Windows.Forms.TextBox
        Me.CbFsC = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.CbKcC = New System.Windows.Forms.ComboBox
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonChg = New System.Windows.Forms.Button
        Me.TabPageAdd = New System.Windows.Forms.TabPage
        Me.TbBzA = New System.Windows.Forms.TextBox
        Me.CbXfA = New System.Windows.Forms.ComboBox
        Me.TbIdA = New System.Windows.Forms.TextBox
        Me.CbFsA = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.CbKcA = New System.Windows.Forms.ComboBox
        Me.TabPageMore = New System.Windows.Forms.TabPage
        Me.CbbKcM = New System.Windows.Forms.ComboBox
        Me.TbbBzM = New System.Windows.Forms.TextBox
        Me.CbbXfM = New System.Windows.Forms.ComboBox
        Me.CbbFsM = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ButtonMore = New System.Windows.Forms.Button
        Me.ClstM = New System.Windows.Forms.CheckedListBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.CkbAll = New System.Windows.Forms.CheckBox
        Me.LabelM = New System.Windows.Forms.Label
        Me.ListViewCre = New System.Windows.Forms.ListView
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabControlAtt.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.TabPageMore.SuspendLayout()
        Me.SuspendLayout()
        '
        'TbCr0
        '
        Me.TbCr0.Location = New System.Drawing.Point(88, 408)
        Me.TbCr0.Name = "TbCr0"
        Me.TbCr0.ReadOnly = True
        Me.TbCr0.Size = New System.Drawing.Size(32, 21)
        Me.TbCr0.TabIndex = 3
        Me.TbCr0.Text = ""
        '
        'TbCr1
        '
        Me.TbCr1.Location = New System.Drawing.Point(160, 408)
        Me.TbCr1.Name = "TbCr1"
        Me.TbCr1.ReadOnly = True
        Me.TbCr1.Size = New System.Drawing.Size(32, 21)
        Me.TbCr1.TabIndex = 4
        Me.TbCr1.Text = ""
        '
        'TabControlAtt
        '
        Me.TabControlAtt.Controls.Add(Me.TabPageChg)
        Me.TabControlAtt.Controls.Add(Me.TabPageAdd)
        Me.TabControlAtt.Controls.Add(Me.TabPageMore)
        Me.TabControlAtt.Location = New System.Drawing.Point(400, 24)
        Me.TabControlAtt.Name = "TabControlAtt"
        Me.TabControlAtt.SelectedIndex = 0
        Me.TabControlAtt.Size = New System.Drawing.Size(272, 376)
        Me.TabControlAtt.TabIndex = 2
        '
        'TabPageChg
        '
        Me.TabPageChg.Controls.Add(Me.TbBzC)
        Me.TabPageChg.Controls.Add(Me.CbXfC)
        Me.TabPageChg.Controls.Add(Me.TbIdC)
        Me.TabPageChg.Controls.Add(Me.CbFsC)
        Me.TabPageChg.Controls.Add(Me.Label5)
        Me.TabPageChg.Controls.Add(Me.Label6)
        Me.TabPageChg.Controls.Add(Me.Label7)
        Me.TabPageChg.Controls.Add(Me.Label8)
        Me.TabPageChg.Controls.Add(Me.Label10)
        Me.TabPageChg.Controls.Add(Me.CbKcC)
        Me.TabPageChg.Controls.Add(Me.ButtonDel)
        Me.TabPageChg.Controls.Add(Me.ButtonChg)
        Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChg.Name = "TabPageChg"
        Me.TabPageChg.Size = New System.Drawing.Size(264, 351)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
        '
        'TbBzC
        '
        Me.TbBzC.Location = New System.Drawing.Point(64, 112)
        Me.TbBzC.Multiline = True
        Me.TbBzC.Name = "TbBzC"
        Me.TbBzC.Size = New System.Drawing.Size(184, 80)
        Me.TbBzC.TabIndex = 4
        Me.TbBzC.Text = ""
        '
        'CbXfC
        '
        Me.CbXfC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXfC.Location = New System.Drawing.Point(64, 64)
        Me.CbXfC.Name = "CbXfC"
        Me.CbXfC.Size = New System.Drawing.Size(64, 20)
        Me.CbXfC.TabIndex = 2
        '
        'TbIdC
        '
        Me.TbIdC.Location = New System.Drawing.Point(64, 16)
        Me.TbIdC.Name = "TbIdC"
        Me.TbIdC.ReadOnly = True
        Me.TbIdC.Size = New System.Drawing.Size(184, 21)
        Me.TbIdC.TabIndex = 7
        Me.TbIdC.Text = ""
        '
        'CbFsC
        '
        Me.CbFsC.Location = New System.Drawing.Point(64, 88)
        Me.CbFsC.Name = "CbFsC"
        Me.CbFsC.Size = New System.Drawing.Size(96, 20)
        Me.CbFsC.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 24)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "学分ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 24)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "所修课程"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 24)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "学分"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 24)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "取得方式"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "备注"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbKcC
        '
        Me.CbKcC.Location = New System.Drawing.Point(64, 40)
        Me.CbKcC.Name = "CbKcC"
        Me.CbKcC.Size = New System.Drawing.Size(184, 20)
        Me.CbKcC.TabIndex = 1
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(64, 272)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(128, 23)
        Me.ButtonDel.TabIndex = 6
        Me.ButtonDel.Text = "删除该学分登记"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(48, 232)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(160, 23)
        Me.ButtonChg.TabIndex = 5
        Me.ButtonChg.Text = "修改该学分登记"
        '
        'TabPageAdd
        '
        Me.TabPageAdd.Controls.Add(Me.TbBzA)
        Me.TabPageAdd.Controls.Add(Me.CbXfA)
        Me.TabPageAdd.Controls.Add(Me.TbIdA)
        Me.TabPageAdd.Controls.Add(Me.CbFsA)
        Me.TabPageAdd.Controls.Add(Me.Label1)
        Me.TabPageAdd.Controls.Add(Me.Label2)
        Me.TabPageAdd.Controls.Add(Me.Label3)
        Me.TabPageAdd.Controls.Add(Me.Label4)
        Me.TabPageAdd.Controls.Add(Me.Label9)
        Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
        Me.TabPageAdd.Controls.Add(Me.CbKcA)
        Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAdd.Name = "TabPageAdd"
        Me.TabPageAdd.Size = New System.Drawing.Size(264, 351)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        Me.TabPageAdd.Visible = False
        '
        'TbBzA
        '
        Me.TbBzA.Location = New System.Drawing.Point(64, 112)
        Me.TbBzA.Multiline = True
        Me.TbBzA.Name = "TbBzA"
        Me.TbBzA.Size = New System.Drawing.Size(184, 80)
        Me.TbBzA.TabIndex = 4
        Me.TbBzA.Text = ""
        '
        'CbXfA
        '
        Me.CbXfA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXfA.Location = New System.Drawing.Point(64, 64)
        Me.CbXfA.Name = "CbXfA"
        Me.CbXfA.Size = New System.Drawing.Size(64, 20)
        Me.CbXfA.TabIndex = 2
        '
        'TbIdA
        '
        Me.TbIdA.Location = New System.Drawing.Point(64, 16)
        Me.TbIdA.Name = "TbIdA"
        Me.TbIdA.ReadOnly = True
        Me.TbIdA.Size = New System.Drawing.Size(184, 21)
        Me.TbIdA.TabIndex = 6
        Me.TbIdA.Text = ""
        '
        'CbFsA
        '
        Me.CbFsA.Location = New System.Drawing.Point(64, 88)
        Me.CbFsA.Name = "CbFsA"
        Me.CbFsA.Size = New System.Drawing.Size(96, 20)
        Me.CbFsA.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "学分ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "所修课程"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "学分"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "取得方式"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "备注"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(48, 232)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(168, 23)
        Me.ButtonAdd.TabIndex = 5
        Me.ButtonAdd.Text = "添加新的学分登记"
        '
        'CbKcA
        '
        Me.CbKcA.Location = New System.Drawing.Point(64, 40)
        Me.CbKcA.Name = "CbKcA"
        Me.CbKcA.Size = New System.Drawing.Size(184, 20)
        Me.CbKcA.TabIndex = 1
        '
        'TabPageMore
        '
        Me.TabPageMore.Controls.Add(Me.CbbKcM)
        Me.TabPageMore.Controls.Add(Me.TbbBzM)
        Me.TabPageMore.Controls.Add(Me.CbbXfM)
        Me.TabPageMore.Controls.Add(Me.CbbFsM)
        Me.TabPageMore.Controls.Add(Me.Label15)
        Me.TabPageMore.Controls.Add(Me.Label16)
        Me.TabPageMore.Controls.Add(Me.ButtonMore)
        Me.TabPageMore.Controls.Add(Me.ClstM)
        Me.TabPageMore.Controls.Add(Me.Label11)
        Me.TabPageMore.Controls.Add(Me.Label14)
        Me.TabPageMore.Controls.Add(Me.CkbAll)
        Me.TabPageMore.Controls.Add(Me.LabelM)
        Me.TabPageMore.Location = New System.Drawing.Point(4, 21)
        Me.TabPageMore.Name = "TabPageMore"
        Me.TabPageMore.Size = New System.Drawing.Size(264, 351)
        Me.TabPageMore.TabIndex = 2
        Me.TabPageMore.Text = "添加到多个学生"
        '
        'CbbKcM
        '
        Me.CbbKcM.Location = New System.Drawing.Point(60, 16)
        Me.CbbKcM.Name = "CbbKcM"
        Me.CbbKcM.Size = New System.Drawing.Size(128, 20)
        Me.CbbKcM.TabIndex = 1
        '
        'TbbBzM
        '
        Me.TbbBzM.Location = New System.Drawing.Point(60, 88)
        Me.TbbBzM.Multiline = True
        Me.TbbBzM.Name = "TbbBzM"
        Me.TbbBzM.Size = New System.Drawing.Size(196, 48)
        Me.TbbBzM.TabIndex = 4
        Me.TbbBzM.Text = ""
        '
        'CbbXfM
        '
        Me.CbbXfM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbXfM.Location = New System.Drawing.Point(60, 40)
        Me.CbbXfM.Name = "CbbXfM"
        Me.CbbXfM.Size = New System.Drawing.Size(64, 20)
        Me.CbbXfM.TabIndex = 2
        '
        'CbbFsM
        '
        Me.CbbFsM.Location = New System.Drawing.Point(60, 64)
        Me.CbbFsM.Name = "CbbFsM"
        Me.CbbFsM.Size = New System.Drawing.Size(96, 20)
        Me.CbbFsM.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 32)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "取得方式"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 25)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "备注"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonMore
        '
        Me.ButtonMore.Location = New System.Drawing.Point(40, 320)
        Me.ButtonMore.Name = "ButtonMore"
        Me.ButtonMore.Size = New System.Drawing.Size(168, 23)
        Me.ButtonMore.TabIndex = 6
        Me.ButtonMore.Text = "将此学分添加到选择的学生"
        '
        'ClstM
        '
        Me.ClstM.CheckOnClick = True
        Me.ClstM.Location = New System.Drawing.Point(8, 160)
        Me.ClstM.MultiColumn = True
        Me.ClstM.Name = "ClstM"
        Me.ClstM.ScrollAlwaysVisible = True
        Me.ClstM.Size = New System.Drawing.Size(248, 148)
        Me.ClstM.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 32)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "所修课程"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "学分"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CkbAll
        '
        Me.CkbAll.Location = New System.Drawing.Point(200, 136)
        Me.CkbAll.Name = "CkbAll"
        Me.CkbAll.Size = New System.Drawing.Size(48, 24)
        Me.CkbAll.TabIndex = 14
        Me.CkbAll.Text = "全选"
        Me.CkbAll.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelM
        '
        Me.LabelM.Location = New System.Drawing.Point(8, 136)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(104, 24)
        Me.LabelM.TabIndex = 5
        Me.LabelM.Text = "要添加学分的学生"
        Me.LabelM.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ListViewCre
        '
        Me.ListViewCre.FullRowSelect = True
        Me.ListViewCre.Location = New System.Drawing.Point(8, 24)
        Me.ListViewCre.MultiSelect = False
        Me.ListViewCre.Name = "ListViewCre"
        Me.ListViewCre.Size = New System.Drawing.Size(384, 376)
        Me.ListViewCre.TabIndex = 1
        Me.ListViewCre.View = System.Windows.Forms.View.Details
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(56, 408)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 24)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "课程"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 408)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 24)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "学分"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 408)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "统计："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormCredit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 445)
        Me.Controls.Add(Me.TbCr0)
        Me.Controls.Add(Me.TbCr1)
        Me.Controls.Add(Me.TabControlAtt)
        Me.Controls.Add(Me.ListViewCre)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label17)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCredit"
        Me.Text = "学分登记"
        Me.TabControlAtt.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.TabPageMore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

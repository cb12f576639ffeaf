Partial Class FormClass
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    'Windows 窗体重写 Dispose，以清理组件列表。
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClass))
        Me.ComboBoxPhase = New System.Windows.Forms.ComboBox
        Me.TextBoxMan = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.ComboBoxClass = New System.Windows.Forms.ComboBox
        Me.ComboBoxCompose = New System.Windows.Forms.ComboBox
        Me.ComboBoxDiscompose = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonChgName = New System.Windows.Forms.Button
        Me.ComboBoxShowkind = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListBoxTj = New System.Windows.Forms.ListBox
        Me.ButtonHigh = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxSchname = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxGrade = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxSchool = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxPhase
        '
        Me.ComboBoxPhase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPhase.Location = New System.Drawing.Point(96, 96)
        Me.ComboBoxPhase.Name = "ComboBoxPhase"
        Me.ComboBoxPhase.Size = New System.Drawing.Size(80, 20)
        Me.ComboBoxPhase.TabIndex = 5
        '
        'TextBoxMan
        '
        Me.TextBoxMan.Location = New System.Drawing.Point(96, 48)
        Me.TextBoxMan.Name = "TextBoxMan"
        Me.TextBoxMan.TabIndex = 3
        Me.TextBoxMan.Text = ""
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(96, 24)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.ReadOnly = True
        Me.TextBoxName.Size = New System.Drawing.Size(168, 21)
        Me.TextBoxName.TabIndex = 20
        Me.TextBoxName.Text = ""
        '
        'ComboBoxClass
        '
        Me.ComboBoxClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxClass.Location = New System.Drawing.Point(96, 72)
        Me.ComboBoxClass.Name = "ComboBoxClass"
        Me.ComboBoxClass.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxClass.TabIndex = 4
        '
        'ComboBoxCompose
        '
        Me.ComboBoxCompose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCompose.Location = New System.Drawing.Point(96, 120)
        Me.ComboBoxCompose.Name = "ComboBoxCompose"
        Me.ComboBoxCompose.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxCompose.TabIndex = 6
        '
        'ComboBoxDiscompose
        '
        Me.ComboBoxDiscompose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDiscompose.Location = New System.Drawing.Point(96, 144)
        Me.ComboBoxDiscompose.Name = "ComboBoxDiscompose"
        Me.ComboBoxDiscompose.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxDiscompose.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "阶段"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "班别"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "班主任"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "班名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "组建年份"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "毕业年份"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonChgName)
        Me.GroupBox1.Controls.Add(Me.TextBoxMan)
        Me.GroupBox1.Controls.Add(Me.ComboBoxClass)
        Me.GroupBox1.Controls.Add(Me.ComboBoxCompose)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDiscompose)
        Me.GroupBox1.Controls.Add(Me.TextBoxName)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPhase)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxShowkind)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 200)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "班"
        '
        'ButtonChgName
        '
        Me.ButtonChgName.Location = New System.Drawing.Point(280, 24)
        Me.ButtonChgName.Name = "ButtonChgName"
        Me.ButtonChgName.Size = New System.Drawing.Size(40, 23)
        Me.ButtonChgName.TabIndex = 9
        Me.ButtonChgName.Text = "更名"
        '
        'ComboBoxShowkind
        '
        Me.ComboBoxShowkind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShowkind.Location = New System.Drawing.Point(96, 168)
        Me.ComboBoxShowkind.Name = "ComboBoxShowkind"
        Me.ComboBoxShowkind.Size = New System.Drawing.Size(80, 20)
        Me.ComboBoxShowkind.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "显示方式"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBoxTj)
        Me.GroupBox2.Location = New System.Drawing.Point(424, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 200)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "班统计"
        '
        'ListBoxTj
        '
        Me.ListBoxTj.ItemHeight = 12
        Me.ListBoxTj.Location = New System.Drawing.Point(24, 32)
        Me.ListBoxTj.Name = "ListBoxTj"
        Me.ListBoxTj.Size = New System.Drawing.Size(160, 160)
        Me.ListBoxTj.TabIndex = 1
        '
        'ButtonHigh
        '
        Me.ButtonHigh.Location = New System.Drawing.Point(544, 272)
        Me.ButtonHigh.Name = "ButtonHigh"
        Me.ButtonHigh.Size = New System.Drawing.Size(104, 23)
        Me.ButtonHigh.TabIndex = 4
        Me.ButtonHigh.Text = "密码保护班文件"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxSchname)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxGrade)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextBoxSchool)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(496, 216)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "班所在学校"
        '
        'TextBoxSchname
        '
        Me.TextBoxSchname.Location = New System.Drawing.Point(64, 24)
        Me.TextBoxSchname.Name = "TextBoxSchname"
        Me.TextBoxSchname.Size = New System.Drawing.Size(256, 21)
        Me.TextBoxSchname.TabIndex = 1
        Me.TextBoxSchname.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "学校名称"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxGrade
        '
        Me.TextBoxGrade.Location = New System.Drawing.Point(384, 24)
        Me.TextBoxGrade.Name = "TextBoxGrade"
        Me.TextBoxGrade.TabIndex = 2
        Me.TextBoxGrade.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(328, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "所属级组"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "学校简介"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxSchool
        '
        Me.TextBoxSchool.Location = New System.Drawing.Point(64, 56)
        Me.TextBoxSchool.Multiline = True
        Me.TextBoxSchool.Name = "TextBoxSchool"
        Me.TextBoxSchool.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxSchool.Size = New System.Drawing.Size(424, 152)
        Me.TextBoxSchool.TabIndex = 3
        Me.TextBoxSchool.Text = ""
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(560, 376)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "确定"
        '
        'FormClass
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(672, 453)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonHigh)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormClass"
        Me.Text = "班"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents TextBoxMan As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPhase As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCompose As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDiscompose As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxTj As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxShowkind As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSchname As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSchool As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGrade As System.Windows.Forms.TextBox
    Friend WithEvents ButtonHigh As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonChgName As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class

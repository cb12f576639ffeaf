Partial Class FormAward
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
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
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents TabControlAtt As System.Windows.Forms.TabControl
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
    Friend WithEvents DtRqC As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ListViewAwa As System.Windows.Forms.ListView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CbJcC As System.Windows.Forms.ComboBox
    Friend WithEvents TbMcC As System.Windows.Forms.TextBox
    Friend WithEvents CbJbC As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbJbA As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TbMcA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CbJcA As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TbCheng As System.Windows.Forms.TextBox
    Friend WithEvents TbJiang As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DtRqA As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAward))
        Me.TabControlAtt = New System.Windows.Forms.TabControl
        Me.TabPageChg = New System.Windows.Forms.TabPage
        Me.CbJbC = New System.Windows.Forms.ComboBox
        Me.TbMcC = New System.Windows.Forms.TextBox
        Me.CbXqC = New System.Windows.Forms.ComboBox
        Me.CbJcC = New System.Windows.Forms.ComboBox
        Me.DtRqC = New System.Windows.Forms.DateTimePicker
        Me.TbIdC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonChg = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPageAdd = New System.Windows.Forms.TabPage
        Me.CbJbA = New System.Windows.Forms.ComboBox
        Me.TbMcA = New System.Windows.Forms.TextBox
        Me.CbJcA = New System.Windows.Forms.ComboBox
        Me.DtRqA = New System.Windows.Forms.DateTimePicker
        Me.TbIdA = New System.Windows.Forms.TextBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
        Me.ListViewAwa = New System.Windows.Forms.ListView
        Me.TbJiang = New System.Windows.Forms.TextBox
        Me.TbCheng = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabControlAtt.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlAtt
        '
        Me.TabControlAtt.Controls.Add(Me.TabPageChg)
        Me.TabControlAtt.Controls.Add(Me.TabPageAdd)
        Me.TabControlAtt.Location = New System.Drawing.Point(496, 48)
        Me.TabControlAtt.Name = "TabControlAtt"
        Me.TabControlAtt.SelectedIndex = 0
        Me.TabControlAtt.Size = New System.Drawing.Size(224, 312)
        Me.TabControlAtt.TabIndex = 6
        '
        'TabPageChg
        '
        Me.TabPageChg.Controls.Add(Me.CbJbC)
        Me.TabPageChg.Controls.Add(Me.TbMcC)
        Me.TabPageChg.Controls.Add(Me.CbXqC)
        Me.TabPageChg.Controls.Add(Me.CbJcC)
        Me.TabPageChg.Controls.Add(Me.DtRqC)
        Me.TabPageChg.Controls.Add(Me.TbIdC)
        Me.TabPageChg.Controls.Add(Me.Label5)
        Me.TabPageChg.Controls.Add(Me.Label6)
        Me.TabPageChg.Controls.Add(Me.Label7)
        Me.TabPageChg.Controls.Add(Me.Label8)
        Me.TabPageChg.Controls.Add(Me.Label11)
        Me.TabPageChg.Controls.Add(Me.ButtonDel)
        Me.TabPageChg.Controls.Add(Me.ButtonChg)
        Me.TabPageChg.Controls.Add(Me.Label12)
        Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChg.Name = "TabPageChg"
        Me.TabPageChg.Size = New System.Drawing.Size(216, 287)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
        '
        'CbJbC
        '
        Me.CbJbC.Location = New System.Drawing.Point(40, 144)
        Me.CbJbC.Name = "CbJbC"
        Me.CbJbC.Size = New System.Drawing.Size(72, 20)
        Me.CbJbC.TabIndex = 6
        '
        'TbMcC
        '
        Me.TbMcC.Location = New System.Drawing.Point(40, 80)
        Me.TbMcC.Multiline = True
        Me.TbMcC.Name = "TbMcC"
        Me.TbMcC.Size = New System.Drawing.Size(168, 60)
        Me.TbMcC.TabIndex = 5
        Me.TbMcC.Text = ""
        '
        'CbXqC
        '
        Me.CbXqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXqC.Location = New System.Drawing.Point(40, 8)
        Me.CbXqC.Name = "CbXqC"
        Me.CbXqC.Size = New System.Drawing.Size(144, 20)
        Me.CbXqC.TabIndex = 10
        '
        'CbJcC
        '
        Me.CbJcC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbJcC.Location = New System.Drawing.Point(40, 56)
        Me.CbJcC.Name = "CbJcC"
        Me.CbJcC.Size = New System.Drawing.Size(48, 20)
        Me.CbJcC.TabIndex = 4
        '
        'DtRqC
        '
        Me.DtRqC.Location = New System.Drawing.Point(40, 168)
        Me.DtRqC.Name = "DtRqC"
        Me.DtRqC.Size = New System.Drawing.Size(112, 21)
        Me.DtRqC.TabIndex = 7
        '
        'TbIdC
        '
        Me.TbIdC.Location = New System.Drawing.Point(40, 32)
        Me.TbIdC.Name = "TbIdC"
        Me.TbIdC.ReadOnly = True
        Me.TbIdC.Size = New System.Drawing.Size(168, 21)
        Me.TbIdC.TabIndex = 11
        Me.TbIdC.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 24)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = " ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "日期"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "奖惩"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "级别"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 24)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "学期"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(48, 248)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(128, 23)
        Me.ButtonDel.TabIndex = 9
        Me.ButtonDel.Text = "删除该奖惩记录"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(32, 208)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(160, 23)
        Me.ButtonChg.TabIndex = 8
        Me.ButtonChg.Text = "修改该奖惩记录"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "名称"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageAdd
        '
        Me.TabPageAdd.Controls.Add(Me.CbJbA)
        Me.TabPageAdd.Controls.Add(Me.TbMcA)
        Me.TabPageAdd.Controls.Add(Me.CbJcA)
        Me.TabPageAdd.Controls.Add(Me.DtRqA)
        Me.TabPageAdd.Controls.Add(Me.TbIdA)
        Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
        Me.TabPageAdd.Controls.Add(Me.Label1)
        Me.TabPageAdd.Controls.Add(Me.Label2)
        Me.TabPageAdd.Controls.Add(Me.Label3)
        Me.TabPageAdd.Controls.Add(Me.Label4)
        Me.TabPageAdd.Controls.Add(Me.Label10)
        Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAdd.Name = "TabPageAdd"
        Me.TabPageAdd.Size = New System.Drawing.Size(216, 287)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        Me.TabPageAdd.Visible = False
        '
        'CbJbA
        '
        Me.CbJbA.Location = New System.Drawing.Point(40, 128)
        Me.CbJbA.Name = "CbJbA"
        Me.CbJbA.Size = New System.Drawing.Size(72, 20)
        Me.CbJbA.TabIndex = 14
        '
        'TbMcA
        '
        Me.TbMcA.Location = New System.Drawing.Point(40, 64)
        Me.TbMcA.Multiline = True
        Me.TbMcA.Name = "TbMcA"
        Me.TbMcA.Size = New System.Drawing.Size(168, 60)
        Me.TbMcA.TabIndex = 13
        Me.TbMcA.Text = ""
        '
        'CbJcA
        '
        Me.CbJcA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbJcA.Location = New System.Drawing.Point(40, 40)
        Me.CbJcA.Name = "CbJcA"
        Me.CbJcA.Size = New System.Drawing.Size(48, 20)
        Me.CbJcA.TabIndex = 12
        '
        'DtRqA
        '
        Me.DtRqA.Location = New System.Drawing.Point(40, 152)
        Me.DtRqA.Name = "DtRqA"
        Me.DtRqA.Size = New System.Drawing.Size(112, 21)
        Me.DtRqA.TabIndex = 15
        '
        'TbIdA
        '
        Me.TbIdA.Location = New System.Drawing.Point(40, 16)
        Me.TbIdA.Name = "TbIdA"
        Me.TbIdA.ReadOnly = True
        Me.TbIdA.Size = New System.Drawing.Size(168, 21)
        Me.TbIdA.TabIndex = 17
        Me.TbIdA.Text = ""
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(16, 208)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(192, 23)
        Me.ButtonAdd.TabIndex = 16
        Me.ButtonAdd.Text = "添加新的奖惩记录到选定的学期"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = " ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "日期"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "奖惩"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "级别"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "名称"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(8, 16)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 1
        '
        'ListViewAwa
        '
        Me.ListViewAwa.FullRowSelect = True
        Me.ListViewAwa.Location = New System.Drawing.Point(8, 48)
        Me.ListViewAwa.MultiSelect = False
        Me.ListViewAwa.Name = "ListViewAwa"
        Me.ListViewAwa.Size = New System.Drawing.Size(480, 312)
        Me.ListViewAwa.TabIndex = 2
        Me.ListViewAwa.View = System.Windows.Forms.View.Details
        '
        'TbJiang
        '
        Me.TbJiang.Location = New System.Drawing.Point(72, 368)
        Me.TbJiang.Name = "TbJiang"
        Me.TbJiang.ReadOnly = True
        Me.TbJiang.Size = New System.Drawing.Size(32, 21)
        Me.TbJiang.TabIndex = 8
        Me.TbJiang.Text = ""
        '
        'TbCheng
        '
        Me.TbCheng.Location = New System.Drawing.Point(144, 368)
        Me.TbCheng.Name = "TbCheng"
        Me.TbCheng.ReadOnly = True
        Me.TbCheng.Size = New System.Drawing.Size(32, 21)
        Me.TbCheng.TabIndex = 9
        Me.TbCheng.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(56, 368)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 24)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "奖"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 368)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 24)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "惩"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 368)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "统计："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAward
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(728, 405)
        Me.Controls.Add(Me.TbJiang)
        Me.Controls.Add(Me.TbCheng)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TabControlAtt)
        Me.Controls.Add(Me.ComboBoxTerm)
        Me.Controls.Add(Me.ListViewAwa)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormAward"
        Me.Text = "奖惩记录"
        Me.TabControlAtt.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

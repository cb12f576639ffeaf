Partial Class FormRecord
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '必需的
    Private components As System.ComponentModel.IContainer

    '注意：以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents TabControlRec As System.Windows.Forms.TabControl
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents TbDxC As System.Windows.Forms.TextBox
    Friend WithEvents TbJlC As System.Windows.Forms.TextBox
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
    Friend WithEvents CbLxC As System.Windows.Forms.ComboBox
    Friend WithEvents DtRqC As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents TbJlA As System.Windows.Forms.TextBox
    Friend WithEvents TbDxA As System.Windows.Forms.TextBox
    Friend WithEvents CbLxA As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DtRqA As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewRec As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormRecord))
        Me.TabControlRec = New System.Windows.Forms.TabControl()
        Me.TabPageChg = New System.Windows.Forms.TabPage()
        Me.TbDxC = New System.Windows.Forms.TextBox()
        Me.TbJlC = New System.Windows.Forms.TextBox()
        Me.CbXqC = New System.Windows.Forms.ComboBox()
        Me.CbLxC = New System.Windows.Forms.ComboBox()
        Me.DtRqC = New System.Windows.Forms.DateTimePicker()
        Me.TbIdC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonDel = New System.Windows.Forms.Button()
        Me.ButtonChg = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPageAdd = New System.Windows.Forms.TabPage()
        Me.TbJlA = New System.Windows.Forms.TextBox()
        Me.TbDxA = New System.Windows.Forms.TextBox()
        Me.CbLxA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DtRqA = New System.Windows.Forms.DateTimePicker()
        Me.TbIdA = New System.Windows.Forms.TextBox()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox()
        Me.ListViewRec = New System.Windows.Forms.ListView()
        Me.TabControlRec.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlRec
        '
        Me.TabControlRec.Controls.Add(Me.TabPageChg)
        Me.TabControlRec.Controls.Add(Me.TabPageAdd)
        Me.TabControlRec.Location = New System.Drawing.Point(384, 40)
        Me.TabControlRec.Name = "TabControlRec"
        Me.TabControlRec.SelectedIndex = 0
        Me.TabControlRec.Size = New System.Drawing.Size(296, 440)
        Me.TabControlRec.TabIndex = 3
        '
        'TabPageChg
        '
        Me.TabPageChg.Controls.Add(Me.TbDxC)
        Me.TabPageChg.Controls.Add(Me.TbJlC)
        Me.TabPageChg.Controls.Add(Me.CbXqC)
        Me.TabPageChg.Controls.Add(Me.CbLxC)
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
        Me.TabPageChg.Size = New System.Drawing.Size(288, 415)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
        '
        'TbDxC
        '
        Me.TbDxC.Location = New System.Drawing.Point(40, 80)
        Me.TbDxC.Name = "TbDxC"
        Me.TbDxC.Size = New System.Drawing.Size(240, 21)
        Me.TbDxC.TabIndex = 5
        Me.TbDxC.Text = ""
        '
        'TbJlC
        '
        Me.TbJlC.Location = New System.Drawing.Point(40, 104)
        Me.TbJlC.Multiline = True
        Me.TbJlC.Name = "TbJlC"
        Me.TbJlC.Size = New System.Drawing.Size(240, 184)
        Me.TbJlC.TabIndex = 6
        Me.TbJlC.Text = ""
        '
        'CbXqC
        '
        Me.CbXqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXqC.Location = New System.Drawing.Point(40, 8)
        Me.CbXqC.Name = "CbXqC"
        Me.CbXqC.Size = New System.Drawing.Size(144, 20)
        Me.CbXqC.TabIndex = 10
        '
        'CbLxC
        '
        Me.CbLxC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLxC.Location = New System.Drawing.Point(40, 56)
        Me.CbLxC.Name = "CbLxC"
        Me.CbLxC.Size = New System.Drawing.Size(176, 20)
        Me.CbLxC.TabIndex = 4
        '
        'DtRqC
        '
        Me.DtRqC.Location = New System.Drawing.Point(40, 296)
        Me.DtRqC.Name = "DtRqC"
        Me.DtRqC.Size = New System.Drawing.Size(112, 21)
        Me.DtRqC.TabIndex = 7
        '
        'TbIdC
        '
        Me.TbIdC.Location = New System.Drawing.Point(40, 32)
        Me.TbIdC.Name = "TbIdC"
        Me.TbIdC.ReadOnly = True
        Me.TbIdC.Size = New System.Drawing.Size(232, 21)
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
        Me.Label6.Location = New System.Drawing.Point(8, 296)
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
        Me.Label7.Text = "类型"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "对象"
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
        Me.ButtonDel.Location = New System.Drawing.Point(72, 376)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(128, 23)
        Me.ButtonDel.TabIndex = 9
        Me.ButtonDel.Text = "删除该工作记录"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(48, 336)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(184, 23)
        Me.ButtonChg.TabIndex = 8
        Me.ButtonChg.Text = "修改该工作记录"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "记录"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageAdd
        '
        Me.TabPageAdd.Controls.Add(Me.TbJlA)
        Me.TabPageAdd.Controls.Add(Me.TbDxA)
        Me.TabPageAdd.Controls.Add(Me.CbLxA)
        Me.TabPageAdd.Controls.Add(Me.Label3)
        Me.TabPageAdd.Controls.Add(Me.Label4)
        Me.TabPageAdd.Controls.Add(Me.Label9)
        Me.TabPageAdd.Controls.Add(Me.DtRqA)
        Me.TabPageAdd.Controls.Add(Me.TbIdA)
        Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
        Me.TabPageAdd.Controls.Add(Me.Label1)
        Me.TabPageAdd.Controls.Add(Me.Label2)
        Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAdd.Name = "TabPageAdd"
        Me.TabPageAdd.Size = New System.Drawing.Size(288, 415)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        Me.TabPageAdd.Visible = False
        '
        'TbJlA
        '
        Me.TbJlA.Location = New System.Drawing.Point(40, 88)
        Me.TbJlA.Multiline = True
        Me.TbJlA.Name = "TbJlA"
        Me.TbJlA.Size = New System.Drawing.Size(240, 184)
        Me.TbJlA.TabIndex = 13
        Me.TbJlA.Text = ""
        '
        'TbDxA
        '
        Me.TbDxA.Location = New System.Drawing.Point(40, 64)
        Me.TbDxA.Name = "TbDxA"
        Me.TbDxA.Size = New System.Drawing.Size(240, 21)
        Me.TbDxA.TabIndex = 12
        Me.TbDxA.Text = ""
        '
        'CbLxA
        '
        Me.CbLxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLxA.Location = New System.Drawing.Point(40, 40)
        Me.CbLxA.Name = "CbLxA"
        Me.CbLxA.Size = New System.Drawing.Size(176, 20)
        Me.CbLxA.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "类型"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "对象"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 24)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "记录"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtRqA
        '
        Me.DtRqA.Location = New System.Drawing.Point(40, 280)
        Me.DtRqA.Name = "DtRqA"
        Me.DtRqA.Size = New System.Drawing.Size(112, 21)
        Me.DtRqA.TabIndex = 15
        '
        'TbIdA
        '
        Me.TbIdA.Location = New System.Drawing.Point(40, 16)
        Me.TbIdA.Name = "TbIdA"
        Me.TbIdA.ReadOnly = True
        Me.TbIdA.Size = New System.Drawing.Size(232, 21)
        Me.TbIdA.TabIndex = 17
        Me.TbIdA.Text = ""
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(40, 328)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(208, 23)
        Me.ButtonAdd.TabIndex = 16
        Me.ButtonAdd.Text = "添加新的工作记录到选定的学期"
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
        Me.Label2.Location = New System.Drawing.Point(8, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "日期"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(8, 16)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 1
        '
        'ListViewRec
        '
        Me.ListViewRec.FullRowSelect = True
        Me.ListViewRec.Location = New System.Drawing.Point(8, 48)
        Me.ListViewRec.MultiSelect = False
        Me.ListViewRec.Name = "ListViewRec"
        Me.ListViewRec.Size = New System.Drawing.Size(368, 432)
        Me.ListViewRec.TabIndex = 2
        Me.ListViewRec.View = System.Windows.Forms.View.Details
        '
        'FormRecord
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(688, 493)
        Me.Controls.Add(Me.TabControlRec)
        Me.Controls.Add(Me.ComboBoxTerm)
        Me.Controls.Add(Me.ListViewRec)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRecord"
        Me.Text = "班主任工作记录"
        Me.TabControlRec.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

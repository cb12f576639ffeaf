Partial Class FormClaScore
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
    Friend WithEvents PanelExam As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents CbbCourse As System.Windows.Forms.ComboBox
    Friend WithEvents LtbExam As System.Windows.Forms.ListBox
    Friend WithEvents BtnSel As System.Windows.Forms.Button
    Friend WithEvents LtbSelExam As System.Windows.Forms.ListBox
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnDisScore As System.Windows.Forms.Button
    Friend WithEvents PanelScore As System.Windows.Forms.Panel
    Friend WithEvents LtVScore As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnPaiM As System.Windows.Forms.Button
    Friend WithEvents BtnDisZ As System.Windows.Forms.Button
    Friend WithEvents BtnDisGrade As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClaScore))
        Me.CbbCourse = New System.Windows.Forms.ComboBox()
        Me.LtbExam = New System.Windows.Forms.ListBox()
        Me.PanelExam = New System.Windows.Forms.Panel()
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox()
        Me.BtnPaiM = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.LtbSelExam = New System.Windows.Forms.ListBox()
        Me.BtnSel = New System.Windows.Forms.Button()
        Me.BtnDisScore = New System.Windows.Forms.Button()
        Me.BtnDisZ = New System.Windows.Forms.Button()
        Me.BtnDisGrade = New System.Windows.Forms.Button()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelScore = New System.Windows.Forms.Panel()
        Me.LtVScore = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelExam.SuspendLayout()
        Me.PanelScore.SuspendLayout()
        Me.SuspendLayout()
        '
        'CbbCourse
        '
        Me.CbbCourse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbCourse.Location = New System.Drawing.Point(24, 32)
        Me.CbbCourse.Name = "CbbCourse"
        Me.CbbCourse.Size = New System.Drawing.Size(128, 20)
        Me.CbbCourse.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CbbCourse, "可直接查看该学期的期末或期中成绩")
        '
        'LtbExam
        '
        Me.LtbExam.ItemHeight = 12
        Me.LtbExam.Location = New System.Drawing.Point(24, 56)
        Me.LtbExam.Name = "LtbExam"
        Me.LtbExam.Size = New System.Drawing.Size(224, 88)
        Me.LtbExam.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.LtbExam, "考试列表")
        '
        'PanelExam
        '
        Me.PanelExam.Controls.Add(Me.ComboBoxTerm)
        Me.PanelExam.Controls.Add(Me.BtnPaiM)
        Me.PanelExam.Controls.Add(Me.Label2)
        Me.PanelExam.Controls.Add(Me.BtnDel)
        Me.PanelExam.Controls.Add(Me.BtnDown)
        Me.PanelExam.Controls.Add(Me.BtnUp)
        Me.PanelExam.Controls.Add(Me.LtbSelExam)
        Me.PanelExam.Controls.Add(Me.BtnSel)
        Me.PanelExam.Controls.Add(Me.CbbCourse)
        Me.PanelExam.Controls.Add(Me.LtbExam)
        Me.PanelExam.Controls.Add(Me.BtnDisScore)
        Me.PanelExam.Controls.Add(Me.BtnDisZ)
        Me.PanelExam.Controls.Add(Me.BtnDisGrade)
        Me.PanelExam.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExam.Location = New System.Drawing.Point(0, 0)
        Me.PanelExam.Name = "PanelExam"
        Me.PanelExam.Size = New System.Drawing.Size(736, 152)
        Me.PanelExam.TabIndex = 2
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(24, 8)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 11
        '
        'BtnPaiM
        '
        Me.BtnPaiM.Location = New System.Drawing.Point(640, 120)
        Me.BtnPaiM.Name = "BtnPaiM"
        Me.BtnPaiM.Size = New System.Drawing.Size(88, 23)
        Me.BtnPaiM.TabIndex = 4
        Me.BtnPaiM.Text = "根据总分排名"
        Me.BtnPaiM.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(152, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "课程中的考试"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnDel
        '
        Me.BtnDel.Location = New System.Drawing.Point(312, 56)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(48, 23)
        Me.BtnDel.TabIndex = 10
        Me.BtnDel.Text = "删除"
        '
        'BtnDown
        '
        Me.BtnDown.Location = New System.Drawing.Point(312, 32)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(48, 23)
        Me.BtnDown.TabIndex = 9
        Me.BtnDown.Text = "下移"
        '
        'BtnUp
        '
        Me.BtnUp.Location = New System.Drawing.Point(312, 8)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(48, 24)
        Me.BtnUp.TabIndex = 8
        Me.BtnUp.Text = "上移"
        '
        'LtbSelExam
        '
        Me.LtbSelExam.ItemHeight = 12
        Me.LtbSelExam.Location = New System.Drawing.Point(368, 8)
        Me.LtbSelExam.Name = "LtbSelExam"
        Me.LtbSelExam.Size = New System.Drawing.Size(264, 136)
        Me.LtbSelExam.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.LtbSelExam, "查看成绩的考试列表")
        '
        'BtnSel
        '
        Me.BtnSel.Location = New System.Drawing.Point(264, 104)
        Me.BtnSel.Name = "BtnSel"
        Me.BtnSel.Size = New System.Drawing.Size(96, 23)
        Me.BtnSel.TabIndex = 2
        Me.BtnSel.Text = "加入查看=>"
        '
        'BtnDisScore
        '
        Me.BtnDisScore.Location = New System.Drawing.Point(640, 80)
        Me.BtnDisScore.Name = "BtnDisScore"
        Me.BtnDisScore.Size = New System.Drawing.Size(88, 32)
        Me.BtnDisScore.TabIndex = 3
        Me.BtnDisScore.Text = "显示成绩"
        '
        'BtnDisZ
        '
        Me.BtnDisZ.Location = New System.Drawing.Point(640, 40)
        Me.BtnDisZ.Name = "BtnDisZ"
        Me.BtnDisZ.Size = New System.Drawing.Size(88, 24)
        Me.BtnDisZ.TabIndex = 6
        Me.BtnDisZ.Text = "显示标准分数"
        '
        'BtnDisGrade
        '
        Me.BtnDisGrade.Location = New System.Drawing.Point(640, 8)
        Me.BtnDisGrade.Name = "BtnDisGrade"
        Me.BtnDisGrade.Size = New System.Drawing.Size(88, 24)
        Me.BtnDisGrade.TabIndex = 5
        Me.BtnDisGrade.Text = "显示成绩等级"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 152)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(736, 6)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'PanelScore
        '
        Me.PanelScore.Controls.Add(Me.LtVScore)
        Me.PanelScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelScore.Location = New System.Drawing.Point(0, 158)
        Me.PanelScore.Name = "PanelScore"
        Me.PanelScore.Size = New System.Drawing.Size(736, 359)
        Me.PanelScore.TabIndex = 4
        '
        'LtVScore
        '
        Me.LtVScore.FullRowSelect = True
        Me.LtVScore.GridLines = True
        Me.LtVScore.Location = New System.Drawing.Point(24, 8)
        Me.LtVScore.MultiSelect = False
        Me.LtVScore.Name = "LtVScore"
        Me.LtVScore.Size = New System.Drawing.Size(688, 336)
        Me.LtVScore.TabIndex = 0
        Me.LtVScore.View = System.Windows.Forms.View.Details
        '
        'FormClaScore
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(736, 517)
        Me.Controls.Add(Me.PanelScore)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelExam)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormClaScore"
        Me.Text = "FormClaScore"
        Me.PanelExam.ResumeLayout(False)
        Me.PanelScore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

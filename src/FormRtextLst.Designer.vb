Partial Public Class FormRtextLst
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose，以清理组件列表。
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
    Friend WithEvents ListViewRtext As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonRfsh As System.Windows.Forms.Button
    Friend WithEvents BtnEditGrid As System.Windows.Forms.Button
    Friend WithEvents BtnNewGrid As System.Windows.Forms.Button
    Friend WithEvents BtnDelGrid As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormRtextLst))
        Me.ButtonNew = New System.Windows.Forms.Button
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ListViewRtext = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnEditGrid = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
        Me.ButtonEdit = New System.Windows.Forms.Button
        Me.ButtonRfsh = New System.Windows.Forms.Button
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.BtnNewGrid = New System.Windows.Forms.Button
        Me.BtnDelGrid = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonNew
        '
        Me.ButtonNew.Location = New System.Drawing.Point(64, 432)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(96, 23)
        Me.ButtonNew.TabIndex = 2
        Me.ButtonNew.Text = "新建文本资料"
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(192, 432)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(144, 23)
        Me.ButtonDel.TabIndex = 3
        Me.ButtonDel.Text = "删除选择的文本资料"
        '
        'ListViewRtext
        '
        Me.ListViewRtext.FullRowSelect = True
        Me.ListViewRtext.Location = New System.Drawing.Point(16, 56)
        Me.ListViewRtext.MultiSelect = False
        Me.ListViewRtext.Name = "ListViewRtext"
        Me.ListViewRtext.Size = New System.Drawing.Size(600, 344)
        Me.ListViewRtext.TabIndex = 0
        Me.ListViewRtext.View = System.Windows.Forms.View.Details
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnEditGrid)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTerm)
        Me.GroupBox1.Controls.Add(Me.ListViewRtext)
        Me.GroupBox1.Controls.Add(Me.ButtonEdit)
        Me.GroupBox1.Controls.Add(Me.ButtonRfsh)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 408)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文本资料列表"
        '
        'BtnEditGrid
        '
        Me.BtnEditGrid.Location = New System.Drawing.Point(408, 24)
        Me.BtnEditGrid.Name = "BtnEditGrid"
        Me.BtnEditGrid.Size = New System.Drawing.Size(192, 23)
        Me.BtnEditGrid.TabIndex = 3
        Me.BtnEditGrid.Text = "编辑选择的表格资料"
        Me.ToolTip1.SetToolTip(Me.BtnEditGrid, "选择整行，单击""""Del""""键可删除选择的行；在""""*""""行处编辑，可添加新行。")
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(160, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "班文本资料"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 1
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(400, 24)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(192, 23)
        Me.ButtonEdit.TabIndex = 2
        Me.ButtonEdit.Text = "编辑选择的文本资料"
        '
        'ButtonRfsh
        '
        Me.ButtonRfsh.Location = New System.Drawing.Point(256, 24)
        Me.ButtonRfsh.Name = "ButtonRfsh"
        Me.ButtonRfsh.Size = New System.Drawing.Size(40, 23)
        Me.ButtonRfsh.TabIndex = 4
        Me.ButtonRfsh.Text = "刷新"
        Me.ToolTip1.SetToolTip(Me.ButtonRfsh, "当存在编辑时，请刷新以显示最新编辑")
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(528, 448)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 4
        Me.ButtonOk.Text = "确定"
        '
        'BtnNewGrid
        '
        Me.BtnNewGrid.Location = New System.Drawing.Point(72, 432)
        Me.BtnNewGrid.Name = "BtnNewGrid"
        Me.BtnNewGrid.Size = New System.Drawing.Size(96, 23)
        Me.BtnNewGrid.TabIndex = 5
        Me.BtnNewGrid.Text = "新建表格资料"
        '
        'BtnDelGrid
        '
        Me.BtnDelGrid.Location = New System.Drawing.Point(200, 432)
        Me.BtnDelGrid.Name = "BtnDelGrid"
        Me.BtnDelGrid.Size = New System.Drawing.Size(144, 23)
        Me.BtnDelGrid.TabIndex = 6
        Me.BtnDelGrid.Text = "删除选择的表格资料"
        '
        'FormRtextLst
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 493)
        Me.Controls.Add(Me.BtnDelGrid)
        Me.Controls.Add(Me.BtnNewGrid)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonDel)
        Me.Controls.Add(Me.ButtonNew)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRtextLst"
        Me.Text = "FormRtextLst"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class FormRtextEdit
    Inherits System.Windows.Forms.Form

    'Form 重写 dispose，以清理组件列表。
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormRtextEdit))
        Me.RTbEdit = New System.Windows.Forms.RichTextBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItemCopy = New System.Windows.Forms.MenuItem
        Me.MenuItemCut = New System.Windows.Forms.MenuItem
        Me.MenuItemPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItemAll = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItemFont = New System.Windows.Forms.MenuItem
        Me.MenuItemColor = New System.Windows.Forms.MenuItem
        Me.MenuItemUndo = New System.Windows.Forms.MenuItem
        Me.MenuItemRedo = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonYs = New System.Windows.Forms.Button
        Me.ButtonZt = New System.Windows.Forms.Button
        Me.CbbKind = New System.Windows.Forms.ComboBox
        Me.DtRq = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.CbbTerm = New System.Windows.Forms.ComboBox
        Me.TbId = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbBz = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TbTitle = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RTbEdit
        '
        Me.RTbEdit.AcceptsTab = True
        Me.RTbEdit.ContextMenu = Me.ContextMenu1
        Me.RTbEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTbEdit.Location = New System.Drawing.Point(0, 112)
        Me.RTbEdit.Name = "RTbEdit"
        Me.RTbEdit.Size = New System.Drawing.Size(760, 365)
        Me.RTbEdit.TabIndex = 0
        Me.RTbEdit.Text = ""
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCopy, Me.MenuItemCut, Me.MenuItemPaste, Me.MenuItem1, Me.MenuItemAll, Me.MenuItem2, Me.MenuItemFont, Me.MenuItemColor, Me.MenuItemUndo, Me.MenuItemRedo})
        '
        'MenuItemCopy
        '
        Me.MenuItemCopy.Index = 0
        Me.MenuItemCopy.Text = "复制  Ctrl+C"
        '
        'MenuItemCut
        '
        Me.MenuItemCut.Index = 1
        Me.MenuItemCut.Text = "剪切  Ctrl+X"
        '
        'MenuItemPaste
        '
        Me.MenuItemPaste.Index = 2
        Me.MenuItemPaste.Text = "粘贴  Ctrl+V"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'MenuItemAll
        '
        Me.MenuItemAll.Index = 4
        Me.MenuItemAll.Text = "全选  Ctrl+A"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'MenuItemFont
        '
        Me.MenuItemFont.Index = 6
        Me.MenuItemFont.Text = "字体"
        '
        'MenuItemColor
        '
        Me.MenuItemColor.Index = 7
        Me.MenuItemColor.Text = "颜色"
        '
        'MenuItemUndo
        '
        Me.MenuItemUndo.Index = 8
        Me.MenuItemUndo.Text = "撤消"
        Me.MenuItemUndo.Visible = False
        '
        'MenuItemRedo
        '
        Me.MenuItemRedo.Index = 9
        Me.MenuItemRedo.Text = "重复"
        Me.MenuItemRedo.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonYs)
        Me.GroupBox1.Controls.Add(Me.ButtonZt)
        Me.GroupBox1.Controls.Add(Me.CbbKind)
        Me.GroupBox1.Controls.Add(Me.DtRq)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CbbTerm)
        Me.GroupBox1.Controls.Add(Me.TbId)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TbBz)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TbTitle)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文本资料属性"
        '
        'ButtonYs
        '
        Me.ButtonYs.Location = New System.Drawing.Point(592, 88)
        Me.ButtonYs.Name = "ButtonYs"
        Me.ButtonYs.Size = New System.Drawing.Size(40, 23)
        Me.ButtonYs.TabIndex = 8
        Me.ButtonYs.Text = "颜色"
        '
        'ButtonZt
        '
        Me.ButtonZt.Location = New System.Drawing.Point(536, 88)
        Me.ButtonZt.Name = "ButtonZt"
        Me.ButtonZt.Size = New System.Drawing.Size(40, 23)
        Me.ButtonZt.TabIndex = 7
        Me.ButtonZt.Text = "字体"
        '
        'CbbKind
        '
        Me.CbbKind.Location = New System.Drawing.Point(576, 56)
        Me.CbbKind.Name = "CbbKind"
        Me.CbbKind.Size = New System.Drawing.Size(160, 20)
        Me.CbbKind.TabIndex = 5
        '
        'DtRq
        '
        Me.DtRq.Location = New System.Drawing.Point(368, 24)
        Me.DtRq.Name = "DtRq"
        Me.DtRq.Size = New System.Drawing.Size(112, 21)
        Me.DtRq.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(336, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "日期"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbbTerm
        '
        Me.CbbTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbTerm.Location = New System.Drawing.Point(176, 24)
        Me.CbbTerm.Name = "CbbTerm"
        Me.CbbTerm.Size = New System.Drawing.Size(144, 20)
        Me.CbbTerm.TabIndex = 1
        '
        'TbId
        '
        Me.TbId.Location = New System.Drawing.Point(40, 24)
        Me.TbId.Name = "TbId"
        Me.TbId.ReadOnly = True
        Me.TbId.Size = New System.Drawing.Size(88, 21)
        Me.TbId.TabIndex = 6
        Me.TbId.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = " ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(144, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "学期"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbBz
        '
        Me.TbBz.Location = New System.Drawing.Point(528, 24)
        Me.TbBz.Name = "TbBz"
        Me.TbBz.Size = New System.Drawing.Size(208, 21)
        Me.TbBz.TabIndex = 3
        Me.TbBz.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(496, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 24)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "备注"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbTitle
        '
        Me.TbTitle.Location = New System.Drawing.Point(40, 56)
        Me.TbTitle.Name = "TbTitle"
        Me.TbTitle.Size = New System.Drawing.Size(488, 21)
        Me.TbTitle.TabIndex = 4
        Me.TbTitle.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "主题"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(544, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "类型"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 24)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "文本资料内容（可插入表格和图片）"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 455)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(760, 22)
        Me.StatusBar1.TabIndex = 2
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.MinWidth = 50
        Me.StatusBarPanel4.Text = "总行数"
        Me.StatusBarPanel4.Width = 120
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.MinWidth = 50
        Me.StatusBarPanel5.Text = "总字符数"
        Me.StatusBarPanel5.Width = 120
        '
        'FormRtextEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(760, 477)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.RTbEdit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRtextEdit"
        Me.Text = "FormRtextEdit"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RTbEdit As System.Windows.Forms.RichTextBox
    Friend WithEvents TbId As System.Windows.Forms.TextBox
    Friend WithEvents CbbTerm As System.Windows.Forms.ComboBox
    Friend WithEvents DtRq As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbBz As System.Windows.Forms.TextBox
    Friend WithEvents TbTitle As System.Windows.Forms.TextBox
    Friend WithEvents CbbKind As System.Windows.Forms.ComboBox
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ButtonZt As System.Windows.Forms.Button
    Friend WithEvents ButtonYs As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCut As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemFont As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemColor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemUndo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRedo As System.Windows.Forms.MenuItem
End Class

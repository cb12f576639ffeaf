Partial Public Class FormClaTbl
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '该调用是 Windows 窗体设计器所必需的。
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClaTbl))
        Me.DGrid = New System.Windows.Forms.DataGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DtRq = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CbbTerm = New System.Windows.Forms.ComboBox()
        Me.TbId = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TbBz = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TbTitle = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.ButtonCol = New System.Windows.Forms.Button()
        Me.ButtonPaste = New System.Windows.Forms.Button()
        Me.ButtonToExcel = New System.Windows.Forms.Button()
        Me.CMenuTbl = New System.Windows.Forms.ContextMenu()
        Me.MenuItemtext = New System.Windows.Forms.MenuItem()
        Me.MenuItemcheck = New System.Windows.Forms.MenuItem()
        Me.MenuItemint = New System.Windows.Forms.MenuItem()
        Me.MenuItembyte = New System.Windows.Forms.MenuItem()
        Me.MenuItemdate = New System.Windows.Forms.MenuItem()
        Me.MenuItemsin = New System.Windows.Forms.MenuItem()
        Me.MenuItemchar = New System.Windows.Forms.MenuItem()
        Me.CMenuCol = New System.Windows.Forms.ContextMenu()
        Me.MenuItemRdo = New System.Windows.Forms.MenuItem()
        Me.MenuItemOne = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemDel = New System.Windows.Forms.MenuItem()
        Me.MenuItemChg = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItemkind = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItemNumStu = New System.Windows.Forms.MenuItem()
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGrid
        '
        Me.DGrid.CaptionVisible = False
        Me.DGrid.DataMember = ""
        Me.DGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DGrid.Location = New System.Drawing.Point(0, 112)
        Me.DGrid.Name = "DGrid"
        Me.DGrid.Size = New System.Drawing.Size(760, 365)
        Me.DGrid.TabIndex = 0
        Me.DGrid.TabStop = False
        '
        'GroupBox1
        '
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
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ButtonNew)
        Me.GroupBox1.Controls.Add(Me.ButtonCol)
        Me.GroupBox1.Controls.Add(Me.ButtonPaste)
        Me.GroupBox1.Controls.Add(Me.ButtonToExcel)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 112)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表格资料属性"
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
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.TbId.TabIndex = 5
        Me.TbId.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = " ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(144, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "学期"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TbTitle
        '
        Me.TbTitle.Location = New System.Drawing.Point(40, 56)
        Me.TbTitle.Name = "TbTitle"
        Me.TbTitle.Size = New System.Drawing.Size(696, 21)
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
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "表格资料内容"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ButtonNew
        '
        Me.ButtonNew.Location = New System.Drawing.Point(224, 88)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(48, 23)
        Me.ButtonNew.TabIndex = 6
        Me.ButtonNew.Text = "新建"
        '
        'ButtonCol
        '
        Me.ButtonCol.Location = New System.Drawing.Point(280, 88)
        Me.ButtonCol.Name = "ButtonCol"
        Me.ButtonCol.Size = New System.Drawing.Size(48, 23)
        Me.ButtonCol.TabIndex = 7
        Me.ButtonCol.Text = "列"
        '
        'ButtonPaste
        '
        Me.ButtonPaste.Location = New System.Drawing.Point(624, 88)
        Me.ButtonPaste.Name = "ButtonPaste"
        Me.ButtonPaste.Size = New System.Drawing.Size(112, 23)
        Me.ButtonPaste.TabIndex = 9
        Me.ButtonPaste.Text = "粘贴表格数据"
        '
        'ButtonToExcel
        '
        Me.ButtonToExcel.Location = New System.Drawing.Point(488, 88)
        Me.ButtonToExcel.Name = "ButtonToExcel"
        Me.ButtonToExcel.Size = New System.Drawing.Size(112, 23)
        Me.ButtonToExcel.TabIndex = 8
        Me.ButtonToExcel.Text = "输出到Excel"
        '
        'CMenuTbl
        '
        Me.CMenuTbl.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemtext, Me.MenuItemcheck, Me.MenuItemint, Me.MenuItembyte, Me.MenuItemdate, Me.MenuItemsin, Me.MenuItemchar, Me.MenuItem3, Me.MenuItemNumStu})
        '
        'MenuItemtext
        '
        Me.MenuItemtext.Index = 0
        Me.MenuItemtext.Text = "文本列"
        '
        'MenuItemcheck
        '
        Me.MenuItemcheck.Index = 1
        Me.MenuItemcheck.Text = "选项列"
        '
        'MenuItemint
        '
        Me.MenuItemint.Index = 2
        Me.MenuItemint.Text = "整数列"
        '
        'MenuItembyte
        '
        Me.MenuItembyte.Index = 3
        Me.MenuItembyte.Text = "正整数列"
        '
        'MenuItemdate
        '
        Me.MenuItemdate.Index = 4
        Me.MenuItemdate.Text = "日期列"
        '
        'MenuItemsin
        '
        Me.MenuItemsin.Index = 5
        Me.MenuItemsin.Text = "数字列"
        '
        'MenuItemchar
        '
        Me.MenuItemchar.Index = 6
        Me.MenuItemchar.Text = "单字符列"
        '
        'CMenuCol
        '
        Me.CMenuCol.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemRdo, Me.MenuItemOne, Me.MenuItem1, Me.MenuItemDel, Me.MenuItemChg, Me.MenuItem2, Me.MenuItemkind})
        '
        'MenuItemRdo
        '
        Me.MenuItemRdo.Index = 0
        Me.MenuItemRdo.Text = "列值只读"
        '
        'MenuItemOne
        '
        Me.MenuItemOne.Index = 1
        Me.MenuItemOne.Text = "列值唯一"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'MenuItemDel
        '
        Me.MenuItemDel.Index = 3
        Me.MenuItemDel.Text = "删除列"
        '
        'MenuItemChg
        '
        Me.MenuItemChg.Index = 4
        Me.MenuItemChg.Text = "更改列标题"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'MenuItemkind
        '
        Me.MenuItemkind.Enabled = False
        Me.MenuItemkind.Index = 6
        Me.MenuItemkind.Text = "列值类型"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 7
        Me.MenuItem3.Text = "-"
        '
        'MenuItemNumStu
        '
        Me.MenuItemNumStu.Index = 8
        Me.MenuItemNumStu.Text = "学号姓名列"
        '
        'FormClaTbl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(760, 477)
        Me.Controls.Add(Me.DGrid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormClaTbl"
        Me.Text = "FormClaTbl"
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGrid As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DtRq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CbbTerm As System.Windows.Forms.ComboBox
    Friend WithEvents TbId As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbBz As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TbTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CMenuTbl As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemtext As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemcheck As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonCol As System.Windows.Forms.Button
    Friend WithEvents CMenuCol As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemRdo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOne As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemdate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItembyte As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemsin As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemchar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemkind As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemChg As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonPaste As System.Windows.Forms.Button
    Friend WithEvents ButtonToExcel As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNumStu As System.Windows.Forms.MenuItem

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFee
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabControlAtt As System.Windows.Forms.TabControl
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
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
    Friend WithEvents DtRqA As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents TbJeC As System.Windows.Forms.TextBox
    Friend WithEvents TbShou As System.Windows.Forms.TextBox
    Friend WithEvents TbZhi As System.Windows.Forms.TextBox
    Friend WithEvents TbJe As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ListViewFee As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TbJyC As System.Windows.Forms.TextBox
    Friend WithEvents CbSzC As System.Windows.Forms.ComboBox
    Friend WithEvents TbJyA As System.Windows.Forms.TextBox
    Friend WithEvents CbSzA As System.Windows.Forms.ComboBox
    Friend WithEvents TbJeA As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormFee))
		Me.TbShou = New System.Windows.Forms.TextBox
		Me.TbZhi = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.TabControlAtt = New System.Windows.Forms.TabControl
		Me.TabPageChg = New System.Windows.Forms.TabPage
		Me.TbJyC = New System.Windows.Forms.TextBox
		Me.CbXqC = New System.Windows.Forms.ComboBox
		Me.CbSzC = New System.Windows.Forms.ComboBox
		Me.DtRqC = New System.Windows.Forms.DateTimePicker
		Me.TbIdC = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.ButtonDel = New System.Windows.Forms.Button
		Me.ButtonChg = New System.Windows.Forms.Button
		Me.Label12 = New System.Windows.Forms.Label
		Me.TbJeC = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.TabPageAdd = New System.Windows.Forms.TabPage
		Me.TbJeA = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.TbJyA = New System.Windows.Forms.TextBox
		Me.CbSzA = New System.Windows.Forms.ComboBox
		Me.DtRqA = New System.Windows.Forms.DateTimePicker
		Me.TbIdA = New System.Windows.Forms.TextBox
		Me.ButtonAdd = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
		Me.ListViewFee = New System.Windows.Forms.ListView
		Me.TbJe = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.TabControlAtt.SuspendLayout()
		Me.TabPageChg.SuspendLayout()
		Me.TabPageAdd.SuspendLayout()
		Me.SuspendLayout()
		'
		'TbShou
		'
		Me.TbShou.Location = New System.Drawing.Point(88, 392)
		Me.TbShou.Name = "TbShou"
		Me.TbShou.ReadOnly = True
		Me.TbShou.Size = New System.Drawing.Size(56, 21)
		Me.TbShou.TabIndex = 4
		Me.TbShou.Text = ""
		'
		'TbZhi
		'
		Me.TbZhi.Location = New System.Drawing.Point(200, 392)
		Me.TbZhi.Name = "TbZhi"
		Me.TbZhi.ReadOnly = True
		Me.TbZhi.Size = New System.Drawing.Size(64, 21)
		Me.TbZhi.TabIndex = 5
		Me.TbZhi.Text = ""
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(56, 392)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(32, 24)
		Me.Label9.TabIndex = 20
		Me.Label9.Text = "收入"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label13
		'
		Me.Label13.Location = New System.Drawing.Point(168, 392)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(32, 24)
		Me.Label13.TabIndex = 19
		Me.Label13.Text = "支出"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label17
		'
		Me.Label17.Location = New System.Drawing.Point(16, 392)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(48, 24)
		Me.Label17.TabIndex = 18
		Me.Label17.Text = "统计："
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TabControlAtt
		'
		Me.TabControlAtt.Controls.Add(Me.TabPageChg)
		Me.TabControlAtt.Controls.Add(Me.TabPageAdd)
		Me.TabControlAtt.Location = New System.Drawing.Point(456, 40)
		Me.TabControlAtt.Name = "TabControlAtt"
		Me.TabControlAtt.SelectedIndex = 0
		Me.TabControlAtt.Size = New System.Drawing.Size(224, 368)
		Me.TabControlAtt.TabIndex = 3
		'
		'TabPageChg
		'
		Me.TabPageChg.Controls.Add(Me.TbJyC)
		Me.TabPageChg.Controls.Add(Me.CbXqC)
		Me.TabPageChg.Controls.Add(Me.CbSzC)
		Me.TabPageChg.Controls.Add(Me.DtRqC)
		Me.TabPageChg.Controls.Add(Me.TbIdC)
		Me.TabPageChg.Controls.Add(Me.Label5)
		Me.TabPageChg.Controls.Add(Me.Label6)
		Me.TabPageChg.Controls.Add(Me.Label7)
		Me.TabPageChg.Controls.Add(Me.Label11)
		Me.TabPageChg.Controls.Add(Me.ButtonDel)
		Me.TabPageChg.Controls.Add(Me.ButtonChg)
		Me.TabPageChg.Controls.Add(Me.Label12)
		Me.TabPageChg.Controls.Add(Me.TbJeC)
		Me.TabPageChg.Controls.Add(Me.Label8)
		Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
		Me.TabPageChg.Name = "TabPageChg"
		Me.TabPageChg.Size = New System.Drawing.Size(216, 343)
		Me.TabPageChg.TabIndex = 1
		Me.TabPageChg.Text = "修改"
		'
		'TbJyC
		'
		Me.TbJyC.Location = New System.Drawing.Point(40, 104)
		Me.TbJyC.Multiline = True
		Me.TbJyC.Name = "TbJyC"
		Me.TbJyC.Size = New System.Drawing.Size(168, 96)
		Me.TbJyC.TabIndex = 6
		Me.TbJyC.Text = ""
		'
		'CbXqC
		'
		Me.CbXqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbXqC.Location = New System.Drawing.Point(40, 8)
		Me.CbXqC.Name = "CbXqC"
		Me.CbXqC.Size = New System.Drawing.Size(144, 20)
		Me.CbXqC.TabIndex = 10
		'
		'CbSzC
		'
		Me.CbSzC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbSzC.Location = New System.Drawing.Point(40, 56)
		Me.CbSzC.Name = "CbSzC"
		Me.CbSzC.Size = New System.Drawing.Size(56, 20)
		Me.CbSzC.TabIndex = 4
		'
		'DtRqC
		'
		Me.DtRqC.Location = New System.Drawing.Point(40, 208)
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
		Me.Label6.Location = New System.Drawing.Point(8, 208)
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
		Me.Label7.Text = "收支"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.ButtonDel.Location = New System.Drawing.Point(40, 296)
		Me.ButtonDel.Name = "ButtonDel"
		Me.ButtonDel.Size = New System.Drawing.Size(144, 23)
		Me.ButtonDel.TabIndex = 9
		Me.ButtonDel.Text = "删除该班费收支记录"
		'
		'ButtonChg
		'
		Me.ButtonChg.Location = New System.Drawing.Point(24, 248)
		Me.ButtonChg.Name = "ButtonChg"
		Me.ButtonChg.Size = New System.Drawing.Size(176, 23)
		Me.ButtonChg.TabIndex = 8
		Me.ButtonChg.Text = "修改该班费收支记录"
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(8, 104)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(48, 24)
		Me.Label12.TabIndex = 13
		Me.Label12.Text = "记要"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TbJeC
		'
		Me.TbJeC.Location = New System.Drawing.Point(40, 80)
		Me.TbJeC.Name = "TbJeC"
		Me.TbJeC.Size = New System.Drawing.Size(64, 21)
		Me.TbJeC.TabIndex = 5
		Me.TbJeC.Text = ""
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(8, 80)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(136, 24)
		Me.Label8.TabIndex = 7
		Me.Label8.Text = "金额             元"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TabPageAdd
		'
		Me.TabPageAdd.Controls.Add(Me.TbJeA)
		Me.TabPageAdd.Controls.Add(Me.Label4)
		Me.TabPageAdd.Controls.Add(Me.TbJyA)
		Me.TabPageAdd.Controls.Add(Me.CbSzA)
		Me.TabPageAdd.Controls.Add(Me.DtRqA)
		Me.TabPageAdd.Controls.Add(Me.TbIdA)
		Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
		Me.TabPageAdd.Controls.Add(Me.Label1)
		Me.TabPageAdd.Controls.Add(Me.Label2)
		Me.TabPageAdd.Controls.Add(Me.Label3)
		Me.TabPageAdd.Controls.Add(Me.Label10)
		Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
		Me.TabPageAdd.Name = "TabPageAdd"
		Me.TabPageAdd.Size = New System.Drawing.Size(216, 343)
		Me.TabPageAdd.TabIndex = 0
		Me.TabPageAdd.Text = "添加"
		Me.TabPageAdd.Visible = False
		'
		'TbJeA
		'
		Me.TbJeA.Location = New System.Drawing.Point(40, 64)
		Me.TbJeA.Name = "TbJeA"
		Me.TbJeA.Size = New System.Drawing.Size(64, 21)
		Me.TbJeA.TabIndex = 13
		Me.TbJeA.Text = ""
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 64)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(136, 24)
		Me.Label4.TabIndex = 28
		Me.Label4.Text = "金额             元"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TbJyA
		'
		Me.TbJyA.Location = New System.Drawing.Point(40, 88)
		Me.TbJyA.Multiline = True
		Me.TbJyA.Name = "TbJyA"
		Me.TbJyA.Size = New System.Drawing.Size(168, 96)
		Me.TbJyA.TabIndex = 14
		Me.TbJyA.Text = ""
		'
		'CbSzA
		'
		Me.CbSzA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbSzA.Location = New System.Drawing.Point(40, 40)
		Me.CbSzA.Name = "CbSzA"
		Me.CbSzA.Size = New System.Drawing.Size(56, 20)
		Me.CbSzA.TabIndex = 12
		'
		'DtRqA
		'
		Me.DtRqA.Location = New System.Drawing.Point(40, 192)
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
		Me.ButtonAdd.Location = New System.Drawing.Point(8, 248)
		Me.ButtonAdd.Name = "ButtonAdd"
		Me.ButtonAdd.Size = New System.Drawing.Size(200, 23)
		Me.ButtonAdd.TabIndex = 16
		Me.ButtonAdd.Text = "添加新班费收支记录到选定的学期"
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
		Me.Label2.Location = New System.Drawing.Point(8, 192)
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
		Me.Label3.Text = "收支"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(8, 88)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(48, 24)
		Me.Label10.TabIndex = 27
		Me.Label10.Text = "记要"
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
		'ListViewFee
		'
		Me.ListViewFee.FullRowSelect = True
		Me.ListViewFee.Location = New System.Drawing.Point(8, 48)
		Me.ListViewFee.MultiSelect = False
		Me.ListViewFee.Name = "ListViewFee"
		Me.ListViewFee.Size = New System.Drawing.Size(440, 328)
		Me.ListViewFee.TabIndex = 2
		Me.ListViewFee.View = System.Windows.Forms.View.Details
		'
		'TbJe
		'
		Me.TbJe.Location = New System.Drawing.Point(328, 392)
		Me.TbJe.Name = "TbJe"
		Me.TbJe.ReadOnly = True
		Me.TbJe.Size = New System.Drawing.Size(64, 21)
		Me.TbJe.TabIndex = 6
		Me.TbJe.Text = ""
		'
		'Label14
		'
		Me.Label14.Location = New System.Drawing.Point(288, 392)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(32, 24)
		Me.Label14.TabIndex = 19
		Me.Label14.Text = "结余"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'FormFee
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(688, 429)
		Me.Controls.Add(Me.TbShou)
		Me.Controls.Add(Me.TbZhi)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.TabControlAtt)
		Me.Controls.Add(Me.ComboBoxTerm)
		Me.Controls.Add(Me.ListViewFee)
		Me.Controls.Add(Me.TbJe)
		Me.Controls.Add(Me.Label14)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "FormFee"
		Me.Text = "班费收支情况"
		Me.TabControlAtt.ResumeLayout(False)
		Me.TabPageChg.ResumeLayout(False)
		Me.TabPageAdd.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class

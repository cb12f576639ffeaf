Partial Class FormAttendance
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose，以清除组件列表。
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
    Friend WithEvents ListViewAtt As System.Windows.Forms.ListView
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents TabControlAtt As System.Windows.Forms.TabControl
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents DtRqA As System.Windows.Forms.DateTimePicker
    Friend WithEvents CbSdA As System.Windows.Forms.ComboBox
    Friend WithEvents CbKqA As System.Windows.Forms.ComboBox
    Friend WithEvents CbSdC As System.Windows.Forms.ComboBox
    Friend WithEvents DtRqC As System.Windows.Forms.DateTimePicker
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents CbKqC As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TbBzA As System.Windows.Forms.TextBox
    Friend WithEvents TbBzC As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TbKq0 As System.Windows.Forms.TextBox
    Friend WithEvents TbKq1 As System.Windows.Forms.TextBox
    Friend WithEvents TbKq2 As System.Windows.Forms.TextBox
    Friend WithEvents TbKq3 As System.Windows.Forms.TextBox
    Friend WithEvents TbKq4 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAttendance))
        Me.ListViewAtt = New System.Windows.Forms.ListView
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
        Me.TabControlAtt = New System.Windows.Forms.TabControl
        Me.TabPageChg = New System.Windows.Forms.TabPage
        Me.CbXqC = New System.Windows.Forms.ComboBox
        Me.TbBzC = New System.Windows.Forms.TextBox
        Me.CbSdC = New System.Windows.Forms.ComboBox
        Me.DtRqC = New System.Windows.Forms.DateTimePicker
        Me.TbIdC = New System.Windows.Forms.TextBox
        Me.CbKqC = New System.Windows.Forms.ComboBox
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonChg = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPageAdd = New System.Windows.Forms.TabPage
        Me.TbBzA = New System.Windows.Forms.TextBox
        Me.CbSdA = New System.Windows.Forms.ComboBox
        Me.DtRqA = New System.Windows.Forms.DateTimePicker
        Me.TbIdA = New System.Windows.Forms.TextBox
        Me.CbKqA = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TbKq0 = New System.Windows.Forms.TextBox
        Me.TbKq1 = New System.Windows.Forms.TextBox
        Me.TbKq2 = New System.Windows.Forms.TextBox
        Me.TbKq3 = New System.Windows.Forms.TextBox
        Me.TbKq4 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabControlAtt.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewAtt
        '
        Me.ListViewAtt.FullRowSelect = True
        Me.ListViewAtt.Location = New System.Drawing.Point(8, 48)
        Me.ListViewAtt.MultiSelect = False
        Me.ListViewAtt.Name = "ListViewAtt"
        Me.ListViewAtt.Size = New System.Drawing.Size(440, 376)
        Me.ListViewAtt.TabIndex = 1
        Me.ListViewAtt.View = System.Windows.Forms.View.Details
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(8, 16)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 0
        '
        'TabControlAtt
        '
        Me.TabControlAtt.Controls.Add(Me.TabPageChg)
        Me.TabControlAtt.Controls.Add(Me.TabPageAdd)
        Me.TabControlAtt.Location = New System.Drawing.Point(456, 48)
        Me.TabControlAtt.Name = "TabControlAtt"
        Me.TabControlAtt.SelectedIndex = 0
        Me.TabControlAtt.Size = New System.Drawing.Size(224, 312)
        Me.TabControlAtt.TabIndex = 2
        '
        'TabPageChg
        '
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
        Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChg.Name = "TabPageChg"
        Me.TabPageChg.Size = New System.Drawing.Size(216, 287)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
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
        Me.TbBzC.Location = New System.Drawing.Point(40, 136)
        Me.TbBzC.Multiline = True
        Me.TbBzC.Name = "TbBzC"
        Me.TbBzC.Size = New System.Drawing.Size(168, 48)
        Me.TbBzC.TabIndex = 5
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
        Me.CbKqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbKqC.Location = New System.Drawing.Point(40, 112)
        Me.CbKqC.Name = "CbKqC"
        Me.CbKqC.Size = New System.Drawing.Size(56, 20)
        Me.CbKqC.TabIndex = 4
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(48, 240)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(128, 23)
        Me.ButtonDel.TabIndex = 7
        Me.ButtonDel.Text = "删除该考勤记录"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(32, 200)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(160, 23)
        Me.ButtonChg.TabIndex = 6
        Me.ButtonChg.Text = "修改该考勤记录"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "备注"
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
        Me.Label8.Text = "考勤"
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
        'TabPageAdd
        '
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
        Me.TabPageAdd.Size = New System.Drawing.Size(216, 287)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        '
        'TbBzA
        '
        Me.TbBzA.Location = New System.Drawing.Point(40, 112)
        Me.TbBzA.Multiline = True
        Me.TbBzA.Name = "TbBzA"
        Me.TbBzA.Size = New System.Drawing.Size(168, 48)
        Me.TbBzA.TabIndex = 11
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
        Me.TbIdA.TabIndex = 13
        Me.TbIdA.Text = ""
        '
        'CbKqA
        '
        Me.CbKqA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbKqA.Location = New System.Drawing.Point(40, 88)
        Me.CbKqA.Name = "CbKqA"
        Me.CbKqA.Size = New System.Drawing.Size(56, 20)
        Me.CbKqA.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = " ID"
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
        Me.Label4.Text = "考勤"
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
        Me.ButtonAdd.Location = New System.Drawing.Point(8, 200)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(192, 23)
        Me.ButtonAdd.TabIndex = 12
        Me.ButtonAdd.Text = "添加新的考勤记录到选定的学期"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(56, 432)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 24)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "迟到"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 432)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 24)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "早退"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(200, 432)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 24)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "旷课"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(272, 432)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 24)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "事假"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(344, 432)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 24)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "病假"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbKq0
        '
        Me.TbKq0.Location = New System.Drawing.Point(82, 432)
        Me.TbKq0.Name = "TbKq0"
        Me.TbKq0.ReadOnly = True
        Me.TbKq0.Size = New System.Drawing.Size(32, 21)
        Me.TbKq0.TabIndex = 3
        Me.TbKq0.Text = ""
        '
        'TbKq1
        '
        Me.TbKq1.Location = New System.Drawing.Point(154, 432)
        Me.TbKq1.Name = "TbKq1"
        Me.TbKq1.ReadOnly = True
        Me.TbKq1.Size = New System.Drawing.Size(32, 21)
        Me.TbKq1.TabIndex = 4
        Me.TbKq1.Text = ""
        '
        'TbKq2
        '
        Me.TbKq2.Location = New System.Drawing.Point(226, 432)
        Me.TbKq2.Name = "TbKq2"
        Me.TbKq2.ReadOnly = True
        Me.TbKq2.Size = New System.Drawing.Size(32, 21)
        Me.TbKq2.TabIndex = 5
        Me.TbKq2.Text = ""
        '
        'TbKq3
        '
        Me.TbKq3.Location = New System.Drawing.Point(298, 432)
        Me.TbKq3.Name = "TbKq3"
        Me.TbKq3.ReadOnly = True
        Me.TbKq3.Size = New System.Drawing.Size(32, 21)
        Me.TbKq3.TabIndex = 6
        Me.TbKq3.Text = ""
        '
        'TbKq4
        '
        Me.TbKq4.Location = New System.Drawing.Point(370, 432)
        Me.TbKq4.Name = "TbKq4"
        Me.TbKq4.ReadOnly = True
        Me.TbKq4.Size = New System.Drawing.Size(32, 21)
        Me.TbKq4.TabIndex = 7
        Me.TbKq4.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 432)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "统计："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAttendance
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(688, 477)
        Me.Controls.Add(Me.TbKq4)
        Me.Controls.Add(Me.TbKq3)
        Me.Controls.Add(Me.TbKq2)
        Me.Controls.Add(Me.TbKq0)
        Me.Controls.Add(Me.TbKq1)
        Me.Controls.Add(Me.TabControlAtt)
        Me.Controls.Add(Me.ComboBoxTerm)
        Me.Controls.Add(Me.ListViewAtt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormAttendance"
        Me.Text = "考勤记录"
        Me.TabControlAtt.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

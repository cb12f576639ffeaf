Partial Class FormInput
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxInput As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxAddStu As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonPaste As System.Windows.Forms.Button
    Friend WithEvents ComboBoxXj As System.Windows.Forms.ComboBox
    Friend WithEvents BtnAddName As System.Windows.Forms.Button
    '注意:以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormInput))
        Me.TextBoxInput = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBoxAddStu = New System.Windows.Forms.GroupBox
        Me.BtnAddName = New System.Windows.Forms.Button
        Me.ComboBoxXj = New System.Windows.Forms.ComboBox
        Me.ButtonPaste = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.GroupBoxAddStu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxInput
        '
        Me.TextBoxInput.Location = New System.Drawing.Point(72, 144)
        Me.TextBoxInput.Multiline = True
        Me.TextBoxInput.Name = "TextBoxInput"
        Me.TextBoxInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxInput.Size = New System.Drawing.Size(200, 272)
        Me.TextBoxInput.TabIndex = 2
        Me.TextBoxInput.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "每个学生姓名占一行，每一行为一个学生姓名。空格行和重名将被忽略。"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(24, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(296, 80)
        Me.Panel2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "重要提示："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "请输入多个学生的姓名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(72, 432)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "添加"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(216, 432)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "取消"
        '
        'GroupBoxAddStu
        '
        Me.GroupBoxAddStu.Controls.Add(Me.BtnAddName)
        Me.GroupBoxAddStu.Controls.Add(Me.ComboBoxXj)
        Me.GroupBoxAddStu.Controls.Add(Me.ButtonPaste)
        Me.GroupBoxAddStu.Controls.Add(Me.Label2)
        Me.GroupBoxAddStu.Controls.Add(Me.TextBoxInput)
        Me.GroupBoxAddStu.Controls.Add(Me.ButtonCancel)
        Me.GroupBoxAddStu.Controls.Add(Me.Panel2)
        Me.GroupBoxAddStu.Controls.Add(Me.ButtonOK)
        Me.GroupBoxAddStu.Location = New System.Drawing.Point(48, 16)
        Me.GroupBoxAddStu.Name = "GroupBoxAddStu"
        Me.GroupBoxAddStu.Size = New System.Drawing.Size(352, 472)
        Me.GroupBoxAddStu.TabIndex = 3
        Me.GroupBoxAddStu.TabStop = False
        '
        'BtnAddName
        '
        Me.BtnAddName.Location = New System.Drawing.Point(4, 152)
        Me.BtnAddName.Name = "BtnAddName"
        Me.BtnAddName.Size = New System.Drawing.Size(64, 23)
        Me.BtnAddName.TabIndex = 10
        Me.BtnAddName.Text = "加入姓名"
        '
        'ComboBoxXj
        '
        Me.ComboBoxXj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxXj.Location = New System.Drawing.Point(116, 112)
        Me.ComboBoxXj.Name = "ComboBoxXj"
        Me.ComboBoxXj.Size = New System.Drawing.Size(96, 20)
        Me.ComboBoxXj.TabIndex = 0
        '
        'ButtonPaste
        '
        Me.ButtonPaste.Location = New System.Drawing.Point(256, 112)
        Me.ButtonPaste.Name = "ButtonPaste"
        Me.ButtonPaste.TabIndex = 1
        Me.ButtonPaste.Text = "(粘贴)"
        '
        'FormInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(456, 509)
        Me.Controls.Add(Me.GroupBoxAddStu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormInput"
        Me.Text = "输入"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBoxAddStu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

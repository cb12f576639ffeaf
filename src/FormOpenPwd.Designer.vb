Partial Class FormOpenPwd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNew As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOld As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNew2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents PanelOpen As System.Windows.Forms.Panel
    Friend WithEvents PanelInput As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonOn As System.Windows.Forms.Button
    Friend WithEvents ButtonCl As System.Windows.Forms.Button
    Friend WithEvents TbInput As System.Windows.Forms.TextBox
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxNew = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxOld = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxNew2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.PanelOpen = New System.Windows.Forms.Panel
        Me.PanelInput = New System.Windows.Forms.Panel
        Me.TbInput = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ButtonOn = New System.Windows.Forms.Button
        Me.ButtonCl = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.PanelOpen.SuspendLayout()
        Me.PanelInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxNew)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxOld)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxNew2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(40, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBoxNew
        '
        Me.TextBoxNew.Location = New System.Drawing.Point(136, 56)
        Me.TextBoxNew.Name = "TextBoxNew"
        Me.TextBoxNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxNew.Size = New System.Drawing.Size(176, 21)
        Me.TextBoxNew.TabIndex = 2
        Me.TextBoxNew.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "设置班文件新密码"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxOld
        '
        Me.TextBoxOld.Location = New System.Drawing.Point(136, 24)
        Me.TextBoxOld.Name = "TextBoxOld"
        Me.TextBoxOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxOld.Size = New System.Drawing.Size(176, 21)
        Me.TextBoxOld.TabIndex = 1
        Me.TextBoxOld.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "打开班文件原密码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxNew2
        '
        Me.TextBoxNew2.Location = New System.Drawing.Point(136, 88)
        Me.TextBoxNew2.Name = "TextBoxNew2"
        Me.TextBoxNew2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxNew2.Size = New System.Drawing.Size(176, 21)
        Me.TextBoxNew2.TabIndex = 3
        Me.TextBoxNew2.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "重复一次新密码"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(64, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 48)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "注意：如果密码设置为空，则表示没有设置班文件的打开密码密码。打开班文件时将不需要密码验证" & _
        "。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(96, 208)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 1
        Me.ButtonOk.Text = "执行修改"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(280, 208)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "取消"
        '
        'PanelOpen
        '
        Me.PanelOpen.Controls.Add(Me.GroupBox1)
        Me.PanelOpen.Controls.Add(Me.ButtonOk)
        Me.PanelOpen.Controls.Add(Me.ButtonCancel)
        Me.PanelOpen.Location = New System.Drawing.Point(0, 0)
        Me.PanelOpen.Name = "PanelOpen"
        Me.PanelOpen.Size = New System.Drawing.Size(424, 248)
        Me.PanelOpen.TabIndex = 3
        '
        'PanelInput
        '
        Me.PanelInput.Controls.Add(Me.TbInput)
        Me.PanelInput.Controls.Add(Me.Label5)
        Me.PanelInput.Controls.Add(Me.ButtonOn)
        Me.PanelInput.Controls.Add(Me.ButtonCl)
        Me.PanelInput.Location = New System.Drawing.Point(8, 16)
        Me.PanelInput.Name = "PanelInput"
        Me.PanelInput.Size = New System.Drawing.Size(456, 200)
        Me.PanelInput.TabIndex = 4
        '
        'TbInput
        '
        Me.TbInput.Location = New System.Drawing.Point(88, 96)
        Me.TbInput.Name = "TbInput"
        Me.TbInput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TbInput.Size = New System.Drawing.Size(264, 21)
        Me.TbInput.TabIndex = 1
        Me.TbInput.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(56, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "请输入打开班文件的密码："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonOn
        '
        Me.ButtonOn.Location = New System.Drawing.Point(88, 144)
        Me.ButtonOn.Name = "ButtonOn"
        Me.ButtonOn.TabIndex = 2
        Me.ButtonOn.Text = "打开班文件"
        '
        'ButtonCl
        '
        Me.ButtonCl.Location = New System.Drawing.Point(264, 144)
        Me.ButtonCl.Name = "ButtonCl"
        Me.ButtonCl.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCl.TabIndex = 3
        Me.ButtonCl.Text = "取消"
        '
        'FormOpenPwd
        '
        Me.AcceptButton = Me.ButtonOn
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(464, 258)
        Me.Controls.Add(Me.PanelOpen)
        Me.Controls.Add(Me.PanelInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormOpenPwd"
        Me.Text = "密码保护"
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelOpen.ResumeLayout(False)
        Me.PanelInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class FormAbout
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLx As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents PanelGy As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxXl As System.Windows.Forms.TextBox
    Friend WithEvents RTextBoxBz As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAbout))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxLx = New System.Windows.Forms.TextBox
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.PanelGy = New System.Windows.Forms.Panel
        Me.TextBoxXl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.RTextBoxBz = New System.Windows.Forms.RichTextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.PanelGy.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "制作"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(112, 40)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(160, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = """晨光软件""制作室"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "班级管理系统 3.0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(80, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "版本信息"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(136, 96)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(216, 44)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(24, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 8)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "中国广东  广州  2006.4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(80, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "购买本软件或要求制作特定的功能，请参见菜单""注册""。"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxLx
        '
        Me.TextBoxLx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxLx.Location = New System.Drawing.Point(144, 168)
        Me.TextBoxLx.Multiline = True
        Me.TextBoxLx.Name = "TextBoxLx"
        Me.TextBoxLx.ReadOnly = True
        Me.TextBoxLx.Size = New System.Drawing.Size(160, 44)
        Me.TextBoxLx.TabIndex = 3
        Me.TextBoxLx.Text = "联系人：张三              电  话：13800000000       E-mail：contact@classmanager.example"
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(360, 264)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "确定"
        '
        'PanelGy
        '
        Me.PanelGy.Controls.Add(Me.TextBoxXl)
        Me.PanelGy.Controls.Add(Me.TextBox1)
        Me.PanelGy.Controls.Add(Me.TextBox2)
        Me.PanelGy.Controls.Add(Me.ButtonOk)
        Me.PanelGy.Controls.Add(Me.Label1)
        Me.PanelGy.Controls.Add(Me.Label2)
        Me.PanelGy.Controls.Add(Me.Label3)
        Me.PanelGy.Controls.Add(Me.GroupBox1)
        Me.PanelGy.Controls.Add(Me.Label4)
        Me.PanelGy.Controls.Add(Me.Label5)
        Me.PanelGy.Controls.Add(Me.TextBoxLx)
        Me.PanelGy.Controls.Add(Me.Label11)
        Me.PanelGy.Controls.Add(Me.LinkLabel1)
        Me.PanelGy.Controls.Add(Me.Label6)
        Me.PanelGy.Location = New System.Drawing.Point(0, 0)
        Me.PanelGy.Name = "PanelGy"
        Me.PanelGy.Size = New System.Drawing.Size(488, 320)
        Me.PanelGy.TabIndex = 4
        '
        'TextBoxXl
        '
        Me.TextBoxXl.Location = New System.Drawing.Point(176, 224)
        Me.TextBoxXl.Name = "TextBoxXl"
        Me.TextBoxXl.ReadOnly = True
        Me.TextBoxXl.Size = New System.Drawing.Size(184, 21)
        Me.TextBoxXl.TabIndex = 3
        Me.TextBoxXl.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(80, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "您的产品序列号："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RTextBoxBz
        '
        Me.RTextBoxBz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTextBoxBz.Location = New System.Drawing.Point(0, 0)
        Me.RTextBoxBz.Name = "RTextBoxBz"
        Me.RTextBoxBz.ReadOnly = True
        Me.RTextBoxBz.Size = New System.Drawing.Size(488, 317)
        Me.RTextBoxBz.TabIndex = 5
        Me.RTextBoxBz.Text = ""
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel1.Location = New System.Drawing.Point(112, 64)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(80, 24)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.classmanager.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(80, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "网址"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(488, 317)
        Me.Controls.Add(Me.PanelGy)
        Me.Controls.Add(Me.RTextBoxBz)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormAbout"
        Me.Text = "关于 班级管理系统"
        Me.PanelGy.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

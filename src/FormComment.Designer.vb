<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormComment
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormComment))
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
        Me.TbComment = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CbbSome = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnInsert = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(24, 24)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 1
        '
        'TbComment
        '
        Me.TbComment.Location = New System.Drawing.Point(24, 48)
        Me.TbComment.Multiline = True
        Me.TbComment.Name = "TbComment"
        Me.TbComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TbComment.Size = New System.Drawing.Size(576, 272)
        Me.TbComment.TabIndex = 2
        Me.TbComment.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "常用期末评语"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbbSome
        '
        Me.CbbSome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbSome.Location = New System.Drawing.Point(104, 16)
        Me.CbbSome.Name = "CbbSome"
        Me.CbbSome.Size = New System.Drawing.Size(440, 20)
        Me.CbbSome.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxTerm)
        Me.GroupBox1.Controls.Add(Me.TbComment)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 336)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "期末评语"
        '
        'BtnInsert
        '
        Me.BtnInsert.Location = New System.Drawing.Point(560, 16)
        Me.BtnInsert.Name = "BtnInsert"
        Me.BtnInsert.TabIndex = 4
        Me.BtnInsert.Text = "插入"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(544, 400)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "确定"
        '
        'FormComment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(672, 437)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.BtnInsert)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CbbSome)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormComment"
        Me.Text = "期末评语"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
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
#End Region

    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TbComment As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents BtnInsert As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbbSome As System.Windows.Forms.ComboBox

End Class

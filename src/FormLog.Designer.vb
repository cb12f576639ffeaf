Option Explicit On 

Partial Class FormLog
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
    Friend WithEvents DtpLog As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListBoxLog As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxLog As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCopy As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLog))
        Me.DtpLog = New System.Windows.Forms.DateTimePicker
        Me.ListBoxLog = New System.Windows.Forms.ListBox
        Me.TextBoxLog = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonChg = New System.Windows.Forms.Button
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButtonCopy = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DtpLog
        '
        Me.DtpLog.Location = New System.Drawing.Point(24, 40)
        Me.DtpLog.Name = "DtpLog"
        Me.DtpLog.Size = New System.Drawing.Size(112, 21)
        Me.DtpLog.TabIndex = 2
        '
        'ListBoxLog
        '
        Me.ListBoxLog.ItemHeight = 12
        Me.ListBoxLog.Location = New System.Drawing.Point(8, 24)
        Me.ListBoxLog.Name = "ListBoxLog"
        Me.ListBoxLog.ScrollAlwaysVisible = True
        Me.ListBoxLog.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxLog.Size = New System.Drawing.Size(112, 376)
        Me.ListBoxLog.TabIndex = 2
        '
        'TextBoxLog
        '
        Me.TextBoxLog.Location = New System.Drawing.Point(24, 72)
        Me.TextBoxLog.Multiline = True
        Me.TextBoxLog.Name = "TextBoxLog"
        Me.TextBoxLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxLog.Size = New System.Drawing.Size(448, 184)
        Me.TextBoxLog.TabIndex = 1
        Me.TextBoxLog.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBoxLog)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 408)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "日志列表"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(248, 312)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(160, 23)
        Me.ButtonChg.TabIndex = 2
        Me.ButtonChg.Text = "添加新日志"
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(472, 312)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(120, 23)
        Me.ButtonDel.TabIndex = 3
        Me.ButtonDel.Text = "删除选中的日志"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DtpLog)
        Me.GroupBox2.Controls.Add(Me.TextBoxLog)
        Me.GroupBox2.Location = New System.Drawing.Point(160, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 272)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "班主任工作日志"
        '
        'ButtonCopy
        '
        Me.ButtonCopy.Location = New System.Drawing.Point(160, 392)
        Me.ButtonCopy.Name = "ButtonCopy"
        Me.ButtonCopy.Size = New System.Drawing.Size(152, 23)
        Me.ButtonCopy.TabIndex = 5
        Me.ButtonCopy.Text = "复制选择的多个日志"
        '
        'FormLog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 429)
        Me.Controls.Add(Me.ButtonCopy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonChg)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonDel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormLog"
        Me.Text = "班主任工作日志"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

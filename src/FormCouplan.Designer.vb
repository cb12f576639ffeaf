Partial Class FormCouplan
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '窗体所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DGridCouPlan As System.Windows.Forms.DataGrid
    Friend WithEvents CbbIn As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFocus As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonToExcel As System.Windows.Forms.Button
    Friend WithEvents ButtonPaste As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCouplan))
        Me.DGridCouPlan = New System.Windows.Forms.DataGrid
        Me.CbbIn = New System.Windows.Forms.ComboBox
        Me.TextBoxFocus = New System.Windows.Forms.TextBox
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.ButtonToExcel = New System.Windows.Forms.Button
        Me.ButtonPaste = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.DGridCouPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGridCouPlan
        '
        Me.DGridCouPlan.CaptionVisible = False
        Me.DGridCouPlan.DataMember = ""
        Me.DGridCouPlan.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DGridCouPlan.Location = New System.Drawing.Point(16, 8)
        Me.DGridCouPlan.Name = "DGridCouPlan"
        Me.DGridCouPlan.Size = New System.Drawing.Size(552, 240)
        Me.DGridCouPlan.TabIndex = 21
        Me.DGridCouPlan.TabStop = False
        '
        'CbbIn
        '
        Me.CbbIn.Location = New System.Drawing.Point(384, 184)
        Me.CbbIn.Name = "CbbIn"
        Me.CbbIn.Size = New System.Drawing.Size(121, 20)
        Me.CbbIn.TabIndex = 22
        '
        'TextBoxFocus
        '
        Me.TextBoxFocus.Location = New System.Drawing.Point(8, 40)
        Me.TextBoxFocus.Name = "TextBoxFocus"
        Me.TextBoxFocus.TabIndex = 23
        Me.TextBoxFocus.Text = "Focus"
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(456, 264)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 24
        Me.ButtonOk.Text = "确定"
        '
        'ButtonToExcel
        '
        Me.ButtonToExcel.Location = New System.Drawing.Point(32, 264)
        Me.ButtonToExcel.Name = "ButtonToExcel"
        Me.ButtonToExcel.Size = New System.Drawing.Size(112, 23)
        Me.ButtonToExcel.TabIndex = 25
        Me.ButtonToExcel.Text = "输出到Excel"
        Me.ToolTip1.SetToolTip(Me.ButtonToExcel, "将本课程表输出到Excel")
        '
        'ButtonPaste
        '
        Me.ButtonPaste.Location = New System.Drawing.Point(168, 264)
        Me.ButtonPaste.Name = "ButtonPaste"
        Me.ButtonPaste.Size = New System.Drawing.Size(112, 23)
        Me.ButtonPaste.TabIndex = 26
        Me.ButtonPaste.Text = "粘贴表格数据"
        Me.ToolTip1.SetToolTip(Me.ButtonPaste, "先将需要的表格进行复制，在此可进行粘贴")
        '
        'FormCouplan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(592, 301)
        Me.Controls.Add(Me.ButtonPaste)
        Me.Controls.Add(Me.ButtonToExcel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.CbbIn)
        Me.Controls.Add(Me.DGridCouPlan)
        Me.Controls.Add(Me.TextBoxFocus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCouplan"
        Me.Text = "FormCouplan"
        CType(Me.DGridCouPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Partial Class FormToOther
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '必需的 Windows 窗体设计器变量
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents CklstStu As System.Windows.Forms.CheckedListBox
    Friend WithEvents GpbOld As System.Windows.Forms.GroupBox
    Friend WithEvents GpbNew As System.Windows.Forms.GroupBox
    Friend WithEvents BtnGo As System.Windows.Forms.Button
    Friend WithEvents LblM As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormToOther))
        Me.CklstStu = New System.Windows.Forms.CheckedListBox
        Me.GpbOld = New System.Windows.Forms.GroupBox
        Me.GpbNew = New System.Windows.Forms.GroupBox
        Me.BtnGo = New System.Windows.Forms.Button
        Me.LblM = New System.Windows.Forms.Label
        Me.GpbOld.SuspendLayout()
        Me.SuspendLayout()
        '
        'CklstStu
        '
        Me.CklstStu.CheckOnClick = True
        Me.CklstStu.Location = New System.Drawing.Point(8, 32)
        Me.CklstStu.Name = "CklstStu"
        Me.CklstStu.Size = New System.Drawing.Size(144, 372)
        Me.CklstStu.TabIndex = 0
        '
        'GpbOld
        '
        Me.GpbOld.Controls.Add(Me.CklstStu)
        Me.GpbOld.Location = New System.Drawing.Point(32, 24)
        Me.GpbOld.Name = "GpbOld"
        Me.GpbOld.Size = New System.Drawing.Size(160, 408)
        Me.GpbOld.TabIndex = 3
        Me.GpbOld.TabStop = False
        Me.GpbOld.Text = "原班别"
        '
        'GpbNew
        '
        Me.GpbNew.Location = New System.Drawing.Point(352, 80)
        Me.GpbNew.Name = "GpbNew"
        Me.GpbNew.Size = New System.Drawing.Size(256, 304)
        Me.GpbNew.TabIndex = 1
        Me.GpbNew.TabStop = False
        Me.GpbNew.Text = "去往班别"
        '
        'BtnGo
        '
        Me.BtnGo.Location = New System.Drawing.Point(224, 184)
        Me.BtnGo.Name = "BtnGo"
        Me.BtnGo.Size = New System.Drawing.Size(96, 23)
        Me.BtnGo.TabIndex = 2
        Me.BtnGo.Text = "调动 =>"
        '
        'LblM
        '
        Me.LblM.Location = New System.Drawing.Point(216, 56)
        Me.LblM.Name = "LblM"
        Me.LblM.Size = New System.Drawing.Size(120, 112)
        Me.LblM.TabIndex = 4
        '
        'FormToOther
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(656, 453)
        Me.Controls.Add(Me.LblM)
        Me.Controls.Add(Me.BtnGo)
        Me.Controls.Add(Me.GpbNew)
        Me.Controls.Add(Me.GpbOld)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormToOther"
        Me.Text = "学生调动班级"
        Me.GpbOld.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

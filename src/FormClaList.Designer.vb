Partial Public Class FormClaList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ComboBoxStu As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewClaList As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpS As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpE As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonLook As System.Windows.Forms.Button
    Friend WithEvents Gpb7 As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClaList))
        Me.ComboBoxStu = New System.Windows.Forms.ComboBox
        Me.ListViewClaList = New System.Windows.Forms.ListView
        Me.Label1 = New System.Windows.Forms.Label
        Me.DtpS = New System.Windows.Forms.DateTimePicker
        Me.DtpE = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonLook = New System.Windows.Forms.Button
        Me.Gpb7 = New System.Windows.Forms.GroupBox
        Me.Gpb7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxStu
        '
        Me.ComboBoxStu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStu.Location = New System.Drawing.Point(8, 16)
        Me.ComboBoxStu.Name = "ComboBoxStu"
        Me.ComboBoxStu.Size = New System.Drawing.Size(88, 20)
        Me.ComboBoxStu.TabIndex = 1
        '
        'ListViewClaList
        '
        Me.ListViewClaList.Dock = System.Windows.Forms.DockStyle.Right
        Me.ListViewClaList.FullRowSelect = True
        Me.ListViewClaList.Location = New System.Drawing.Point(120, 0)
        Me.ListViewClaList.MultiSelect = False
        Me.ListViewClaList.Name = "ListViewClaList"
        Me.ListViewClaList.Size = New System.Drawing.Size(656, 565)
        Me.ListViewClaList.TabIndex = 2
        Me.ListViewClaList.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "从"
        '
        'DtpS
        '
        Me.DtpS.Location = New System.Drawing.Point(0, 40)
        Me.DtpS.Name = "DtpS"
        Me.DtpS.Size = New System.Drawing.Size(108, 21)
        Me.DtpS.TabIndex = 5
        '
        'DtpE
        '
        Me.DtpE.Location = New System.Drawing.Point(0, 96)
        Me.DtpE.Name = "DtpE"
        Me.DtpE.Size = New System.Drawing.Size(108, 21)
        Me.DtpE.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "到"
        '
        'ButtonLook
        '
        Me.ButtonLook.Location = New System.Drawing.Point(16, 160)
        Me.ButtonLook.Name = "ButtonLook"
        Me.ButtonLook.TabIndex = 6
        Me.ButtonLook.Text = "浏览考勤"
        '
        'Gpb7
        '
        Me.Gpb7.Controls.Add(Me.DtpE)
        Me.Gpb7.Controls.Add(Me.Label2)
        Me.Gpb7.Controls.Add(Me.DtpS)
        Me.Gpb7.Controls.Add(Me.ButtonLook)
        Me.Gpb7.Controls.Add(Me.Label1)
        Me.Gpb7.Location = New System.Drawing.Point(2, 64)
        Me.Gpb7.Name = "Gpb7"
        Me.Gpb7.Size = New System.Drawing.Size(108, 216)
        Me.Gpb7.TabIndex = 4
        Me.Gpb7.TabStop = False
        Me.Gpb7.Text = "浏览起止日期"
        '
        'FormClaList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(776, 565)
        Me.Controls.Add(Me.ListViewClaList)
        Me.Controls.Add(Me.ComboBoxStu)
        Me.Controls.Add(Me.Gpb7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormClaList"
        Me.Text = "FormClaList"
        Me.Gpb7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

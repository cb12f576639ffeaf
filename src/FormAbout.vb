''' <summary>
''' One dialog serves two roles, chosen in Load by its caption. When Text equals the about caption,
''' it shows the info panel with ModuleReg.SerNum and a fixed history text. Otherwise it becomes a
''' larger help viewer that loads an RTF file. Callers therefore set Text before showing it.
''' </summary>
Public Class FormAbout

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Text = "关于 班级管理系统" Then
            Me.Size = New Size(499, 344)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.PanelGy.Visible = True
            Me.RTextBoxBz.Visible = False
            Me.TextBoxXl.Text = ModuleReg.SerNum
            Dim gx As String
            gx = "第一版：《班主任工作管理系统》1.0" & vbCrLf
            gx = gx & "第二版：《班级管理系统》2.0" & vbCr & vbLf
            gx = gx & "第三版：《班级管理系统》3.0"
            Me.TextBox2.Text = gx
        Else
            Me.Size = New Size(712, 512)
            ' The path is built from the startup folder, so LoadFile throws if ScsHelp.rtf is not
            ' there.
            Me.RTextBoxBz.LoadFile(Application.StartupPath & "\ScsHelp.rtf")
            Me.RTextBoxBz.Visible = True
            Me.PanelGy.Visible = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("www.classmanager.example")
    End Sub
End Class

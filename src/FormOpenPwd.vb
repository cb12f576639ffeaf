' Handles two modes, chosen by the form's caption before it is shown. In the password-protection
' mode, the user changes the open password held on SelClass, after the old one is checked. In the
' verification mode, the user types a password, and the closing handler copies it into OpenMM. The
' load handler sets which panel is visible for the chosen mode.
Option Strict Off
Option Explicit On 
Public Class FormOpenPwd

    Private InputMM As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub FormOpenPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Text = "密码保护" Then
            Me.PanelOpen.Visible = True : Me.PanelInput.Visible = False
            Dim mm As String = SelClass.打开密码
            ' A stored password of Nothing counts as empty, so the old-password box is disabled
            ' and its empty text matches the stored value.
            If IsNothing(mm) Then mm = ""
            If mm = "" Then
                TextBoxOld.Enabled = False
            End If
        ElseIf Me.Text = "密码验证" Then
            Me.PanelOpen.Visible = False : Me.PanelInput.Visible = True
            InputMM = ""
            TbInput.Text = ""
            ButtonOn.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: the old password must match, the new one must be under 20 characters,
    ''' and both new entries must agree. Each failure clears only the offending box and refocuses
    ''' it.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim old As String = TextBoxOld.Text
        If old = SelClass.打开密码 Then
            If TextBoxNew.Text.Length < 20 Then
                If TextBoxNew.Text = TextBoxNew2.Text Then
                    If SelClass.打开密码 <> TextBoxNew.Text Then '密码未改变，不修改
                        SelClass.打开密码 = TextBoxNew.Text
                        SelClass.Saved = True
                        Dim msg As String
                        ' An empty new password removes protection, which is why it gets its own
                        ' message.
                        If TextBoxNew.Text = "" Then
                            msg = "没有设置班文件打开密码！请注意保存班文件！"
                        Else
                            msg = "成功更新班文件打开密码，请记住您的密码！请注意保存班文件！"
                        End If
                        MessageBox.Show(msg)
                    End If
                    ' The form closes even when the password is unchanged.
                    Me.Close()
                Else
                    MessageBox.Show("新密码重复输入有误！请重新输入。")
                    TextBoxNew2.Text = ""
                    TextBoxNew2.Focus()
                End If
            Else
                MessageBox.Show("密码的长度要求小于20个字符！")
                TextBoxNew.Text = ""
                TextBoxNew.Focus()
            End If
        Else
            MessageBox.Show("输入的原密码不正确！请重新输入。")
            TextBoxOld.Text = ""
            TextBoxOld.Focus()
        End If
    End Sub
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOn.Click
        InputMM = Me.TbInput.Text
        Me.Close()
    End Sub
    Private Sub ButtonCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCl.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' InputMM holds a value only after ButtonOn is clicked, so cancelling or closing the window
    ''' hands OpenMM an empty string.
    ''' </summary>
    Private Sub FormOpenPwd_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.Text = "密码验证" Then
            OpenMM = InputMM
        End If
    End Sub

    Private Sub TbInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbInput.TextChanged
        ' Keeps ButtonOn disabled while the box is empty, so a confirmed entry is never empty.
        If TbInput.Text.Length > 0 Then
            ButtonOn.Enabled = True
        Else
            ButtonOn.Enabled = False
        End If
    End Sub
End Class

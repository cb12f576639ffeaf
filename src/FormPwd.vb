' Shows a registration form with the serial number and purchase and registration instructions, and
' takes a registration code typed by the user. The check button stays disabled until the code box
' holds non-blank text. Clicking it confirms any overwrite, checks the code's length and numeric
' form, then calls SetrdPwd, SetDuPwds, WritePwd and TempSave before closing the form.
Option Strict Off
Option Explicit On 
Public Class FormPwd
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region
    ''' <summary>
    ''' Built line by line in the Load handler, each line ended by CR LF, then shown in Label3.
    ''' </summary>
    Dim Zs As String
    Private Sub FormPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts disabled while the code box is empty; TextBoxPwd_TextChanged re-enables it.
        ButtonCheck.Enabled = False
        TextBoxSerNum.Text = SerNum

        Zs = "    1、虽然您没有正式购买软件，但是您仍然可以在相当长一段间内免费使用本软件。之后程序会提示您通过购买软件来取得合法的使用权。" & Chr(13) & Chr(10)
        Zs = Zs & "    2、使用中有任何问题，请联系制作人：" & Chr(13) & Chr(10)
        Zs = Zs & "    制作人：王明      电话：13900000000       E-mail：author@mail.example" & Chr(13) & Chr(10)

        Zs = Zs & "    3、购买本软件的价格：180元" & Chr(13) & Chr(10)
        Zs = Zs & "    凡正式购买本软件的合法用户，可长期享受免费升级服务。" & Chr(13) & Chr(10)
        Zs = Zs & "    4、付款方式：" & Chr(13) & Chr(10)
        Zs = Zs & "    （1）邮局汇款方式：" & Chr(13) & Chr(10)
        Zs = Zs & "    地址：某省某市某区某路1号" & Chr(13) & Chr(10)
        Zs = Zs & "    邮编：000000" & Chr(13) & Chr(10)
        Zs = Zs & "    收款人：王明" & Chr(13) & Chr(10)
        Zs = Zs & "    （2）银行电汇方式：" & Chr(13) & Chr(10)
        Zs = Zs & "    （中国建设银行广东省分行 一本通）" & Chr(13) & Chr(10)
        Zs = Zs & "    账号：0000000000000000000   " & Chr(13) & Chr(10)
        Zs = Zs & "    户名：王明    （收款人）" & Chr(13) & Chr(10)
        Zs = Zs & "    开户：某市某区   （汇入城市）" & Chr(13) & Chr(10)
        Zs = Zs & "    5、注册：" & Chr(13) & Chr(10)
        Zs = Zs & "    取得注册号后，输入注册号进行注册，即可成为本软件的合法用户。" & Chr(13) & Chr(10)
        Zs = Zs & "    重要说明：请务必在汇款之后将您的个人信息通过E-mail、电话或短信等方式传给收款人。您的个人信息包括：姓名（汇款人姓名）、身份证号码、联系地址、E-mail、联系电话、汇款时间、本软件的产品号。" & Chr(13) & Chr(10)
        Zs = Zs & "    请保存好您的汇款凭证，并且要防止他人盗用。" & Chr(13) & Chr(10)
        Zs = Zs & "    收到汇款和您的个人信息，收款人经核实后3个工作日内向您提供本软件的注册码。如果在15个工作日内未收到您的个人信息，收款人将无法向您提供本软件的注册码，收款人将退回您的汇款。这时您必须提供您的汇款凭证。" & Chr(13) & Chr(10)

        Label3.Text = Zs
    End Sub

    Private Sub ButtonCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCheck.Click
        Dim TempPwd As String
        Dim temps As String
        Dim temp As Integer
        TempPwd = TextBoxPwd.Text.Trim
        ' A non-empty first entry of ReadPwds counts as an existing registration, so the user must
        ' confirm the overwrite; answering No aborts and moves focus to Button1.
        If ReadPwds(0).Length > 0 Then
            temps = "确实要用您输入的注册码进行注册？"
            temps = temps & Chr(13) & Chr(10) & "提示：新的注册码将覆盖以前的注册码！如果您已是合法用户，请选择否！"
            If MessageBox.Show(temps, "警告", MessageBoxButtons.YesNo) = DialogResult.No Then
                Button1.Focus()
                Exit Sub
            End If
        End If
        ' The trimmed code must be 11 to 14 characters long, so a 10-character code is rejected.
        If TempPwd.Length < 11 Or TempPwd.Length > 14 Then
            MessageBox.Show("非法注册码，无法注册！")
            TextBoxPwd.Focus()
            Exit Sub
        End If
        ' A code failing either check exits before SetrdPwd, so no registration state changes.
        If IsNumeric(TempPwd) = False Then
            MessageBox.Show("非法注册码，无法注册！")
            TextBoxPwd.Focus()
            Exit Sub
        End If
        SetrdPwd(TempPwd)
        SetDuPwds(ReadPwds)
        ' Rnd() lies in [0,1), so the index runs from 1 to 48, and index 0 is never picked; e.g.
        ' Rnd()=0.5 gives Int(25)=25.
        temp = Int(48 * Rnd() + 1)
        Call WritePwd(SerNum, ReadPwds(temp))

        ' A second, independent draw from the same range picks the entry that TempSave converts
        ' and writes.
        temp = Int(48 * Rnd() + 1)
        TempSave.CharToStr(ReadPwds(temp).ToCharArray)
        TempSave.WriteFile()

        temps = "程序已接纳注册码！程序将进一步验证该注册码的合法性。"
        temps = temps & Chr(13) & Chr(10) & "您可以继续使用本程序！"
        MessageBox.Show(temps)

        Me.Close()
        Exit Sub
    End Sub

    Private Sub TextBoxPwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPwd.TextChanged
        ' Whitespace-only input keeps the button disabled, matching the Trim applied before
        ' validation.
        If TextBoxPwd.Text.Trim.Length > 0 Then
            ButtonCheck.Enabled = True
        Else
            ButtonCheck.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class

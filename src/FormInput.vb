' A single input window that works in one of two modes, chosen by its caption text. Load, OK,
' Cancel and Closing all compare Me.Text with the same two literal strings, so Text must hold one
' of them before the form loads. With any other caption, OK, Cancel and Closing do nothing. In the
' multiple-students mode the window only collects text: OK or Cancel records the choice in YorN,
' and Closing turns that choice into the shared FormInputText. In the student-details mode the
' combo box picks one of 23 fields, and OK writes each "name value" line straight into the
' matching student of ModuleMain.SelClass while the window stays open. BtnAddName prefills the
' names, and Resize keeps the controls sized to the window.
Option Strict On
Option Explicit On 

Public Class FormInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the designer setup runs here. The mode is read later from the caption in Load, so Text
    ''' has to be assigned between construction and showing the form for the labels and combo box to
    ''' be set up.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' The result of the multiple-students mode. On every close in that mode, Closing stores the
    ''' trimmed text here if OK was pressed and the text is non-empty, and an empty string
    ''' otherwise. The field is Shared, so it outlives the form instance, and each close overwrites
    ''' the value left by the one before. The details mode never touches it.
    ''' </summary>
    Public Shared FormInputText As String

    ''' <summary>
    ''' True only after OK in the multiple-students mode, and Cancel sets it False. Closing through
    ''' the window's own close box leaves it at the instance default of False, so Closing then hands
    ''' back an empty string.
    ''' </summary>
    Dim YorN As Boolean
    ''' <summary>
    ''' Sets the starting size and fills the labels and controls for the mode named by the caption.
    ''' Both branches need an exact string match, so a caption that differs by even one character
    ''' matches neither and keeps the designer defaults.
    ''' </summary>
    Private Sub FormInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning Size raises Resize when the size actually changes. At 464 by 536 the Resize
        ' handler gives a 352 by 464 group box and a 200 by 272 text box.
        Me.Size = New Size(464, 536)
        ' Names-only mode: each line is just a name and no field is chosen, so the field picker
        ' and the fill-names button are hidden.
        If Me.Text = "添加多名学生" Then
            Label1.Text = "每个学生姓名占一行，每一行为一个学生姓名。空格行和重名将被忽略。"
            Label2.Text = "请输入多个学生的姓名"
            ComboBoxXj.Visible = False
            BtnAddName.Visible = False
        ElseIf Me.Text = "添加学生资料" Then
            ' Details mode: the label describes the "name value" line format that ButtonOK_Click
            ' parses.
            Label1.Text = "每个学生的姓名及其资料信息占一行（格式： 姓名 信息）。  空格行和不存在的学生将被忽略，重复信息将被覆盖。"
            Label2.Text = "请输入多个学生的"
            ' Load runs once per form instance, so the list is filled once, with indexes 0 to 22.
            ' ButtonOK_Click maps SelectedIndex to a field purely by position. Inserting, removing
            ' or reordering an entry here would shift every Case below onto a different field.
            Call ComboBoxXj.Items.Add("学号")
            Call ComboBoxXj.Items.Add("代号")
            Call ComboBoxXj.Items.Add("考号")
            Call ComboBoxXj.Items.Add("性别")
            Call ComboBoxXj.Items.Add("出生日期")
            Call ComboBoxXj.Items.Add("籍贯")
            Call ComboBoxXj.Items.Add("户口所在地")
            Call ComboBoxXj.Items.Add("身份证号码")
            Call ComboBoxXj.Items.Add("学生住址")
            Call ComboBoxXj.Items.Add("学生联系电话")
            Call ComboBoxXj.Items.Add("Email")
            Call ComboBoxXj.Items.Add("性格特征")
            Call ComboBoxXj.Items.Add("爱好特长")
            Call ComboBoxXj.Items.Add("监护人姓名")
            Call ComboBoxXj.Items.Add("监护人电话")
            Call ComboBoxXj.Items.Add("家庭电话")
            Call ComboBoxXj.Items.Add("选修专业")
            Call ComboBoxXj.Items.Add("学习目标")
            Call ComboBoxXj.Items.Add("原毕业学校")
            Call ComboBoxXj.Items.Add("入学成绩")
            Call ComboBoxXj.Items.Add("入学鉴定")
            Call ComboBoxXj.Items.Add("毕业成绩")
            Call ComboBoxXj.Items.Add("毕业鉴定")
            ComboBoxXj.Visible = True
            BtnAddName.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Lays out the controls only while the window is wider than 360 and taller than 270. Below
    ''' that size the last layout stays in place, so no control gets a negative or tiny size. Both
    ''' tests are evaluated because And does not short-circuit, which is harmless here. Each size is
    ''' the window size minus a fixed margin.
    ''' </summary>
    Private Sub FormInput_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.Width > 360 And Me.Height > 270 Then
            GroupBoxAddStu.Width = (Me.Width - 112)
            GroupBoxAddStu.Height = (Me.Height - 72)
            ' The text box always keeps the same 264-pixel margin in both directions. At 600 by
            ' 400 it becomes 336 by 136.
            TextBoxInput.Width = (Me.Width - 264)
            TextBoxInput.Height = (Me.Height - 264)
            ' The text box height is set on the line above because this line reads it. OK sits 16
            ' pixels below the text box's new bottom edge, and Cancel copies OK's Top, so the two
            ' stay on one row as the window grows.
            ButtonOK.Top = ((TextBoxInput.Top + TextBoxInput.Height) + 16)
            ButtonCancel.Top = ButtonOK.Top
        End If
    End Sub

    ''' <summary>
    ''' In names-only mode OK records acceptance and closes, leaving the text to Closing. In details
    ''' mode it asks for confirmation, then applies the text to the field chosen in the combo box
    ''' without closing. Each Case repeats one parse: split at line feeds, trim, cut at the first
    ''' space (or the first tab if there is no space), take the left part as the name and the
    ''' trimmed rest as the value. The value goes to the first student whose name matches exactly.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        If Me.Text = "添加多名学生" Then
            ' Set before Close so that Closing, which reads this flag, treats the text as
            ' accepted.
            Me.YorN = True
            ' Nothing here reads TextBoxInput. Closing takes the text.
            Me.Close()

        ElseIf Me.Text = "添加学生资料" Then
            Dim StrWarning As String
            StrWarning = "新添加的学生资料信息将覆盖原有的该项信息！要继续吗？"
            ' Answering No skips the whole update, and only a Yes reaches the Else branch. The
            ' warning appears before the field choice and the text are checked. A Yes can
            ' therefore still end in the no-field message, or in nothing at all when the text box
            ' is empty.
            If MessageBox.Show(StrWarning, "警告", MessageBoxButtons.YesNo) = DialogResult.No Then
            Else
                ' The text is read once. Each Case splits it again on its own.
                Dim InputString As String = TextBoxInput.Text
                ' SelectedIndex is -1 while nothing is picked. Values 0 to 22 follow the order of
                ' the Items.Add calls in Load.
                Dim iXj As Integer = ComboBoxXj.SelectedIndex
                Select Case iXj
                    Case -1
                        ' No field chosen: nothing is written and the form stays open, so the user
                        ' can pick one and press OK again.
                        Call MessageBox.Show("请选择要添加的项目！")
                    Case 0
                        ' Each Case checks only that the text is non-empty. An empty box writes
                        ' nothing and shows no count message.
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strXh As String
                            Dim i, icoun As Integer
                            Dim mFind As Boolean
                            Dim ClasStu As ClassStudent
                            ' A multi-line box separates lines with CR LF, so splitting at LF
                            ' leaves a CR on each line, and the Trim below removes it. For
                            ' example, "A 12" plus CR becomes "A 12". Lines that are blank, or
                            ' hold only a name, have no separator after trimming and are skipped.
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                ' A space always wins over a tab. For "A", tab, "B 7" the cut
                                ' falls at the space, so the name becomes "A", tab, "B" and
                                ' matches only a stored name with that inner tab. A tab is used
                                ' only when the line has no space at all.
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                ' The line was trimmed before the search, so a separator found
                                ' here is never the first or last character. The name and the
                                ' value are therefore both non-empty whenever this branch runs.
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    ' Substring(i) keeps everything after the first separator.
                                    ' Extra spaces between name and value disappear in the Trim,
                                    ' but spaces inside the value stay: "A   12 3" gives name "A"
                                    ' and value "12 3".
                                    strXh = strOneLine.Substring(i).Trim
                                    ' AndAlso stops at the first failing test, so CDbl never sees
                                    ' a non-numeric string. The number must be above zero and,
                                    ' once rounded, no larger than Integer.MaxValue. The lines "A
                                    ' 0" and "A -3" are skipped, and so is "A 2147483648", which
                                    ' exceeds the limit after rounding.
                                    If IsNumeric(strXh) AndAlso CDbl(strXh) > 0 AndAlso Math.Round(CDbl(strXh)) <= Integer.MaxValue Then
                                        ' mFind is reset for each line. The scan below sets it
                                        ' when any student already holds this number, compared as
                                        ' a Double. That includes the student named on the line,
                                        ' so re-entering a student's current number adds nothing
                                        ' and is not counted.
                                        mFind = False
                                        ' Every valid line costs up to two full passes over 各学生:
                                        ' one for the duplicate check and one for the name lookup.
                                        For Each ClasStu In ModuleMain.SelClass.各学生
                                            If ClasStu.在校情况.学号 = (CDbl(strXh)) Then
                                                mFind = True
                                                Exit For
                                            End If
                                        Next
                                        ' A number is written only if no student in the class uses
                                        ' it yet, and only to the first student whose name
                                        ' matches. Later students with the same name keep their
                                        ' old numbers.
                                        If Not (mFind) Then
                                            For Each ClasStu In ModuleMain.SelClass.各学生
                                                If ClasStu.基本情况.姓名 = strName Then
                                                    ' CInt rounds to an Integer. A value such as 12.5 is
                                                    ' compared as 12.5 in the duplicate check but stored
                                                    ' as 12. A value beyond the Integer range is skipped
                                                    ' by the check above.
                                                    ClasStu.在校情况.学号 = CInt(strXh)
                                                    ' icoun is declared inside this Case, so it starts
                                                    ' at 0 on each click. It counts only lines that
                                                    ' changed a student.
                                                    icoun = icoun + 1
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Next
                            ' The message shows even when nothing was written. A reported 0 means
                            ' every line was dropped by the format, range, duplicate or name
                            ' checks.
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条学号信息！")
                            ' Saved is set to True only when at least one student changed. A run
                            ' that writes nothing leaves the flag as it was.
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ' Focus moves to Cancel while the form stays open and the text box
                            ' keeps its contents, so another field can be picked and applied in
                            ' the same session.
                            ButtonCancel.Focus()
                        End If
                    ' Same parse as the number Case, but the value is kept as text with no format
                    ' check. The duplicate scan compares 代号 strings exactly, so "07" and "7" count
                    ' as different codes.
                    Case 1
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strDh As String
                            Dim i, icoun As Integer
                            Dim mFind As Boolean
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strDh = strOneLine.Substring(i).Trim
                                    ' As with numbers, a code already held by any student blocks
                                    ' the line, including a code held by the student named on it.
                                    ' Repeating an unchanged code therefore adds nothing.
                                    mFind = False
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.在校情况.代号 = strDh Then
                                            mFind = True
                                            Exit For
                                        End If
                                    Next
                                    If Not (mFind) Then
                                        For Each ClasStu In ModuleMain.SelClass.各学生
                                            If ClasStu.基本情况.姓名 = strName Then
                                                ClasStu.在校情况.代号 = strDh
                                                icoun = icoun + 1
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条代号信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Exam numbers follow the same exact-string uniqueness rule as codes. Only the
                    ' loop index is named n instead of i.
                    Case 2
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strKh As String
                            Dim n, icoun As Integer
                            Dim mFind As Boolean
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                n = -1
                                strOneLine = strInputTmp.Trim
                                n = strOneLine.IndexOf(" ")
                                If n = -1 Then n = strOneLine.IndexOf(vbTab)
                                If n > -1 Then
                                    strName = strOneLine.Substring(0, n).Trim
                                    strKh = strOneLine.Substring(n).Trim
                                    mFind = False
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.在校情况.考号 = strKh Then
                                            mFind = True
                                            Exit For
                                        End If
                                    Next
                                    If Not (mFind) Then
                                        For Each ClasStu In ModuleMain.SelClass.各学生
                                            If ClasStu.基本情况.姓名 = strName Then
                                                ClasStu.在校情况.考号 = strKh
                                                icoun = icoun + 1
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条考号信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Gender accepts only the single characters 男 and 女 after trimming. Any other
                    ' value writes nothing and is not counted. Gender has no uniqueness check, so
                    ' every matching line is applied.
                    Case 3
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strXb As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strXb = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ' The two accepted values map to
                                            ' ClassBaseInf.Genders.Male and
                                            ' ClassBaseInf.Genders.FeMale. Each one counts the
                                            ' line and ends the search.
                                            If strXb = "男" Then
                                                ClasStu.基本情况.性别 = ClassBaseInf.Genders.Male
                                                icoun = icoun + 1
                                                Exit For
                                            ElseIf strXb = "女" Then
                                                ClasStu.基本情况.性别 = ClassBaseInf.Genders.FeMale
                                                icoun = icoun + 1
                                                Exit For
                                            End If
                                            ' Reached when the name matches but the value is
                                            ' neither accepted character. The search still ends at
                                            ' the first matching student, so the line is dropped
                                            ' without trying any later student with the same name.
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条性别信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The date must pass IsDate. Both IsDate and CDate read it by the current
                    ' culture's date rules, so the same text can be accepted on one system and
                    ' refused on another.
                    Case 4
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strCsrq As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strCsrq = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        ' And evaluates both tests for every student. IsDate does
                                        ' not depend on the student, so an invalid date fails for
                                        ' all of them, and the whole list is scanned without a
                                        ' write.
                                        If ClasStu.基本情况.姓名 = strName And IsDate(strCsrq) Then
                                            ' .Date drops any time part, so "2001-5-6 10:30" is
                                            ' stored as midnight of that day.
                                            ClasStu.基本情况.出生日期 = CDate(strCsrq).Date
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条出生日期信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Free-text field: the value is stored as given and replaces the earlier value
                    ' of the first student with that name. There is no uniqueness check, so a
                    ' later line for the same name overwrites the one before it.
                    Case 5
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strJg As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strJg = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.籍贯 = strJg
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条籍贯信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Household-registration place, stored as given. Matching is by exact string,
                    ' so a name typed with an extra inner space or a different character form
                    ' finds no student and is skipped silently.
                    Case 6
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strHkszd As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strHkszd = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.户口所在地 = strHkszd
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条户口所在地信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The ID number is accepted only at exactly 15 or 18 characters. Length is the
                    ' only test, so any characters are stored as long as the count fits.
                    Case 7
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strSfzh As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strSfzh = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        ' The length test does not depend on the student, so a
                                        ' 17-character value fails for every student and the loop
                                        ' finishes without writing or counting the line.
                                        If ClasStu.基本情况.姓名 = strName And (strSfzh.Length = 15 Or strSfzh.Length = 18) Then
                                            ClasStu.基本情况.身份证号码 = strSfzh
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条身份证号码信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The address goes to 住址 of the basic record. Spaces inside the address
                    ' survive because only the ends of the value are trimmed.
                    Case 8
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strZhum As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strZhum = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.住址 = strZhum
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条学生住址信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The student phone goes to 电话 of the basic record with no format check, so
                    ' any text after the separator is accepted.
                    Case 9
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strLxdh As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strLxdh = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.电话 = strLxdh
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条学生联系电话信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The only test is that the value contains @ somewhere. "a@" passes, while
                    ' "ab.c" fails for every student, so that line writes nothing.
                    Case 10
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strEmail As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strEmail = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName And strEmail.IndexOf("@") > -1 Then
                                            ClasStu.基本情况.Email = strEmail
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条Email信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Free-text personality field, stored unchanged in 性格特征 of the basic record
                    ' for the first student with that name.
                    Case 11
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strXgtz As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strXgtz = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.性格特征 = strXgtz
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条性格特征信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Free-text hobbies field, stored unchanged in 爱好特长 of the basic record.
                    Case 12
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strAhtc As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strAhtc = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.基本情况.爱好特长 = strAhtc
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条爱好特长信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The guardian's name goes into the nested 监护人情况 record inside 家庭情况. The
                    ' student is still found by the name in 基本情况, so the first column must be the
                    ' student's name, not the guardian's.
                    Case 13
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strJhr As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strJhr = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.家庭情况.监护人情况.姓名 = strJhr
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条监护人姓名信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The guardian phone uses the same lookup and nested record as the guardian
                    ' name, with no format check.
                    Case 14
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strJhrDh As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strJhrDh = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.家庭情况.监护人情况.电话 = strJhrDh
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条监护人电话信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The home phone goes to 家庭情况 directly rather than to the guardian record,
                    ' again with no format check.
                    Case 15
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strJtdh As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strJtdh = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.家庭情况.家庭电话 = strJtdh
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条家庭电话信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Index 16 writes 现学专业 in the 在校情况 record as free text.
                    Case 16
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strXzzy As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strXzzy = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.在校情况.现学专业 = strXzzy
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条现学专业信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Index 17 writes 学习目标 in the 在校情况 record as free text.
                    Case 17
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strXxmb As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strXxmb = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.在校情况.学习目标 = strXxmb
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条在校表现信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' Index 18 writes the former school into the 入学资料 record.
                    Case 18
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strYbyxx As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strYbyxx = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.入学资料.原毕业学校 = strYbyxx
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条原毕业学校信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The entrance score is stored as text in 入学资料. Unlike the student number, it
                    ' has no numeric or range check.
                    Case 19
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strRxcj As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strRxcj = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.入学资料.入学成绩 = strRxcj
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条入学成绩信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The entrance appraisal is stored in 入学资料 as free text. Spaces inside it are
                    ' kept.
                    Case 20
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strRxjd As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strRxjd = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.入学资料.入学鉴定 = strRxjd
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条入学鉴定信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The graduation score goes into the 离校资料 record, stored as text with no
                    ' numeric check.
                    Case 21
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strByjd As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strByjd = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.离校资料.毕业成绩 = strByjd
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条毕业成绩信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                    ' The graduation appraisal goes into 离校资料 as free text. This is the last index
                    ' the combo box offers.
                    Case 22
                        If InputString.Length > 0 Then
                            Dim strInputTmp, strOneLine, strName, strByzp As String
                            Dim i, icoun As Integer
                            Dim ClasStu As ClassStudent
                            Dim strStrings As String() = InputString.Split(ControlChars.Lf)
                            For Each strInputTmp In strStrings
                                i = -1
                                strOneLine = strInputTmp.Trim
                                i = strOneLine.IndexOf(" ")
                                If i = -1 Then i = strOneLine.IndexOf(vbTab)
                                If i > -1 Then
                                    strName = strOneLine.Substring(0, i).Trim
                                    strByzp = strOneLine.Substring(i).Trim
                                    For Each ClasStu In ModuleMain.SelClass.各学生
                                        If ClasStu.基本情况.姓名 = strName Then
                                            ClasStu.离校资料.毕业鉴定 = strByzp
                                            icoun = icoun + 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            Call MessageBox.Show("成功加入" & CStr(icoun) & "条毕业鉴定信息！")
                            If icoun > 0 Then
                                ModuleMain.SelClass.Saved = True
                            End If
                            ButtonCancel.Focus()
                        End If
                End Select
            End If

        End If

    End Sub
    ''' <summary>
    ''' In names-only mode Cancel clears YorN before closing, so Closing hands back an empty string.
    ''' In details mode Cancel only closes. Changes made by earlier OK clicks stay on the students,
    ''' because OK writes to them directly.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        If Me.Text = "添加多名学生" Then
            Me.YorN = False
            Me.Close()

        ElseIf Me.Text = "添加学生资料" Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only the names-only mode produces a result. It is set on every close, including the window's
    ''' own close box. The Trim drops blank lines at the start and end, but blank lines between
    ''' names remain in FormInputText.
    ''' </summary>
    Private Sub FormInput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.Text = "添加多名学生" Then
            Dim TmpString As String = TextBoxInput.Text.Trim
            ' And evaluates both sides. With YorN False the result is the empty string, whatever
            ' was typed.
            If Me.YorN = True And TmpString.Length > 0 Then
                FormInputText = TmpString
            Else
                FormInputText = ""
            End If

        ElseIf Me.Text = "添加学生资料" Then

        End If
    End Sub

    ''' <summary>
    ''' TextBoxBase.Paste inserts the clipboard text at the caret, replacing any selection. Focus
    ''' then returns to the box so typing can continue there.
    ''' </summary>
    Private Sub ButtonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaste.Click
        Call TextBoxInput.Paste()
        TextBoxInput.Focus()
    End Sub

    ''' <summary>
    ''' Builds a template with one student name per line, each followed by two spaces, so the user
    ''' only types a value after each name. A line left without a value trims back to the bare name,
    ''' has no separator, and is skipped by OK.
    ''' </summary>
    Private Sub BtnAddName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddName.Click
        Dim icount As Integer
        icount = ModuleMain.SelClass.各学生.Count
        ' With no students, the box is left untouched and no warning is shown.
        If icount = 0 Then Exit Sub
        Dim strStuInf As String
        Dim ClasStu As ClassStudent
        Dim i As Integer
        ' Any existing text, even whitespace only, triggers the overwrite question. No keeps the
        ' text as it is.
        If TextBoxInput.Text.Length > 0 Then
            Dim StrWarning As String = "输入框中有文本，加入学生姓名后会覆盖这些文本，要继续吗？"
            If MessageBox.Show(StrWarning, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then
                Exit Sub
            End If
        End If
        ' i counts processed students. The first name starts the string, and each later one is
        ' preceded by CR LF, the line break the multi-line box displays. Two students A and B give
        ' "A  " CR LF "B  ".
        For Each ClasStu In ModuleMain.SelClass.各学生
            If i = 0 Then
                strStuInf = ClasStu.基本情况.姓名 & "  "
            Else
                strStuInf = strStuInf & ControlChars.Cr & ControlChars.Lf & ClasStu.基本情况.姓名 & "  "
            End If
            i = i + 1
        Next
        ' strStuInf holds at least one name here, because an empty class returned earlier. The
        ' assignment replaces the whole text.
        TextBoxInput.Text = strStuInf
    End Sub
End Class

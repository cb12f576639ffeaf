' Manages the exams and homework of the selected course on this form: adding, showing, editing,
' deleting and sorting exams, opening an exam paper editor, and adding and editing homework. New
' records are built from the add-side controls and appended to SelCourse's collections. Picking a
' list row loads that record into SelExam or SelExercise and fills the change-side controls, so
' change and delete depend on a selection made first. The ChgChangeExam and ChgChangeExercise
' flags stop that filling from enabling the modify buttons. Every successful edit sets
' SelCourse.Changed, and Option Strict Off lets numeric fields move through String variables.
Option Strict Off
Option Explicit On 

Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form

    '增加考试
    Private Sub ExamBtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExamBtnAdd.Click
        ' Everything below needs a selected course; without one only the message in the Else
        ' branch runs.
        If Not IsNothing(SelCourse) Then
            Dim SName As String, e1 As ClassExam
            SName = ExamTbMcA.Text.Trim
            If SName.Length = 0 Then
                MessageBox.Show("请输入考试名称！")
                ExamTbMcA.Focus()
                Exit Sub
            End If

            '检查有没有相同名称的考试
            For Each e1 In SelCourse.本课程的各次考试
                If e1.考试名称 = SName Then
                    MessageBox.Show("相同考试名称已存在！请输入另一个名称。")
                    ExamTbMcA.Focus()
                    Exit Sub
                End If
            Next
            '检查是不是班级之间进行横向考试时带系统的名字
            If SName = "所有课程的期中考试" Or SName = "所有课程的期末考试" Then
                MessageBox.Show("系统拒绝这样的考试名称！请重新输入。")
                ExamTbMcA.Focus()
                Exit Sub
            End If

            Dim ManFen As String, Pass As String, BanPj As String
            Dim SchPj As String, LocPj As String, CityPj As String

            ' Full score: blank means unset and is stored as 0. Otherwise it must be numeric and
            ' its CInt value above 0. For example, "0.4" rounds to 0 and is rejected, while "0.6"
            ' rounds to 1 and passes.
            ManFen = ExamTbZfA.Text.Trim '考试总分
            '仅仅检测是不是数字
            If ManFen.Length > 0 Then
                If Not IsNumeric(ManFen) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbZfA.Focus()
                    Exit Sub
                Else
                    If CInt(ManFen) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbZfA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' Under Option Strict Off this stores the string "0". Zero is later shown as a
                ' blank cell.
                ManFen = 0
            End If

            ' The pass mark follows the same rules as the full score, including the CInt rounding.
            ' Nothing compares it with the full score.
            Pass = ExamTbJgA.Text.Trim
            If Pass.Length > 0 Then
                If Not IsNumeric(Pass) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbJgA.Focus()
                    Exit Sub
                Else
                    If CInt(Pass) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbJgA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Pass = 0
            End If

            ' The class, school, district and city averages are checked with CSng, so fractions
            ' such as 85.5 are accepted. Only "numeric and above 0" is enforced, with no upper
            ' limit.
            BanPj = ExamTbBpA.Text.Trim
            If BanPj.Length > 0 Then
                If Not IsNumeric(BanPj) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbBpA.Focus()
                    Exit Sub
                Else
                    If CSng(BanPj) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbBpA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                BanPj = 0
            End If

            SchPj = ExamTbJpA.Text.Trim
            If SchPj.Length > 0 Then
                If Not IsNumeric(SchPj) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbJpA.Focus()
                    Exit Sub
                Else
                    If CSng(SchPj) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbJpA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                SchPj = 0
            End If

            LocPj = ExamTbQpA.Text.Trim
            If LocPj.Length > 0 Then
                If Not IsNumeric(LocPj) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbQpA.Focus()
                    Exit Sub
                Else
                    If CSng(LocPj) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbQpA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                LocPj = 0
            End If

            CityPj = ExamTbSpA.Text.Trim
            If CityPj.Length > 0 Then
                If Not IsNumeric(CityPj) Then
                    MessageBox.Show("请输入数字！")
                    ExamTbSpA.Focus()
                    Exit Sub
                Else
                    If CSng(CityPj) <= 0 Then
                        MessageBox.Show("请输入大于0的数字！")
                        ExamTbSpA.Focus()
                        Exit Sub
                    End If
                End If
            Else
                CityPj = 0
            End If

            Dim e2 As ClassExam

            ' The exam ID is not assigned here. The row built below reads 考试ID back from the new
            ' object.
            e2 = New ClassExam

            With e2
                .考试课程id = SelCourse.课程ID
                .考试名称 = SName
                .试卷总分 = ManFen
                .及格分数 = Pass
                .班平均分 = BanPj
                .校平均分 = SchPj
                .区平均分 = LocPj
                .市平均分 = CityPj
                ' The exam type takes the combo box text, so free text is allowed. The score kind
                ' takes SelectedIndex, so -1 when nothing is picked. GetFskind shows 0 as
                ' score-based and any other value as grade-based.
                .考试类型 = ExamCbNxA.Text
                .分数类型 = ExamCbFsA.SelectedIndex
                .考试说明 = ExamTbSmA.Text.Trim
            End With

            ' Adding to the collection and setting Changed makes the exam part of the course data.
            ' The list row below is for display only.
            SelCourse.本课程的各次考试.Add(e2)
            SelCourse.Changed = True
            MessageBox.Show("成功添加一次考试！")
            '加入考试列表ＩＤ、考试名、试卷分数，及格分数，考试性质，分数类型，班、横比平均、考试说明
            Dim F2 As ClassExam, lvi As ListViewItem, ar(10) As String
            Dim s1 As String, s2 As String, s3 As String, s4 As String, s5 As String, s6 As String
            F2 = e2
            s5 = F2.试卷总分
            ' Zero stands for "not entered" and is shown blank. For example, a full score left
            ' empty is stored as 0, so column 2 is empty.
            If s5 = 0 Then s5 = ""
            s2 = F2.及格分数
            If s2 = 0 Then s2 = ""
            s1 = F2.班平均分
            If s1 = 0 Then s1 = ""
            s3 = F2.校平均分
            If s3 = 0 Then s3 = ""
            s4 = F2.区平均分
            If s4 = 0 Then s4 = ""
            s6 = F2.市平均分
            If s6 = 0 Then s6 = ""
            ar(0) = F2.考试ID.ToString
            ar(1) = F2.考试名称
            ar(2) = s5
            ar(3) = s2
            ar(4) = F2.考试类型
            ar(5) = GetFskind(F2.分数类型)
            ar(6) = s1
            ar(7) = s3
            ar(8) = s4
            ar(9) = s6
            ar(10) = F2.考试说明
            lvi = New ListViewItem(ar)
            ListViewExam.Items.Add(lvi)

            ' Only the text boxes are cleared. The type and score-kind combo boxes keep their
            ' choice for the next exam.
            ExamTbMcA.Text = ""
            ExamTbZfA.Text = ""
            ExamTbJgA.Text = ""
            ExamTbBpA.Text = ""
            ExamTbJpA.Text = ""
            ExamTbQpA.Text = ""
            ExamTbSpA.Text = ""

            ExamTbSmA.Text = ""
        Else
            MessageBox.Show("没有选定课程，无法添加考试！")
        End If
    End Sub

    '刷新考试列表
    Private Sub RefListviewExam()
        ' Rebuilds every row from SelCourse's exam collection, so SelCourse must be set.
        ' BeginUpdate and EndUpdate hold back repainting while the rows are added.
        ListViewExam.Items.Clear()
        Dim e1 As ClassExam, Es As ClassExamCollection
        Es = SelCourse.本课程的各次考试
        ListViewExam.BeginUpdate()

        Dim lvi As ListViewItem
        Dim br As String, PP As String, cp As String, cl As String, cs As String
        Dim b As String
        ' Each exam's six numeric fields get the same zero-to-blank treatment as the add handler,
        ' so both paths give identical rows.
        For Each e1 In Es
            b = e1.试卷总分
            If b = 0 Then b = ""
            PP = e1.及格分数
            If PP = 0 Then PP = ""
            br = e1.班平均分
            If br = 0 Then br = ""
            cp = e1.校平均分
            If cp = 0 Then cp = ""
            cl = e1.区平均分
            If cl = 0 Then cl = ""
            cs = e1.市平均分
            If cs = 0 Then cs = ""

            Dim ar(10) As String
            ar(0) = e1.考试ID.ToString
            ar(1) = e1.考试名称
            ar(2) = b
            ar(3) = PP
            ar(4) = e1.考试类型
            ar(5) = GetFskind(e1.分数类型)
            ar(6) = br
            ar(7) = cp
            ar(8) = cl
            ar(9) = cs
            ar(10) = e1.考试说明
            lvi = New ListViewItem(ar)
            ListViewExam.Items.Add(lvi)
        Next
        ListViewExam.EndUpdate()
    End Sub

    ''' <summary>
    ''' Maps the stored score kind to its label. Only 0 is score-based, and every other value,
    ''' including -1, is grade-based.
    ''' </summary>
    Private Function GetFskind(ByVal Kind As Integer) As String
        If Kind = 0 Then
            Return "分数制"
        Else
            Return "等级制"
        End If
    End Function

    '查询考试信息
    Private Sub ListViewExam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewExam.SelectedIndexChanged
        Dim bpj As String, spj As String, zf As String, jkm As String, e1 As ClassExam, qpj As String
        Dim cpj As String
        ' When the selection empties, Count is 0 and nothing changes, so SelExam keeps the last
        ' exam chosen.
        If ListViewExam.SelectedItems.Count > 0 Then
            Dim s1 As String, EImf As ClassExam
            s1 = ListViewExam.SelectedItems.Item(0).SubItems.Item(0).Text
            ' The row and the exam are linked only by the ID text in column 0. The first exam
            ' whose 考试ID.ToString equals it is used.
            For Each EImf In SelCourse.本课程的各次考试
                If EImf.考试ID.ToString = s1 Then
                    zf = EImf.试卷总分
                    If zf = 0 Then zf = ""
                    jkm = EImf.及格分数
                    If jkm = 0 Then jkm = ""
                    bpj = EImf.班平均分
                    If bpj = 0 Then bpj = ""
                    spj = EImf.校平均分
                    If spj = 0 Then spj = ""
                    qpj = EImf.区平均分
                    If qpj = 0 Then qpj = ""
                    cpj = EImf.市平均分
                    If cpj = 0 Then cpj = ""

                    SelExam = EImf
                    ' Loads this exam's scores now. The delete handler later reads this list to
                    ' refuse removing an exam that still has scores.
                    SelExamScores = Thisclass.GetAExamScores(SelExam.考试ID)

                    ' Cleared while the controls are filled so the shared TextChanged handler does
                    ' not enable the modify button. It is set again further down, once filling is
                    ' done.
                    ChgChangeExam = False
                    e1 = SelExam
                    '一起加入考试类型、分数类型、说明
                    '显示内容

                    ExamTbIdC.Text = e1.考试ID.ToString
                    ExamTbMcC.Text = e1.考试名称
                    ExamTbZfC.Text = zf
                    ExamTbJgC.Text = jkm
                    ExamTbBpC.Text = bpj
                    ExamTbJpC.Text = spj
                    ExamTbQpC.Text = qpj
                    ExamTbSpC.Text = cpj
                    ' Clears any earlier selection before putting the stored type text into the
                    ' combo box.
                    ExamCbNxC.SelectedIndex = -1
                    ExamCbNxC.Text = e1.考试类型
                    ' The stored score kind is used directly as an index, so it has to be -1 or a
                    ' valid item index of ExamCbFsC.
                    ExamCbFsC.SelectedIndex = e1.分数类型

                    ExamTbSmC.Text = e1.考试说明

                    e1 = Nothing
                    TabControlExam.SelectedTab = TabPageChgExam

                    ' Set only after all controls are filled. The button is then disabled, so the
                    ' user's later edits are what enable it.
                    ChgChangeExam = True '不要改这一句
                    ExamBtnChg.Enabled = False
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shared by every change-side control. It enables the modify button only while ChgChangeExam
    ''' is True, which means during user edits after a selection.
    ''' </summary>
    Private Sub ExamTbMcC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExamTbMcC.TextChanged, ExamCbNxC.SelectedIndexChanged, ExamTbZfC.TextChanged, ExamTbJgC.TextChanged, ExamTbBpC.TextChanged, ExamTbJpC.TextChanged, ExamTbQpC.TextChanged, ExamTbSpC.TextChanged, ExamCbFsC.SelectedIndexChanged, ExamTbSmC.TextChanged
        '这是修改按钮假激活
        If ChgChangeExam Then
            ExamBtnChg.Enabled = True
        End If
    End Sub

    '修改考试
    Private Sub ExamBtnChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExamBtnChg.Click
        ' Does nothing without a selected exam. A blank name is rejected with a message.
        If IsNothing(SelExam) Then Exit Sub
        If ExamTbMcC.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入考试名称！")
            ExamTbMcC.Focus()
            Exit Sub
        End If

        Dim ManFen As String, Pass As String, BanPj As String
        Dim SchPj As String, LocPj As String, CityPj As String

        ' The validation repeats the add handler's rules, one field at a time, stopping at the
        ' first bad field and focusing it.
        ManFen = ExamTbZfC.Text.Trim '考试总分
        '仅仅检测是不是数字
        If ManFen.Length > 0 Then
            If Not IsNumeric(ManFen) Then
                MessageBox.Show("请输入数字！")
                ExamTbZfC.Focus()
                Exit Sub
            Else
                If CInt(ManFen) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbZfC.Focus()
                    Exit Sub
                End If
            End If
        Else
            ManFen = 0
        End If

        Pass = ExamTbJgC.Text.Trim
        If Pass.Length > 0 Then
            If Not IsNumeric(Pass) Then
                MessageBox.Show("请输入数字！")
                ExamTbJgC.Focus()
                Exit Sub
            Else
                If CInt(Pass) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbJgC.Focus()
                    Exit Sub
                End If
            End If
        Else
            Pass = 0
        End If

        BanPj = ExamTbBpC.Text.Trim
        If BanPj.Length > 0 Then
            If Not IsNumeric(BanPj) Then
                MessageBox.Show("请输入数字！")
                ExamTbBpC.Focus()
                Exit Sub
            Else
                If CSng(BanPj) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbBpC.Focus()
                    Exit Sub
                End If
            End If
        Else
            BanPj = 0
        End If

        SchPj = ExamTbJpC.Text.Trim
        If SchPj.Length > 0 Then
            If Not IsNumeric(SchPj) Then
                MessageBox.Show("请输入数字！")
                ExamTbJpC.Focus()
                Exit Sub
            Else
                If CSng(SchPj) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbJpC.Focus()
                    Exit Sub
                End If
            End If
        Else
            SchPj = 0
        End If

        LocPj = ExamTbQpC.Text.Trim
        If LocPj.Length > 0 Then
            If Not IsNumeric(LocPj) Then
                MessageBox.Show("请输入数字！")
                ExamTbQpC.Focus()
                Exit Sub
            Else
                If CSng(LocPj) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbQpC.Focus()
                    Exit Sub
                End If
            End If
        Else
            LocPj = 0
        End If

        CityPj = ExamTbSpC.Text.Trim
        If CityPj.Length > 0 Then
            If Not IsNumeric(CityPj) Then
                MessageBox.Show("请输入数字！")
                ExamTbSpC.Focus()
                Exit Sub
            Else
                If CSng(CityPj) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    ExamTbSpC.Focus()
                    Exit Sub
                End If
            End If
        Else
            CityPj = 0
        End If

        ' Writes into SelExam, the object picked from the course collection in the selection
        ' handler. The exam ID is left unchanged.
        With SelExam
            .考试名称 = ExamTbMcC.Text.Trim
            .试卷总分 = ManFen
            .及格分数 = Pass
            .班平均分 = BanPj
            .校平均分 = SchPj
            .区平均分 = LocPj
            .市平均分 = CityPj
            .考试类型 = ExamCbNxC.Text
            .分数类型 = ExamCbFsC.SelectedIndex
            .考试说明 = ExamTbSmC.Text.Trim
        End With
        SelCourse.Changed = True
        MessageBox.Show("成功修改该考试！请注意保存！")
        ExamBtnChg.Enabled = False

        '如果排序按钮那里按了，列表需要重新刷新
        RefListviewExam()
    End Sub

    '删除考试
    Private Sub ExamBtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExamBtnDel.Click
        ' Deleting needs a selection and an empty score list. SelExamScores was filled when the
        ' exam was selected.
        If IsNothing(SelExam) Then
            MessageBox.Show("没有选定考试，无法进行删除！")
            Exit Sub
        End If
        ' For example, if the exam has 3 scores, the message reports 3 and nothing is removed.
        If SelExamScores.Count > 0 Then
            MessageBox.Show("该次考试中有" & SelExamScores.Count.ToString & "个成绩！删除这些成绩后才能删除该次考试。")
            Exit Sub
        End If

        Dim Msg As String
        Msg = "确实要删除该考试吗？（该考试已无学生的成绩）"

        If MessageBox.Show(Msg, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Removes the exam from the course, marks the course changed, then clears the
            ' change-side controls and the selection state.
            SelCourse.本课程的各次考试.Remove(SelExam)
            SelCourse.Changed = True
            MessageBox.Show("成功删除一考试！请注意保存！")

            ExamTbIdC.Text = ""
            ExamTbMcC.Text = ""
            ExamTbZfC.Text = ""
            ExamTbJgC.Text = ""
            ExamTbBpC.Text = ""
            ExamTbJpC.Text = ""
            ExamTbQpC.Text = ""
            ExamTbSpC.Text = ""

            ExamCbNxC.SelectedIndex = -1

            ExamTbSmC.Text = ""

            ' With SelExam set to Nothing, the modify and paper handlers exit or refuse until
            ' another exam is selected.
            SelExam = Nothing
            SelExamScores.Clear()
            ExamBtnChg.Enabled = False
            '如果排序按钮那里按了，列表需要重新刷新
            RefListviewExam()
        End If
    End Sub

    '考试排序
    Private Sub ListViewExam_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewExam.ColumnClick
        ' Columns 1 and 7 use ClassListAwardSorter, and the remaining columns go to
        ' ClassListNumberSorter. Each click installs a new sorter for the clicked column and sorts
        ' at once.
        If e.Column = 1 Or e.Column = 7 Then
            ListViewExam.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewExam.Sort()
        ElseIf e.Column > 1 Or e.Column < 7 Then
            ListViewExam.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            ListViewExam.Sort()
        End If
    End Sub

    '试卷
    Private Sub ButtonPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaper.Click
        ' At most one paper window is opened per exam. An open FormRtextEdit whose Name is "考试试卷|"
        ' plus the exam ID gets focus instead of a second window.
        If Not IsNothing(SelExam) Then
            Dim newframe As FormRtextEdit, AimFrm As FormRtextEdit
            For Each AimFrm In RtFrmArrst
                If AimFrm.Name = "考试试卷|" & SelExam.考试ID.ToString Then
                    AimFrm.Focus()
                    Exit Sub
                End If
            Next

            newframe = New FormRtextEdit

            With newframe
                ' The course goes in Tag. The Name carries the same key that the lookup loop above
                ' matches against.
                .Tag = SelCourse
                .Name = "考试试卷|" & SelExam.考试ID.ToString
                .Text = SelCourse.课程名称 & SelExam.考试名称 & "的考试试卷  [" & Thisclass.班名称 & "]"
                Try
                    ' A failure while showing the window is reported in a message box.
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            ' The window is recorded in RtFrmArrst so the loop above can find it on the next
            ' click.
            RtFrmArrst.Add(newframe)
        Else
            MessageBox.Show("没有选定考试，无法查看其考试试卷！")
        End If
    End Sub

    '刷新作业列表
    Private Sub RefListviewExercise()
        ' Rebuilds the homework list from SelCourse's collection with four columns: ID, name, type
        ' and requirement. The add handler uses the same order.
        ListViewExercise.Items.Clear()
        Dim e1 As ClassExercise, ExeC As ClassExerciseCollection
        ExeC = SelCourse.本课程的各次作业
        ListViewExercise.BeginUpdate()

        Dim lvi As ListViewItem
        For Each e1 In ExeC
            Dim ars(3) As String
            ars(0) = e1.作业ID.ToString
            ars(1) = e1.作业名称
            ars(2) = e1.作业类型
            ars(3) = e1.作业要求
            lvi = New ListViewItem(ars)

            ListViewExercise.Items.Add(lvi)
        Next
        ListViewExercise.EndUpdate()
    End Sub

    '''''''作业管理''''''''''
    Private Sub ExerciseBtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExerciseBtnAdd.Click
        ' Works like the exam add: a course is required and the name must be non-empty and unique
        ' within the course. Type and requirement are free text with no checks.
        If Not IsNothing(SelCourse) Then
            Dim SName As String, e1 As ClassExercise
            SName = ExerciseTbMcA.Text.Trim
            If SName.Length = 0 Then
                MessageBox.Show("请输入作业名称！")
                ExerciseTbMcA.Focus()
                Exit Sub
            End If

            '检查有没有相同名称的作业
            For Each e1 In SelCourse.本课程的各次作业
                If e1.作业名称 = SName Then
                    MessageBox.Show("已有相同作业名称存在！请输入另一个作业名称。")
                    ExerciseTbMcA.Focus()
                    Exit Sub
                End If
            Next
            Dim e2 As ClassExercise
            e2 = New ClassExercise
            With e2
                .作业课程id = SelCourse.课程ID
                .作业名称 = SName
                .作业类型 = ExerciseCbNxA.Text.Trim
                .作业要求 = ExerciseTbYqA.Text.Trim
            End With

            ' Adds the homework to the course data and marks the course changed. The row appended
            ' below only updates the display.
            SelCourse.本课程的各次作业.Add(e2)
            SelCourse.Changed = True
            MessageBox.Show("成功添加一次作业！")
            '加入作业列表ＩＤ、作业名、类型，要求
            Dim F2 As ClassExercise, lvi As ListViewItem, ar(3) As String
            F2 = e2
            ar(0) = F2.作业ID.ToString
            ar(1) = F2.作业名称
            ar(2) = F2.作业类型
            ar(3) = F2.作业要求
            lvi = New ListViewItem(ar)
            ListViewExercise.Items.Add(lvi)

            ' Clears the name and requirement boxes. The type combo box keeps its value.
            ExerciseTbMcA.Text = ""
            ExerciseTbYqA.Text = ""
        Else
            MessageBox.Show("没有选定课程，无法添加作业！")
        End If
    End Sub

    '查询作业信息
    Private Sub ListViewExercise_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewExercise.SelectedIndexChanged
        ' Finds the homework by matching column 0's text with 作业ID.ToString. It loads the related
        ' records, fills the change-side controls and switches to the change tab.
        If ListViewExercise.SelectedItems.Count > 0 Then
            Dim s1 As String, EImf As ClassExercise
            s1 = ListViewExercise.SelectedItems.Item(0).SubItems.Item(0).Text
            For Each EImf In SelCourse.本课程的各次作业
                If EImf.作业ID.ToString = s1 Then
                    SelExercise = EImf
                    SelStuExeres = Thisclass.GetAExercisePj(SelExercise.作业ID)

                    ' Same guard as for exams: while it is False, filling the controls cannot
                    ' enable the modify button.
                    ChgChangeExercise = False
                    Dim e1 As ClassExercise = SelExercise
                    '显示内容

                    ExerciseTbIdC.Text = e1.作业ID.ToString
                    ExerciseTbMcC.Text = e1.作业名称
                    ExerciseCbNxC.Text = e1.作业类型
                    ExerciseTbYqC.Text = e1.作业要求

                    e1 = Nothing
                    TabControlExercise.SelectedTab = TabPageChgExercise

                    ChgChangeExercise = True
                    ExerciseBtnChg.Enabled = False
                    Exit For
                End If
            Next
        End If
    End Sub

    '修改作业信息
    Private Sub ExerciseTbMcC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExerciseTbMcC.TextChanged, ExerciseCbNxC.TextChanged, ExerciseTbYqC.TextChanged
        ' This handler listens to the type combo box's TextChanged, so typing a new type also
        ' enables the modify button.
        If ChgChangeExercise Then
            ExerciseBtnChg.Enabled = True
        End If
    End Sub

    '修改作业
    Private Sub ExerciseBtnChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExerciseBtnChg.Click
        ' Needs a selected homework and a non-blank name. It updates SelExercise in place, marks
        ' the course changed and rebuilds the list, with no confirmation message.
        If IsNothing(SelExercise) Then Exit Sub
        If ExerciseTbMcC.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入作业名称！")
            ExerciseTbMcC.Focus()
            Exit Sub
        End If
        With SelExercise
            .作业名称 = ExerciseTbMcC.Text.Trim
            .作业类型 = ExerciseCbNxC.Text.Trim
            .作业要求 = ExerciseTbYqC.Text.Trim
        End With
        SelCourse.Changed = True
        ExerciseBtnChg.Enabled = False
        RefListviewExercise()
    End Sub
End Class

' Manages one class's courses in a form. On load it fills the term, subject, yes/no, exam-kind,
' score-type and grade choice lists from the class settings and builds the list-view columns.
' Picking a term lists that term's courses. Clicking a row copies that course into the change-tab
' fields and keeps it in SelCourse, which the change, delete and exam buttons then act on. Adding,
' changing, deleting and copying from another class all edit Thisclass.本班课程情况 directly, set
' Thisclass.Saved, and refresh the list by resetting the term index. The ChgChange flag stops
' fields loaded by code from enabling the change button.
Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the form closes, if any course of the class reports Changed, this sets the same Saved
    ''' flag that add, change and delete set, so edits made on the exam and homework pages mark the
    ''' class the same way.
    ''' </summary>
    Private Sub FormCourse_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim tmpclass As ClassCourse
        For Each tmpclass In Thisclass.本班课程情况
            If tmpclass.Changed Then
                Thisclass.Saved = True
                Exit For
            End If
        Next
    End Sub

    Private Sub FormCourse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every handler below reads and edits Thisclass, so it must be set before the term box is
        ' filled and its selection raises the list refresh.
        Thisclass = SelClass
        ComboBoxTerm.Items.AddRange(TermsStr)
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        CbXqC.Items.AddRange(TermsStr)
        ' Selects the stored term only when it is in range; for example, with 8 terms a stored
        ' value of 8 is skipped and 7 is selected. Setting the index raises
        ' ComboBoxTerm_SelectedIndexChanged, which fills the course list for that term.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then
            ComboBoxTerm.SelectedIndex = TempSave.本学期
        End If
        ' Subjects come from the class setting as a "|"-separated list, for example "语文|数学" gives
        ' two items. With an empty setting, the names of EnumSubject values 0 to 19 are used. Both
        ' the add and change subject boxes get the same list.
        If Thisclass.班设置.学科.Length > 0 Then
            Dim separator() As Char = {"|"c}
            Dim tmparrXK As String() = Thisclass.班设置.学科.Split(separator)
            CbXkA.Items.AddRange(tmparrXK)
            CbXkC.Items.AddRange(tmparrXK)
        Else
            Dim i As Integer
            Dim tmpxk As EnumSubject
            For i = 0 To 19
                tmpxk = i
                CbXkA.Items.Add(tmpxk.ToString)
                CbXkC.Items.Add(tmpxk.ToString)
            Next
        End If
        ' Index 0 is "是" and index 1 is "否". Add and change store SelectedIndex <> 0, so "是" saves
        ' False and "否" saves True. The list display uses Not to turn the stored value back into
        ' the same word.
        Dim tmpArray() As String = {"是", "否"}
        CbBxA.Items.AddRange(tmpArray)
        CbBxA.SelectedIndex = 0
        CbBxC.Items.AddRange(tmpArray)
        CbZkA.Items.AddRange(tmpArray)
        CbZkA.SelectedIndex = 0
        CbZkC.Items.AddRange(tmpArray)
        ' The placeholder text is only shown; ButtonAdd_Click gives each new course a fresh Guid.
        TbIdA.Text = "(自动赋值)"
        DealwithListView()
        ' Opens on the change tab with its button disabled, so nothing can be changed until a row
        ' is picked and a field is edited.
        TabControlCou.SelectedTab = TabPageChg
        ButtonChg.Enabled = False

        '设置考试相关部分
        ExamTbIdA.Text = "(自动赋值)"
        ExerciseTbIdA.Text = "(自动赋值)"
        ' Exam kinds work like subjects: a "|"-separated class setting, or else the names of
        ' EnumExamKind values 0 to 14.
        If Thisclass.班设置.考试类型.Length > 0 Then
            Dim separator() As Char = {"|"c}
            Dim tmparrKS As String() = Thisclass.班设置.考试类型.Split(separator)
            ExamCbNxA.Items.AddRange(tmparrKS)
            ExamCbNxC.Items.AddRange(tmparrKS)
        Else
            Dim i As Integer
            Dim tmpdj As EnumExamKind
            For i = 0 To 14
                tmpdj = i
                ExamCbNxA.Items.Add(tmpdj.ToString)
                ExamCbNxC.Items.Add(tmpdj.ToString)
            Next
        End If
        '分数类型
        ExamCbFsA.Items.Add("分数制")
        ExamCbFsA.Items.Add("等级制")
        ExamCbFsC.Items.Add("分数制")
        ExamCbFsC.Items.Add("等级制")
        ExamCbFsA.SelectedIndex = 0 '默认是分数制
        ExamCbFsC.SelectedIndex = 0
        AddScoreCbDj() '添加分数等级
        Dim tmpArrayZy As String() = {"课后作业", "课堂作业", "家庭作业", "暑假作业", "寒假作业"}
        ExerciseCbNxA.Items.AddRange(tmpArrayZy)
        ExerciseCbNxC.Items.AddRange(tmpArrayZy)
        ExamBtnChg.Enabled = False
        ScoreBtnChg.Enabled = False
        ' Both score boxes get the same three comma-separated lists of descending numbers, and
        ' each starts on the first list.
        ScoreCbFdd.Items.Add("90,80,70,60,30")
        ScoreCbFdd.Items.Add("110,100,90,80,70,60,30")
        ScoreCbFdd.Items.Add("135,120,105,90,45")
        ScoreCbFdd.SelectedIndex = 0
        ScoreCbDjfd.Items.Add("90,80,70,60,30")
        ScoreCbDjfd.Items.Add("110,100,90,80,70,60,30")
        ScoreCbDjfd.Items.Add("135,120,105,90,45")
        ScoreCbDjfd.SelectedIndex = 0

        '其他课程 
        Dim i2 As Integer
        ' Items 2 to 20 are added as integers, then "25" and "30" as strings. Index 3 selects the
        ' value 5.
        For i2 = 2 To 20
            ComboBoxFb.Items.Add(i2)
        Next
        ComboBoxFb.Items.Add("25")
        ComboBoxFb.Items.Add("30")
        ComboBoxFb.SelectedIndex = 3
        Dim tmpclass As ClassClass
        For Each tmpclass In Classes
            ' Reference comparison keeps the current class out of the list of classes to copy
            ' from.
            If tmpclass Is Thisclass Then Continue For
            CbbOthCla.Items.Add(tmpclass.班名称)
        Next

        ' The course panel and the three group boxes sit in roughly the same area. Only the course
        ' panel starts visible, and ButtonExam_Click and ButtonBack_Click swap them by visibility
        ' alone.
        Me.Size = New Size(740, 536)
        PanelCourse.Location = New System.Drawing.Point(8, 16)
        PanelCourse.Size = New System.Drawing.Size(712, 472)
        PanelCourse.Visible = True
        GroupBoxExam.Location = New System.Drawing.Point(8, 16)
        GroupBoxExam.Size = New System.Drawing.Size(720, 472)
        GroupBoxExam.Visible = False
        GroupBoxScore.Location = New System.Drawing.Point(24, 16)
        GroupBoxScore.Size = New System.Drawing.Size(640, 472)
        GroupBoxScore.Visible = False
        GroupBoxZy.Location = New System.Drawing.Point(24, 16)
        GroupBoxZy.Size = New System.Drawing.Size(640, 472)
        GroupBoxZy.Visible = False
        '帮助
        FormMain.LstHelp.Items.Clear()
        FormMain.LstHelp.Items.AddRange(HelpHsh("formcourse"))
        FormMain.LstHelp.Tag = "formcourse"
        FormMain.LstHelp.SelectedIndex = 0
    End Sub

    Private Sub AddScoreCbDj()
        Dim strArray() As String = {"A", "B", "C", "D", "E", "F", _
        "优秀", "良好", "中等", "及格", "不及格", _
        "甲", "乙", "丙", "丁"}
        ' The same grade labels feed both the score grade box and the homework evaluation box.
        ScoreCbDj.Items.AddRange(strArray)
        ZyCbPj.Items.AddRange(strArray)
    End Sub

    '设置各个ListView
    Private Sub DealwithListView()
        Dim lvc As ListView
        ' The column order here must match the order of the string arrays built in
        ' ComboBoxTerm_SelectedIndexChanged and ButtonAdd_Click. Column 0 holds the course Guid
        ' text, which ListViewCou_SelectedIndexChanged reads back to find the course.
        With ListViewCou
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "学科"
            .Columns(1).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "课程名称"
            .Columns(2).Width = 100
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "必修"
            .Columns(3).Width = 36
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "主科"
            .Columns(4).Width = 36
            .Columns.Add(New ColumnHeader)
            .Columns(5).Text = "任课教师"
            .Columns(5).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(6).Text = "课代表"
            .Columns(6).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(7).Text = "简称"
            .Columns(7).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(8).Text = "课程说明"
            .Columns(8).Width = 100
        End With

        '各个考试
        lvc = ListViewExam
        With lvc
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "考试名称"
            .Columns(1).Width = 100
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "试卷总分"
            .Columns(2).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "及格分数"
            .Columns(3).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "考试类型"
            .Columns(4).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(5).Text = "分数类型"
            .Columns(5).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(6).Text = "班平均分"
            .Columns(6).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(7).Text = "校平均分"
            .Columns(7).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(8).Text = "区平均分"
            .Columns(8).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(9).Text = "市平均分"
            .Columns(9).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(10).Text = "考试说明"
            .Columns(10).Width = 100
        End With

        '各次作业
        lvc = ListViewExercise
        With lvc
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "作业名称"
            .Columns(1).Width = 100
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "作业类型"
            .Columns(2).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "作业要求"
            .Columns(3).Width = 200
        End With

        '各次作业评价
        lvc = ListViewZy
        With lvc
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "学号"
            .Columns(1).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "学生姓名"
            .Columns(2).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "作业评价"
            .Columns(3).Width = 200
        End With

        '各次成绩
        lvc = ListViewScore
        With lvc
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "学号"
            .Columns(1).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "学生姓名"
            .Columns(2).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "成绩"
            .Columns(3).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "等级"
            .Columns(4).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(5).Text = "标准分数"
            .Columns(5).Width = 60
        End With
        ' Only drops the local reference; the list views keep their columns.
        lvc = Nothing
    End Sub

    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        ' Rebuilds the list from scratch, keeping courses whose 教学学期id equals the selected term
        ' index, so term ids are positions in TermsStr. Other handlers set the index to -1 and
        ' back because assigning the same index again raises no event.
        ListViewCou.Items.Clear()
        Dim tmpclass As ClassCourse
        Dim tmpcourses As ClassCourseCollection = Thisclass.本班课程情况
        Dim item As ListViewItem
        Dim selterm As Integer = Me.ComboBoxTerm.SelectedIndex
        ' BeginUpdate and EndUpdate hold off repainting while rows are added one by one.
        ListViewCou.BeginUpdate()
        For Each tmpclass In tmpcourses
            If tmpclass.教学学期id = selterm Then
                Dim bx As String, zk As String
                If Not tmpclass.必修或选修 Then bx = "是" Else bx = "否"
                If Not tmpclass.主要或辅助 Then zk = "是" Else zk = "否"
                Dim tmparr(8) As String
                tmparr(0) = tmpclass.课程ID.ToString
                tmparr(1) = tmpclass.学科.ToString
                tmparr(2) = tmpclass.课程名称
                tmparr(3) = bx
                tmparr(4) = zk
                tmparr(5) = tmpclass.任课教师
                tmparr(6) = tmpclass.课代表
                tmparr(7) = tmpclass.课程简称
                tmparr(8) = tmpclass.课程说明
                item = New ListViewItem(tmparr)
                ListViewCou.Items.Add(item)
            End If
        Next
        ListViewCou.EndUpdate()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If CbXkA.SelectedIndex < 0 Then
            MessageBox.Show("请选择学科！")
            CbXkA.Focus()
            Exit Sub
        End If
        Dim tmpstr As String = TbMcA.Text.Trim
        If tmpstr.Length = 0 Then
            MessageBox.Show("请输入课程名称！")
            TbMcA.Focus()
            Exit Sub
        End If
        Dim tmpcourse As ClassCourse
        For Each tmpcourse In Thisclass.本班课程情况
            ' Course names must be unique within a term only; the same name in another term is
            ' accepted.
            If tmpcourse.教学学期id = ComboBoxTerm.SelectedIndex AndAlso _
                tmpcourse.课程名称 = tmpstr _
            Then
                MessageBox.Show("该学期中已有相同名称的课程！请重新输入。")
                TbMcA.Focus()
                Exit Sub
            End If
        Next
        ' The new course takes the current class id, the selected term index and a new Guid; the
        ' subject is stored as the combo box text.
        tmpcourse = New ClassCourse
        With tmpcourse
            .上课班别id = Thisclass.班别ID
            .教学学期id = ComboBoxTerm.SelectedIndex
            .课程ID = Guid.NewGuid
            .学科 = CbXkA.Text
            .课程名称 = tmpstr
            .必修或选修 = (CbBxA.SelectedIndex <> 0)
            .主要或辅助 = (CbZkA.SelectedIndex <> 0)
            .任课教师 = TbJsA.Text.Trim
            .课代表 = TbKdA.Text.Trim
            .课程简称 = TbJcA.Text.Trim
            .课程说明 = TbSmA.Text.Trim
        End With
        Dim bx As String, zk As String
        If Not tmpcourse.必修或选修 Then bx = "是" Else bx = "否"
        If Not tmpcourse.主要或辅助 Then zk = "是" Else zk = "否"
        Thisclass.本班课程情况.Add(tmpcourse)
        Thisclass.Saved = True
        Dim tmparr(8) As String
        tmparr(0) = tmpcourse.课程ID.ToString
        tmparr(1) = tmpcourse.学科.ToString
        tmparr(2) = tmpcourse.课程名称
        tmparr(3) = bx
        tmparr(4) = zk
        tmparr(5) = tmpcourse.任课教师
        tmparr(6) = tmpcourse.课代表
        tmparr(7) = tmpcourse.课程简称
        tmparr(8) = tmpcourse.课程说明
        ' The row is appended directly instead of rebuilding the list. Afterwards the text fields
        ' and subject are cleared, but the yes/no choices keep their values for the next entry.
        Dim item As ListViewItem = New ListViewItem(tmparr)
        ListViewCou.Items.Add(item)
        MessageBox.Show("成功添加该班的一课程！")
        CbXkA.SelectedIndex = -1
        TbMcA.Text = ""
        TbJsA.Text = ""
        TbKdA.Text = ""
        TbJcA.Text = ""
        TbSmA.Text = ""
    End Sub

    Private Sub ListViewCou_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCou.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a row is deselected, leaving SelectedItems empty;
        ' that case is ignored.
        If ListViewCou.SelectedItems.Count > 0 Then
            Dim tmpid As String
            tmpid = ListViewCou.SelectedItems(0).SubItems(0).Text
            Dim tmpclass As ClassCourse
            For Each tmpclass In Thisclass.本班课程情况
                ' The course is matched by comparing its Guid text with column 0 of the clicked
                ' row.
                If tmpclass.课程ID.ToString = tmpid Then
                    SelCourse = tmpclass
                    ' ChgChange is False while the fields are loaded, so the shared change handler
                    ' does not enable ButtonChg. It is turned back on afterwards, and the button
                    ' is disabled again until the user edits something.
                    ChgChange = False
                    With SelCourse
                        CbXqC.SelectedIndex = .教学学期id
                        TbIdC.Text = .课程ID.ToString
                        ' Clears the old subject selection before assigning the stored subject as
                        ' text. ButtonChg_Click rejects the change unless CbXkC ends up with a
                        ' selected index, so the stored subject has to match a listed item.
                        CbXkC.SelectedIndex = -1
                        CbXkC.Text = .学科
                        TbMcC.Text = .课程名称
                        ' A VB True is -1, so -1 * True gives index 1 ("否") and False gives index
                        ' 0 ("是"), the reverse of how the value was stored.
                        CbBxC.SelectedIndex = -1 * (.必修或选修)
                        CbZkC.SelectedIndex = -1 * (.主要或辅助)
                        TbJsC.Text = .任课教师
                        TbKdC.Text = .课代表
                        TbJcC.Text = .课程简称
                        TbSmC.Text = .课程说明
                    End With
                    TabControlCou.SelectedTab = TabPageChg
                    ChgChange = True
                    ButtonChg.Enabled = False
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub TabControlCou_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlCou.SelectedIndexChanged
        If TabControlCou.SelectedTab Is TabPageOther Then
            AddLstHelp()
            ' AddLstHelp is called first so the help list has entries to select; index 1 is chosen
            ' for the copy-from-other-class tab.
            FormMain.LstHelp.SelectedIndex = 1
        End If
    End Sub

    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXkC.SelectedIndexChanged, CbBxC.SelectedIndexChanged, CbZkC.SelectedIndexChanged, CbXqC.SelectedIndexChanged, TbMcC.TextChanged, TbJsC.TextChanged, TbSmC.TextChanged, TbKdC.TextChanged, TbJcC.TextChanged
        ' One handler serves every field on the change tab. It only enables ButtonChg, and only
        ' after a course has finished loading.
        If ChgChange Then ButtonChg.Enabled = True
    End Sub

    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        If IsNothing(SelCourse) Then Exit Sub
        If CbXkC.SelectedIndex < 0 Then
            MessageBox.Show("请选择学科！")
            CbXkC.Focus()
            Exit Sub
        End If
        Dim tmpstr As String = TbMcC.Text.Trim
        If tmpstr.Length = 0 Then
            MessageBox.Show("请输入课程名称！")
            TbMcC.Focus()
            Exit Sub
        End If
        ' The fields are written into SelCourse, the same object held in the class collection, so
        ' no add or replace is needed. Unlike adding, no duplicate-name check is made here.
        With SelCourse
            .教学学期id = CbXqC.SelectedIndex
            .学科 = CbXkC.Text
            .课程名称 = TbMcC.Text.Trim
            .必修或选修 = (CbBxC.SelectedIndex <> 0)
            .主要或辅助 = (CbZkC.SelectedIndex <> 0)
            .任课教师 = TbJsC.Text.Trim
            .课代表 = TbKdC.Text.Trim
            .课程简称 = TbJcC.Text.Trim
            .课程说明 = TbSmC.Text.Trim
        End With
        Thisclass.Saved = True
        ButtonChg.Enabled = False
        MessageBox.Show("成功修改该班的该课程！请注意保存！")
        ' Refreshes the list by resetting the term index. A course moved to another term drops out
        ' of the list shown.
        Dim tmpindex As Integer = ComboBoxTerm.SelectedIndex
        ComboBoxTerm.SelectedIndex = -1
        ComboBoxTerm.SelectedIndex = tmpindex
    End Sub

    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If IsNothing(SelCourse) Then
            MessageBox.Show("没有选定课程，无法进行删除！")
            Exit Sub
        End If
        ' A course is deleted only after all its exams and homework are gone; the message reports
        ' how many are left.
        If SelCourse.本课程的各次考试.Count > 0 Then
            MessageBox.Show("该课程中还有" & SelCourse.本课程的各次考试.Count & _
                                "个考试！删除这些考试后才能删除该课程。")
            Exit Sub
        End If
        If SelCourse.本课程的各次作业.Count > 0 Then
            MessageBox.Show("该课程中还有" & SelCourse.本课程的各次作业.Count & _
                                "个作业！删除这些作业后才能删除该课程。")
            Exit Sub
        End If
        Dim str As String = "确实要删除该课程吗？"
        If MessageBox.Show(str, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Thisclass.本班课程情况.Remove(SelCourse)
            Thisclass.Saved = True
            MessageBox.Show("成功删除一课程！请注意保存！")
            ' Clearing these fields in code fires the shared change handler while ChgChange is
            ' still True, which enables ButtonChg. That is why ButtonChg is disabled again below,
            ' after SelCourse is set to Nothing.
            CbXqC.SelectedIndex = -1
            TbIdC.Text = ""
            CbXkC.SelectedIndex = -1
            TbMcC.Text = ""
            CbBxC.SelectedIndex = -1
            CbZkC.SelectedIndex = -1
            TbJsC.Text = ""
            TbKdC.Text = ""
            TbJcC.Text = ""
            TbSmC.Text = ""
            SelCourse = Nothing
            ButtonChg.Enabled = False
            Dim i As Integer = ComboBoxTerm.SelectedIndex
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = i
        End If
    End Sub

    Private Sub CbbOthCla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbOthCla.SelectedIndexChanged
        CklstOthCou.Items.Clear()
        Dim tmpClass As ClassClass
        For Each tmpClass In Classes
            ' Classes are matched by name, and the first class with that name is used. Its courses
            ' are listed by name only, and BtnOther_Click later looks them up again by name in
            ' SelClaOth.
            If tmpClass.班名称 = CbbOthCla.SelectedItem Then
                SelClaOth = tmpClass
                Dim tmpCou As ClassCourse
                For Each tmpCou In SelClaOth.本班课程情况
                    CklstOthCou.Items.Add(tmpCou.课程名称)
                Next
                Exit For
            End If
        Next
    End Sub

    Private Sub BtnOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOther.Click
        Dim cknum As Integer = CklstOthCou.CheckedItems.Count
        If cknum = 0 Then
            MessageBox.Show("请选择需要进行复制的课程！")
            CklstOthCou.Focus()
            Exit Sub
        End If
        Dim boolchg As Boolean
        Dim tmpname As String
        Dim i As Integer
        ' For each checked name, only the first course in SelClaOth with that name is considered,
        ' because Exit For ends the inner search after the first match.
        For i = 0 To cknum - 1
            tmpname = CklstOthCou.CheckedItems(i)
            Dim tmpCou As ClassCourse
            For Each tmpCou In SelClaOth.本班课程情况
                If tmpCou.课程名称 = tmpname Then
                    ' The copy keeps the source course's Guid and term id but takes this class's
                    ' id. Only the fields listed are copied, not exams or homework. A course whose
                    ' Guid already exists here is reported and skipped.
                    If HaveCouOth(tmpCou) = False Then
                        Dim newCou As New ClassCourse
                        With newCou
                            .上课班别id = Thisclass.班别ID
                            .教学学期id = tmpCou.教学学期id
                            .课程ID = tmpCou.课程ID
                            .学科 = tmpCou.学科
                            .课程名称 = tmpCou.课程名称
                            .必修或选修 = tmpCou.必修或选修
                            .主要或辅助 = tmpCou.主要或辅助
                            .任课教师 = tmpCou.任课教师
                            .课代表 = tmpCou.课代表
                            .课程简称 = tmpCou.课程简称
                            .课程说明 = tmpCou.课程说明
                        End With
                        Thisclass.本班课程情况.Add(newCou)
                        Thisclass.Saved = True
                        MessageBox.Show("成功复制 " & tmpCou.课程名称 & " 到本班。")
                        boolchg = True
                    Else
                        MessageBox.Show(tmpCou.课程名称 & " 在本班已存在（标志号相同）！不能再复制。")
                    End If
                    Exit For
                End If
            Next
        Next
        ' The list is refreshed once, and only if at least one course was copied.
        If boolchg Then
            Dim tmpindex As Integer = ComboBoxTerm.SelectedIndex
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = tmpindex
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as a course of this class has the same Guid. If none matches, the loop
    ''' ends and the function returns the Boolean default, False.
    ''' </summary>
    Private Function HaveCouOth(ByVal cou As ClassCourse) As Boolean
        Dim tmpCou As ClassCourse
        For Each tmpCou In Thisclass.本班课程情况
            If tmpCou.课程ID.Equals(cou.课程ID) Then
                Return True
            End If
        Next
    End Function

    Private Sub ListViewCou_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewCou.ColumnClick
        ' Only columns 1 to 6 (subject through course representative) are sortable. The Guid,
        ' short name and description columns do nothing when clicked.
        If e.Column > 0 And e.Column < 7 Then
            ListViewCou.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewCou.Sort()
        End If
    End Sub

    Private Sub ButtonExam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExam.Click
        ' Opening the exam page needs a selected course. Exam and homework fields and selections
        ' are cleared, and ChgChangeExam is set to False before the lists are refilled.
        If Not IsNothing(SelCourse) Then
            PanelCourse.Visible = False
            GroupBoxScore.Visible = False
            GroupBoxZy.Visible = False
            GroupBoxExam.Visible = True
            GroupBoxExam.Text = SelCourse.课程名称 & "的各次考试与作业"
            '首先是各个考试
            ExamTbIdC.Text = ""
            ExamTbMcC.Text = ""
            ExamTbZfC.Text = ""
            ExamTbBpC.Text = ""
            ExamTbJpC.Text = ""
            ExamTbQpC.Text = ""
            ExamTbSpC.Text = ""
            ExamTbSmC.Text = ""
            SelExam = Nothing
            SelExamScores.Clear()
            ExamBtnChg.Enabled = False
            ChgChangeExam = False '设置变动标志值初始为不变动
            RefListviewExam() '重置listviewexam
            ' With existing exams the first row gets focus; with none, the add-exam tab is shown
            ' instead.
            If ListViewExam.Items.Count > 0 Then
                ListViewExam.Items(0).Focused = True
            Else
                TabControlExam.SelectedTab = TabPageAddExam
            End If
            '各次作业
            ExerciseTbIdC.Text = ""
            ExerciseTbMcC.Text = ""
            ExerciseTbYqC.Text = ""
            SelExercise = Nothing
            SelStuExeres.Clear()
            RefListviewExercise()
            ButtonBack.Focus()
        Else
            MessageBox.Show("没有选定课程，无法查看各次考试！")
            ' Without a course the form makes sure it is back on the course panel.
            If PanelCourse.Visible = False Then
                PanelCourse.Visible = True
                GroupBoxScore.Visible = False
                GroupBoxZy.Visible = False
                GroupBoxExam.Visible = False
            End If
        End If
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        GroupBoxExam.Visible = False
        GroupBoxScore.Visible = False
        GroupBoxZy.Visible = False
        PanelCourse.Visible = True
    End Sub

    Private Sub TabControlExamAndZy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlExamAndZy.SelectedIndexChanged
        If TabControlExamAndZy.SelectedTab Is TabPageSaved Then
            ' The save button follows SelCourse.Changed, so this assumes a course was selected
            ' before this tab was reached; help entry 4 belongs to this tab.
            ButtonSaved.Enabled = SelCourse.Changed
            AddLstHelp()
            FormMain.LstHelp.SelectedIndex = 4
        End If
    End Sub

End Class

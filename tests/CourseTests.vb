''' <summary>班 → 课程.考试.成绩.作业: courses, their exams and scores, and their homework.</summary>
Public Class CourseTests
    Inherits UiTest

    ''' <summary>
    ''' There are three students, at indexes 0 to 2, in this order.
    ''' </summary>
    Private ReadOnly Cla As ClassClass = NewClass("一班", "张三", "李四", "王五")
    Private F As FormCourse

    ''' <summary>Opens the window, adds a course in the current term and goes to its exams.</summary>
    Private Sub OpenCourse()
        Main.MenuItemCourse.PerformClick()
        F = Child(Of FormCourse)()
        F.TabControlCou.SelectedTab = F.TabPageAdd
        F.CbXkA.SelectedIndex = 3
        F.TbMcA.Text = "数学"
        ' One OK reply is queued for the dialog raised by adding the course.
        OnModal(Reply(DialogResult.OK))
        F.ButtonAdd.PerformClick()
        F.ListViewCou.Items(0).Selected = True
        F.ButtonExam.PerformClick()
    End Sub

    <Fact> Sub DeletedHomeworkLeavesNoText()
        OpenCourse()
        F.TabControlExamAndZy.SelectedTab = F.TabPageExercise
        F.TabControlExercise.SelectedTab = F.TabPageAddExercise
        F.ExerciseTbMcA.Text = "练习一"
        F.ExerciseTbYqA.Text = "第一章习题"
        OnModal(Reply(DialogResult.OK))
        F.ExerciseBtnAdd.PerformClick()
        F.ListViewExercise.Items(0).Selected = True
        Assert.Equal("第一章习题", F.ExerciseTbYqC.Text)
        ' Yes answers the delete question and OK answers the message that follows. After that,
        ' both the course's homework list and the requirement box must be empty.
        OnModal(Reply(DialogResult.Yes), Reply(DialogResult.OK))
        F.ExerciseBtnDel.PerformClick()
        Assert.Equal(0, Cla.本班课程情况(0).本课程的各次作业.Count)
        Assert.Equal("", F.ExerciseTbYqC.Text)
    End Sub

    ''' <summary>Adds an exam of 100 marks with a pass mark of 60 and selects it.</summary>
    Private Sub AddExam()
        OpenCourse()
        F.TabControlExam.SelectedTab = F.TabPageAddExam
        F.ExamTbMcA.Text = "第一次月考"
        F.ExamTbZfA.Text = "100"
        F.ExamTbJgA.Text = "60"
        OnModal(Reply(DialogResult.OK))
        F.ExamBtnAdd.PerformClick()
        F.ListViewExam.Items(0).Selected = True
    End Sub

    <Fact> Sub PaperOfANewExamKeepsItsChinese()
        AddExam()
        F.ButtonPaper.PerformClick()
        ' A second click must not open a second editor, since Single expects exactly one
        ' FormRtextEdit.
        F.ButtonPaper.PerformClick()
        Application.OpenForms.OfType(Of FormRtextEdit)().Single().RTbEdit.Text = "第一题：解方程"
        Using box As New RichTextBox()
            box.Rtf = Cla.本班课程情况(0).本课程的各次考试(0).试卷
            ' The paper is stored as RTF. Loading it back into a RichTextBox must give the same
            ' Chinese text, apart from the trailing line end that TrimEnd removes.
            Assert.Equal("第一题：解方程", box.Text.TrimEnd())
        End Using
    End Sub

    Private Sub OpenScores()
        AddExam()
        F.ButtonScore.PerformClick()
    End Sub

    ''' <summary>Enters 85 for 张三 by row, 70 for 学号 2 (李四) and 55 for 王五 by name.</summary>
    Private Sub EnterScores()
        ' 李四 gets 学号 2 so "2 70" matches him. "9 99" and "赵六 40" match no student, so each batch
        ' adds a single score.
        Cla.各学生(1).在校情况.学号 = 2
        OpenScores()
        F.ListViewScore.Items(0).Selected = True
        F.ScoreTbCj.Text = "85"
        F.ScoreBtnChg.PerformClick()
        F.TabControlScore.SelectedTab = F.TabPageCopy
        OnModal(Reply(DialogResult.OK), Reply(DialogResult.OK))
        F.TextBoxInput.Text = "2 70" & vbCrLf & "9 99"
        F.ButtonAddLot.PerformClick()
        F.TextBoxInput.Text = "王五 55" & vbCrLf & "赵六 40"
        F.ButtonAddLot2.PerformClick()
    End Sub

    <Fact> Sub ExamIsAddedAndScoresEnteredByRowNumberAndName()
        EnterScores()
        Assert.Equal({"成功加入1条成绩。", "成功加入1条成绩。"}, Shown.Skip(2))
        ' Scores are matched to students by 学生ID and read in student order: 张三 85, 李四 70, 王五 55.
        Assert.Equal({85.0F, 70.0F, 55.0F}, Cla.各学生.Cast(Of ClassStudent).Select(
            Function(st) Cla.本班考试成绩.Cast(Of ClassScore).Single(Function(c) c.学生id = st.学生ID).考试成绩))
        Assert.Equal({"85", "70", "55"}, F.ListViewScore.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
        Assert.True(Cla.本班课程情况(0).Changed)
        ' The line "2 -1" must not be taken. "2 72" replaces 李四's 70, and Single shows that he
        ' still has only one score.
        F.TextBoxInput.Text = "2 -1" & vbCrLf & "2 72"
        OnModal(Reply(DialogResult.OK))
        F.ButtonAddLot.PerformClick()
        Assert.Equal(72.0F, Cla.本班考试成绩.Cast(Of ClassScore).Single(Function(c) c.学生id = Cla.各学生(1).学生ID).考试成绩)
    End Sub

    <Fact> Sub StatisticsFollowTheEnteredScores()
        EnterScores()
        F.TabControlScore.SelectedTab = F.TabPageTj
        F.ScoreBtnCgtj.PerformClick()
        ' Worked values: 3 students with 3 scores, total 85+70+55=210, mean 70.00. Two scores are
        ' at least 60, and 2/3 gives 66.67.
        Assert.Equal({"3", "3", "210", "70.00", "2", "66.67"},
                     {F.ScoreTbTnum.Text, F.ScoreTbSnum.Text, F.ScoreTbZhong.Text, F.ScoreTbPing.Text, F.ScoreTbJi.Text, F.ScoreTbJiLu.Text})
        F.ScoreCbFdd.Text = "90,80,70,60,30"
        F.ScoreBtnFdtj.PerformClick()
        ' 85 falls in >=80, 70 in >=70 and 55 in >=30; no band below 30 is hit.
        Assert.Equal({">=90：0", ">=80：1", ">=70：1", ">=60：0", ">=30：1", " <30：0"}, F.ScoreLbTj.Items.Cast(Of String))
        F.TabControlScore.SelectedTab = F.TabPageZd
        F.ScoreCbDjfd.Text = "90,80,70,60,30"
        OnModal(Reply(DialogResult.OK), Reply(DialogResult.OK))
        F.ScoreBtnGrade.PerformClick()
        F.ScoreTbPjf.Text = "70"
        F.ScoreTbBzc.Text = "10"
        F.ScoreBtnBzf.PerformClick()
        Assert.StartsWith("添加成绩评定等级共计3个", Shown(Shown.Count - 2))
        Assert.Equal("添加标准分数共计3个", Shown.Last())
        ' With the same five thresholds, 85 gets B, 70 gets C and 55 gets E.
        Assert.Equal({"B", "C", "E"}, F.ListViewScore.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
        ' Standard score is (score − 70) / 10, shown with three decimals: 85 gives 1.500 and 55
        ' gives −1.500.
        Assert.Equal({"1.500", "0.000", "-1.500"}, F.ListViewScore.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text))
        F.TabControlScore.SelectedTab = F.TabPageFb
        F.ComboBoxFb.Text = "10"
        F.ButtonFb.PerformClick()
        Assert.Equal("3", F.LabelZ.Text)
        ' The paper total drops to 20, below every entered score. The last click is checked only
        ' for running without an exception.
        Cla.本班课程情况(0).本课程的各次考试(0).试卷总分 = 20
        F.ComboBoxFb.Text = "25"
        F.ButtonFb.PerformClick()
    End Sub
End Class

''' <summary>The class overview, the class score table and a student's scores.</summary>
Public Class ReportTests
    Inherits UiTest

    Private ReadOnly Cla As ClassClass = NewClass("一班", "张三", "李四", "王五")

    ''' <summary>A course of the current term with a 期中考试 exam and scores of the given students.</summary>
    Private Function AddExam(ByVal course As String, ByVal ParamArray scores As Single()) As ClassExam
        ' The course is put in the current term. 学科 equals the course name, and it has one 期中考试
        ' exam.
        Dim c As New ClassCourse With {.课程名称 = course, .学科 = course, .教学学期id = TempSave.本学期}
        Dim ex As New ClassExam With {.考试名称 = "期中", .考试类型 = "期中考试", .考试课程id = c.课程ID}
        c.本课程的各次考试.Add(ex)
        Cla.本班课程情况.Add(c)
        ' Scores go to the first students in order. Fewer scores than students leave the later
        ' students without a score.
        For i As Integer = 0 To scores.Length - 1
            Cla.本班考试成绩.Add(New ClassScore With {.考试id = ex.考试ID, .学生id = Cla.各学生(i).学生ID, .考试成绩 = scores(i)})
        Next
        Return ex
    End Function

    <Fact> Sub OverviewListsTheStudentsUnderTheChosenHeading()
        Cla.各学生(1).在校情况.学号 = 2
        Cla.各学生(1).健康情况.是否近视 = 1
        Cla.各学生(1).健康情况.身高 = 165
        Main.MenuItemClaList.PerformClick()
        Dim f As FormClaList = Child(Of FormClaList)()
        ' Index 4 is the health view. 是否近视 = 1 shows "是", and unset fields show empty.
        f.ComboBoxStu.SelectedIndex = 4
        Dim list As ListView = f.ListViewClaList
        Assert.Equal({"学号", "姓名", "近视", "色盲", "身高"}, list.Columns.Cast(Of ColumnHeader).Take(5).Select(Function(c) c.Text))
        Assert.Equal(3, list.Items.Count)
        Assert.Equal({"2", "李四", "是", "", "165"}, list.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(5).Select(Function(s) s.Text))
    End Sub

    <Fact> Sub GraduationViewShowsHowEachStudentLeft()
        Cla.各学生(0).离校资料.离校方式 = 1
        Cla.各学生(1).离校资料.离校方式 = 2
        Main.MenuItemClaList.PerformClick()
        Dim f As FormClaList = Child(Of FormClaList)()
        f.ComboBoxStu.SelectedIndex = 6
        Assert.Equal("离校方式", f.ListViewClaList.Columns(2).Text)
        ' 离校方式 1 shows 正常毕业离校 and 2 shows 非正常毕业离校. 0 shows nothing.
        Assert.Equal({"正常毕业离校", "非正常毕业离校", ""}, f.ListViewClaList.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
    End Sub

    <Fact> Sub ClassScoreTableTotalsAndRanksTheMidTermExams()
        AddExam("数学", 80, 95, 60)
        AddExam("语文", 90, 70, 60)
        Main.MenuItemClaScore.PerformClick()
        Dim f As FormClaScore = Child(Of FormClaScore)()
        ' Each Type gives a column title for one matched exam, in course order. OK closes the
        ' count message.
        OnModal(Type("数"), Type("语"), Reply(DialogResult.OK))
        f.CbbCourse.SelectedItem = "所有课程的期中考试"
        Assert.Equal("成功加入2个符合查看条件的考试", Shown.Last())
        f.BtnDisScore.PerformClick()
        f.BtnPaiM.PerformClick()
        Assert.Equal({"学号", "姓名", "数", "语", "总分", "名次"}, f.LtVScore.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        ' The totals are 80+90=170, 95+70=165 and 60+60=120, ranked 1 to 3. Skip(1) leaves out the
        ' 学号 cell.
        Assert.Equal({"张三 80 90 170 1", "李四 95 70 165 2", "王五 60 60 120 3"},
                     f.LtVScore.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))))
        f.LtVScore.Focus()
        Main.MenuItemToExcel.PerformClick()
        Dim rows As String() = IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "Sheet1.txt"))
        Assert.Equal({"学号", "姓名", "数", "语", "总分", "名次"}, rows(0).Split(CChar(vbTab)))
        ' With no 学号 set, the first exported cell is empty.
        Assert.Equal({"", "王五", "60", "60", "120", "3"}, rows(3).Split(CChar(vbTab)))
        AddExam("数学", 50, 60, 70)
        Cla.本班课程情况(2).教学学期id = TempSave.本学期 - 1
        ' Picking the previous term and reselecting the view adds 上_数 next to the columns already
        ' shown. 张三's total becomes 80+90+50 = 220.
        f.ComboBoxTerm.SelectedIndex = TempSave.本学期 - 1
        OnModal(Type("上_数"), Reply(DialogResult.OK))
        f.CbbCourse.SelectedItem = "所有课程的期中考试"
        f.BtnDisScore.PerformClick()
        Assert.Equal({"数", "语", "上_数", "总分"}, f.LtVScore.Columns.Cast(Of ColumnHeader).Skip(2).Take(4).Select(Function(c) c.Text))
        Assert.Equal("220", f.LtVScore.Items(0).SubItems(5).Text)
    End Sub

    <Fact> Sub StudentsScoresOfTheCurrentTermAreListed()
        AddExam("数学", 80, 95)
        AddExam("语文", 90)
        Cla.本班课程情况(1).教学学期id = TempSave.本学期 - 1
        SelectStudent(Cla.各学生(0))
        Main.MenuItemStuStu.PerformClick()
        Dim f As FormScore = Child(Of FormScore)()
        Dim rows As Func(Of String()) = Function() f.ListViewExames.Items.Cast(Of ListViewItem).Select(
            Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Take(5).Select(Function(s) s.Text))).ToArray()
        ' The five fields are course, subject, exam, type and score. An exam whose course is not
        ' in the shown term lists only its score, after four empty fields.
        Assert.Equal({"数学 数学 期中 期中考试 80", "    90"}, rows())
        f.ComboBoxTerm.SelectedIndex = TempSave.本学期 - 1
        Assert.Equal({"    80", "语文 语文 期中 期中考试 90"}, rows())
    End Sub
End Class

''' <summary>班 → 课程.考试.成绩.作业: courses, their exams and scores, and their homework.</summary>
Public Class CourseTests
    Inherits UiTest

    Private ReadOnly Cla As ClassClass = NewClass("一班", "张三", "李四", "王五")
    Private F As FormCourse

    ''' <summary>Opens the window, adds a course in the current term and goes to its exams.</summary>
    Private Sub OpenCourse()
        Main.MenuItemCourse.PerformClick()
        F = Child(Of FormCourse)()
        F.TabControlCou.SelectedTab = F.TabPageAdd
        F.CbXkA.SelectedIndex = 3
        F.TbMcA.Text = "数学"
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
        OnModal(Reply(DialogResult.Yes), Reply(DialogResult.OK))
        F.ExerciseBtnDel.PerformClick()
        Assert.Equal(0, Cla.本班课程情况(0).本课程的各次作业.Count)
        Assert.Equal("", F.ExerciseTbYqC.Text)
    End Sub
End Class

''' <summary>
''' The record windows: a record is added in the list's term, and a row clicked straight after the
''' window opens fills the 修改 tab, where the record moves to another term and back.
''' </summary>
Public Class RecordTests
    Inherits UiTest

    ''' <summary>
    ''' xUnit builds a new test object for each test, so every test starts with a fresh 一班 holding
    ''' one student.
    ''' </summary>
    Private ReadOnly Cla As ClassClass = NewClass("一班", "张三")
    Private ReadOnly Stu As ClassStudent = Cla.各学生(0)

    ''' <summary>
    ''' The list shows only records of the term in listTerm, which starts at the current term, and
    ''' the test assumes 本学期 is at least 1. For example, with 本学期 = 3, selecting the first row opens
    ''' the 修改 tab with term 3. Moving the record to term 2 empties the list. The list's term is
    ''' then switched to 2, and the record is moved back to 3.
    ''' </summary>
    Private Sub MoveFirstRow(ByVal list As ListView, ByVal tabs As TabControl, ByVal changeTab As TabPage,
                             ByVal listTerm As ComboBox, ByVal term As ComboBox, ByVal change As Button,
                             ByVal termOf As Func(Of Integer))
        Dim current As Integer = TempSave.本学期
        Assert.Equal(current, termOf())
        ' Selecting a row straight after the add must fill the 修改 tab and switch to it.
        list.Items(0).Selected = True
        Assert.Same(changeTab, tabs.SelectedTab)
        Assert.Equal(current, term.SelectedIndex)
        term.SelectedIndex = current - 1
        OnModal(Reply(DialogResult.OK))
        change.PerformClick()
        Assert.Equal(current - 1, termOf())
        Assert.Equal(0, list.Items.Count)
        listTerm.SelectedIndex = current - 1
        list.Items(0).Selected = True
        term.SelectedIndex = current
        OnModal(Reply(DialogResult.OK))
        change.PerformClick()
        Assert.Equal(current, termOf())
    End Sub

    <Fact> Sub Attendance()
        SelectStudent(Stu)
        Main.MenuItemStuAtt.PerformClick()
        Dim f As FormAttendance = Child(Of FormAttendance)()
        f.CbSdA.SelectedIndex = 1
        f.CbKqA.SelectedIndex = 2
        OnModal(Reply(DialogResult.OK))
        ' The queued OK closes the add message. The record is added in the list's current term.
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewAtt, f.TabControlAtt, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Stu.考勤情况(0).考勤学期id)
    End Sub

    <Fact> Sub Award()
        SelectStudent(Stu)
        Main.MenuItemStuAwa.PerformClick()
        Dim f As FormAward = Child(Of FormAward)()
        f.CbJcA.SelectedIndex = 0
        f.TbMcA.Text = "三好学生"
        f.CbJbA.Text = "校级"
        OnModal(Reply(DialogResult.OK))
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewAwa, f.TabControlAtt, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Stu.奖惩情况(0).奖惩学期id)
    End Sub

    <Fact> Sub Behaviour()
        SelectStudent(Stu)
        Main.MenuItemStuOol.PerformClick()
        Dim f As FormOutofline = Child(Of FormOutofline)()
        f.CbSdA.Text = "上午"
        f.CbKqA.Text = "迟到"
        OnModal(Reply(DialogResult.OK))
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewAtt, f.TabControlAtt, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Stu.违纪情况(0).违纪学期id)
    End Sub

    <Fact> Sub Fee()
        Main.MenuItemMoney.PerformClick()
        Dim f As FormFee = Child(Of FormFee)()
        f.CbSzA.SelectedIndex = 0
        f.TbJeA.Text = "12.5"
        OnModal(Reply(DialogResult.OK))
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewFee, f.TabControlAtt, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Cla.班费收支(0).收支学期id)
    End Sub

    <Fact> Sub WorkRecord()
        Main.MenuItemRecord.PerformClick()
        Dim f As FormRecord = Child(Of FormRecord)()
        f.CbLxA.SelectedIndex = 0
        f.TbJlA.Text = "家访"
        OnModal(Reply(DialogResult.OK))
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewRec, f.TabControlRec, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Cla.工作记录(0).记录学期id)
        OnModal(Reply(DialogResult.Yes), Reply(DialogResult.OK))
        ' Yes confirms the delete, and OK closes its message.
        f.ButtonDel.PerformClick()
        f.TbJlC.Text = "电访"
        ' With the record deleted no row is selected, so editing the 修改 text must not enable the
        ' change button.
        Assert.False(f.ButtonChg.Enabled)
    End Sub

    <Fact> Sub Course()
        Main.MenuItemCourse.PerformClick()
        Dim f As FormCourse = Child(Of FormCourse)()
        ' The course window does not open on the add tab, so the test selects it.
        f.TabControlCou.SelectedTab = f.TabPageAdd
        f.CbXkA.SelectedIndex = 2
        f.TbMcA.Text = "数学"
        OnModal(Reply(DialogResult.OK))
        f.ButtonAdd.PerformClick()
        MoveFirstRow(f.ListViewCou, f.TabControlCou, f.TabPageChg, f.ComboBoxTerm, f.CbXqC, f.ButtonChg,
                     Function() Cla.本班课程情况(0).教学学期id)
    End Sub

    <Fact> Sub LogIsAddedEditedCopiedAndDeleted()
        Main.MenuItemRz.PerformClick()
        Dim f As FormLog = Child(Of FormLog)()
        For Each day As Date In {#12/1/2026#, #12/2/2026#}
            ' Each new date followed by ButtonChg makes a log for that day. Typing then writes
            ' into that day's log, so the later text replaces day 2's entry.
            f.DtpLog.Value = day
            f.ButtonChg.PerformClick()
            f.TextBoxLog.Text = "班会 " & day.Day
        Next
        f.TextBoxLog.Text = "班会 2，大扫除"
        Assert.Equal({"2026-12-01", "2026-12-02"}, f.ListBoxLog.Items.Cast(Of String))
        Assert.Equal("班会 2，大扫除", Cla.本班日志(1).日志)
        f.ListBoxLog.SetSelected(0, True)
        f.ListBoxLog.SetSelected(1, True)
        OnModal(Reply(DialogResult.OK))
        f.ButtonCopy.PerformClick()
        Assert.Equal("成功复制2个日志到剪贴板。", Shown.Last())
        ' The clipboard text begins with the count, then numbers each log with its date and an
        ' indented text.
        Assert.Equal("这里有2个日志" & vbCrLf & "1、日期：2026-12-01" & vbCrLf & "    日志：班会 1" & vbCrLf & "2、日期：2026-12-02" & vbCrLf & "    日志：班会 2，大扫除",
                     Clipboard.GetText())
        ' Going through 12/3 before 12/1 leaves day 1's log selected for the delete.
        f.DtpLog.Value = #12/3/2026#
        f.DtpLog.Value = #12/1/2026#
        OnModal(Reply(DialogResult.OK))
        f.ButtonDel.PerformClick()
        Assert.Equal({"2026-12-02"}, f.ListBoxLog.Items.Cast(Of String))
        Assert.Equal(#12/2/2026#, Cla.本班日志.Cast(Of ClassLog).Single().日志日期)
    End Sub
End Class

''' <summary>班 → 学生干部.座位.宿舍 and 班 → 课程表: cadres, seats, dorms and the timetable.</summary>
Public Class ClassPlanTests
    Inherits UiTest

    Private ReadOnly Cla As ClassClass = NewClass("一班", "甲", "乙", "丙", "丁", "戊", "己", "庚")

    Private Function OpenPlan() As FormClaMsg
        Main.MenuItemClaSit.PerformClick()
        Return Child(Of FormClaMsg)()
    End Function

    Private Function OpenTimetable() As FormCouplan
        Main.MenuItemCouPlan.PerformClick()
        Return Child(Of FormCouplan)()
    End Function

    ''' <summary>Puts the course picked in the course box into a cell, as a click and a pick do.</summary>
    Private Sub PickCourse(ByVal f As FormCouplan, ByVal row As Integer, ByVal col As Integer, ByVal course As Integer)
        ' The cell is made current before the course is picked, because the test expects the pick
        ' to land in whatever cell is current at that moment.
        f.DGridCouPlan.CurrentCell = New DataGridCell(row, col)
        f.CbbIn.SelectedIndex = course
    End Sub

    <Fact> Sub SameCourseGoesInTwoCellsUnderTheCourseBox()
        ' With an empty short name the cell is expected to show the subject itself, "数学". The save
        ' test below gives the short name "数" and expects "数" in the cell.
        Cla.本班课程情况.Add(New ClassCourse With {.学科 = "数学", .课程简称 = ""})
        Dim f As FormCouplan = OpenTimetable()
        Dim table As DataTable = Cla.本班表格.Tables("couplan")
        ' The same course index 0 is picked for two cells in a row. Both cells must get it, not
        ' just the first.
        PickCourse(f, 0, 2, 0)
        PickCourse(f, 1, 2, 0)
        Assert.Equal("数学", table.Rows(0)(2))
        Assert.Equal("数学", table.Rows(1)(2))
        Assert.True(f.CbbIn.Visible)
        ' The course box must sit over the cell just picked: same location and the same width as
        ' that cell's bounds.
        Assert.Equal(f.DGridCouPlan.GetCurrentCellBounds().Location, f.CbbIn.Location)
        Assert.Equal(f.DGridCouPlan.GetCurrentCellBounds().Width, f.CbbIn.Width)
    End Sub

    <Fact> Sub TimetableEditsSavedWithTheWindowOpenAreKept()
        Cla.本班课程情况.Add(New ClassCourse With {.学科 = "数学", .课程简称 = "数"})
        Dim f As FormCouplan = OpenTimetable()
        PickCourse(f, 2, 3, 0)
        ' The table starts with 8 rows, indexes 0 to 7. Deleting row 7 while the window is open
        ' must leave 7 rows after the class is written, cleared and reopened from the file.
        Cla.本班表格.Tables("couplan").Rows(7).Delete()
        Dim path As String = IO.Path.GetTempFileName()
        Cla.WriteFile(path)
        f.Close()
        ' Classes and the tree are emptied so the timetable below can only come from the reopened
        ' file.
        Classes.Clear()
        Main.TreeViewM.Nodes.Clear()
        Dim back As ClassClass = New ClassClass("aclass").OpenFile(path)
        Main.TreeViewM.SelectedNode = Main.AddAclass(back)
        OpenTimetable()
        Dim table As DataTable = back.本班表格.Tables("couplan")
        Assert.Equal("数", table.Rows(2)(3))
        Assert.Equal(7, table.Rows.Count)
    End Sub

    <Fact> Sub PastedTimetableWithADeletedRowExports()
        Dim f As FormCouplan = OpenTimetable()
        Dim table As DataTable = Cla.本班表格.Tables("couplan")
        ' Two CSV lines pasted at cell (1,1) fill columns 1 and 2 of rows 1 and 2: "8:00","Math"
        ' and "8:50","Art".
        Clipboard.SetData(DataFormats.CommaSeparatedValue, New IO.MemoryStream(Text.Encoding.ASCII.GetBytes("8:00,Math" & vbCrLf & "8:50,Art" & vbCrLf)))
        f.DGridCouPlan.CurrentCell = New DataGridCell(1, 1)
        f.ButtonPaste.PerformClick()
        Assert.Equal({"8:00", "Math", "8:50", "Art"}, {table.Rows(1)(1), table.Rows(1)(2), table.Rows(2)(1), table.Rows(2)(2)})
        Assert.True(Cla.Saved)
        table.Rows(0).Delete()
        ' The Excel export writes each sheet to a temp file named after the sheet, so "课程表.txt"
        ' holds this sheet as tab-separated lines.
        f.ButtonToExcel.PerformClick()
        Dim rows As String() = IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "课程表.txt"))
        ' Row 0 is deleted, leaving 7 table rows plus one line ahead of them, which makes 8. The
        ' row labelled 第二节 must follow straight after that first line.
        Assert.Equal(8, rows.Length)
        Assert.StartsWith("第二节" & vbTab & "8:00" & vbTab & "Math", rows(1))
    End Sub

    <Fact> Sub EverySeatRowAndColumnCanBeSeen()
        Dim f As FormClaMsg = OpenPlan()
        f.TabControlClaMsg.SelectedTab = f.TabPageSeats
        f.CbbPmax.SelectedIndex = 10
        f.CbbLmax.SelectedIndex = 9
        For Each view As Integer In {0, 1}
            f.CbbJd.SelectedIndex = view
            Dim boxes As TextBox() = f.PanelSeats.Controls.OfType(Of TextBox)().ToArray()
            ' For both views of CbbJd, the two size picks must give 110 seat boxes. None may lie
            ' above or left of the panel's edge.
            Assert.Equal(110, boxes.Length)
            Assert.All(boxes, Sub(b) Assert.True(b.Top >= 0 AndAlso b.Left >= 0, b.Name))
        Next
    End Sub

    <Fact> Sub TwoStudentsPutInTheSameRoomOneAfterTheOtherKeepIt()
        Cla.班设置.宿舍 = "101|102"
        Dim f As FormClaMsg = OpenPlan()
        f.TabControlClaMsg.SelectedTab = f.TabPageBeds
        For Each i As Integer In {0, 1}
            ' Two students are chosen one after the other and each gets index 1 of the house box.
            ' That item is "101" from the "101|102" setting, and the first student must keep it.
            f.ListViewBed.Items(i).Selected = True
            f.CbbHouse.SelectedIndex = 1
        Next
        Assert.Equal("101", Cla.各学生(0).在校情况.住宿房)
        Assert.Equal("101", Cla.各学生(1).在校情况.住宿房)
        f.ListViewBed.SelectedItems.Clear()
        ' With the selection cleared, picking "102" is still expected to land on the student
        ' chosen last.
        f.CbbHouse.SelectedIndex = 2
        Assert.Equal("102", Cla.各学生(1).在校情况.住宿房)
    End Sub

    <Fact> Sub DutiesShowEachTimeTheStudentIsChosen()
        Cla.各学生(0).在校情况.现任干部 = "班长"
        Cla.各学生(0).在校情况.兼任干部1 = "学习委员"
        Dim f As FormClaMsg = OpenPlan()
        ' The order 0, 1, 0 shows that the second duty disappears for a student who has none and
        ' returns on coming back. The stored duty is left unchanged.
        For Each i As Integer In {0, 1, 0}
            f.CbbStuGb.SelectedIndex = i
            Assert.Equal(i = 0, f.PanelJ1.Visible)
            Assert.Equal(If(i = 0, "学习委员", ""), f.CbXrgb1.Text)
        Next
        Assert.Equal("学习委员", Cla.各学生(0).在校情况.兼任干部1)
    End Sub

    <Fact> Sub CadreTitleAndRoomAddedInSettingsAreOffered()
        For Each tab As String In {"TabPageBg", "TabPageSs"}
            ' Each modal handler is set up before the menu click that opens the settings window it
            ' fills in.
            OnModal(Sub(f As Form)
                        Dim s As FormSetclass = CType(f, FormSetclass)
                        s.TabControlSet.SelectedTab = If(tab = "TabPageBg", s.TabPageBg, s.TabPageSs)
                        s.CbbNew.Text = If(tab = "TabPageBg", "图书管理员", "305")
                        s.BtnAdd.PerformClick()
                        s.BtnClose.PerformClick()
                    End Sub)
            Main.MenuItemSetClass.PerformClick()
        Next
        Dim plan As FormClaMsg = OpenPlan()
        Assert.Contains("图书管理员", plan.CbXrgb.Items.Cast(Of String))
        Assert.Contains("305", plan.CbbHouse.Items.Cast(Of String))
        Assert.True(Cla.Saved)
    End Sub
End Class

''' <summary>
''' The rules the jobs rest on: the unregistered limits on class files, the list sorters and the
''' table paste.
''' </summary>
Public Class RuleTests
    Inherits UiTest

    <Fact> Sub UnregisteredClassFileIsRefusedAfterSixThousandMinutes()
        Dim cla As ClassClass = NewClass("一班", "甲")
        Dim path As String = IO.Path.GetTempFileName()
        ' Ttimes minutes are added to the class and to each student on save. 5990 becomes 6010 and
        ' the save passes. The next save is refused because the total is past 6000.
        cla.使用总时长 = 5990
        Ttimes = 20
        Try
            Assert.StartsWith("成功保存", cla.WriteFile(path))
            Assert.Equal(6010, cla.使用总时长)
            Assert.Equal(20, cla.各学生(0).班时长)
            Assert.StartsWith("程序没有注册！无法保存班文件！", cla.WriteFile(path))
            cla.使用总时长 = 0
            ' A student's 班时长 past 6000 alone also blocks saving.
            cla.各学生(0).班时长 = 6001
            Assert.StartsWith("程序没有注册！无法保存班文件！", cla.WriteFile(path))
        Finally
            ' Resetting Ttimes keeps the added minutes from reaching other tests.
            Ttimes = 0
        End Try
    End Sub

    <Fact> Sub UnregisteredClassFileOpensFiftyTimes()
        Dim path As String = IO.Path.GetTempPath() & "二班.cla"
        NewClass("二班", "甲").WriteFile(path)
        ' Each open counts up 开次数 and each write stores it, so the count reaches 50.
        For i As Integer = 1 To 50
            Dim back As ClassClass = New ClassClass("aclass").OpenFile(path)
            Assert.Equal(i, back.开次数)
            back.WriteFile(path)
        Next
        Classes.Clear()
        Main.TreeViewM.Nodes.Clear()
        ' After 50 opens the menu refuses the file with one message and adds no class.
        OnModal(Choose(path), Reply(DialogResult.OK))
        Main.MenuItemOpenCla.PerformClick()
        Assert.StartsWith("程序没有注册！", Shown.Single())
        Assert.Equal(0, Classes.Count)
    End Sub

    Private Shared Function Sorted(ByVal sorter As IComparer, ByVal ParamArray cells As String()) As String()
        ' Column 0 is left blank and the text goes in column 1, which the sorters are built to
        ' compare.
        Dim items As ListViewItem() = cells.Select(Function(c) New ListViewItem({"", c})).ToArray()
        Array.Sort(items, sorter)
        Return items.Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    <Fact> Sub ListSortersOrderNumbersDatesAndText()
        ' Numbers are ordered by value, not text, and the empty cell comes first.
        Assert.Equal({"", "-1", "9", "10", "10.5"}, Sorted(New ClassListNumberSorter(1), "10", "9", "10.5", "-1", ""))
        ' "9a" is not a number, so it sorts after "10".
        Assert.Equal({"10", "9a"}, Sorted(New ClassListNumberSorter(1), "9a", "10"))
        Assert.Equal({"2025-12-31", "2026-1-5", "2026-3-1"}, Sorted(New ClassListDateSorter(1), "2026-3-1", "2025-12-31", "2026-1-5"))
        Dim dates As New ClassListDateSorter(1)
        Dim day As Func(Of String, ListViewItem) = Function(t) New ListViewItem({"", t})
        ' Times are ignored, and equal days compare as 0.
        Assert.Equal(0, dates.Compare(day("2026-3-1 8:00"), day("2026-3-1 17:00")))
        ' A date against an unreadable "未知" gives 1, while the reverse order gives 0.
        Assert.Equal(1, dates.Compare(day("2026-3-1"), day("未知")))
        Assert.Equal(0, dates.Compare(day("未知"), day("2026-3-1")))
        ' Here the order matches ordinal text order, so "10" comes before "9".
        Assert.Equal({"10", "9", "b"}, Sorted(New ClassListAwardSorter(1), "b", "9", "10"))
    End Sub

    <Fact> Sub PasteFillsTheTableFromTheStartCellAndNoFurther()
        Dim table As New DataTable()
        For Each c As String In {"a", "b", "c"}
            table.Columns.Add(c)
        Next
        For r As Integer = 1 To 3
            table.Rows.Add("", "", "")
        Next
        Dim io As New ClassExcelIO()
        Clipboard.SetData(DataFormats.CommaSeparatedValue, New IO.MemoryStream(Text.Encoding.ASCII.GetBytes("1,2,3" & vbCrLf & "4,5,6" & vbCrLf & "7,8,9" & vbCrLf)))
        ' The first argument is the column and the second the row. Three by three values from
        ' column 1, row 1 are cut at the table edge. Only rows 1 and 2 and columns 1 and 2 get
        ' values, and False comes back.
        Assert.False(io.PasteTable(table, 1, 1))
        Assert.Equal({",,", ",1,2", ",4,5"}, table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
        Clipboard.SetData(DataFormats.CommaSeparatedValue, New IO.MemoryStream(Text.Encoding.Default.GetBytes("""8:00,8:50"",语文" & vbCrLf)))
        ' A quoted field keeps its comma. Two values from column 1 in row 2 fit exactly, so True
        ' comes back.
        Assert.True(io.PasteTable(table, 1, 2))
        Assert.Equal({"", "8:00,8:50", "语文"}, table.Rows(2).ItemArray)
        OnModal(Reply(DialogResult.OK), Reply(DialogResult.OK))
        ' Column 3 is outside the three columns. Plain text "1,2" is not in CSV form. Both raise a
        ' message and return False.
        Assert.False(io.PasteTable(table, 3, 0))
        Clipboard.SetText("1,2")
        Assert.False(io.PasteTable(table, 0, 0))
        Assert.Equal({"粘贴起始位置们于表格中之外，无法进行粘贴！", "粘贴内容(剪贴板上数据)不是表格类型！无法粘贴。请重新复制需要粘贴的表格！"}, Shown)
    End Sub
End Class

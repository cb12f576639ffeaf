''' <summary>班 → 班文本资料 and 班表格资料: class texts and tables, made and edited by term.</summary>
Public Class TextTableTests
    Inherits UiTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, and this initializer runs after UiTest's
    ''' constructor has shown the main window, so each test gets this two-student class added fresh
    ''' and selected.
    ''' </summary>
    Private ReadOnly Cla As ClassClass = NewClass("一班", "张三", "李四")

    ''' <summary>Makes an item under 存在的所有 and opens it for editing.</summary>
    Private Function NewItemUnderAllTerms(Of T As Form)(ByVal menu As MenuItem, ByVal title As String) As T
        menu.PerformClick()
        Dim list As FormRtextLst = Child(Of FormRtextLst)()
        ' The index one past the last term is the list's entry for all terms.
        list.ComboBoxTerm.SelectedIndex = TermsStr.Length
        ' Queued before the click, because the new-item button opens an input box that Watch
        ' answers with this title.
        OnModal(Type(title))
        ' Text lists and table lists share FormRtextLst, and the visible button pair shows which
        ' kind the menu opened.
        If list.ButtonNew.Visible Then list.ButtonNew.PerformClick() Else list.BtnNewGrid.PerformClick()
        list.ListViewRtext.Items(0).Selected = True
        If list.ButtonEdit.Visible Then list.ButtonEdit.PerformClick() Else list.BtnEditGrid.PerformClick()
        ' Single fails the test if editing opened no window of that type or more than one.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact> Sub FontAndColourOfATextAreKept()
        Dim ed As FormRtextEdit = NewItemUnderAllTerms(Of FormRtextEdit)(Main.MenuItemRtext, "班规")
        ' An item made under all terms is stored under the current term, and the editor opens with
        ' that term selected.
        Assert.Equal(TempSave.本学期, Cla.本班文本资料(0).学期id)
        Assert.Equal(TempSave.本学期, ed.CbbTerm.SelectedIndex)
        ed.RTbEdit.Text = "On time"
        ed.RTbEdit.SelectAll()
        ed.FontDialog1.Font = New Font(ed.RTbEdit.Font, FontStyle.Bold)
        ' Each reply is queued before its button so the dialog closes with OK and applies the font
        ' or colour set on it just above.
        OnModal(Reply(DialogResult.OK))
        ed.ButtonZt.PerformClick()
        ed.RTbEdit.SelectAll()
        ed.ColorDialog1.Color = Color.Red
        OnModal(Reply(DialogResult.OK))
        ed.ButtonYs.PerformClick()
        ed.Close()
        ' Writing the class out and reading it into a new ClassClass checks that the formatting
        ' survives the file, not only the editor.
        Dim path As String = IO.Path.GetTempFileName()
        Cla.WriteFile(path)
        Using box As New RichTextBox()
            box.Rtf = New ClassClass("aclass").OpenFile(path).本班文本资料(0).Rtf文本
            box.Select(0, 4)
            Assert.Equal("On t", box.SelectedText)
            Assert.True(box.SelectionFont.Bold)
            Assert.Equal(Color.Red.ToArgb(), box.SelectionColor.ToArgb())
        End Using
    End Sub

    <Fact> Sub ChineseOfATextComesBackInTheEditor()
        Dim ed As FormRtextEdit = NewItemUnderAllTerms(Of FormRtextEdit)(Main.MenuItemRtext, "班规")
        ed.RTbEdit.Text = "班规第一条：按时到校"
        ' Closing the editor stores the text, and reopening it from the list tests the round trip
        ' of Chinese characters through Rtf.
        ed.Close()
        Dim list As FormRtextLst = Child(Of FormRtextLst)()
        list.ListViewRtext.Items(0).Selected = True
        list.ButtonEdit.PerformClick()
        Assert.Equal("班规第一条：按时到校", Application.OpenForms.OfType(Of FormRtextEdit)().Single().RTbEdit.Text.TrimEnd())
    End Sub

    <Fact> Sub TableColumnsShowAtOnceAndExport()
        Dim tb As FormClaTbl = NewItemUnderAllTerms(Of FormClaTbl)(Main.MenuItemGrid, "座次表")
        Assert.Equal(TempSave.本学期, tb.CbbTerm.SelectedIndex)
        Dim table As DataTable = Cla.本班表格资料(0).表格
        ' Each item asks for a column name, answered with its own menu text, and afterwards the
        ' grid must show every column of the table.
        For Each item As MenuItem In {tb.MenuItemint, tb.MenuItemcheck, tb.MenuItemdate}
            OnModal(Type(item.Text))
            item.PerformClick()
            Pump()
            Assert.Equal(table.Columns.Count, tb.DGrid.VisibleColumnCount)
        Next
        ' The four columns are the starting one plus int, check and date, so index 3, the date
        ' column, goes after a Yes and leaves three.
        tb.DGrid.CurrentCell = New DataGridCell(0, 3)
        OnModal(Reply(DialogResult.Yes))
        tb.MenuItemDel.PerformClick()
        tb.DGrid.Refresh()
        Pump()
        Assert.Equal(3, tb.DGrid.VisibleColumnCount)
        ' Adds 学号 and 姓名 columns, giving five.
        tb.MenuItemNumStu.PerformClick()
        Pump()
        Assert.Equal(5, tb.DGrid.VisibleColumnCount)
        tb.DGrid.CurrentCell = New DataGridCell(0, 0)
        ' Renames column 0 to 备注, which leaves the count at five.
        OnModal(Type("备注"))
        tb.MenuItemChg.PerformClick()
        Pump()
        Assert.Equal(5, tb.DGrid.VisibleColumnCount)
        tb.ButtonToExcel.PerformClick()
        Dim rows As String() = IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "座次表.txt"))
        Assert.Equal(String.Join(vbTab, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)), rows(0))
        Assert.Equal("备注" & vbTab & tb.MenuItemint.Text & vbTab & tb.MenuItemcheck.Text & vbTab & "学号" & vbTab & "姓名", rows(0))
        Assert.Equal(vbTab & vbTab & vbTab & vbTab & "李四", rows(2))
        ' Pasting this CSV at column 0 must keep the quoted comma inside one value and put one
        ' value in each row.
        Clipboard.SetData(DataFormats.CommaSeparatedValue, New IO.MemoryStream(Text.Encoding.Default.GetBytes("""甲,乙""" & vbCrLf & "丙" & vbCrLf)))
        tb.DGrid.CurrentCell = New DataGridCell(0, 0)
        tb.ButtonPaste.PerformClick()
        Assert.Equal({"甲,乙", "丙"}, table.Rows.Cast(Of DataRow).Select(Function(r) r("备注")))
    End Sub

    <Fact> Sub DeletedTableTakesNoStudents()
        Dim tb As FormClaTbl = NewItemUnderAllTerms(Of FormClaTbl)(Main.MenuItemGrid, "座次表")
        Dim table As DataTable = Cla.本班表格资料(0).表格
        Dim list As FormRtextLst = Child(Of FormRtextLst)()
        list.ListViewRtext.Items(0).Selected = True
        OnModal(Reply(DialogResult.Yes))
        ' The open table window keeps its table after the list deletes it from the class.
        list.BtnDelGrid.PerformClick()
        Assert.Empty(Cla.本班表格资料)
        ' With another class open and selected, filling students must still see that the table's
        ' own class is gone and leave the name column empty.
        NewClass("二班", "王五")
        OnModal(Reply(DialogResult.OK), Reply(DialogResult.OK))
        tb.MenuItemNumStu.PerformClick()
        Assert.Equal("相关联的班已不存在（可能已关闭）！请关闭本窗口。", Shown.Last())
        Assert.Empty(table.Select("姓名 IS NOT NULL"))
    End Sub
End Class

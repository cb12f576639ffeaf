' Lets the user view, add, change and delete one student's behaviour records for a chosen term,
' and add the same record to several classmates at once. On load the student comes from
' ModuleMain.SelStudent, the combo boxes are filled, and selecting the current term raises the
' term handler, which rebuilds the list and the count and score totals. Clicking a row copies that
' record into SelOol and onto the change tab. After a change, a delete, or a batch add that
' includes this student, the term index is set to -1 and back so the list is rebuilt from the
' student's records.
Imports System
Imports System.Windows.Forms


Public Class FormOutofline
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The student whose records are shown; ThisStudent.违纪情况 is the list every handler reads from
    ''' and writes to.
    ''' </summary>
    Dim ThisStudent As ClassStudent '所选学生
    ''' <summary>
    ''' The record picked in the list; change and delete act on this same object inside the
    ''' student's list, and delete resets it to Nothing.
    ''' </summary>
    Dim SelOol As ClassOutofline
    ''' <summary>
    ''' While False, edits made by filling the change tab from code do not enable ButtonChg; it is
    ''' True only once the row's values are loaded.
    ''' </summary>
    Dim ChgChange As Boolean
    '添加和修改
    Dim WjTj As Integer     '违纪次数
    ''' <summary>
    ''' Sum of the integer scores of the shown records, including negative ones; kept in step with
    ''' TbKf.
    ''' </summary>
    Dim KfTj As Integer     '加分统计
    ''' <summary>
    ''' Class of the student; gives the classmates for the batch tab and carries the Saved flag set
    ''' after each edit.
    ''' </summary>
    Dim StuClass As ClassClass

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Fills every combo before any term is selected, so the term handler, the row handler and the
    ''' add and change tabs find their choices ready.
    ''' </summary>
    Private Sub FormAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisStudent = ModuleMain.SelStudent
        StuClass = ThisStudent.所在班
        Dim tempArrstr As String()
        Dim tempPeroid As Enumperiod
        ' ReDim(23) gives 24 slots, one for each Enumperiod value 0 to 23, shown by enum name.
        ReDim tempArrstr(23)
        Dim tempOutofline As EnumOutofline
        Dim i As Integer
        For i = 0 To 23
            tempPeroid = CType(i, Enumperiod)
            tempArrstr(i) = tempPeroid.ToString
        Next
        CbSdA.Items.AddRange(tempArrstr)
        CbSdC.Items.AddRange(tempArrstr)
        CbbSdM.Items.AddRange(tempArrstr)
        ' 26 score choices: indices 0-9 hold -1 to -10, 10-12 hold -15, -20, -30, 13-22 hold 1 to
        ' 10, and 23-25 hold 15, 20, 30; the integers are stored as their text.
        ReDim tempArrstr(25)
        For i = 1 To 10
            tempArrstr(i - 1) = 0 - i
        Next
        tempArrstr(10) = -15
        tempArrstr(11) = -20
        tempArrstr(12) = -30
        For i = 1 To 10
            tempArrstr(12 + i) = i
        Next
        tempArrstr(23) = 15
        tempArrstr(24) = 20
        tempArrstr(25) = 30
        CbKfA.Items.AddRange(tempArrstr)
        CbKfC.Items.AddRange(tempArrstr)
        CbbKfM.Items.AddRange(tempArrstr)

        ' A non-empty class setting is split on "|" into the behaviour items, e.g. "A|B" gives two
        ' items; otherwise the 29 EnumOutofline names for 0 to 28 are used.
        If ThisStudent.所在班.班设置.表现记录.Length > 0 Then
            Dim itemsarr As String() = ThisStudent.所在班.班设置.表现记录.Split(CType("|", Char()))
            CbKqA.Items.AddRange(itemsarr)
            CbKqC.Items.AddRange(itemsarr)
            CbbBxM.Items.AddRange(itemsarr)
        Else
            Dim allOuts As String()
            ReDim allOuts(28)
            For i = 0 To 28
                tempOutofline = CType(i, EnumOutofline)
                allOuts(i) = tempOutofline.ToString
            Next
            CbKqA.Items.AddRange(allOuts)
            CbKqC.Items.AddRange(allOuts)
            CbbBxM.Items.AddRange(allOuts)
        End If

        TbIdA.Text = "(自动赋值)"
        ComboBoxTerm.Items.AddRange(ModuleMain.TermsStr)
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        CbXqC.Items.AddRange(ModuleMain.TermsStr)
        ' The stored term index is used only if the combo has that many entries; setting it raises
        ' ComboBoxTerm_SelectedIndexChanged, which loads the rows.
        If ComboBoxTerm.Items.Count > ModuleMain.TempSave.本学期 Then
            ComboBoxTerm.SelectedIndex = ModuleMain.TempSave.本学期
        End If
        DealwithListView()
        TabControlAtt.SelectedTab = TabPageAdd
        ButtonChg.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the seven list columns; the index order (0 ID, 1 date, 4 item, 5 score) must match the
    ''' strs arrays built for each row and the column numbers tested in ListViewAtt_ColumnClick.
    ''' </summary>
    Sub DealwithListView()        '对Listview处理
        With ListViewAtt
            .GridLines = True
            .Columns.Add(New ColumnHeader)  '0
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)  '1
            .Columns(1).Text = "日期"
            .Columns(1).Width = 75
            .Columns.Add(New ColumnHeader)  '2
            .Columns(2).Text = "周次星期"
            .Columns(2).Width = 120
            .Columns.Add(New ColumnHeader)  '3
            .Columns(3).Text = "时段"
            .Columns(3).Width = 75
            .Columns.Add(New ColumnHeader)  '4
            .Columns(4).Text = "表现"
            .Columns(4).Width = 120
            .Columns.Add(New ColumnHeader)  '5
            .Columns(5).Text = "加分"
            .Columns(5).Width = 40
            .Columns.Add(New ColumnHeader)  '6
            .Columns(6).Text = "说明"
            .Columns(6).Width = 120
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch for the records whose term id equals the selected index,
    ''' recounting both totals instead of adjusting them.
    ''' </summary>
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        ListViewAtt.Items.Clear()
        WjTj = 0
        KfTj = 0
        Dim oneOut As ClassOutofline
        Dim kxinterger As Integer
        Dim kxstr As String
        Dim DateThis As DateTime
        Dim lvi As System.Windows.Forms.ListViewItem
        Dim indexTerm As Integer = ComboBoxTerm.SelectedIndex
        ListViewAtt.BeginUpdate()
        For Each oneOut In ThisStudent.违纪情况
            If oneOut.违纪学期id = indexTerm Then
                kxinterger = 0
                kxstr = ""
                DateThis = oneOut.违纪日期.Date
                ' A score that is missing or not numeric counts as 0, and a 0 score is shown as an
                ' empty cell, so such rows add nothing to KfTj.
                If Not IsNothing(oneOut.扣分) Then
                    If IsNumeric(oneOut.扣分) Then kxinterger = CType(oneOut.扣分, Integer)
                End If
                If kxinterger <> 0 Then kxstr = CType(kxinterger, String)
                '添加到listview
                Dim strs(6) As String
                strs(0) = oneOut.违纪ID.ToString
                strs(1) = CType(DateThis, String)
                strs(2) = GetWeekDay(DateThis)
                strs(3) = oneOut.违纪时段.ToString
                strs(4) = oneOut.违纪项目
                strs(5) = kxstr
                strs(6) = oneOut.违纪说明
                lvi = New ListViewItem(strs)
                ListViewAtt.Items.Add(lvi)
                WjTj = WjTj + 1
                KfTj = KfTj + kxinterger
            End If
        Next
        ListViewAtt.EndUpdate()
        TbWj.Text = CType(WjTj, String)
        TbKf.Text = CType(KfTj, String)
    End Sub

    ''' <summary>
    ''' Joins the week text that TempSave.WhatWeek gives for the date in the selected term with the
    ''' EnumDay name of the date's DayOfWeek value.
    ''' </summary>
    Function GetWeekDay(ByVal d As Date) As String
        GetWeekDay = ModuleMain.TempSave.WhatWeek(d, ComboBoxTerm.SelectedIndex)
        Dim b As EnumDay = d.DayOfWeek
        GetWeekDay = GetWeekDay & b.ToString
    End Function

    ''' <summary>
    ''' Adds a record for the current student in the term selected in ComboBoxTerm, since this tab
    ''' has no term box of its own.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If CbSdA.Text.Trim = "" Then
            MessageBox.Show("请输入表现时段！")
            CbSdA.Focus()
            Exit Sub
        End If
        If CbKqA.Text.Trim = "" Then
            MessageBox.Show("请输入表现项目！")
            CbKqA.Focus()
            Exit Sub
        End If
        Dim kxstr As String = CbKfA.Text.Trim
        Dim kxinterger As Integer
        ' An empty score is allowed and stays 0; text that IsNumeric rejects stops the add.
        If kxstr.Length > 0 Then
            If Not IsNumeric(kxstr) Then
                MessageBox.Show("请输入整数数字！")
                CbKfA.Focus()
                Exit Sub
            Else
                kxinterger = CType(kxstr, Integer)
            End If
        End If
        Dim newoutofli As New ClassOutofline
        ' A new Guid gives the record the ID that column 0 shows and that the row handler matches
        ' on.
        newoutofli.违纪ID = System.Guid.NewGuid
        newoutofli.违纪学期id = ComboBoxTerm.SelectedIndex
        newoutofli.违纪日期 = DtRqA.Value.Date
        newoutofli.违纪时段 = CbSdA.Text.Trim
        newoutofli.违纪项目 = CbKqA.Text.Trim
        newoutofli.扣分 = kxinterger
        newoutofli.违纪说明 = TbBzA.Text.Trim

        ' The new row and the totals are updated here directly instead of reloading the whole
        ' list.
        ThisStudent.违纪情况.Add(newoutofli)

        Dim DateThis As DateTime = newoutofli.违纪日期.Date

        Dim kxstr2 As String
        If kxinterger <> 0 Then kxstr2 = CType(kxinterger, String)
        '添加到listview
        Dim strs(6) As String
        strs(0) = newoutofli.违纪ID.ToString
        strs(1) = CType(DateThis, String)
        strs(2) = GetWeekDay(DateThis)
        strs(3) = newoutofli.违纪时段.ToString
        strs(4) = newoutofli.违纪项目.ToString
        strs(5) = kxstr2
        strs(6) = newoutofli.违纪说明
        Dim lvi As New System.Windows.Forms.ListViewItem(strs)
        ListViewAtt.Items.Add(lvi)
        KfTj = KfTj + kxinterger
        TbKf.Text = CType(KfTj, String)
        WjTj = WjTj + 1
        TbWj.Text = CType(WjTj, String)
        ' Marks the class as changed; the cleared inputs below leave the add tab ready for the
        ' next entry.
        StuClass.Saved = True
        MessageBox.Show("成功添加该学生的表现记录！")
        CbKqA.Text = ""
        CbKfA.Text = ""
        CbSdA.Text = ""
        TbBzA.Text = ""
    End Sub

    ''' <summary>
    ''' Finds the record whose Guid text equals the clicked row's column 0 and copies its fields
    ''' onto the change tab.
    ''' </summary>
    Private Sub ListViewAtt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAtt.SelectedIndexChanged
        Dim staid As String
        If ListViewAtt.SelectedItems.Count > 0 Then
            staid = ListViewAtt.SelectedItems(0).SubItems(0).Text
            Dim oneOut As ClassOutofline
            For Each oneOut In ThisStudent.违纪情况
                If oneOut.违纪ID.ToString = staid Then
                    SelOol = oneOut
                    ChgChange = False
                    CbXqC.SelectedIndex = SelOol.违纪学期id
                    TbIdC.Text = SelOol.违纪ID.ToString
                    DtRqC.Value = SelOol.违纪日期.Date
                    CbSdC.Text = SelOol.违纪时段
                    CbKqC.Text = SelOol.违纪项目
                    CbKfC.Text = ""
                    If Not IsNothing(SelOol.扣分) Then
                        If SelOol.扣分 <> 0 Then CbKfC.Text = CType(SelOol.扣分, String)
                    End If
                    TbBzC.Text = SelOol.违纪说明
                    TabControlAtt.SelectedTab = TabPageChg
                    ChgChange = True
                    ButtonChg.Enabled = False
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the student checklist on the batch tab only the first time it is shown, in the order
    ''' of StuClass.各学生.
    ''' </summary>
    Private Sub TabControlAtt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlAtt.SelectedIndexChanged
        If TabControlAtt.SelectedTab Is TabPageM Then
            If ClstM.Items.Count > 0 Then Exit Sub
            Dim sc As Integer = StuClass.各学生.Count
            If sc > 0 Then
                ButtonMore.Enabled = True
                Dim tempstritem(sc - 1) As String
                Dim tempcd As Integer
                Dim stut As ClassStudent
                For Each stut In StuClass.各学生
                    tempstritem(tempcd) = stut.基本情况.姓名
                    tempcd += 1
                Next
                ClstM.Items.AddRange(tempstritem)
            Else
                MessageBox.Show("班上还没有添加学生，无法添加学生的表现记录！")
                ButtonMore.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' One handler for every editable field on the change tab, so any user edit after a row is
    ''' loaded enables ButtonChg.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbXqC.SelectedIndexChanged, DtRqC.ValueChanged, TbBzC.TextChanged, CbSdC.TextChanged, CbKqC.TextChanged, CbKfC.TextChanged
        If ChgChange Then ButtonChg.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates like the add tab, then writes the values into SelOol in place, so the record in
    ''' the student's list changes with no new object.
    ''' </summary>
    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        If IsNothing(SelOol) Then
            MessageBox.Show("没有选定表现记录，无法进行修改！")
            ButtonChg.Enabled = False
            Exit Sub
        End If
        If CbKqC.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入表现项目！")
            CbKqC.Focus()
            Exit Sub
        End If
        If CbSdC.Text.Trim = "" Then
            MessageBox.Show("请输入表现时段！")
            CbSdC.Focus()
            Exit Sub
        End If
        Dim kxstr As String = CbKfC.Text.Trim
        Dim kxinterger As Integer
        If kxstr.Length > 0 Then
            If Not IsNumeric(kxstr) Then
                MessageBox.Show("请输入整数数字！")
                CbKfC.Focus()
                Exit Sub
            Else
                kxinterger = CType(kxstr, Integer)
            End If
        End If
        SelOol.违纪学期id = CbXqC.SelectedIndex
        SelOol.违纪日期 = DtRqC.Value.Date
        SelOol.违纪时段 = CbSdC.Text.Trim
        SelOol.违纪项目 = CbKqC.Text.Trim
        SelOol.扣分 = kxinterger
        SelOol.违纪说明 = TbBzC.Text.Trim
        StuClass.Saved = True
        MessageBox.Show("成功修改该学生表现记录！请注意保存！")
        ButtonChg.Enabled = False
        ' Setting the same index again raises no event, so it goes to -1 and back to force the
        ' list and totals to be rebuilt, which also picks up a changed term.
        Dim ltem As Integer = ComboBoxTerm.SelectedIndex
        ComboBoxTerm.SelectedIndex = -1
        ComboBoxTerm.SelectedIndex = ltem
    End Sub

    ''' <summary>
    ''' Deletes SelOol from the student's list only after a Yes answer, clears the change tab, and
    ''' rebuilds the list the same way as a change.
    ''' </summary>
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If Not IsNothing(SelOol) Then
            Dim warnstr As String = "确实要删除该表现记录吗？"
            If MessageBox.Show(warnstr, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ThisStudent.违纪情况.Remove(SelOol)
                StuClass.Saved = True
                MessageBox.Show("成功删除该学生表现记录！请注意保存！")
                CbXqC.SelectedIndex = -1
                TbIdC.Text = ""
                CbSdC.Text = ""
                CbKqC.Text = ""
                TbBzC.Text = ""
                SelOol = Nothing
                ButtonChg.Enabled = False
                '更新Listview
                Dim ltem As Integer = ComboBoxTerm.SelectedIndex
                ComboBoxTerm.SelectedIndex = -1
                ComboBoxTerm.SelectedIndex = ltem
            End If
        Else
            MessageBox.Show("没有选定表现记录，无法进行删除！")
        End If
    End Sub


    ''' <summary>
    ''' Adds one record with the same term, date, period, item, score and note to every checked
    ''' classmate.
    ''' </summary>
    Private Sub ButtonMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMore.Click
        ' The period is taken from the combo's index and cast to Enumperiod, so typed text that is
        ' not a list entry is refused.
        If CbbSdM.SelectedIndex < 0 Then
            MessageBox.Show("请选择表现时段！")
            CbbSdM.Focus()
            Exit Sub
        End If
        If CbbBxM.Text.Trim = "" Then
            MessageBox.Show("请输入表现项目！")
            CbbBxM.Focus()
            Exit Sub
        End If
        Dim KxInteger As Integer
        Dim kxstr As String = CbbKfM.Text.Trim
        If kxstr.Length > 0 Then
            If Not IsNumeric(kxstr) Then
                MessageBox.Show("请输入整数数字！")
                CbbKfM.Focus()
                Exit Sub
            Else
                KxInteger = CType(kxstr, Integer)
            End If
        End If
        If ClstM.CheckedItems.Count = 0 Then
            MessageBox.Show("请选择学生！")
            ClstM.Focus()
            Exit Sub
        End If
        Dim TtlNum As Integer
        Dim AddNum As Integer
        Dim i As Integer
        Dim sXqId As Integer = ComboBoxTerm.SelectedIndex
        Dim sRqid As Date = DtpRqM.Value.Date
        Dim sSdid As Enumperiod = CType(CbbSdM.SelectedIndex, Enumperiod)
        Dim sBxid As String = CbbBxM.Text.Trim
        Dim sSmid As String = TbSmM.Text.Trim
        TtlNum = ClstM.CheckedItems.Count
        Dim onestu As ClassStudent
        For i = 0 To TtlNum - 1
            Dim oneTemp As String = ClstM.CheckedItems.Item(i)
            ' Checked names are matched to students by name; Exit For stops at the first match, so
            ' if two students share a name only the first gets the record.
            For Each onestu In StuClass.各学生
                If onestu.基本情况.姓名 = oneTemp Then
                    Dim newOut As New ClassOutofline
                    newOut.违纪学期id = sXqId
                    newOut.违纪日期 = sRqid
                    newOut.违纪时段 = sSdid.ToString
                    newOut.违纪项目 = sBxid
                    newOut.扣分 = KxInteger
                    newOut.违纪说明 = sSmid
                    onestu.违纪情况.Add(newOut)
                    AddNum = AddNum + 1
                    Exit For
                End If
            Next
        Next
        If AddNum > 0 Then StuClass.Saved = True
        MessageBox.Show("成功添加" + CType(AddNum, String) + "个学生的表现记录！")
        ' The list is rebuilt only when the shown student was among those checked.
        If ClstM.CheckedItems.IndexOf(ThisStudent.基本情况.姓名) > -1 Then
            Dim tempCOM As Integer = ComboBoxTerm.SelectedIndex
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = tempCOM
        End If
    End Sub

    ''' <summary>
    ''' Checks or unchecks every student in the checklist to match CkbAll.
    ''' </summary>
    Private Sub CkbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbAll.CheckedChanged
        Dim numProduct As Integer = ClstM.Items.Count
        If numProduct > 0 Then
            Dim isChecked As Boolean = CkbAll.Checked
            Dim ipndex As Integer
            For ipndex = 0 To numProduct - 1
                ClstM.SetItemChecked(ipndex, isChecked)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Column 0 is not sorted; column 1 uses the date sorter, column 5 the number sorter, and all
    ''' other columns the award sorter, each given the clicked column index.
    ''' </summary>
    Private Sub ListViewAtt_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAtt.ColumnClick
        If e.Column = 0 Then
            Exit Sub
        End If
        If e.Column = 1 Then
            ListViewAtt.ListViewItemSorter = New ClassListDateSorter(e.Column)
            ListViewAtt.Sort()
        ElseIf e.Column = 5 Then
            ListViewAtt.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            ListViewAtt.Sort()
        Else
            ListViewAtt.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewAtt.Sort()
        End If
    End Sub
End Class

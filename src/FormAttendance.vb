' Shows, adds, edits and deletes the attendance records of the student held in SelStudent when the
' form loads. Choosing a term in ComboBoxTerm rebuilds the list view and the per-kind tallies in
' KqTj from that student's 考勤情况 collection. Add, change and delete all work on that same
' collection, then set the student's class Saved flag to True. Clicking a row copies its record
' into the change tab, and ChgChange keeps that copying from enabling the change button. After an
' edit or delete, the term index is set to -1 and back so the term handler rebuilds the list.
Imports microsoft.win32

Public Class FormAttendance

    Dim ThisStudent As ClassStudent
    Dim SelAtt As ClassAttendance
    ''' <summary>
    ''' Tally per attendance kind: Dim (4) gives five slots, indices 0 to 4, matching the
    ''' EnumAttendance values loaded into CbKqA and CbKqC.
    ''' </summary>
    Dim KqTj(4) As Integer
    ''' <summary>
    ''' False while a selected record is copied into the change controls, so their change events
    ''' leave ButtonChg alone; True afterwards, so edits made by the user enable it.
    ''' </summary>
    Dim ChgChange As Boolean

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private Sub FormAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SelStudent must already be set before the form loads, because every later handler reads
        ' and writes through ThisStudent.
        ThisStudent = SelStudent
        Dim i As Integer
        For i = 0 To 23
            Dim tmp As Enumperiod = i
            CbSdA.Items.Add(tmp.ToString)
            CbSdC.Items.Add(tmp.ToString)
        Next
        ' A combo's SelectedIndex is stored directly as 考勤项目, so item order must follow the enum
        ' values 0 to 4.
        For i = 0 To 4
            Dim tmp As EnumAttendance = i
            CbKqA.Items.Add(tmp.ToString)
            CbKqC.Items.Add(tmp.ToString)
        Next

        TbIdA.Text = "(自动赋值)"


        ComboBoxTerm.Items.AddRange(TermsStr)        '怪异的 bug 注意 排除所有 items[-1] 错误
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        CbXqC.Items.AddRange(TermsStr)
        ' The stored term is used only if it is a valid index. Setting SelectedIndex raises
        ' ComboBoxTerm_SelectedIndexChanged, which fills the list for that term.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then
            ComboBoxTerm.SelectedIndex = TempSave.本学期
        End If

        DealwithListView()


        TabControlAtt.SelectedTab = TabPageAdd

        ' The change button stays disabled until a loaded record is edited.
        ButtonChg.Enabled = False

    End Sub

    Sub DealwithListView()

        With ListViewAtt
            .GridLines = True
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(1).Text = "日期"
            .Columns(1).Width = 75
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(2).Text = "周次星期"
            .Columns(2).Width = 120
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(3).Text = "时段"
            .Columns(3).Width = 75
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(4).Text = "考勤"
            .Columns(4).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns(5).Text = "备注"
            .Columns(5).Width = 120
        End With

    End Sub

    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged

        ListViewAtt.Items.Clear()
        ' ReDim without Preserve resets all five counts to zero before the recount.
        ReDim KqTj(4)
        Dim Att As ClassAttendance
        Dim AttColl As ClassAttendanceCollection = ThisStudent.考勤情况

        Dim DSheet As ListViewItem
        Dim i As Integer = ComboBoxTerm.SelectedIndex
        ListViewAtt.BeginUpdate()
        Dim D As DateTime, Dstr As String(), lvt As Guid, lvd As DateTime
        For Each Att In AttColl
            ' A record's term id is compared with the combo position, so term ids are positions in
            ' TermsStr. When SelectedIndex is -1, as during a refresh, nothing matches and the
            ' list and counts come out empty.
            If Att.考勤学期id = i Then

                lvd = Att.考勤日期
                D = lvd.Date
                ' Element order must match the six headers made in DealwithListView. Element 0,
                ' the GUID text, is what row selection later searches for.
                ReDim Dstr(5)
                Dstr(0) = Att.考勤ID.ToString
                Dstr(1) = CStr(D)
                Dstr(2) = GetWeekDay(D)
                Dstr(3) = Att.考勤时段.ToString
                Dstr(4) = Att.考勤项目.ToString
                Dstr(5) = Att.考勤备注
                DSheet = New ListViewItem(Dstr)
                ListViewAtt.Items.Add(DSheet)
                ' Kinds of 5 or more are listed but not counted, which keeps the index inside
                ' KqTj.
                If Att.考勤项目 < 5 Then KqTj(Att.考勤项目) += 1
            End If
        Next
        ListViewAtt.EndUpdate()
        TbKq0.Text = CStr(KqTj(0))
        TbKq1.Text = CStr(KqTj(1))
        TbKq2.Text = CStr(KqTj(2))
        TbKq3.Text = CStr(KqTj(3))
        TbKq4.Text = CStr(KqTj(4))

    End Sub

    Public Function GetWeekDay(ByVal d As Date) As String
        Dim i As Integer = ComboBoxTerm.SelectedIndex
        ' The text is the week from TempSave.WhatWeek for the selected term, followed by the
        ' English day name from DayOfWeek, such as "Monday".
        Dim s As String = TempSave.WhatWeek(d, i) & d.DayOfWeek.ToString
        Return s
    End Function

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        ' The period is checked by its text, not its index, so a typed period is accepted.
        If CbSdA.Text.Trim = "" Then
            MessageBox.Show("请选择考勤时段！") : CbSdA.Focus() : Return
        End If
        If CbKqA.SelectedIndex < 0 Then
            MessageBox.Show("请选择考勤项目！") : CbKqA.Focus() : Return
        End If


        Dim Att As New ClassAttendance
        Att.考勤ID = Guid.NewGuid
        Att.考勤学期id = ComboBoxTerm.SelectedIndex
        Att.考勤日期 = DtRqA.Value.Date
        Att.考勤时段 = CbSdA.Text.Trim
        Att.考勤项目 = CbKqA.SelectedIndex
        Att.考勤备注 = TbBzA.Text.Trim
        ThisStudent.考勤情况.Add(Att)

        Dim DSheet As ListViewItem, D As DateTime, Dstr As String()
        D = Att.考勤日期
        D = D.Date
        ReDim Dstr(5)
        Dstr(0) = Att.考勤ID.ToString
        Dstr(1) = CStr(D)
        Dstr(2) = GetWeekDay(D)
        Dstr(3) = Att.考勤时段.ToString
        Dstr(4) = Att.考勤项目.ToString
        Dstr(5) = Att.考勤备注
        DSheet = New ListViewItem(Dstr)
        ListViewAtt.Items.Add(DSheet)
        ' No range guard is needed here: the check above ensures the index is at least 0, and
        ' CbKqA holds only five items.
        KqTj(Att.考勤项目) += 1
        TbKq0.Text = CStr(KqTj(0))
        TbKq1.Text = CStr(KqTj(1))
        TbKq2.Text = CStr(KqTj(2))
        TbKq3.Text = CStr(KqTj(3))
        TbKq4.Text = CStr(KqTj(4))
        ThisStudent.所在班.Saved = True

        MessageBox.Show("成功添加该学生的考勤记录！")

        ' Inputs are cleared for the next entry; the ID box keeps its auto-assigned label.
        CbKqA.SelectedIndex = -1
        CbSdA.Text = ""
        TbBzA.Text = ""


    End Sub

    Private Sub ListViewAtt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAtt.SelectedIndexChanged

        If ListViewAtt.SelectedItems.Count > 0 Then

            ' The first subitem holds the record's GUID text; the collection is searched linearly
            ' by string comparison.
            Dim Att As ClassAttendance, t As String = ListViewAtt.SelectedItems(0).SubItems(0).Text
            For Each Att In ThisStudent.考勤情况
                If Att.考勤ID.ToString = t Then
                    SelAtt = Att
                    ChgChange = False
                    ' CbXqC must already hold the terms, which are filled at load, for this index
                    ' to be valid.
                    CbXqC.SelectedIndex = SelAtt.考勤学期id
                    TbIdC.Text = SelAtt.考勤ID.ToString
                    DtRqC.Value = SelAtt.考勤日期.Date
                    CbSdC.Text = SelAtt.考勤时段
                    CbKqC.SelectedIndex = SelAtt.考勤项目
                    TbBzC.Text = SelAtt.考勤备注
                    TabControlAtt.SelectedTab = TabPageChg
                    ChgChange = True
                    ButtonChg.Enabled = False
                    Return
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' One handler serves all five change-tab controls; it only ever enables the button.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXqC.SelectedIndexChanged, DtRqC.ValueChanged, CbSdC.TextChanged, CbKqC.SelectedIndexChanged, TbBzC.TextChanged

        If ChgChange Then
            ButtonChg.Enabled = True
        End If

    End Sub

    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click

        If Not IsNothing(SelAtt) Then

            If CbSdC.Text.Trim = "" Then
                MessageBox.Show("请选择考勤时段！") : CbSdC.Focus() : Return
            End If

            ' If the term is changed, the refresh below leaves the record out of the current
            ' term's list.
            SelAtt.考勤学期id = CbXqC.SelectedIndex
            SelAtt.考勤日期 = DtRqC.Value.Date
            SelAtt.考勤时段 = CbSdC.Text.Trim
            SelAtt.考勤项目 = CbKqC.SelectedIndex
            SelAtt.考勤备注 = TbBzC.Text.Trim
            ThisStudent.所在班.Saved = True
            MessageBox.Show("成功修改该学生考勤记录！请注意保存！")
            ButtonChg.Enabled = False
            Dim i As Integer = ComboBoxTerm.SelectedIndex
            ' Assigning the same index would raise no event. Going through -1 fires the handler
            ' twice: once to clear the list, once to rebuild it.
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = i

        Else
            MessageBox.Show("没有选定考勤记录，无法进行修改！")
        End If

    End Sub

    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click

        If Not IsNothing(SelAtt) Then
            Dim s As String = "确实要删除该考勤记录吗？"
            If MessageBox.Show(s, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Else
                Return
            End If
            ThisStudent.考勤情况.Remove(SelAtt)
            ThisStudent.所在班.Saved = True
            MessageBox.Show("成功删除该学生考勤记录！请注意保存！")

            ' Clearing these controls fires the shared change handler while ChgChange is still
            ' True, so ButtonChg is disabled again afterwards.
            CbXqC.SelectedIndex = -1
            TbIdC.Text = ""
            CbSdC.Text = ""
            CbKqC.SelectedIndex = -1
            TbBzC.Text = ""
            ' With SelAtt cleared, Change and Delete show their "no record" messages until another
            ' row is clicked.
            SelAtt = Nothing
            ButtonChg.Enabled = False

            Dim i As Integer = ComboBoxTerm.SelectedIndex
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = i

        Else
            MessageBox.Show("没有选定考勤记录，无法进行删除！")
        End If

    End Sub

    Private Sub ListViewAtt_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAtt.ColumnClick

        ' The ID column is not sorted. The date column uses the date sorter, and later columns use
        ' ClassListAwardSorter with the clicked column index.
        If e.Column = 1 Then
            ListViewAtt.ListViewItemSorter = New ClassListDateSorter(e.Column)
            ListViewAtt.Sort()
        ElseIf e.Column > 1 Then
            ListViewAtt.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewAtt.Sort()
        End If

    End Sub

End Class

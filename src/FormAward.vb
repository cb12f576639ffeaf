''' <summary>
''' Lets the user view, add, change and delete one student's reward and punishment records, filtered
''' by term. Load copies SelStudent into ThisStudent, fills the combo boxes and columns, then picks
''' a term; that selection rebuilds the list and the two counters from ThisStudent.奖惩情况. Picking a
''' row loads that record into the change tab and keeps it in SelAwa. Change edits SelAwa in place
''' and Delete removes it from the collection. Both then rebuild the list by resetting the term
''' combo, and every edit sets 所在班.Saved to True.
''' </summary>
Public Class FormAward

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Set once at load; every handler reads and writes this student's 奖惩情况 collection directly, so
    ''' the form's edits land in that object.
    ''' </summary>
    Private ThisStudent As ClassStudent
    ''' <summary>
    ''' Record chosen in the list; Change edits this same object in place and Delete removes it and
    ''' then sets it to Nothing.
    ''' </summary>
    Private SelAwa As ClassAward
    ''' <summary>
    ''' Kept False while a row's values are copied into the change tab, so those control events do
    ''' not enable ButtonChg.
    ''' </summary>
    Private ChgChange As Boolean
    ''' <summary>
    ''' Two counters: index 0 counts records with 奖惩 False (shown as 奖), index 1 those with True
    ''' (shown as 惩).
    ''' </summary>
    Private JcTj(1) As Integer

    '-------------------------以上是添加的代码--------------------------

    Private Sub FormAttendance_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ThisStudent = SelStudent

        ' Item order is load-bearing: index 0 maps to 奖惩 False and index 1 to True, through
        ' SelectedIndex <> 0 on save and -CShort on load.
        CbJcA.Items.Add("奖")
        CbJcA.Items.Add("惩")

        CbJcC.Items.Add("奖")
        CbJcC.Items.Add("惩")

        ' Offers the names of EnumDistinction values 0 to 8; the level is stored as the combo
        ' text, not as an enum value.
        For i As Integer = 0 To 8
            Dim TmpJb As EnumDistinction = CType(i, EnumDistinction)
            CbJbA.Items.Add(TmpJb.ToString)
            CbJbC.Items.Add(TmpJb.ToString)
        Next

        ' Placeholder only; the real ID is a new GUID created when the record is added.
        TbIdA.Text = "(自动赋值)"

        ' Columns must exist before a term is selected, because that selection fills five-column
        ' rows.
        DealwithListView()

        ComboBoxTerm.Items.AddRange(TermsStr)
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        CbXqC.Items.AddRange(TermsStr)
        ' Setting SelectedIndex raises SelectedIndexChanged and fills the list; if the saved term
        ' index is out of range, no term is selected and the list stays empty.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then
            ComboBoxTerm.SelectedIndex = TempSave.本学期
        End If

        TabControlAtt.SelectedTab = TabPageAdd

        ' Stays disabled until a change-tab field is edited after a row was picked.
        ButtonChg.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds five headers whose order matches TempStr indices 0 to 4 in the row builders and the
    ''' column numbers in ColumnClick; each call adds another five.
    ''' </summary>
    Public Sub DealwithListView()
        With ListViewAwa
            .GridLines = True

            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30

            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "奖惩"
            .Columns(1).Width = 40

            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "名称"
            .Columns(2).Width = 280

            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "级别"
            .Columns(3).Width = 50

            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "日期"
            .Columns(4).Width = 75

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the list and counters from scratch for the selected term. For example, term 2 with
    ''' two False records and one True record shows three rows, 奖 2 and 惩 1.
    ''' </summary>
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        ListViewAwa.Items.Clear()
        JcTj = New Integer(1) {}

        With ThisStudent.奖惩情况
            Dim NewItem As ListViewItem
            Dim TermId As Integer = ComboBoxTerm.SelectedIndex

            ListViewAwa.BeginUpdate()

            Dim symbol As String
            For Each SelAward As ClassAward In ThisStudent.奖惩情况
                If SelAward.奖惩学期id = TermId Then
                    If SelAward.奖惩 = False Then
                        symbol = "奖"
                        JcTj(0) += 1
                    Else
                        symbol = "惩"
                        JcTj(1) += 1
                    End If
                    With SelAward
                        Dim TempStr(4) As String
                        TempStr(0) = .奖惩ID.ToString
                        TempStr(1) = symbol
                        TempStr(2) = .奖惩名称
                        TempStr(3) = .奖惩级别.ToString
                        TempStr(4) = CStr(.奖惩日期.Date)

                        ' Column 0 holds the GUID text, which the selection handler uses to find
                        ' the record again.
                        NewItem = New ListViewItem(TempStr)
                        ListViewAwa.Items.Add(NewItem)

                    End With
                End If
            Next

            ListViewAwa.EndUpdate()

            TbJiang.Text = CStr(JcTj(0))
            TbCheng.Text = CStr(JcTj(1))

        End With
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAdd.Click
        If CbJcA.SelectedIndex < 0 Then
            MessageBox.Show("请选择是奖励记录还是惩罚记录！")
            CbJcA.Focus()
            Exit Sub
        End If

        If TbMcA.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入奖惩名称！")
            TbMcA.Focus()
            Exit Sub
        End If

        If CbJbA.Text.Trim.Length = 0 Then
            MessageBox.Show("请选择奖惩级别！")
            CbJbA.Focus()
            Exit Sub
        End If

        Dim TmpAward As New ClassAward

        With TmpAward
            .奖惩ID = System.Guid.NewGuid
            ' The term comes from the top combo, not the add tab, so the new row always matches
            ' the current list; with no term selected it is -1.
            .奖惩学期id = ComboBoxTerm.SelectedIndex
            .奖惩 = CbJcA.SelectedIndex <> 0
            .奖惩名称 = TbMcA.Text.Trim
            .奖惩级别 = CbJbA.Text.Trim
            .奖惩日期 = DtRqA.Value.Date
        End With

        ' The list and counters are updated incrementally here rather than by a full rebuild.
        ThisStudent.奖惩情况.Add(TmpAward)

        Dim symbol As String
        If TmpAward.奖惩 = False Then
            symbol = "奖"
            JcTj(0) += 1
        Else
            symbol = "惩"
            JcTj(1) += 1
        End If

        With TmpAward
            Dim TempStr(4) As String
            TempStr(0) = .奖惩ID.ToString
            TempStr(1) = symbol
            TempStr(2) = .奖惩名称
            TempStr(3) = .奖惩级别.ToString
            TempStr(4) = CStr(.奖惩日期.Date)

            Dim NewItem As New ListViewItem(TempStr)
            ListViewAwa.Items.Add(NewItem)

            TbJiang.Text = CStr(JcTj(0))
            TbCheng.Text = CStr(JcTj(1))

            ThisStudent.所在班.Saved = True

            MessageBox.Show("成功添加该学生的奖惩记录！")
            ' Clears the inputs for the next entry; the date picker keeps its value.
            CbJcA.SelectedIndex = -1
            CbJbA.Text = ""
            TbMcA.Text = ""
        End With
    End Sub

    Private Sub ListViewAwa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAwa.SelectedIndexChanged
        If ListViewAwa.SelectedItems.Count > 0 Then
            ' Finds the record by comparing this GUID text with each record's ID.
            Dim trCurrentSong As String = ListViewAwa.SelectedItems(0).SubItems(0).Text
            For Each SelAward As ClassAward In ThisStudent.奖惩情况
                If SelAward.奖惩ID.ToString = trCurrentSong Then
                    SelAwa = SelAward
                    With SelAward
                        ChgChange = False

                        CbXqC.SelectedIndex = .奖惩学期id
                        TbIdC.Text = .奖惩ID.ToString
                        ' CShort(True) is -1 in VB, so True gives index 1 (惩) and False gives
                        ' index 0 (奖).
                        CbJcC.SelectedIndex = -CShort(.奖惩)
                        TbMcC.Text = .奖惩名称
                        CbJbC.Text = .奖惩级别
                        DtRqC.Value = .奖惩日期.Date

                        TabControlAtt.SelectedTab = TabPageChg

                        ' Re-enabled only after all controls are filled; ButtonChg is disabled
                        ' explicitly because loading may have raised change events.
                        ChgChange = True
                        ButtonChg.Enabled = False

                    End With
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' One handler for the change events of all five change-tab controls.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CbXqC.SelectedIndexChanged, DtRqC.ValueChanged, CbJcC.SelectedIndexChanged, TbMcC.TextChanged, CbJbC.TextChanged
        If ChgChange Then
            ButtonChg.Enabled = True
        End If
    End Sub

    Private Sub ButtonChg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonChg.Click
        If IsNothing(SelAwa) Then
            MessageBox.Show("没有选定奖惩记录，无法进行修改！")
            Exit Sub
        End If

        If CbJcC.SelectedIndex < 0 Then
            MessageBox.Show("请选择是奖励记录还是惩罚记录！")
            CbJcC.Focus()
            Exit Sub
        End If

        If TbMcC.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入奖惩名称！")
            TbMcC.Focus()
            Exit Sub
        End If

        If CbJbC.Text.Trim.Length = 0 Then
            MessageBox.Show("请选择奖惩级别！")
            CbJbC.Focus()
            Exit Sub
        End If

        With SelAwa
            ' Changing the term moves the record out of the current list on the next rebuild.
            .奖惩学期id = CbXqC.SelectedIndex
            .奖惩 = CbJcC.SelectedIndex <> 0
            .奖惩名称 = TbMcC.Text.Trim
            .奖惩级别 = CbJbC.Text.Trim
            .奖惩日期 = DtRqC.Value.Date

            ThisStudent.所在班.Saved = True

            MessageBox.Show("成功修改该学生奖惩记录！请注意保存！")

            ButtonChg.Enabled = False

            ' Setting the same index raises no event, so going to -1 and back forces a rebuild
            ' that shows the edited values and recounts.
            Dim OldIndex As Integer = ComboBoxTerm.SelectedIndex
            ComboBoxTerm.SelectedIndex = -1
            ComboBoxTerm.SelectedIndex = OldIndex
        End With

    End Sub

    Private Sub ButtonDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDel.Click
        If Not IsNothing(SelAwa) Then
            Dim message1 As String = "确实要删除该奖惩记录吗？"
            If MessageBox.Show(message1, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Removes the exact object held in SelAwa.
                ThisStudent.奖惩情况.Remove(SelAwa)
                ThisStudent.所在班.Saved = True

                MessageBox.Show("成功删除该学生奖惩记录！请注意保存！")

                CbXqC.SelectedIndex = -1
                TbIdC.Text = ""
                CbJcC.SelectedIndex = -1
                CbJbC.Text = ""
                TbMcC.Text = ""

                SelAwa = Nothing

                ButtonChg.Enabled = False

                Dim OldIndex As Integer = ComboBoxTerm.SelectedIndex
                ComboBoxTerm.SelectedIndex = -1
                ComboBoxTerm.SelectedIndex = OldIndex
            End If

        Else
            MessageBox.Show("没有选定奖惩记录，无法进行删除！")
        End If
    End Sub

    ' 这个是列数头的click事件，e指明哪个栏目，Index
    Private Sub ListViewAwa_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewAwa.ColumnClick
        ' Column 0 (the ID) is not sortable; columns 1 to 3 use ClassListAwardSorter and column 4
        ' uses the date sorter, each given the clicked column index.
        Select Case e.Column
            Case 1, 2, 3
                ListViewAwa.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                ListViewAwa.Sort()
            Case 4
                ListViewAwa.ListViewItemSorter = New ClassListDateSorter(e.Column)
                ListViewAwa.Sort()
        End Select

    End Sub

End Class

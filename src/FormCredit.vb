''' <summary>
''' Lets the user view, add, change and delete the credit records of the student taken from
''' SelStudent, and add one record to several classmates at once. Load fills the combo boxes and
''' list columns, then ShowCredit rebuilds the list and the count and total boxes from the student's
''' credit collection. Selecting a list row copies the matching record into SelCre and the change
''' tab; the change and delete buttons then act on SelCre. Every successful add, change, delete or
''' batch add that adds at least one record sets the class's Saved flag.
''' </summary>
Public Class FormCredit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Student whose records are shown; set once in Load.
    ''' </summary>
    Dim ThisStudent As ClassStudent
    ''' <summary>
    ''' Record picked in the list; Nothing until a row is selected and again after a delete.
    ''' </summary>
    Dim SelCre As ClassCredit
    ''' <summary>
    ''' Number of records shown; CrTj1 is the sum of their credits. Both are reset by ShowCredit and
    ''' increased by ButtonAdd.
    ''' </summary>
    Dim CrTj0 As Integer
    Dim CrTj1 As Integer
    ''' <summary>
    ''' False while the selection handler fills the change-tab controls, so their change events do
    ''' not enable ButtonChg.
    ''' </summary>
    Dim ChgChange As Boolean
    Dim StuClass As ClassClass

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub FormCredit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisStudent = SelStudent
        StuClass = ThisStudent.所在班
        ' The course names of the class go into one array that fills the course boxes of all three
        ' tabs.
        Dim co As Integer = StuClass.本班课程情况.Count
        Select Case co
            Case Is > 0
                Dim city(co - 1) As String
                Dim i As Integer
                Dim kc As ClassCourse
                For Each kc In StuClass.本班课程情况
                    city(i) = kc.课程名称
                    i += 1
                Next
                CbKcA.Items.AddRange(city)
                CbKcC.Items.AddRange(city)
                CbbKcM.Items.AddRange(city)
        End Select
        ' Credit choices "1" to "20"; index j holds j + 1.
        Dim xu(19) As String
        Dim j As Integer
        For j = 0 To 19
            xu(j) = CStr(j + 1)
        Next
        CbXfA.Items.AddRange(xu)
        CbXfC.Items.AddRange(xu)
        CbbXfM.Items.AddRange(xu)

        Dim way(3) As String
        way(0) = "正常"
        way(1) = "补考"
        way(2) = "重修"
        way(3) = "重修补考"
        ' The ID is not typed by the user, so the add tab shows a placeholder.
        TbIdA.Text = "(自动赋值)"
        CbFsA.Items.AddRange(way)
        CbFsC.Items.AddRange(way)
        CbbFsM.Items.AddRange(way)

        DealwithListView()
        ' Starts on the add tab with the change button off until a row is selected and then
        ' edited.
        TabControlAtt.SelectedTab = TabPageAdd
        ButtonChg.Enabled = False
        ShowCredit()
    End Sub

    ''' <summary>
    ''' Clears and rebuilds every row and both totals, so it is called after any edit that does not
    ''' patch the list itself. Example: records worth 3 and 4 credits give a count of 2 and a total
    ''' of 7.
    ''' </summary>
    Sub ShowCredit()
        ListViewCre.Items.Clear()
        CrTj0 = 0
        CrTj1 = 0
        ListViewCre.BeginUpdate()
        Dim cre As ClassCredit
        Dim itm As ListViewItem
        For Each cre In ThisStudent.取得学分
            Dim s(4) As String
            s(0) = cre.学分ID.ToString
            s(1) = cre.课程
            s(2) = CStr(cre.学分)
            s(3) = cre.取得方式
            s(4) = cre.说明
            itm = New ListViewItem(s)
            ListViewCre.Items.Add(itm)
            CrTj0 += 1
            CrTj1 += cre.学分
        Next
        ListViewCre.EndUpdate()
        TbCr0.Text = CStr(CrTj0)
        TbCr1.Text = CStr(CrTj1)
    End Sub

    ''' <summary>
    ''' Column order must match the s() indices used in ShowCredit and ButtonAdd, and ColumnClick
    ''' assumes column 2 holds credits. Each call adds five more columns, so Load calls it only
    ''' once.
    ''' </summary>
    Sub DealwithListView()
        With ListViewCre
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "所修课程"
            .Columns(1).Width = 120
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "学分"
            .Columns(2).Width = 50
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "取得方式"
            .Columns(3).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "备注"
            .Columns(4).Width = 120
        End With
    End Sub

    ''' <summary>
    ''' Returns True at the first record of stu whose course equals kc exactly, and False for an
    ''' empty collection or no match.
    ''' </summary>
    Function HaveRep(ByVal stu As ClassStudent, ByVal kc As String) As Boolean
        Dim cre As ClassCredit
        For Each cre In stu.取得学分
            If cre.课程 = kc Then
                HaveRep = True
                Exit Function
            End If
        Next
        HaveRep = False
    End Function

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Dim kk As String = CbKcA.Text.Trim
        If kk = "" Then
            MessageBox.Show("请输入所修课程！")
            CbKcA.Focus()
            Exit Sub
        End If
        If CbXfA.SelectedIndex < 0 Then
            MessageBox.Show("请选择学分！")
            CbXfA.Focus()
            Exit Sub
        End If
        ' Each course may appear only once per student.
        If HaveRep(ThisStudent, kk) Then
            MessageBox.Show("输入的所修课程已有学分登记！请输入不同课程。")
            CbKcA.Focus()
            Exit Sub
        End If
        Dim cre As New ClassCredit
        cre.课程 = kk
        cre.学分 = CInt(CbXfA.Text)
        cre.取得方式 = CbFsA.Text.Trim
        cre.说明 = TbBzA.Text.Trim
        ThisStudent.取得学分.Add(cre)
        ' Appends just the new row and updates the totals in place instead of rebuilding the list.
        Dim s(4) As String
        s(0) = cre.学分ID.ToString
        s(1) = cre.课程
        s(2) = CStr(cre.学分)
        s(3) = cre.取得方式
        s(4) = cre.说明
        Dim aim As New ListViewItem(s)
        ListViewCre.Items.Add(aim)
        CrTj0 += 1
        CrTj1 += cre.学分
        TbCr0.Text = CStr(CrTj0)
        TbCr1.Text = CStr(CrTj1)
        StuClass.Saved = True
        MessageBox.Show("成功添加该学生的学分登记！")
        ' Clears the add inputs for the next entry.
        CbKcA.Text = ""
        CbXfA.SelectedIndex = -1
        CbFsA.Text = ""
        TbBzA.Text = ""
    End Sub

    Private Sub ListViewCre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCre.SelectedIndexChanged
        If ListViewCre.SelectedItems.Count > 0 Then
            ' The record is found by comparing its ID text with column 0, so the first record with
            ' that ID text is used.
            Dim sid As String = ListViewCre.SelectedItems(0).SubItems(0).Text
            Dim b As ClassCredit
            For Each b In ThisStudent.取得学分
                If b.学分ID.ToString = sid Then
                    SelCre = b
                    ChgChange = False
                    TbIdC.Text = SelCre.学分ID.ToString
                    CbKcC.Text = SelCre.课程
                    CbXfC.Text = CStr(SelCre.学分)
                    CbFsC.Text = SelCre.取得方式
                    TbBzC.Text = SelCre.说明
                    TabControlAtt.SelectedTab = TabPageChg
                    ' Re-enabled only after all fields are filled; the button stays off until the
                    ' user edits a field.
                    ChgChange = True
                    ButtonChg.Enabled = False
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' One handler shared by the change events of the four edit controls on the change tab.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbKcC.TextChanged, CbXfC.SelectedIndexChanged, TbBzC.TextChanged, CbFsC.TextChanged
        If ChgChange Then ButtonChg.Enabled = True
    End Sub

    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        If Not IsNothing(SelCre) Then
            Dim kk As String = CbKcC.Text.Trim
            If kk = "" Then
                MessageBox.Show("请输入所修课程！")
                CbKcC.Focus()
                Exit Sub
            End If
            If CbXfC.SelectedIndex < 0 Then
                MessageBox.Show("请选择学分！")
                CbXfC.Focus()
                Exit Sub
            End If
            Dim b As ClassCredit
            For Each b In ThisStudent.取得学分
                ' SelCre itself is skipped by reference, so keeping the record's own course name
                ' passes the duplicate check.
                If b.课程 = kk And b IsNot SelCre Then
                    MessageBox.Show("输入的所修课程已有学分登记！请输入不同课程。")
                    CbKcC.Focus()
                    Exit Sub
                End If
            Next

            SelCre.课程 = kk
            SelCre.学分 = CInt(CbXfC.Text)
            SelCre.取得方式 = CbFsC.Text.Trim
            SelCre.说明 = TbBzC.Text.Trim
            StuClass.Saved = True
            MessageBox.Show("成功修改该学生的学分登记！请注意保存！")
            ButtonChg.Enabled = False
            ' The edited row's text is not updated in place, so the whole list is rebuilt.
            ShowCredit()
        Else
            MessageBox.Show("没有选定学分登记，无法进行修改！")
        End If
    End Sub

    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If Not IsNothing(SelCre) Then
            Dim a As String = "确实要删除该学分登记吗？"
            If MessageBox.Show(a, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Removes by reference the object chosen in the list.
                ThisStudent.取得学分.Remove(SelCre)
                StuClass.Saved = True
                MessageBox.Show("成功删除该学生的学分登记！请注意保存！")
                TbIdC.Text = ""
                CbKcC.Text = ""
                CbXfC.SelectedIndex = -1
                CbFsC.Text = ""
                TbBzC.Text = ""
                ' With SelCre cleared, further change or delete clicks show the "not selected"
                ' message until a new row is chosen.
                SelCre = Nothing
                ButtonChg.Enabled = False
                ShowCredit()
            End If
        Else
            MessageBox.Show("没有选定学分登记，无法进行删除！")
        End If
    End Sub

    Private Sub TabControlAtt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlAtt.SelectedIndexChanged
        If TabControlAtt.SelectedTab Is TabPageMore Then
            ' The student list is filled only on the first visit; later visits return early.
            If ClstM.Items.Count > 0 Then Exit Sub
            Dim co As Integer = StuClass.各学生.Count
            Select Case co
                Case Is > 0
                    ButtonMore.Enabled = True
                    Dim city(co - 1) As String
                    Dim i As Integer
                    Dim stu As ClassStudent
                    For Each stu In StuClass.各学生
                        ' Only names are listed, so ButtonMore later finds students by name.
                        city(i) = stu.基本情况.姓名
                        i += 1
                    Next
                    ClstM.Items.AddRange(city)
                Case Else
                    MessageBox.Show("班上还没有添加学生，无法添加学生的学分登记！")
                    ButtonMore.Enabled = False
            End Select
        End If
    End Sub

    Private Sub ButtonMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMore.Click
        Dim kk As String = CbbKcM.Text.Trim
        If kk = "" Then
            MessageBox.Show("请输入所修课程！")
            CbbKcM.Focus()
            Exit Sub
        End If

        If CbbXfM.SelectedIndex < 0 Then
            MessageBox.Show("请选择学分！")
            CbbXfM.Focus()
            Exit Sub
        End If
        If ClstM.CheckedItems.Count = 0 Then
            MessageBox.Show("请选择学生！")
            ClstM.Focus()
            Exit Sub
        End If

        Dim numa As Integer
        Dim xf As String = CbbXfM.Text
        Dim qd As String = CbbFsM.Text.Trim
        Dim bz As String = TbbBzM.Text.Trim

        Dim co As Integer = ClstM.CheckedItems.Count
        Dim i As Integer
        ' Each checked name is matched to the first student in the class with that name; Exit For
        ' stops the search there.
        For i = 0 To co - 1
            Dim nm As String = CStr(ClstM.CheckedItems.Item(i))
            Dim stx As ClassStudent
            For Each stx In StuClass.各学生
                If stx.基本情况.姓名 = nm Then
                    ' Students who already have the course get a message and are skipped without
                    ' being counted. Example: three checked, one already registered, gives numa =
                    ' 2.
                    If HaveRep(stx, kk) Then
                        MessageBox.Show(nm & "已有此课程的学分登记！不能再添加。")
                    Else
                        Dim cre As New ClassCredit
                        cre.课程 = kk
                        cre.学分 = CInt(xf)
                        cre.取得方式 = qd
                        cre.说明 = bz
                        stx.取得学分.Add(cre)
                        numa += 1
                    End If
                    Exit For
                End If
            Next
        Next
        If numa > 0 Then StuClass.Saved = True

        MessageBox.Show("成功添加" & CStr(numa) & "个学分登记！")
        ' Rebuilds the list only when the current student's name is among the checked ones,
        ' because otherwise the list is unchanged.
        If ClstM.CheckedItems.IndexOf(ThisStudent.基本情况.姓名) > -1 Then
            ShowCredit()
        End If
    End Sub

    Private Sub CkbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbAll.CheckedChanged
        ' Sets every item in the student list to the state of the "all" checkbox.
        Dim co As Integer = ClstM.Items.Count
        If co > 0 Then
            Dim a As Boolean = CkbAll.Checked
            Dim i As Integer
            For i = 0 To co - 1
                ClstM.SetItemChecked(i, a)
            Next
        End If
    End Sub

    Private Sub ListViewCre_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewCre.ColumnClick
        ' Clicks on the ID column do nothing.
        If e.Column = 0 Then Exit Sub
        ' Column 2, the credit column, gets ClassListNumberSorter; every other column gets
        ' ClassListAwardSorter. A new sorter holding the clicked column index is made on each
        ' click.
        If e.Column = 2 Then
            ListViewCre.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            ListViewCre.Sort()
        Else
            ListViewCre.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewCre.Sort()
        End If
    End Sub
End Class

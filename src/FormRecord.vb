''' <summary>
''' Lists, adds, edits and deletes the work records of the class held in SelClass, showing only the
''' records of the term chosen in ComboBoxTerm. Load fills both type boxes and both term boxes, and
''' selecting a term rebuilds the list from ThisClass.工作记录. Clicking a row copies that record into
''' SelRec and the change tab; the change and delete buttons then act on SelRec. ChgChange keeps the
''' code that fills the change fields from enabling ButtonChg. Every add, change or delete sets
''' ThisClass.Saved to True.
''' </summary>
Public Class FormRecord

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

    '本程序类似于FormAward。
    '完成工作记录的增、删、改、查，并在以下地方调用这个窗口：
    '    添加记录时调用，选中希望生成器记录的一个学生，
    '    按下右键弹出菜单，选择生成记录，弹出这个窗口。
    'AND
    '新建工作记录时，班干错误也调取这个窗口。

    Private ThisClass As ClassClass
    Private SelRec As ClassRecord
    ''' <summary>
    ''' Type names come from the class setting split on "|", so "A|B" gives two items; an empty
    ''' setting falls back to the EnumRecordKind names for values 0 to 8, nine entries in all.
    ''' </summary>
    Private Sub FormRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass
        If ThisClass.班设置.工作记录.Length > 0 Then
            Dim tip() As String = ThisClass.班设置.工作记录.Split("|")
            CbLxA.Items.AddRange(tip)
            CbLxC.Items.AddRange(tip)
        Else
            Dim rc As EnumRecordKind
            For i As Integer = 0 To 8
                rc = i
                CbLxA.Items.Add(rc.ToString())
                CbLxC.Items.Add(rc.ToString())
            Next
        End If
        TbIdA.Text = "(自动赋值)"

        ComboBoxTerm.Items.AddRange(TermsStr)
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        CbXqC.Items.AddRange(TermsStr)
        ' Setting the index raises ComboBoxTerm_SelectedIndexChanged, which fills the list; if the
        ' stored term is out of range no term is selected and the list stays empty until the user
        ' picks one.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then ComboBoxTerm.SelectedIndex = TempSave.本学期
        DealwithListView()
        TabControlRec.SelectedTab = TabPageAdd
        ButtonChg.Enabled = False
    End Sub

    ''' <summary>
    ''' Each call appends five more columns, so it runs once, from Load; the column order here fixes
    ''' the indexes used by ColumnClick and by row selection (column 0 holds the ID).
    ''' </summary>
    Public Sub DealwithListView()
        With ListViewRec
            .GridLines = True
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "记录类型"
            .Columns(1).Width = 80
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "记录对象"
            .Columns(2).Width = 80
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "记录"
            .Columns(3).Width = 200
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "日期"
            .Columns(4).Width = 75
        End With
    End Sub
    ''' <summary>
    ''' The list holds only records whose 记录学期id equals the selected index; the change and delete
    ''' handlers set the index to -1 and back so that this runs again even when the term does not
    ''' change.
    ''' </summary>
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        Dim lvi As ListViewItem
        ListViewRec.Items.Clear()
        Dim tipRecord As ClassRecord
        Dim tip2 As ClassRecordCollection = ThisClass.工作记录
        Dim tipT As Integer = ComboBoxTerm.SelectedIndex
        ListViewRec.BeginUpdate()
        For Each tipRecord In tip2
            If tipRecord.记录学期id = tipT Then
                Dim info(4) As String
                info(0) = tipRecord.记录ID.ToString()
                info(1) = tipRecord.类型.ToString()
                info(2) = tipRecord.记录对象
                info(3) = tipRecord.记录内容
                info(4) = tipRecord.记录日期.Date
                lvi = New ListViewItem(info)
                ListViewRec.Items.Add(lvi)
            End If
        Next
        ListViewRec.EndUpdate()
    End Sub

    ''' <summary>
    ''' A type and non-blank content are required; the record object may be left empty.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If CbLxA.SelectedIndex < 0 Then
            MessageBox.Show("请选择记录类型！")
            CbLxA.Focus()
            Return
        End If
        If TbJlA.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入记录的内容！")
            TbJlA.Focus()
            Return
        End If

        Dim myRecord As New ClassRecord()
        ' The term comes from the list's term box, so a new record joins the term currently shown.
        myRecord.记录学期id = ComboBoxTerm.SelectedIndex
        myRecord.类型 = CbLxA.Text
        myRecord.记录对象 = TbDxA.Text.Trim()
        myRecord.记录内容 = TbJlA.Text.Trim()
        myRecord.记录日期 = DtRqA.Value.Date
        ThisClass.工作记录.Add(myRecord)

        Dim lvi As ListViewItem
        Dim info(4) As String
        ' The ID is read only after the record has been added to the collection, not before.
        info(0) = myRecord.记录ID.ToString()
        info(1) = myRecord.类型
        info(2) = myRecord.记录对象
        info(3) = myRecord.记录内容
        info(4) = myRecord.记录日期.Date
        lvi = New ListViewItem(info)
        ' The new row is appended without rebuilding the list, so any earlier column sort is not
        ' reapplied to it.
        ListViewRec.Items.Add(lvi)
        ThisClass.Saved = True
        MessageBox.Show("成功添加工作记录！")

        CbLxA.SelectedIndex = -1
        TbDxA.Text = ""
        TbJlA.Text = ""
    End Sub

    Private Sub ListViewRec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewRec.SelectedIndexChanged
        If ListViewRec.SelectedItems.Count > 0 Then
            ' The row is found by comparing its ID text with each record's ID text; the first
            ' match wins.
            Dim tm As String = ListViewRec.SelectedItems(0).SubItems(0).Text
            Dim tip As ClassRecord
            For Each tip In ThisClass.工作记录
                If tip.记录ID.ToString() = tm Then
                    '将选中行对应的学生资料显示于右下部.
                    SelRec = tip
                    ' ChgChange is off while the fields are filled, so their change events do not
                    ' enable ButtonChg; afterwards the button is turned off explicitly.
                    ChgChange = False
                    CbXqC.SelectedIndex = SelRec.记录学期id
                    TbIdC.Text = SelRec.记录ID.ToString()
                    ' Clearing the index first stops a type from the previous row staying
                    ' selected; if the stored type is not among the items, the index stays -1 and
                    ' ButtonChg_Click refuses to save.
                    CbLxC.SelectedIndex = -1
                    CbLxC.Text = SelRec.类型 '不能用selectindex因为不确定一定有
                    TbDxC.Text = SelRec.记录对象
                    TbJlC.Text = SelRec.记录内容
                    DtRqC.Value = SelRec.记录日期.Date
                    ChgChange = True
                    ButtonChg.Enabled = False
                    TabControlRec.SelectedTab = TabPageChg
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Gate for the shared edit handler below: True only after a row has been loaded into the
    ''' change tab.
    ''' </summary>
    Private ChgChange As Boolean
    ''' <summary>
    ''' One handler for all five change-tab editors, enabling ButtonChg only once the user edits a
    ''' loaded record.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    CbXqC.SelectedIndexChanged, CbLxC.SelectedIndexChanged, _
    TbJlC.TextChanged, TbDxC.TextChanged, DtRqC.ValueChanged
        If ChgChange = True Then ButtonChg.Enabled = True
    End Sub

    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        If CbLxC.SelectedIndex < 0 Then
            MessageBox.Show("请选择记录类型！")
            CbLxC.Focus()
            Return
        End If
        If TbJlC.Text.Trim.Length = 0 Then
            MessageBox.Show("请输入记录的内容！")
            TbJlC.Focus()
            Return
        End If
        ' Fields are written to SelRec, the object found in ThisClass.工作记录 when the row was
        ' clicked.
        SelRec.记录学期id = CbXqC.SelectedIndex
        SelRec.类型 = CbLxC.Text
        SelRec.记录对象 = TbDxC.Text.Trim()
        SelRec.记录内容 = TbJlC.Text.Trim()
        SelRec.记录日期 = DtRqC.Value.Date
        ThisClass.Saved = True
        MessageBox.Show("成功修改一个记录！")
        ButtonChg.Enabled = False
        Dim tip As Integer = ComboBoxTerm.SelectedIndex
        ComboBoxTerm.SelectedIndex = -1 '为了刷新listview
        ComboBoxTerm.SelectedIndex = tip
    End Sub

    ''' <summary>
    ''' Delete needs a row chosen first; afterwards the change tab is cleared, SelRec is reset and
    ''' ChgChange is off until the next row is clicked.
    ''' </summary>
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If IsNothing(SelRec) = False Then
            Dim msg As String = "确实要删除该记录吗？"
            If MessageBox.Show(msg, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ThisClass.工作记录.Remove(SelRec)
                ThisClass.Saved = True
                MessageBox.Show("成功删除该一个记录！请注意保存！")
                CbXqC.SelectedIndex = -1
                TbIdC.Text = ""
                CbLxC.SelectedIndex = -1
                TbDxC.Text = ""
                TbJlC.Text = ""
                SelRec = Nothing
                ChgChange = False
                ButtonChg.Enabled = False
                Dim tip As Integer = ComboBoxTerm.SelectedIndex
                ComboBoxTerm.SelectedIndex = -1 '为了刷新listview
                ComboBoxTerm.SelectedIndex = tip
            End If
        Else
            MessageBox.Show("没有选定记录，无法进行删除！")
        End If

    End Sub

    ''' <summary>
    ''' Columns 1 to 3 sort with ClassListAwardSorter and column 4 with the date sorter, each
    ''' getting a new sorter for the clicked column; clicking column 0 (ID) does nothing.
    ''' </summary>
    Private Sub ListViewRec_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewRec.ColumnClick
        Select Case e.Column
            Case 1, 2, 3
                ListViewRec.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                ListViewRec.Sort()
            Case 4
                ListViewRec.ListViewItemSorter = New ClassListDateSorter(e.Column)
                ListViewRec.Sort()
        End Select
    End Sub
End Class

' Lists either a class's text records or its table records, depending on whether the form's Name
' contains "rtextlst" or "gridlst". The load handler sets RtextOrGrid, builds the matching columns
' and shows one of two button sets. The term combo drives the list: each selection change clears
' ListViewRtext and refills it from ThisClass, tagging every row with its record object. Selecting
' a row copies that record into SelClaRtext or SelClaTable, which the delete and edit handlers
' then act on. New and delete change ThisClass's collection and set Saved; edit focuses an already
' open editor found by Tag, or opens and registers a new one.
Partial Public Class FormRtextLst

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Captured from SelClass once at load, so listing, adding and removing all work on this
    ''' instance even if SelClass is reassigned later.
    ''' </summary>
    Dim ThisClass As ClassClass
    ''' <summary>
    ''' True in text mode and False in table mode; every handler reads it to pick the collection,
    ''' the column layout and the shared selection variable.
    ''' </summary>
    Dim RtextOrGrid As Boolean
    Private Sub FormRtextLst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass
        Dim FormName As String = Me.Name
        ' "rtextlst" is tested first, so a name containing both markers opens in text mode.
        If FormName.IndexOf("rtextlst") > -1 Then
            RtextOrGrid = True
            DealwithListView()
            Me.ButtonNew.Visible = True
            Me.ButtonDel.Visible = True
            Me.ButtonEdit.Visible = True
            Me.BtnNewGrid.Visible = False
            Me.BtnDelGrid.Visible = False
            Me.BtnEditGrid.Visible = False
        ElseIf FormName.IndexOf("gridlst") > -1 Then
            Me.GroupBox1.Text = "表格资料列表"
            Me.Label8.Text = "班表格资料"
            RtextOrGrid = False
            DealwithListViewG()
            Me.BtnNewGrid.Visible = True
            Me.BtnDelGrid.Visible = True
            Me.BtnEditGrid.Visible = True
            Me.ButtonNew.Visible = False
            Me.ButtonDel.Visible = False
            Me.ButtonEdit.Visible = False
        Else
            Me.Close()
        End If
        ' Items are one per term string, then 存在的所有 at index TermsStr.Length; with three terms,
        ' indices 0 to 2 are terms and 3 shows everything.
        Me.ComboBoxTerm.Items.AddRange(TermsStr)
        Me.ComboBoxTerm.Items.Add("存在的所有")
        ' Preselects only when 本学期 is a valid index, and setting SelectedIndex raises
        ' SelectedIndexChanged, which fills the list; with 4 items and 本学期 = 5 nothing is selected
        ' and the list stays empty.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then
            ComboBoxTerm.SelectedIndex = TempSave.本学期
        End If
    End Sub
    ''' <summary>
    ''' Text mode uses five columns whose order matches the five-element sitem arrays built in the
    ''' combo handler and in ButtonNew_Click.
    ''' </summary>
    Public Sub DealwithListView()
        With ListViewRtext
            .GridLines = True
            .Columns.Add(New ColumnHeader())
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader())
            .Columns(1).Text = "类型"
            .Columns(1).Width = 100
            .Columns.Add(New ColumnHeader())
            .Columns(2).Text = "主题"
            .Columns(2).Width = 300
            .Columns.Add(New ColumnHeader())
            .Columns(3).Text = "日期"
            .Columns(3).Width = 75
            .Columns.Add(New ColumnHeader())
            .Columns(4).Text = "备注"
            .Columns(4).Width = 90
        End With
    End Sub
    ''' <summary>
    ''' Table mode uses four columns; the one headed ID receives the DataTable's TableName, matching
    ''' the four-element arrays used for tables.
    ''' </summary>
    Public Sub DealwithListViewG()
        With ListViewRtext
            .GridLines = True
            .Columns.Add(New ColumnHeader())
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader())
            .Columns(1).Text = "主题"
            .Columns(1).Width = 400
            .Columns.Add(New ColumnHeader())
            .Columns(2).Text = "日期"
            .Columns(2).Width = 75
            .Columns.Add(New ColumnHeader())
            .Columns(3).Text = "备注"
            .Columns(3).Width = 90
        End With
    End Sub
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        ' The refresh and edit handlers briefly set this to -1; since -1 is below TermsStr.Length,
        ' that pass takes the filtered branch and lists only entries whose 学期id is -1.
        Dim i As Integer = Me.ComboBoxTerm.SelectedIndex
        ListViewRtext.Items.Clear()
        ' Rows are added between BeginUpdate and EndUpdate so the control repaints once after the
        ' whole fill.
        ListViewRtext.BeginUpdate()
        If RtextOrGrid Then
            ' Indices below TermsStr.Length show only entries whose 学期id equals the index. Any
            ' higher index lists every entry regardless of term.
            If i < TermsStr.Length Then
                Dim MyAddRtext As ClassRtext
                For Each MyAddRtext In ThisClass.本班文本资料
                    If MyAddRtext.学期id = i Then
                        Dim sitem(4) As String
                        sitem(0) = MyAddRtext.班文本ID.ToString
                        sitem(1) = MyAddRtext.文本类型
                        sitem(2) = MyAddRtext.班文本名
                        ' The time part of 日期 is dropped before the value is converted to text for
                        ' the column.
                        sitem(3) = MyAddRtext.日期.Date
                        sitem(4) = MyAddRtext.备注
                        Dim item As New ListViewItem(sitem)
                        ' The row's Tag holds the record itself, so the selection handler gets it
                        ' back directly without searching by ID.
                        item.Tag = MyAddRtext
                        Me.ListViewRtext.Items.Add(item)
                    End If
                Next
            Else
                Dim MyAddRtext As ClassRtext
                For Each MyAddRtext In ThisClass.本班文本资料
                    Dim sitem(4) As String
                    sitem(0) = MyAddRtext.班文本ID.ToString
                    sitem(1) = MyAddRtext.文本类型
                    sitem(2) = MyAddRtext.班文本名
                    sitem(3) = MyAddRtext.日期.Date
                    sitem(4) = MyAddRtext.备注
                    Dim item As New ListViewItem(sitem)
                    item.Tag = MyAddRtext
                    Me.ListViewRtext.Items.Add(item)
                Next
            End If
        Else

            If i < TermsStr.Length Then
                Dim MyAddRtext As DataTablecla
                For Each MyAddRtext In ThisClass.本班表格资料
                    If MyAddRtext.学期id = i Then
                        Dim sitem(3) As String
                        ' The first column shows the table's name, which stands in for an ID in
                        ' table mode.
                        sitem(0) = MyAddRtext.表格.TableName
                        sitem(1) = MyAddRtext.主题
                        sitem(2) = MyAddRtext.日期.Date
                        sitem(3) = MyAddRtext.备注
                        Dim item As New ListViewItem(sitem)
                        item.Tag = MyAddRtext
                        Me.ListViewRtext.Items.Add(item)
                    End If
                Next
            Else
                Dim MyAddRtext As DataTablecla
                For Each MyAddRtext In ThisClass.本班表格资料
                    Dim sitem(3) As String
                    sitem(0) = MyAddRtext.表格.TableName
                    sitem(1) = MyAddRtext.主题
                    sitem(2) = MyAddRtext.日期.Date
                    sitem(3) = MyAddRtext.备注
                    Dim item As New ListViewItem(sitem)
                    item.Tag = MyAddRtext
                    Me.ListViewRtext.Items.Add(item)
                Next
            End If
        End If
        ListViewRtext.EndUpdate()
    End Sub

    Private Sub ListViewRtext_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewRtext.SelectedIndexChanged
        ' When the selection is cleared, SelClaRtext and SelClaTable keep their old values; delete
        ' and edit therefore also check SelectedItems.Count before using them.
        If ListViewRtext.SelectedItems.Count > 0 Then
            If RtextOrGrid Then
                ' The choice is written to a variable outside this form, so other code sees the
                ' same selected record.
                SelClaRtext = CType(ListViewRtext.SelectedItems(0).Tag, ClassRtext)
            Else
                SelClaTable = CType(ListViewRtext.SelectedItems(0).Tag, DataTablecla)
            End If
        End If
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    Private Sub ButtonRfsh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRfsh.Click
        ' Assigning the same index does not raise SelectedIndexChanged, so the index goes to -1
        ' and back, and the second change rebuilds the list from ThisClass.
        Dim i As Integer = Me.ComboBoxTerm.SelectedIndex
        ComboBoxTerm.SelectedIndex = -1
        ComboBoxTerm.SelectedIndex = i
    End Sub

    '新建一个班班文本资料
    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim RtextName As String = InputBox("请输入文本主题", "文本主题")
        ' InputBox returns an empty string on cancel, so cancelling or entering nothing adds no
        ' record.
        If RtextName.Length > 0 Then
            Dim MyAddRtext As New ClassRtext
            MyAddRtext.班文本名 = RtextName
            ' The new entry takes the currently selected combo index as its term id; under 存在的所有
            ' it takes the current term.
            MyAddRtext.学期id = ComboBoxTerm.SelectedIndex
            If MyAddRtext.学期id >= TermsStr.Length Then MyAddRtext.学期id = TempSave.本学期
            ThisClass.本班文本资料.Add(MyAddRtext)
            ' Saved is set to True after every change to either collection in this form.
            ThisClass.Saved = True
            Dim sitem(4) As String
            sitem(0) = MyAddRtext.班文本ID.ToString
            sitem(1) = MyAddRtext.文本类型
            sitem(2) = MyAddRtext.班文本名
            sitem(3) = MyAddRtext.日期.Date
            sitem(4) = MyAddRtext.备注
            Dim item As New ListViewItem(sitem)
            item.Tag = MyAddRtext
            ' The row is appended instead of reloading; it fits the current view because its term
            ' is the selected index, or under 存在的所有 every entry is shown anyway.
            Me.ListViewRtext.Items.Add(item)
        End If
    End Sub
    '删除选定的班班文本资料
    Private Sub ButtonDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If ListViewRtext.SelectedItems.Count > 0 Then
            If MessageBox.Show("确实要删除该文本资料吗？", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' The record removed is SelClaRtext from the latest selection, while the row
                ' removed is SelectedItems(0); both come from the same selection event.
                If Not IsNothing(SelClaRtext) Then
                    ThisClass.本班文本资料.Remove(SelClaRtext)
                    ThisClass.Saved = True
                    ' Clearing it means a second delete without a new selection removes nothing.
                    SelClaRtext = Nothing
                    ListViewRtext.SelectedItems(0).Remove()
                End If
            End If
        Else
            MessageBox.Show("没有选定文本，无法删除！")
        End If
    End Sub
    '编辑选择的班文本资料
    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        Dim currentterm As Integer = ComboBoxTerm.SelectedIndex
        If ListViewRtext.SelectedItems.Count > 0 Then
            If Not IsNothing(SelClaRtext) Then
                ' The editor window is named after the record's 班文本ID as text.
                Dim FormName As String = SelClaRtext.班文本ID.ToString
                Dim fr As FormRtextEdit
                For Each fr In RtFrmArrst
                    ' Editors are matched by reference with Is, so each record object has at most
                    ' one editor opened from here.
                    If fr.Tag Is SelClaRtext Then
                        fr.Focus()
                        ' Reloads the list by the same -1-and-back trick as refresh before
                        ' leaving, so edits made elsewhere show up.
                        ComboBoxTerm.SelectedIndex = -1
                        ComboBoxTerm.SelectedIndex = currentterm
                        Exit Sub
                    End If
                Next
                Dim MyformRtext As New FormRtextEdit
                With MyformRtext
                    .Tag = SelClaRtext
                    .Name = FormName
                    .Text = ThisClass.ToString & "的一个文本资料  [" & ThisClass.班名称 & "]"
                    ' If Show throws, the message is displayed and the form is still added to
                    ' RtFrmArrst below.
                    Try
                        .Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End With
                ' Registering the editor lets later edit clicks find and focus it instead of
                ' opening another.
                RtFrmArrst.Add(MyformRtext)
                ComboBoxTerm.SelectedIndex = -1
                ComboBoxTerm.SelectedIndex = currentterm
            End If
        Else
            MessageBox.Show("没有选定文本，无法编辑！")
        End If
    End Sub

    Private Sub BtnNewGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewGrid.Click
        Dim GridName As String = InputBox("请输入表格主题", "表格主题")
        If GridName.Length > 0 Then
            ' The term index is passed to the constructor instead of being set afterwards; under
            ' 存在的所有 it is the current term.
            Dim termId As Integer = ComboBoxTerm.SelectedIndex
            ' Same term rule as for text records: 存在的所有 is mapped to 本学期.
            If termId >= TermsStr.Length Then termId = TempSave.本学期
            Dim MyAddGrid As New DataTablecla(termId)
            MyAddGrid.主题 = GridName
            ThisClass.本班表格资料.Add(MyAddGrid)
            ThisClass.Saved = True
            Dim sitem(3) As String
            ' The table name shown in the first column is whatever the DataTablecla constructor
            ' gave 表格.
            sitem(0) = MyAddGrid.表格.TableName
            sitem(1) = MyAddGrid.主题
            sitem(2) = MyAddGrid.日期.Date
            sitem(3) = MyAddGrid.备注
            Dim item As New ListViewItem(sitem)
            item.Tag = MyAddGrid
            Me.ListViewRtext.Items.Add(item)
        End If
    End Sub

    Private Sub BtnDelGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelGrid.Click
        If ListViewRtext.SelectedItems.Count > 0 Then
            If MessageBox.Show("确实要删除该表格资料吗？", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                If Not IsNothing(SelClaTable) Then
                    ' Removal mirrors ButtonDel_Click, using SelClaTable and then clearing it so a
                    ' repeated delete does nothing.
                    ThisClass.本班表格资料.Remove(SelClaTable)
                    ThisClass.Saved = True
                    SelClaTable = Nothing
                    ListViewRtext.SelectedItems(0).Remove()
                End If
            End If
        Else
            MessageBox.Show("没有选定表格，无法删除！")
        End If
    End Sub
    '编辑选择的班表格资料
    Private Sub BtnEditGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditGrid.Click
        Dim currentterm As Integer = ComboBoxTerm.SelectedIndex
        If ListViewRtext.SelectedItems.Count > 0 Then
            If Not IsNothing(SelClaTable) Then
                ' Table editors are named after the table's TableName rather than a numeric ID.
                Dim FormName As String = SelClaTable.表格.TableName
                Dim fr As FormClaTbl
                For Each fr In DtFrmArrst
                    ' Lookup is by reference in DtFrmArrst, the list of open table editors, kept
                    ' apart from the text editors.
                    If fr.Tag Is SelClaTable Then
                        fr.Focus()
                        ComboBoxTerm.SelectedIndex = -1
                        ComboBoxTerm.SelectedIndex = currentterm
                        Exit Sub
                    End If
                Next
                Dim MyformTable As New FormClaTbl
                With MyformTable
                    .Tag = SelClaTable
                    .Name = FormName
                    .Text = ThisClass.ToString & "的一个表格资料  [" & ThisClass.班名称 & "]"
                    Try
                        .Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End With
                ' Added after Show so later edit clicks on the same table reuse this window.
                DtFrmArrst.Add(MyformTable)
                ComboBoxTerm.SelectedIndex = -1
                ComboBoxTerm.SelectedIndex = currentterm
            End If
        Else
            MessageBox.Show("没有选定表格，无法编辑！")
        End If
    End Sub

End Class

''' <summary>
''' Lets the user browse, add, change and delete the income and expense records of the class held in
''' ThisClass, one term at a time. Choosing a term in ComboBoxTerm rebuilds the list and the income,
''' expense and net totals from ThisClass.班费收支. The add tab appends a record under that term, and
''' clicking a row loads it into the change tab through SelFee. Change and delete edit the shared
''' collection, set ThisClass.Saved, then reselect the term to rebuild the view. CanChange keeps the
''' Change button off while the form itself fills the edit controls.
''' </summary>
Public Class FormFee

#Region "变量"
    Private ThisClass As ClassClass
    Private SelFee As ClassFee
    Private CanChange As Boolean
    ''' <summary>
    ''' Running totals for the shown term: index 0 is income and index 1 is expense. They are reset
    ''' on every term rebuild and increased by each add.
    ''' </summary>
    Private SzTj(1) As Single
#End Region

#Region "窗体的载入以及"
    Private Sub FormFee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SelClass is read once at load, and every later add, change or delete goes to this
        ' object.
        ThisClass = SelClass
        Me.CbSzA.Items.Add("收入")
        Me.CbSzA.Items.Add("支出")
        Me.CbSzC.Items.Add("收入")
        Me.CbSzC.Items.Add("支出")
        Me.TbIdA.Text = "(自动赋值)"
        Me.ComboBoxTerm.Items.AddRange(TermsStr)
        ' The change tab's term box is filled here, so a row clicked before that tab was shown
        ' can select its term.
        Me.CbXqC.Items.AddRange(TermsStr)
        ' Preselecting the saved term raises ComboBoxTerm_SelectedIndexChanged, which fills the
        ' list. If the index is out of range, no term is selected and the list stays empty.
        If Me.ComboBoxTerm.Items.Count > TempSave.本学期 Then
            Me.ComboBoxTerm.SelectedIndex = TempSave.本学期
        End If
        DealwithListView()
        Me.TabControlAtt.SelectedTab = Me.TabPageAdd
        Me.ButtonChg.Enabled = False
    End Sub
    ''' <summary>
    ''' Adds the five columns whose order the rest of the form relies on: the row lookup reads the
    ''' ID from column 0, and the column-click sorter picks a comparer by index. Each call appends
    ''' another five columns.
    ''' </summary>
    Public Sub DealwithListView()

        With Me.ListViewFee
            .GridLines = True

            '设置第0列（ID列）
            .Columns.Add(New ColumnHeader())
            .Columns(0).Text = "ID"
            .Columns(0).Width = 30

            '设置第1列（收支列）
            .Columns.Add(New ColumnHeader())
            .Columns(1).Text = "收支"
            .Columns(1).Width = 50

            '设置第2列（金额列）
            .Columns.Add(New ColumnHeader())
            .Columns(2).Text = "金额"
            .Columns(2).Width = 70

            '设置第3列（记要列）
            .Columns.Add(New ColumnHeader())
            .Columns(3).Text = "记要"
            .Columns(3).Width = 200

            '设置第4列（日期列）
            .Columns.Add(New ColumnHeader())
            .Columns(4).Text = "日期"
            .Columns(4).Width = 75
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the list from every record whose term id equals the selected index, summing amounts
    ''' as it goes. For example, incomes of 100 and 50 with one expense of 30 show 150, 30 and a net
    ''' of 120. An index of -1 lists only records stored with term -1.
    ''' </summary>
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        Me.ListViewFee.Items.Clear()
        Me.SzTj = New Single(1) {}
        Dim SelectFee As ClassFee
        Dim ShouZhi As String
        Dim TempListViewItem As ListViewItem
        Dim XqID As Integer = Me.ComboBoxTerm.SelectedIndex
        Dim SubTempLvi() As String
        Me.ListViewFee.BeginUpdate()
        For Each SelectFee In ThisClass.班费收支
            If SelectFee.收支学期id = XqID Then
                ' 收或支 False means income and True means expense, matching the combo order 收入 = 0,
                ' 支出 = 1.
                If SelectFee.收或支 = False Then
                    ShouZhi = "收入"
                    SzTj(0) += (SelectFee.金额)
                Else
                    ShouZhi = "支出"
                    SzTj(1) += (SelectFee.金额)
                End If
                ReDim SubTempLvi(4)
                SubTempLvi(0) = SelectFee.收支ID.ToString
                SubTempLvi(1) = ShouZhi
                SubTempLvi(2) = SelectFee.金额.ToString("c")
                SubTempLvi(3) = SelectFee.收支纪要
                ' Assigning the date to a string converts it with the current culture, and the
                ' date sorter on column 4 works on this text.
                SubTempLvi(4) = SelectFee.收支日期.Date
                TempListViewItem = New ListViewItem(SubTempLvi)
                Me.ListViewFee.Items.Add(TempListViewItem)
            End If
        Next
        Me.ListViewFee.EndUpdate()
        TbShou.Text = SzTj(0).ToString("c")
        TbZhi.Text = SzTj(1).ToString("c")
        Me.TbJe.Text = (SzTj(0) - SzTj(1)).ToString("c")
    End Sub
    Private Sub TbShou_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ShouSr As Single
        Dim ZhiSr As Single
        If IsNumeric(TbShou.Text) Then ShouSr = TbShou.Text
        If IsNumeric(TbShou.Text) Then ZhiSr = TbZhi.Text
        TbJe.Text = (ShouSr + ZhiSr).ToString("c")
    End Sub
#End Region

#Region "增加班费收支记录"
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Dim Ky As String
        Dim TempListViewItem As ListViewItem
        Dim ShouZhi As String
        ' Checks run in order and stop at the first failure, focusing the control at fault: a type
        ' is chosen, and the amount is not blank, is numeric and is above zero.
        If Me.CbSzA.SelectedIndex < 0 Then
            MessageBox.Show("请选择是收入记录还是支出记录！")
            Me.CbSzA.Focus()
            Exit Sub
        End If
        Ky = Me.TbJeA.Text.Trim
        If Ky.Length = 0 Then
            MessageBox.Show("请输入收支金额！")
            Me.TbJeA.Focus()
            Exit Sub
        Else
            If IsNumeric(Ky) = False Then
                MessageBox.Show("请输入数字！")
                Me.TbJeA.Focus()
                Exit Sub
            Else
                If CSng(Ky) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    Me.TbJeA.Focus()
                    Exit Sub
                End If
            End If
        End If
        Dim NewFee As New ClassFee
        NewFee.收支ID = Guid.NewGuid
        ' The record takes the term shown in the list rather than a separate choice. With no term
        ' selected it gets -1.
        NewFee.收支学期id = Me.ComboBoxTerm.SelectedIndex
        ' Index 1 (支出) gives True, and index 0 (收入) gives False.
        NewFee.收或支 = (Me.CbSzA.SelectedIndex <> 0)
        NewFee.金额 = Ky
        NewFee.收支纪要 = Me.TbJyA.Text.Trim
        NewFee.收支日期 = Me.DtRqA.Value.Date
        ThisClass.班费收支.Add(NewFee)
        ' The row and totals are updated in place instead of rebuilding, which gives the same
        ' result as reselecting the term because the record belongs to it.
        If NewFee.收或支 = False Then
            ShouZhi = "收入"
            SzTj(0) += (NewFee.金额)
        Else
            ShouZhi = "支出"
            SzTj(1) += (NewFee.金额)
        End If
        Dim SubTempLvi(4) As String
        SubTempLvi(0) = NewFee.收支ID.ToString
        SubTempLvi(1) = ShouZhi
        SubTempLvi(2) = NewFee.金额.ToString("c")
        SubTempLvi(3) = NewFee.收支纪要
        SubTempLvi(4) = NewFee.收支日期.Date
        TempListViewItem = New ListViewItem(SubTempLvi)
        Me.ListViewFee.Items.Add(TempListViewItem)
        TbShou.Text = SzTj(0).ToString("c")
        TbZhi.Text = SzTj(1).ToString("c")
        Me.TbJe.Text = (SzTj(0) - SzTj(1)).ToString("c")

        '标记为已更改
        ThisClass.Saved = True
        MessageBox.Show("成功添加该班费收支记录！")
        '初始化窗体上控件的值
        Me.CbSzA.SelectedIndex = -1
        Me.TbJeA.Text = ""
        Me.TbJyA.Text = ""
    End Sub

#End Region

#Region "修改班费收支记录"
    Private Sub ListViewFee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewFee.SelectedIndexChanged
        If Me.ListViewFee.SelectedItems.Count > 0 Then
            Dim Ky As String
            ' Column 0 holds the Guid text, so the record is found by comparing each record's Guid
            ' string, and the first match wins.
            Ky = Me.ListViewFee.SelectedItems.Item(0).SubItems(0).Text
            Dim SelectFee As ClassFee
            For Each SelectFee In ThisClass.班费收支
                If SelectFee.收支ID.ToString = Ky Then
                    Me.SelFee = SelectFee
                    '显示基本信息
                    Me.CanChange = False
                    Me.CbXqC.SelectedIndex = SelFee.收支学期id
                    Me.TbIdC.Text = SelFee.收支ID.ToString
                    ' A VB True converts to -1, so negating it gives index 1 (支出) for an expense
                    ' and 0 for income.
                    Me.CbSzC.SelectedIndex = -(SelFee.收或支)
                    ' Fixed-point format without a currency sign lets the text pass the numeric
                    ' check when it is saved unchanged.
                    Me.TbJeC.Text = SelFee.金额.ToString("f")
                    Me.TbJyC.Text = SelFee.收支纪要
                    Me.DtRqC.Value = SelFee.收支日期.Date
                    Me.TabControlAtt.SelectedTab = Me.TabPageChg
                    Me.CanChange = True
                    Me.ButtonChg.Enabled = False
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all five edit controls. It enables Change only after the user edits
    ''' something following a row load.
    ''' </summary>
    Private Sub CbXqC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbXqC.SelectedIndexChanged, DtRqC.ValueChanged, TbJeC.TextChanged, CbSzC.SelectedIndexChanged, TbJyC.TextChanged
        If Me.CanChange = True Then Me.ButtonChg.Enabled = True
    End Sub
    Private Sub ButtonChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        Dim Ky As String
        Dim NewXq As Integer
        ' Nothing happens until a row has been loaded into SelFee.
        If IsNothing(SelFee) Then Exit Sub
        If Me.CbSzC.SelectedIndex < 0 Then
            MessageBox.Show("请选择是收入记录还是支出记录！")
            Me.CbSzC.Focus()
            Exit Sub
        End If
        Ky = Me.TbJeC.Text.Trim
        If Ky.Length = 0 Then
            MessageBox.Show("请输入收支金额！")
            Me.TbJeC.Focus()
            Exit Sub
        Else
            If IsNumeric(Ky) = False Then
                MessageBox.Show("请输入数字！")
                Me.TbJeC.Focus()
                Exit Sub
            Else
                If CSng(Ky) <= 0 Then
                    MessageBox.Show("请输入大于0的数字！")
                    Me.TbJeC.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' The values are written onto SelFee, the record found in 班费收支 when the row was selected.
        ' Changing its term moves it out of the current view after the rebuild.
        SelFee.收支学期id = Me.CbXqC.SelectedIndex
        SelFee.收或支 = (Me.CbSzC.SelectedIndex <> 0)
        SelFee.金额 = Ky
        SelFee.收支纪要 = Me.TbJyC.Text.Trim
        SelFee.收支日期 = Me.DtRqC.Value.Date

        '标记为已更改
        ThisClass.Saved = True
        MessageBox.Show("成功修改该班费收支记录！请注意保存！")
        Me.ButtonChg.Enabled = False

        ' Setting the index to -1 and back forces SelectedIndexChanged to fire, since assigning
        ' the same index raises no event. The list and totals are then rebuilt from the
        ' collection.
        NewXq = ComboBoxTerm.SelectedIndex
        ComboBoxTerm.SelectedIndex = -1
        ComboBoxTerm.SelectedIndex = NewXq
    End Sub
#End Region

#Region "删除班费收支记录"
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        Dim Ky As String
        Dim NewXq As Integer
        If IsNothing(SelFee) = False Then
            '开始删除该班费收支记录
            Ky = "确实要删除该班费收支记录吗？"
            If MessageBox.Show(Ky, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ThisClass.班费收支.Remove(SelFee)

                '标记为已更改
                ThisClass.Saved = True
                MessageBox.Show("成功删除该班费收支记录！请注意保存！")
                '初始化窗体上的各个控件
                Me.CbXqC.SelectedIndex = -1
                Me.TbIdC.Text = ""
                Me.CbSzC.SelectedIndex = -1
                Me.TbJeC.Text = ""
                Me.TbJyC.Text = ""
                ' Clearing SelFee makes a later Change click do nothing and a later Delete click
                ' show the no-selection message.
                SelFee = Nothing
                ' Clearing the edit controls above fires the shared change handler while CanChange
                ' is still true, which would enable Change, so this turns it back off.
                Me.ButtonChg.Enabled = False

                NewXq = ComboBoxTerm.SelectedIndex
                ComboBoxTerm.SelectedIndex = -1
                ComboBoxTerm.SelectedIndex = NewXq
            End If
        Else
            MessageBox.Show("没有选定班费收支记录，无法进行删除！")
        End If
    End Sub
#End Region

    '------------------响应列点击事件，将ListView排序------------------
    Private Sub ListViewAwa_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewFee.ColumnClick
        ' Column 0, the ID, is not sortable. Each other column gets a comparer constructed with
        ' its index, replacing any earlier sorter.
        Select Case e.Column
            Case 1, 3
                Me.ListViewFee.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                Me.ListViewFee.Sort()
            Case 2
                Me.ListViewFee.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                Me.ListViewFee.Sort()
            Case 4
                Me.ListViewFee.ListViewItemSorter = New ClassListDateSorter(e.Column)
                Me.ListViewFee.Sort()
        End Select
    End Sub

End Class

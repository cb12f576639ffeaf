' A form for editing one class table held in a shared selection: it shows the table's 学期id, 日期, 备注
' and 主题 and binds the grid to its 表格 DataTable so that columns can be added, renamed, deleted or
' flagged. Each column's Caption stores its grid width as a number string, which SetColStyle reads
' on load and the Closing handler writes back. The grid styles in ThisStyle are kept in the same
' order as the table's columns, because the column menu handlers use the grid's current column
' number to index both. Every edit calls WhenChged, which sets the Saved flag on the owning class
' object.
Partial Public Class FormClaTbl
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set from SelClaTable on load; every handler reads and writes this one shared table object.
    ''' </summary>
    Dim ThisTbl As DataTablecla

    ''' <summary>
    ''' Stays False until Load has filled the controls, so the change events raised by that filling
    ''' neither write back into ThisTbl nor call WhenChged.
    ''' </summary>
    Private CanChg As Boolean

    Private Sub FormClaTbl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisTbl = SelClaTable
        CbbTerm.Items.AddRange(TermsStr)
        TbId.Text = ThisTbl.表格.TableName
        CbbTerm.SelectedIndex = ThisTbl.学期id
        DtRq.Value = ThisTbl.日期
        TbBz.Text = ThisTbl.备注
        TbTitle.Text = ThisTbl.主题
        CanChg = True
        DGrid.DataSource = ThisTbl.表格

        ' The style is built before its MappingName is set to the table name, and only then added
        ' to the grid, so it matches the bound table.
        SetColStyle()
        ThisStyle.MappingName = ThisTbl.表格.TableName
        DGrid.TableStyles.Add(ThisStyle)
    End Sub

    Dim ds As New DataSet
    Dim ThisStyle As New DataGridTableStyle
    ''' <summary>
    ''' Rebuilds the styles in table column order. A numeric Caption gives the width and adds a
    ''' header, for example Caption "30" on a Boolean column gives a 30-pixel check box column. Any
    ''' other Caption gives an 80-pixel text column with no HeaderText or NullText set.
    ''' </summary>
    Private Sub SetColStyle()
        ThisStyle.GridColumnStyles.Clear()
        For Each tcol As DataColumn In ThisTbl.表格.Columns
            If IsNumeric(tcol.Caption) Then
                Dim tcolstyle As DataGridColumnStyle
                If tcol.DataType Is Type.GetType("System.Boolean") Then
                    tcolstyle = New DataGridBoolColumn
                Else
                    tcolstyle = New DataGridTextBoxColumn
                End If
                tcolstyle.Width = CInt(tcol.Caption)
                tcolstyle.NullText = ""
                tcolstyle.HeaderText = tcol.ColumnName
                tcolstyle.MappingName = tcol.ColumnName
                ThisStyle.GridColumnStyles.Add(tcolstyle)
            Else
                Dim tcolstyle As New DataGridTextBoxColumn
                tcolstyle.Width = 80
                tcolstyle.MappingName = tcol.ColumnName
                ThisStyle.GridColumnStyles.Add(tcolstyle)
            End If
        Next
    End Sub

    Private Sub FormClaTbl_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' GetChanges returns Nothing when no row changed, so it is tested before its row count is
        ' read.
        If Not IsNothing(ThisTbl.表格.GetChanges) Then
            If ThisTbl.表格.GetChanges.Rows.Count > 0 Then
                WhenChged()
            End If
        End If
        ThisTbl.表格.AcceptChanges()
        ' Copies any width the user dragged in the grid back into the column Caption. For example,
        ' Caption "80" with a style now 120 wide becomes "120" and marks the class changed.
        ' Captions that are not numeric are left alone.
        For Each t As DataGridColumnStyle In ThisStyle.GridColumnStyles
            If ThisTbl.表格.Columns.Contains(t.MappingName) Then
                If IsNumeric(ThisTbl.表格.Columns(t.MappingName).Caption) Then
                    If CInt(ThisTbl.表格.Columns(t.MappingName).Caption) <> t.Width Then
                        ThisTbl.表格.Columns(t.MappingName).Caption = CStr(t.Width)
                        WhenChged()
                    End If
                End If
            End If
        Next
        ThisTbl.表格.AcceptChanges()
        Try
            ' Removes this form from DtFrmArrst; any failure is shown as a message and the form
            ' still closes.
            DtFrmArrst.Remove(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the owning class through its Saved property. When 所属班 is Nothing, only a notice is
    ''' shown and nothing is marked.
    ''' </summary>
    Sub WhenChged()
        If Not IsNothing(ThisTbl.所属班) Then
            ThisTbl.所属班.Saved = True
        Else
            MessageBox.Show("相关联的班已不存在（可能已关闭）！请关闭本窗口。", "提示")
        End If
    End Sub

    Private Sub CbbTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbTerm.SelectedIndexChanged
        If CanChg Then
            ThisTbl.学期id = CbbTerm.SelectedIndex
            WhenChged()
        End If
    End Sub

    Private Sub DtRq_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtRq.ValueChanged
        If CanChg Then
            ThisTbl.日期 = DtRq.Value.Date
            WhenChged()
        End If
    End Sub

    Private Sub TbBz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbBz.TextChanged
        If CanChg Then
            ThisTbl.备注 = TbBz.Text.Trim
            WhenChged()
        End If
    End Sub

    Private Sub TbTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbTitle.TextChanged
        If CanChg Then
            ThisTbl.主题 = TbTitle.Text.Trim
            WhenChged()
        End If
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        ' Opens the new-column menu just below the button; each of its items calls CreateCol with
        ' a type name.
        CMenuTbl.Show(ButtonNew, New Point(0, 23))
    End Sub

    ''' <summary>
    ''' The duplicate check runs before the empty check, so an empty entry that matches no column
    ''' returns silently. The type comes from Type.GetType on the name passed in.
    ''' </summary>
    Sub CreateCol(ByVal tstr As String)
        Dim ColumnN As String = InputBox("请输入列标题", "列标题").Trim
        If ThisTbl.表格.Columns.Contains(ColumnN) Then
            MessageBox.Show("列标题不能重复！")
            Exit Sub
        End If
        If ColumnN.Length > 0 Then
            Try
                Dim newcol As New DataColumn
                newcol.ColumnName = ColumnN
                newcol.DataType = Type.GetType(tstr)
                ThisTbl.表格.Columns.Add(newcol)
                ThisTbl.表格.AcceptChanges()
                WhenChged()
                Dim colstyle As DataGridColumnStyle
                If tstr = "System.Boolean" Then
                    colstyle = New DataGridBoolColumn
                    ' Check box columns start 30 wide and all others start 80 wide. The width is
                    ' written to Caption so that SetColStyle and Closing can read it back.
                    newcol.Caption = "30"
                Else
                    colstyle = New DataGridTextBoxColumn
                    newcol.Caption = "80"
                End If
                colstyle.Width = CInt(newcol.Caption)
                colstyle.NullText = ""
                colstyle.HeaderText = newcol.ColumnName
                colstyle.MappingName = newcol.ColumnName
                ' The new style is appended at the end, just as the column was, which keeps the
                ' style index equal to the column index.
                If Not ThisStyle.GridColumnStyles.Contains(colstyle) Then ThisStyle.GridColumnStyles.Add(colstyle)
                Rebind()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub MenuItemtext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemtext.Click
        CreateCol("System.String")
    End Sub

    Private Sub MenuItemcheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemcheck.Click
        CreateCol("System.Boolean")
    End Sub

    Private Sub MenuItemdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemdate.Click
        CreateCol("System.DateTime")
    End Sub

    Private Sub MenuItemint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemint.Click
        CreateCol("System.Int32")
    End Sub

    Private Sub MenuItembyte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItembyte.Click
        CreateCol("System.UInt32")
    End Sub

    Private Sub MenuItemsin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemsin.Click
        CreateCol("System.Single")
    End Sub

    Private Sub MenuItemchar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemchar.Click
        CreateCol("System.Char")
    End Sub


    Private Sub ButtonCol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCol.Click
        ' Refreshes the menu labels and states for the current column before the menu is shown.
        CMenucolDis()
        CMenuCol.Show(ButtonCol, New Point(0, 23))
    End Sub

    Sub CMenucolDis()
        ' The grid column number is used directly as an index into the table columns; this relies
        ' on the styles keeping table column order.
        Dim selcolnum As Integer = DGrid.CurrentCell.ColumnNumber
        If selcolnum > -1 And selcolnum < ThisTbl.表格.Columns.Count Then
            MenuItemRdo.Text = "<" & ThisTbl.表格.Columns(selcolnum).ColumnName & ">列值只读"
            MenuItemRdo.Checked = ThisTbl.表格.Columns(selcolnum).ReadOnly
            MenuItemRdo.Enabled = True
            MenuItemOne.Text = "<" & ThisTbl.表格.Columns(selcolnum).ColumnName & ">列值唯一"
            MenuItemOne.Checked = ThisTbl.表格.Columns(selcolnum).Unique
            MenuItemOne.Enabled = True
            MenuItemDel.Text = "删除列<" & ThisTbl.表格.Columns(selcolnum).ColumnName & ">"
            MenuItemDel.Enabled = True
            ' Called after read-only and unique have been enabled, so ColKind can disable them
            ' again for Boolean columns.
            MenuItemkind.Text = ColKind()
            MenuItemChg.Text = "更改列<" & ThisTbl.表格.Columns(selcolnum).ColumnName & ">标题"
            MenuItemChg.Enabled = True
        Else
            MenuItemRdo.Text = "列值只读"
            MenuItemRdo.Checked = False
            MenuItemRdo.Enabled = False
            MenuItemOne.Text = "列值唯一"
            MenuItemOne.Checked = False
            MenuItemOne.Enabled = False
            MenuItemDel.Text = "删除列"
            MenuItemDel.Enabled = False
            MenuItemkind.Text = "列值类型"
            MenuItemChg.Text = "更改列标题"
            MenuItemChg.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the type label from the column's DataType name. A type not listed below gets the
    ''' prefix alone, and a Boolean column also disables the read-only and unique items.
    ''' </summary>
    Function ColKind() As String
        Dim ts As String
        Dim tstr As String
        tstr = "<" & ThisTbl.表格.Columns(DGrid.CurrentCell.ColumnNumber).ColumnName & ">列值类型："
        ts = ThisTbl.表格.Columns(DGrid.CurrentCell.ColumnNumber).DataType.ToString()
        Select Case ts
            Case "System.String"
                tstr &= "文本"
            Case "System.Boolean"
                tstr &= "选项"
                MenuItemRdo.Enabled = False
                MenuItemOne.Enabled = False
            Case "System.DateTime"
                tstr &= "日期"
            Case "System.Int32"
                tstr &= "整数"
            Case "System.UInt32"
                tstr &= "正整数"
            Case "System.Single"
                tstr &= "数字"
            Case "System.Char"
                tstr &= "单字符"
        End Select
        Return tstr
    End Function

    Private Sub MenuItemRdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemRdo.Click
        MenuItemRdo.Checked = Not MenuItemRdo.Checked
        ' The menu check mark is flipped first, and its new state becomes the column's ReadOnly
        ' value.
        ThisTbl.表格.Columns(DGrid.CurrentCell.ColumnNumber).ReadOnly = MenuItemRdo.Checked
        ThisTbl.表格.AcceptChanges()
        WhenChged()
    End Sub

    Private Sub MenuItemOne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOne.Click
        MenuItemOne.Checked = Not MenuItemOne.Checked
        Try
            ' Setting Unique to True throws if the column already holds duplicate values; that
            ' error is shown and WhenChged is skipped.
            ThisTbl.表格.Columns(DGrid.CurrentCell.ColumnNumber).Unique = MenuItemOne.Checked
            WhenChged()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ThisTbl.表格.AcceptChanges()
    End Sub

    Private Sub MenuItemDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemDel.Click
        Dim i As Integer = DGrid.CurrentCell.ColumnNumber
        Try
            If MessageBox.Show("确实要删除该列吗？", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Read-only and unique are cleared, and the grid is unbound, before the column is
                ' removed. The style at the same index is then removed, so both lists stay aligned
                ' before the table is bound again.
                ThisStyle.AllowSorting = False
                ThisTbl.表格.Columns(i).ReadOnly = False
                ThisTbl.表格.Columns(i).Unique = False
                ThisTbl.表格.AcceptChanges()
                WhenChged()
                DGrid.DataSource = Nothing
                ThisTbl.表格.Columns.RemoveAt(i)
                ThisTbl.表格.AcceptChanges()
                ThisStyle.GridColumnStyles.RemoveAt(i)
                DGrid.DataSource = ThisTbl.表格
                DGrid.Update()
                ThisStyle.AllowSorting = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & "无法完成删除。")
        End Try
    End Sub

    Private Sub MenuItemChg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemChg.Click
        Dim ColumnN As String = InputBox("请输入列标题", "列标题").Trim
        If ColumnN.Length = 0 Then Exit Sub
        If ThisTbl.表格.Columns.Contains(ColumnN) Then
            MessageBox.Show("列标题不能重复！")
            Exit Sub
        End If
        Dim i As Integer
        Try
            i = DGrid.CurrentCell.ColumnNumber
            ' Renaming breaks the style's binding by name, so MappingName and HeaderText at the
            ' same index are set to the new name before Rebind.
            ThisTbl.表格.Columns(i).ColumnName = ColumnN
            ThisTbl.表格.AcceptChanges()
            WhenChged()
            ThisStyle.GridColumnStyles(i).MappingName = ColumnN
            ThisStyle.GridColumnStyles(i).HeaderText = ColumnN
            Rebind()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "无法更改列标题。")
        End Try
    End Sub

    Private Sub ButtonToExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonToExcel.Click
        Dim ClEl As New ClassExcelIO
        ClEl.TableToExcel(ThisTbl.表格, ThisTbl.主题)
    End Sub

    Private Sub ButtonPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPaste.Click
        Dim ClEl As New ClassExcelIO
        ' PasteGrid reports whether anything was pasted, and only then is the class marked
        ' changed.
        If ClEl.PasteGrid(DGrid) Then WhenChged()
        DGrid.Focus()
    End Sub

    ''' <summary>
    ''' Runs a hit test at the mouse point and shows the result, its type, its row and its column in
    ''' four message boxes.
    ''' </summary>
    Private Sub DGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim senderGrid As DataGrid = DirectCast(sender, DataGrid)
        Dim HTI As DataGrid.HitTestInfo = senderGrid.HitTest(e.X, e.Y)
        MessageBox.Show(HTI.ToString)
        MessageBox.Show(HTI.Type.ToString)
        MessageBox.Show(CStr(HTI.Row))
        MessageBox.Show(CStr(HTI.Column))
    End Sub

    ''' <summary>
    ''' Adds 学号 and 姓名 text columns, then fills them from the students of the class whose 本班表格资料
    ''' list holds this exact table object. If either column name already exists, Columns.Add throws
    ''' and the error is only shown.
    ''' </summary>
    Private Sub MenuItemNumStu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNumStu.Click
        Try
            CreateNSCol("学号")
            CreateNSCol("姓名")
            Dim tclasrow As Integer
            Dim tclas As ClassClass
            Dim found As Boolean
            For Each tclas In Classes
                For Each tlistcla As DataTablecla In tclas.本班表格资料
                    If ThisTbl Is tlistcla Then
                        found = True
                        Exit For
                    End If
                Next
                If found Then Exit For
            Next
            ' When no class holds this table, the two new columns stay empty.
            If Not found Then Exit Sub
            tclasrow = ThisTbl.表格.Rows.Count
            Dim i As Integer
            For Each tstu As ClassStudent In tclas.各学生
                ' Existing rows are overwritten in student order, and new rows are appended for
                ' the rest. For example, with 3 rows and 5 students, rows 0 to 2 are overwritten
                ' and 2 rows are added. With 5 rows and 3 students, rows 3 and 4 keep their old
                ' values.
                If i < tclasrow Then
                    ' A 学号 of zero or less is written as an empty string.
                    If tstu.在校情况.学号 > 0 Then
                        ThisTbl.表格.Rows(i).Item("学号") = tstu.在校情况.学号
                    Else
                        ThisTbl.表格.Rows(i).Item("学号") = ""
                    End If
                    ThisTbl.表格.Rows(i).Item("姓名") = tstu.基本情况.姓名
                Else
                    Dim trow As DataRow = ThisTbl.表格.NewRow
                    If tstu.在校情况.学号 > 0 Then
                        trow.Item("学号") = tstu.在校情况.学号
                    Else
                        trow.Item("学号") = ""
                    End If
                    trow.Item("姓名") = tstu.基本情况.姓名
                    ThisTbl.表格.Rows.Add(trow)
                End If
                i += 1
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as CreateCol for a fixed name and a string type, but it has no input
    ''' prompt and no duplicate check.
    ''' </summary>
    Sub CreateNSCol(ByVal Rname As String)
        Dim newcol As New DataColumn
        newcol.ColumnName = Rname
        newcol.DataType = Type.GetType("System.String")
        ThisTbl.表格.Columns.Add(newcol)
        ThisTbl.表格.AcceptChanges()
        WhenChged()

        Dim colstyle As DataGridColumnStyle
        colstyle = New DataGridTextBoxColumn
        newcol.Caption = "80"
        colstyle.Width = CInt(newcol.Caption)
        colstyle.NullText = ""
        colstyle.HeaderText = newcol.ColumnName
        colstyle.MappingName = newcol.ColumnName
        If Not ThisStyle.GridColumnStyles.Contains(colstyle) Then ThisStyle.GridColumnStyles.Add(colstyle)
        Rebind()
    End Sub

    ''' <summary>
    ''' Binds the grid to the table again once the column styles follow a column change, so the
    ''' grid lays out the new columns at once; Mono's DataGrid does so only when the table changes.
    ''' </summary>
    Sub Rebind()
        DGrid.DataSource = Nothing
        DGrid.DataSource = ThisTbl.表格
    End Sub
End Class

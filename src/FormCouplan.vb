' Shows the selected class's timetable in a DataGrid and fills its weekday cells through one
' floating combo box. Load binds the grid to the "couplan" table of ThisClass.本班表格 with a style
' whose weekday columns have their editors disabled, so those cells change through CbbIn or a
' paste. CurrentCellChanged moves CbbIn over the current weekday cell, and the combo's text
' changes are written back into that cell. Scrolling and grid focus hide the combo by sending
' focus to TextBoxFocus. On closing, any table change since load sets ThisClass.Saved.
Option Strict Off
Option Explicit On 

Public Class FormCouplan
    Inherits System.Windows.Forms.Form

    Private ThisClass As ClassClass


    ''' <summary>
    ''' False while CurrentCellChanged moves the combo and loads the cell's value into it, so that
    ''' programmatic Text change is not written back as an edit; set True once the combo is ready
    ''' for the user.
    ''' </summary>
    Private isEditing As Boolean


    Private Sub FormCouplan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass

        TextBoxFocus.Left = DGridCouPlan.Left + 30

        '设置 cbbin 表格中的 cbbin 不可见
        CbbIn.Visible = False
        CbbinAddItem()
        ' As a child of the grid, the combo's Left and Top are grid coordinates, which is why
        ' values from GetCurrentCellBounds can be copied straight onto it.
        DGridCouPlan.Controls.Add(CbbIn)

        DGridCouPlan.AllowSorting = False
        ' The style's MappingName "couplan" matches the DataMember set below, which is how the
        ' grid picks up these columns.
        DGridCouPlan.SuspendLayout()
        SetGridStyle()

        DGridCouPlan.DataSource = ThisClass.本班表格()
        DGridCouPlan.DataMember = "couplan"
        DGridCouPlan.ResumeLayout()
        ' Commits edits left pending from earlier (a class saved while this window was open
        ' holds them), so the check in Closing counts only this session's changes.
        ThisClass.本班表格.Tables("couplan").AcceptChanges()

        FormMain.LstHelp.Items.Clear()
        ' The form key is kept in Tag so AddLstHelp can skip reloading the same entries.
        FormMain.LstHelp.Items.AddRange(HelpHsh("formcouplan"))

        FormMain.LstHelp.Tag = "formcouplan"

        '新建  刚单击课表按钮，放入新建时第一段，单击dgridcoupan
        FormMain.LstHelp.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Adds one entry per course, in the order of 本班课程情况: the short name 课程简称 when set, otherwise
    ''' 学科. A course with an empty 课程简称 is listed under its 学科, and repeated names are added again.
    ''' </summary>
    Sub CbbinAddItem()
        'cbbin 填写内容
        Dim Course As ClassCourse
        For Each Course In ThisClass.本班课程情况()
            If Course.课程简称 = "" Then
                CbbIn.Items.Add(Course.学科)
            Else
                CbbIn.Items.Add(Course.课程简称)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds nine columns: 节次 and 时间 at indexes 0 and 1 keep editable text boxes, and the weekdays
    ''' fill indexes 2 to 8 with disabled editors. Every ColumnNumber &gt; 1 test in this form
    ''' relies on this order.
    ''' </summary>
    Sub SetGridStyle()
        Dim CoupanTableStyle As System.Windows.Forms.DataGridTableStyle
        Dim HorColport As System.Windows.Forms.DataGridTextBoxColumn

        CoupanTableStyle = New System.Windows.Forms.DataGridTableStyle
        CoupanTableStyle.MappingName = "couplan"
        CoupanTableStyle.AllowSorting = False

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "节次"
        HorColport.HeaderText = "节次"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "时间"
        HorColport.HeaderText = "时间"
        HorColport.NullText = ""
        HorColport.Width = 80
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期一"
        HorColport.HeaderText = "星期一"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期二"
        HorColport.HeaderText = "星期二"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期三"
        HorColport.HeaderText = "星期三"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期四"
        HorColport.HeaderText = "星期四"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期五"
        HorColport.HeaderText = "星期五"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期六"
        HorColport.HeaderText = "星期六"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)


        HorColport = New System.Windows.Forms.DataGridTextBoxColumn
        HorColport.MappingName = "星期日"
        HorColport.HeaderText = "星期日"
        HorColport.NullText = ""
        HorColport.Width = 50
        HorColport.TextBox.Enabled = False
        HorColport.Alignment = HorizontalAlignment.Center
        CoupanTableStyle.GridColumnStyles.Add(HorColport)

        DGridCouPlan.TableStyles.Add(CoupanTableStyle)


    End Sub

    ''' <summary>
    ''' Handles both typing and picking from the list. A change is written to the current cell only
    ''' for weekday columns and only while isEditing is set, and each written change sets
    ''' ThisClass.Saved.
    ''' </summary>
    Private Sub CbbIn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbIn.TextChanged, CbbIn.SelectedIndexChanged
        If (DGridCouPlan.CurrentCell.ColumnNumber > 1 And isEditing) Then
            DGridCouPlan.Item(DGridCouPlan.CurrentCell) = CbbIn.Text

            ThisClass.Saved = True
        End If
    End Sub

    Private Sub DGridCouPlan_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGridCouPlan.CurrentCellChanged
        ' The row test keeps the combo off the grid's blank new-record row, whose index equals the
        ' row count; cells in columns 0 and 1 also go to the Else branch.
        If DGridCouPlan.CurrentCell.ColumnNumber > 1 And DGridCouPlan.CurrentCell.RowNumber < ThisClass.本班表格.Tables(0).Rows.Count Then

            CbbIn.Visible = False
            ' Sized to the cell here too, since Mono's DataGrid raises no Paint.
            CbbIn.Width = DGridCouPlan.GetCurrentCellBounds.Width

            isEditing = False

            CbbIn.Left = DGridCouPlan.GetCurrentCellBounds.Left
            CbbIn.Top = DGridCouPlan.GetCurrentCellBounds.Top

            ' Concatenating with "" turns the cell value into text, so an empty cell shows an
            ' empty combo. The selection is cleared first: Mono keeps it when Text is set, and
            ' picking the same course again would then raise no event.
            CbbIn.SelectedIndex = -1
            CbbIn.Text = DGridCouPlan.Item(DGridCouPlan.CurrentCell) & ""

            CbbIn.Visible = True
            '设置 cbbin 获得焦点，到代码随用随设置
            CbbIn.Focus()

            isEditing = True
        Else
            CbbIn.Visible = False
            ' Width is zeroed along with hiding; the next weekday cell sets it again from the cell
            ' bounds.
            CbbIn.Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Keeps the combo as wide as the current cell when columns are resized; its position is set in
    ''' CurrentCellChanged.
    ''' </summary>
    Private Sub DGridCouPlan_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGridCouPlan.Paint
        '随单元格大小 改变 cbbin 的大小
        If DGridCouPlan.CurrentCell.ColumnNumber > 1 Then
            CbbIn.Width = DGridCouPlan.GetCurrentCellBounds.Width
        End If
    End Sub

    ''' <summary>
    ''' Scrolling moves the cells while the combo stays put, so it is hidden and focus parked in
    ''' TextBoxFocus until the current cell changes again.
    ''' </summary>
    Private Sub DGridCouPlan_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGridCouPlan.Scroll
        If DGridCouPlan.CurrentCell.ColumnNumber > 1 Then
            TextBoxFocus.Focus()
            CbbIn.Visible = False
            CbbIn.Width = 0
            '只要获得焦点后在单元格内操作就不会执行
        End If
    End Sub

    ''' <summary>
    ''' ButtonPaste's final Focus call also lands here, hiding the combo before help entry 1 is
    ''' shown.
    ''' </summary>
    Private Sub DGridCouPlan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGridCouPlan.GotFocus
        If DGridCouPlan.CurrentCell.ColumnNumber > 1 Then
            TextBoxFocus.Focus()
            CbbIn.Visible = False
            CbbIn.Width = 0
        End If

        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Keeps the focus-holding box blank whatever is typed while it has focus.
    ''' </summary>
    Private Sub TextBoxFocus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxFocus.TextChanged
        TextBoxFocus.Text = ""
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    Private Sub ButtonToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToExcel.Click
        Dim MyExcel As New ClassExcelIO
        MyExcel.TableToExcel(ThisClass.本班表格.Tables(0), "课程表")
    End Sub

    ''' <summary>
    ''' The paste starts at the current cell's column and row. The combo is hidden first so it does
    ''' not sit over cells the paste may overwrite, and Saved is set only when PasteTable returns
    ''' True.
    ''' </summary>
    Private Sub ButtonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaste.Click
        CbbIn.Visible = False

        Dim MyExcel As New ClassExcelIO
        If MyExcel.PasteTable(ThisClass.本班表格.Tables(0), DGridCouPlan.CurrentCell.ColumnNumber, DGridCouPlan.CurrentCell.RowNumber) = True Then
            '只有一张表
            ThisClass.Saved = True
        End If

        DGridCouPlan.Focus()
    End Sub

    Private Sub FormCouplan_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        TextBoxFocus.Focus()

        ' GetChanges returns Nothing when nothing was added, changed or deleted since the last
        ' AcceptChanges, hence the test before reading Rows.Count.
        If Not IsNothing(ThisClass.本班表格.Tables(0).GetChanges()) Then
            If ThisClass.本班表格.Tables(0).GetChanges.Rows.Count > 0 Then ThisClass.Saved = True
        End If

        ' Committed here, so the next open starts from these edits.
        ThisClass.本班表格.Tables(0).AcceptChanges()

    End Sub

    ''' <summary>
    ''' Reloads the help list only when Tag shows another form's entries are loaded.
    ''' </summary>
    Private Sub AddLstHelp()
        If Not FormMain.LstHelp.Tag = "formcouplan" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(HelpHsh("formcouplan"))
            FormMain.LstHelp.Tag = "formcouplan"
        End If
    End Sub

    Private Sub CbbIn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbIn.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 2
    End Sub

End Class

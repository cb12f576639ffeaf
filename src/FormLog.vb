' Lets the user view, add, edit, delete and copy dated log entries in the 本班日志 collection of the
' object taken from SelClass on load. The list box shows one yyyy-MM-dd string per entry, and
' picking a date in the list or the date picker finds the matching entry and keeps it in SelLog.
' Text box edits are written straight into SelLog, and a date with no entry clears SelLog and
' enables the add button instead. Adding, editing and deleting all set Saved to True on that
' object, and FormMain's help list is kept loaded with the "formlog" items.
Option Explicit On 

Public Class FormLog

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Every handler reads or changes this object's 本班日志 collection; it is assigned once, when the
    ''' form loads.
    ''' </summary>
    Private ThisClass As ClassClass
    ''' <summary>
    ''' The entry for the picked date; Nothing means that date has no entry yet, which is the only
    ''' state in which ButtonChg adds one.
    ''' </summary>
    Private SelLog As New ClassLog()
    ''' <summary>
    ''' Cleared while DtpLog_ValueChanged loads text, so TextChanged does not write that text back
    ''' and mark the data as changed.
    ''' </summary>
    Private CanChg As Boolean
    ''' <summary>
    ''' Set while code selects a list item, so the list handler does not push the value back into
    ''' the picker and re-enter DtpLog_ValueChanged.
    ''' </summary>
    Private ListDoNot As Boolean

    Private Sub FormLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass
        AddLogList()
        SelLog = Nothing
        ButtonChg.Enabled = False
        DtpLog.Value = Now.Date
        FormMain.LstHelp.Items.Clear()
        FormMain.LstHelp.Items.AddRange(HelpHsh.Item("formlog"))
        FormMain.LstHelp.Tag = "formlog"
        FormMain.LstHelp.SelectedIndex = 0
    End Sub
    Public Sub AddLogList()
        Dim 日志 As ClassLog
        ListBoxLog.Items.Clear()
        ' Sorting is switched on only after filling; zero-padded year-month-day strings then sort
        ' in date order.
        ListBoxLog.Sorted = False
        ListBoxLog.BeginUpdate()
        For Each 日志 In ThisClass.本班日志
            ListBoxLog.Items.Add(日志.日志日期.ToString("yyyy-MM-dd"))
        Next
        ListBoxLog.EndUpdate()
        ListBoxLog.Sorted = True
    End Sub
    Private Sub ListBoxLog_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxLog.SelectedIndexChanged
        '处理列表框选项改变时选择事件
        If ListBoxLog.SelectedIndex = -1 Then Exit Sub
        If ListDoNot = False Then
            ' The selected string is converted to a Date here; a different value raises
            ' DtpLog_ValueChanged, which does the lookup.
            DtpLog.Value = ListBoxLog.SelectedItem
        End If
    End Sub
    Private Sub DtpLog_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpLog.ValueChanged
        Dim 日志 As ClassLog
        Dim 日期 As Date
        '处理时间选择改变时选择事件
        ButtonChg.Enabled = False
        CanChg = False
        日期 = DtpLog.Value
        ' Matches on the date part only and stops at the first entry found.
        For Each 日志 In ThisClass.本班日志
            If 日志.日志日期.Date = 日期 Then
                SelLog = 日志
                ListDoNot = True
                ListBoxLog.SelectedItem = SelLog.日志日期.ToString("yyyy-MM-dd")
                ListDoNot = False
                TextBoxLog.Text = 日志.日志
                TextBoxLog.Select(0, 0)
                TextBoxLog.Enabled = True
                TextBoxLog.Focus()
                ButtonChg.Enabled = False
                CanChg = True
                Exit Sub
            End If
        Next
        ' No entry on this date: the text box is locked and the add button becomes the next step.
        SelLog = Nothing
        TextBoxLog.Text = ""
        TextBoxLog.Enabled = False
        ListBoxLog.SelectedIndex = -1
        ButtonChg.Enabled = True
        ButtonChg.Focus()
        CanChg = True
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 1
    End Sub
    Private Sub ButtonChg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonChg.Click
        Dim LogStr As String
        '处理按钮点击事件
        If IsNothing(SelLog) Then
            Dim 日志 As New ClassLog()
            日志.日志日期 = DtpLog.Value
            日志.日志 = TextBoxLog.Text.TrimEnd
            ThisClass.本班日志.Add(日志)
            ThisClass.Saved = True
            SelLog = 日志
            LogStr = SelLog.日志日期.ToString("yyyy-MM-dd")
            ListBoxLog.Items.Add(LogStr)
            ListBoxLog.SelectedItem = LogStr
            TextBoxLog.Enabled = True
            TextBoxLog.Focus()
            ButtonChg.Enabled = False
        End If
    End Sub
    Private Sub ButtonDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        If Not IsNothing(SelLog) Then
            ' When the date string is not found in the list, the whole list is rebuilt from the
            ' collection instead.
            If ListBoxLog.Items.Contains(SelLog.日志日期.ToString("yyyy-MM-dd")) Then
                ListBoxLog.Items.Remove(SelLog.日志日期.ToString("yyyy-MM-dd"))
            Else
                AddLogList()
            End If
            ListBoxLog.SelectedIndex = -1
            ThisClass.本班日志.Remove(SelLog)
            ThisClass.Saved = True
            SelLog = Nothing
            TextBoxLog.Text = ""
            TextBoxLog.Enabled = False
            ListBoxLog.SelectedIndex = -1
            ButtonChg.Enabled = True
            ButtonChg.Focus()
            MessageBox.Show("成功删除一个日志！")
        Else
            MessageBox.Show("没有选择日志，无法进行删除！")
        End If
    End Sub
    Private Sub TextBoxLog_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxLog.TextChanged
        ' Each keystroke is copied into the current entry, with trailing spaces removed.
        If CanChg And Not IsNothing(SelLog) Then
            SelLog.日志 = TextBoxLog.Text.TrimEnd
            ThisClass.Saved = True
        End If
    End Sub
    Private Sub ButtonCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCopy.Click
        Dim Str As String
        Dim StrAll As String
        Dim 日志 As ClassLog
        Dim Cnt As Integer
        '处理按钮点击事件
        For Each 选中 As Object In ListBoxLog.SelectedItems
            Str = ""
            Dim 日期 As Date
            日期 = CDate(选中).Date
            For Each 日志 In ThisClass.本班日志
                If 日志.日志日期.Date = 日期 Then
                    Str = (Cnt + 1).ToString + "、日期：" + 日志.日志日期.ToString("yyyy-MM-dd") + vbCrLf
                    Str = Str + "    日志：" + 日志.日志
                    Cnt += 1
                    Exit For
                End If
            Next
            StrAll = StrAll + vbCrLf + Str
        Next
        ' StrAll starts as Nothing, which VB string concatenation treats as empty.
        StrAll = "这里有" + Cnt.ToString + "个日志" + StrAll
        Clipboard.SetDataObject(StrAll)
        MessageBox.Show("成功复制" + Cnt.ToString + "个日志到剪贴板。")
    End Sub
    Private Sub AddLstHelp()
        ' The help items are reloaded only when another form has replaced them.
        If FormMain.LstHelp.Tag <> "formlog" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(HelpHsh.Item("formlog"))
            FormMain.LstHelp.Tag = "formlog"
        End If
    End Sub
    Private Sub ListBoxLog_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxLog.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 2
    End Sub
    Private Sub ButtonCopy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCopy.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 3
    End Sub
End Class

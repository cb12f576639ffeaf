''' <summary>
''' Shows every student of one class in a single list view, one page at a time, chosen from a combo
''' box. There are six pages of stored record fields, plus attendance and conduct grids that cover a
''' chosen date range. On load the form stores SelClass in ThisClass, fills the combo box and adds a
''' two-column header. Picking pages 1 to 6 clears the list, rebuilds its columns through the
''' matching DealwithListView routine and adds one row per student. Picking page 7 or 8 only
''' relabels ButtonLook, and the click on that button builds the date grid. Column clicks pick a
''' sorter from the combo index and the column index, so any change to a page's column order must
''' also be made in ListViewClaList_ColumnClick.
''' </summary>
Public Class FormClaList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The class whose 各学生 collection every page and the date grid iterate. It is assigned once in
    ''' the Load handler, so reassigning SelClass afterwards does not change which class this open
    ''' form shows.
    ''' </summary>
    Private ThisClass As ClassClass

    Private Sub FormClaList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass
        ' Index 0 is a placeholder that matches no branch. Indices 1 to 8 are the page numbers
        ' tested in ComboBoxStu_SelectedIndexChanged and ListViewClaList_ColumnClick, so inserting
        ' or reordering entries here shifts both handlers.
        ComboBoxStu.Items.Add("请选择")
        ComboBoxStu.Items.Add("基本情况")
        ComboBoxStu.Items.Add("在校情况")
        ComboBoxStu.Items.Add("家庭情况")
        ComboBoxStu.Items.Add("健康情况")
        ComboBoxStu.Items.Add("入学资料")
        ComboBoxStu.Items.Add("毕业资料")
        ComboBoxStu.Items.Add("考勤记录")
        ComboBoxStu.Items.Add("表现记录")
        ' Moving the selection from none to 0 raises SelectedIndexChanged before the columns below
        ' exist. Index 0 falls through every case there and hides Gpb7, so the list is left with
        ' just the two columns added next.
        ComboBoxStu.SelectedIndex = 0

        ' These two headers repeat the first two columns that every page and the date grid
        ' rebuild: number at width 40, then name.
        ListViewClaList.GridLines = True
        ListViewClaList.Columns.Add(New System.Windows.Forms.ColumnHeader)
        ListViewClaList.Columns.Item(0).Text = "学号"
        ListViewClaList.Columns.Item(0).Width = 40
        ListViewClaList.Columns.Add(New System.Windows.Forms.ColumnHeader())
        ListViewClaList.Columns.Item(1).Text = "姓名"
    End Sub

    ''' <summary>
    ''' Builds the 18 headers of page 1. Headers are set through Columns.Item by absolute index, so
    ''' the caller must clear Columns first; otherwise Item(0) renames the existing first column
    ''' while the new ones go at the end. The order must match the string array built in case 1.
    ''' </summary>
    Public Sub DealwithListView1()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "在学状态"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "学生类型"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "性别"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "出生日期"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "年龄"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "政治面貌"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(8).Text = "入党团时间"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(9).Text = "民族"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(10).Text = "籍贯"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(11).Text = "户口所在地"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(12).Text = "身份证号码"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(13).Text = "住址"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(14).Text = "联系电话"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(15).Text = "Email"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(16).Text = "性格特征"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(17).Text = "爱好特长"
        End With
    End Sub
    ''' <summary>
    ''' Builds the 11 headers of page 2. The caller must clear Columns first, and the order must
    ''' match the array in case 2 of the selection handler.
    ''' </summary>
    Public Sub DealwithListView2()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "代号"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "考号"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "座位"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "住宿"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "所属小组"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "参加社团"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(8).Text = "现学专业"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(9).Text = "学习态度"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(10).Text = "学习目标"
        End With
    End Sub
    ''' <summary>
    ''' Builds the 12 headers of page 3. The last three are guardian fields read from the nested
    ''' 监护人情况 record in case 3, and the order must match that array.
    ''' </summary>
    Public Sub DealwithListView3()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "独生子女"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "亲子关系"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "教育态度"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "家庭电话"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "家庭地址"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "家庭环境"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(8).Text = "经济状况"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(9).Text = "监护人姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(10).Text = "与监护人的关系"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(11).Text = "监护人电话"
        End With
    End Sub
    ''' <summary>
    ''' Builds the 9 headers of page 4. ListViewClaList_ColumnClick treats columns 4 and 5 (height
    ''' and weight) as numeric, so moving them requires changing that handler too.
    ''' </summary>
    Public Sub DealwithListView4()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "近视"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "色盲"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "身高"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "体重"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "血型"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "病史"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(8).Text = "健康状况"
        End With
    End Sub
    ''' <summary>
    ''' Builds the 9 headers of page 5. Column 3 holds the enrolment date, which
    ''' ListViewClaList_ColumnClick sorts with ClassListDateSorter.
    ''' </summary>
    Public Sub DealwithListView5()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "毕业学校"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "入学时间"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "入学学历"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "入学成绩"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "曾任职务"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "曾获奖励"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(8).Text = "曾受处罚"
        End With
    End Sub
    ''' <summary>
    ''' Builds the 8 headers of page 6. Column 3 holds the graduation date, which
    ''' ListViewClaList_ColumnClick sorts with ClassListDateSorter.
    ''' </summary>
    Public Sub DealwithListView6()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(1).Text = "姓名"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(2).Text = "离校方式"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(3).Text = "毕业时间"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(4).Text = "毕业去向"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(5).Text = "取得学历"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(6).Text = "毕业成绩"
            .Columns.Add(New System.Windows.Forms.ColumnHeader())
            .Columns.Item(7).Text = "毕业等级"
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the list for pages 1 to 6 on every change of selection. Pages 7 and 8 only switch
    ''' the mode that ButtonLook_Click reads, and the list keeps the previous page's rows until that
    ''' button is clicked.
    ''' </summary>
    Private Sub ComboBoxStu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStu.SelectedIndexChanged
        ' Gpb7 is shown only for combo indices 7 and 8, the two date-grid pages.
        If ComboBoxStu.SelectedIndex > 6 Then
            Gpb7.Visible = True
        Else
            Gpb7.Visible = False
        End If
        Select Case ComboBoxStu.SelectedIndex
            Case 1
                ' Items are cleared before Columns so no row is left with more cells than there
                ' are headers while the new layout is built.
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView1()
                ' Repainting is suspended while rows are added and resumes at EndUpdate after the
                ' loop.
                ListViewClaList.BeginUpdate()
                Dim ThisStu As ClassStudent
                For Each ThisStu In ThisClass.各学生
                    Dim ThisNumber As String
                    Dim ThisDate As String
                    With ThisStu.基本情况
                        ' The join date is shown only when 政治面貌 is positive; zero or less gives an
                        ' empty cell.
                        If .政治面貌 > 0 Then
                            ThisDate = .入党团时间.Date
                        Else
                            ThisDate = ""
                        End If
                        ' A 学号 of zero or less shows as an empty cell. Otherwise VB converts the
                        ' number to text implicitly, so 12 becomes "12".
                        If ThisStu.在校情况.学号 > 0 Then
                            ThisNumber = ThisStu.在校情况.学号
                        Else
                            ThisNumber = ""
                        End If
                        Dim Items As ListViewItem
                        ' The 18 strings map one-to-one onto the headers from DealwithListView1.
                        ' Appending "" forces the birth date and the age to text.
                        Items = New ListViewItem(New String() {ThisNumber, .姓名, .在学状态Tostring, .学生类型, .性别ToString, _
                                                        .出生日期 & "", .年龄 & "", .政治面貌Tostring, ThisDate, _
                                                        .民族Tostring, .籍贯, .户口所在地, .身份证号码, _
                                                        .住址, .电话, .Email, .性格特征, .爱好特长})
                        ListViewClaList.Items.Add(Items)
                    End With
                Next
                ListViewClaList.EndUpdate()
            Case 2
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView2()
                ' Only this page is wrapped in Try. Any exception while filling it is reported in
                ' a message box instead of leaving the handler.
                Try
                    ListViewClaList.BeginUpdate()
                    Dim ThisStu As ClassStudent
                    For Each ThisStu In ThisClass.各学生
                        Dim ThisNumber As String
                        With ThisStu.在校情况
                            If ThisStu.在校情况.学号 > 0 Then
                                ' Appending "" converts the numeric 学号 to text, and zero or less
                                ' again yields an empty cell.
                                ThisNumber = ThisStu.在校情况.学号 & ""
                            Else
                                ThisNumber = ""
                            End If
                            Dim Items As ListViewItem
                            Items = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名, .代号, .考号, .座位号, .住宿号, .所属小组, _
                                                            .参加社团, .现学专业, .学习态度Tostring, .学习目标})
                            ListViewClaList.Items.Add(Items)
                        End With

                    Next
                    ListViewClaList.EndUpdate()
                Catch er As Exception
                    MessageBox.Show(er.Message)
                End Try
            Case 3
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView3()
                ListViewClaList.BeginUpdate()
                Dim ThisStu As ClassStudent
                For Each ThisStu In ThisClass.各学生
                    With ThisStu.家庭情况
                        Dim ThisIfSingle As String
                        Dim ThisNumber As String
                        ' 是否独生子女 is coded 1 for "是" and 2 for "否". Any other value, for example 0,
                        ' shows as an empty cell.
                        If .是否独生子女 = 1 Then
                            ThisIfSingle = "是"
                        ElseIf .是否独生子女 = 2 Then
                            ThisIfSingle = "否"
                        Else
                            ThisIfSingle = ""
                        End If
                        If ThisStu.在校情况.学号 > 0 Then
                            ThisNumber = ThisStu.在校情况.学号
                        Else
                            ThisNumber = ""
                        End If
                        Dim Items As ListViewItem
                        ' The last three cells come from the nested 监护人情况 record, and their order
                        ' matches columns 9 to 11 of DealwithListView3.
                        Items = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名, ThisIfSingle, _
                                                        .亲子关系Tostring, .教育态度Tostring, .家庭电话, _
                                                        .家庭地址, .家庭环境, .经济状况, .监护人情况.姓名, .监护人情况.与被监护人的关系Tostring, .监护人情况.电话})
                        ListViewClaList.Items.Add(Items)
                    End With
                Next
                ListViewClaList.EndUpdate()
            Case 4
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView4()
                ListViewClaList.BeginUpdate()
                Dim ThisStu As ClassStudent
                For Each ThisStu In ThisClass.各学生
                    With ThisStu.健康情况
                        Dim ThisIfNear As String
                        Dim ThisHeight As String
                        Dim ThisIfColorDia As String
                        Dim ThisWeight As String
                        Dim ThisNumber As String
                        ' 是否近视 and the 是否色盲 check below share the same coding: 1 shows "是", 2
                        ' shows "否", and anything else shows blank.
                        If .是否近视 = 1 Then
                            ThisIfNear = "是"
                        ElseIf .是否近视 = 2 Then
                            ThisIfNear = "否"
                        Else
                            ThisIfNear = ""
                        End If

                        If .是否色盲 = 1 Then
                            ThisIfColorDia = "是"
                        ElseIf .是否色盲 = 2 Then
                            ThisIfColorDia = "否"
                        Else
                            ThisIfColorDia = ""
                        End If
                        If ThisStu.在校情况.学号 > 0 Then
                            ThisNumber = ThisStu.在校情况.学号
                        Else
                            ThisNumber = ""
                        End If
                        ' Height and weight of zero or less show as blank rather than 0. Positive
                        ' values convert implicitly, so 170 becomes "170".
                        If .身高 > 0 Then
                            ThisHeight = .身高
                        Else
                            ThisHeight = ""
                        End If

                        If .体重 > 0 Then
                            ThisWeight = .体重
                        Else
                            ThisWeight = ""
                        End If
                        Dim Items As ListViewItem
                        Items = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名, ThisIfNear, ThisIfColorDia, ThisHeight, ThisWeight, .血型Tostring, .个人病史, .健康状况})
                        ListViewClaList.Items.Add(Items)
                    End With
                Next
                ListViewClaList.EndUpdate()
            Case 5
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView5()
                ListViewClaList.BeginUpdate()
                Dim ThisStu As ClassStudent
                For Each ThisStu In ThisClass.各学生
                    With ThisStu.入学资料
                        Dim ThisNumber As String
                        If ThisStu.在校情况.学号 > 0 Then
                            ThisNumber = ThisStu.在校情况.学号
                        Else
                            ThisNumber = ""
                        End If
                        Dim Items As ListViewItem
                        ' The enrolment date goes through .Date and "" to text, which fills column
                        ' 3, the column ListViewClaList_ColumnClick sorts by date.
                        Items = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名, .原毕业学校, _
                                                        .入学时间.Date & "", .入学学历Tostring, .入学成绩, .曾任职务, .曾获奖励, .曾受处罚})
                        ListViewClaList.Items.Add(Items)
                    End With
                Next
                ListViewClaList.EndUpdate()
            Case 6
                ListViewClaList.Items.Clear()
                ListViewClaList.Columns.Clear()
                DealwithListView6()
                ListViewClaList.BeginUpdate()
                Dim ThisStu As ClassStudent
                For Each ThisStu In ThisClass.各学生
                    With ThisStu.离校资料
                        Dim ThisNumber As String
                        ' The leave method comes from 离校方式Tostring and fills column 2.
                        Dim ThisIfOut As String = .离校方式Tostring
                        If ThisStu.在校情况.学号 > 0 Then
                            ThisNumber = ThisStu.在校情况.学号
                        Else
                            ThisNumber = ""
                        End If
                        Dim Items As ListViewItem
                        Items = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名, ThisIfOut, _
                                                        .毕业时间.Date & "", .毕业去向, .取得学历Tostring, .毕业成绩, .毕业等级Tostring})
                        ListViewClaList.Items.Add(Items)
                    End With
                Next
                ListViewClaList.EndUpdate()
            ' The button text is the mode flag that ButtonLook_Click compares against, so these
            ' literals must stay identical to the strings tested there.
            Case 7
                ButtonLook.Text = "浏览考勤"
            Case 8
                ButtonLook.Text = "浏览表现"
        End Select
    End Sub

    ''' <summary>
    ''' Builds a grid with one row per student and one column per day in the start-to-end range. It
    ''' then writes each attendance or conduct record into the cell for that student and day,
    ''' depending on the button text.
    ''' </summary>
    Private Sub ButtonLook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLook.Click
        ' The count includes both end dates. Start Mar 1 and end Mar 3 differ by 2 days, giving 3
        ' day columns; the same date on both gives 1. An end before the start gives 0 or less.
        Dim DaySpan As Integer = (Me.DtpE.Value.Date.Subtract(DtpS.Value.Date)).Days + 1 '条数要加1
        Dim I As Integer
        If DaySpan < 1 Then
            MessageBox.Show("要求浏览的起始日期不大于浏览的终止日期！请重新输入日期。")
            Me.DtpE.Focus()
            Exit Sub
        End If
        ' Limiting the range to 180 days caps the grid at 182 columns: 180 days plus number and
        ' name.
        If DaySpan > 180 Then
            MessageBox.Show("浏览的日期间隔不能超过180！请重新输入日期。")
            Me.DtpS.Focus()
            Exit Sub
        End If
        ' The layout is rebuilt from scratch so columns left over from a previous page or range do
        ' not survive.
        ListViewClaList.Items.Clear()
        ListViewClaList.Columns.Clear()
        With ListViewClaList
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(0).Text = "学号"
            .Columns.Item(0).Width = 40
            .Columns.Add(New System.Windows.Forms.ColumnHeader)
            .Columns.Item(1).Text = "姓名"
        End With
        With DtpS.Value.Date
            Dim ThisDate As Date = .Date
            For I = 0 To DaySpan - 1
                With Me.ListViewClaList
                    .Columns.Add(New System.Windows.Forms.ColumnHeader)
                    .Columns.Item(2 + I).Text = ThisDate.Month & "." & ThisDate.Day
                    ThisDate = ThisDate.AddDays(1)
                End With
            Next
        End With
        ' ThisStartDate is the origin for converting record dates into column indices below.
        With DtpS.Value.Date
            Dim ThisStartDate As Date = .Date

            ListViewClaList.BeginUpdate()
            Dim ThisStu As ClassStudent
            For Each ThisStu In ThisClass.各学生
                Dim ThisItem As ListViewItem
                With ThisStu.入学资料
                    Dim ThisNumber As String
                    If ThisStu.在校情况.学号 > 0 Then
                        ThisNumber = ThisStu.在校情况.学号
                    Else
                        ThisNumber = ""
                    End If

                    ThisItem = New ListViewItem(New String() {ThisNumber, ThisStu.基本情况.姓名})

                    ' One empty cell is added per day so that indices 2 through DaySpan + 1 exist
                    ' before records are appended into them.
                    For I = 0 To DaySpan - 1
                        Dim ThisSubItem As New ListViewItem.ListViewSubItem(ThisItem, "")
                        ThisItem.SubItems.Add(ThisSubItem)
                    Next
                    ListViewClaList.Items.Add(ThisItem)

                End With
                ' The mode is read from the button text set in the selection handler. If the text
                ' matches neither literal, every row keeps only blank day cells.
                If ButtonLook.Text = "浏览考勤" Then
                    Dim ThisKQ As ClassAttendance
                    For Each ThisKQ In ThisStu.考勤情况
                        With ThisKQ
                            Dim ThisString As String
                            Dim ThisDate As Date = .考勤日期.Date
                            ' The record's offset in days from the start, plus 2, gives the cell
                            ' index. Start Mar 1 and a record on Mar 3 give offset 2 and cell 4,
                            ' the third day column.
                            Dim ThisMonth As Integer = ThisDate.Subtract(ThisStartDate).Days
                            Dim ThisID As Integer = ThisMonth + 2
                            ' Records before the start (index below 2) or after the end (index
                            ' above DaySpan + 1) are skipped by jumping to the end of the loop
                            ' body.
                            If ThisID < 2 Or ThisID > DaySpan + 1 Then GoTo CONTINUE_KQ_FOR
                            ThisString = ThisItem.SubItems(ThisID).Text
                            ' Records falling on the same day accumulate in one cell, each
                            ' followed by "/", so two entries A and B give "A/B/".
                            ThisString = ThisString & .考勤项目.ToString & "/"
                            ThisItem.SubItems(ThisID).Text = ThisString
                        End With
' This label sits at the end of the loop body, so jumping here moves straight on to the next
' attendance record.
CONTINUE_KQ_FOR:
                    Next
                ElseIf ButtonLook.Text = "浏览表现" Then
                    Dim ThisBX As ClassOutofline
                    For Each ThisBX In ThisStu.违纪情况
                        With ThisBX
                            Dim ThisString As String
                            Dim ThisDate As Date = .违纪日期.Date
                            Dim ThisMonth As Integer = ThisDate.Subtract(ThisStartDate).Days
                            Dim ThisID As Integer = ThisMonth + 2
                            If ThisID < 2 Or ThisID > DaySpan + 1 Then GoTo CONTINUE_BX_FOR
                            ThisString = ThisItem.SubItems(ThisID).Text
                            ' Conduct cells list the item followed by its 扣分 value in parentheses.
                            ' Same-day entries are joined with "/" as in the attendance branch.
                            ThisString = ThisString & .违纪项目 & "(加分" & .扣分 & ")/"
                            ThisItem.SubItems(ThisID).Text = ThisString
                        End With
' This label sits at the end of the loop body, so jumping here moves straight on to the next
' conduct record.
CONTINUE_BX_FOR:
                    Next
                End If
            Next
            ' Repainting resumes only after every student row and its day cells are filled.
            ListViewClaList.EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Picks a comparer for the clicked column and sorts with it. The branch depends on the combo
    ''' index, not on which layout is actually shown. Date columns get ClassListDateSorter, number
    ''' and numeric columns get ClassListNumberSorter, and the rest get ClassListAwardSorter. Index
    ''' 0 matches no case, so clicks then do nothing.
    ''' </summary>
    Private Sub ListViewClaList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewClaList.ColumnClick
        Select Case ComboBoxStu.SelectedIndex
            Case 1
                ' On page 1, column 5 is the birth date, column 6 is the age, and column 0 is the
                ' student number.
                If e.Column = 5 Then
                    ListViewClaList.ListViewItemSorter = New ClassListDateSorter(e.Column)
                    ListViewClaList.Sort()
                ElseIf e.Column = 6 Or e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If

            Case 2
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            Case 3
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            Case 4
                ' On page 4, columns 4 and 5 hold height and weight, which are blank when not
                ' positive.
                If e.Column = 0 Or e.Column = 4 Or e.Column = 5 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()

                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            Case 5
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                ElseIf e.Column = 3 Then
                    ListViewClaList.ListViewItemSorter = New ClassListDateSorter(e.Column)
                    ListViewClaList.Sort()

                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            Case 6
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                ElseIf e.Column = 3 Then
                    ListViewClaList.ListViewItemSorter = New ClassListDateSorter(e.Column)
                    ListViewClaList.Sort()

                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            ' On the grid pages, only the number column gets the numeric sorter. The day columns
            ' and the name use ClassListAwardSorter.
            Case 7
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If
            Case 8
                If e.Column = 0 Then
                    ListViewClaList.ListViewItemSorter = New ClassListNumberSorter(e.Column)
                    ListViewClaList.Sort()
                Else
                    ListViewClaList.ListViewItemSorter = New ClassListAwardSorter(e.Column)
                    ListViewClaList.Sort()
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Keeps a 120-pixel margin beside the list for the other controls. On a form 120 pixels wide
    ''' or narrower the list width is set to 0 rather than a negative value.
    ''' </summary>
    Private Sub FormClaList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.Width > 120 Then
            ListViewClaList.Width = Me.Width - 120
        Else
            ListViewClaList.Width = 0
        End If
    End Sub
End Class

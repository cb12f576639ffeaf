' Shows and edits the chosen class's seating plan, dormitory rooms and beds, and student duties on
' three tab pages, writing each change straight into the student objects of ThisClass and setting
' ThisClass.Saved. Load fills the dormitory and duty pages at once. The seat page is built only
' the first time its tab is chosen: SetZwCtrl fills the combo boxes, and setting their indexes
' raises the handlers that run AddBox, TurnSeats and AddSeatsName. Each seat is a read-only
' TextBox named "row_col", and that name is the only link between a box and a seat position; it is
' parsed back whenever a student is placed or moved. Boolean flags (SeatChg, ckbXmXhChg,
' BedCanChange, BanGanChg) block the change handlers while code fills controls, so filled values
' are not written back to a student.
Option Explicit On

Imports System.Drawing.Printing
Imports System.DirectoryServices
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core
Imports Microsoft.Vbe


Public Class FormClaMsg

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#Region "全局变量"

    'ThisClass代表当前班
    Dim ThisClass As ClassClass
    'SelStu为选中的学生
    Dim SelStu As ClassStudent
    ''' <summary>
    ''' Set False while CbbStu_SelectedIndexChanged loads the chosen student's row and column into
    ''' CbZwX and CbZwY, so CbZwX_SelectedIndexChanged does not treat that as a move. It starts
    ''' False, so no seat edit is saved before the first pick in CbbStu.
    ''' </summary>
    Dim SeatChg As Boolean
    ''' <summary>
    ''' Set True by AddSeatsName while it resets the three check boxes. The three CheckedChanged
    ''' handlers return at once while it is True, so the reset does not start another panel rebuild
    ''' from inside the current one.
    ''' </summary>
    Dim ckbXmXhChg As Boolean
    ''' <summary>
    ''' Becomes True on the first visit to the seat tab, so SetZwCtrl adds its combo items only
    ''' once; a second call would append the same items again.
    ''' </summary>
    Dim SeatsSel As Boolean

#End Region '全局变量

    ''' <summary>
    ''' SetBed and SetBanGan fill the dormitory and duty pages here, while the seat page waits for
    ''' TabControlClaMsg_SelectedIndexChanged. ThisClass must be set first, since both of them read
    ''' it.
    ''' </summary>
    Private Sub FormClaMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '创建一个窗体之前先把其初始化

        '初始化ThisClass为当前班
        ThisClass = SelClass
        '分别初始化住宿，班干部功能
        SetBed()
        SetBanGan()

        ' The shared help list on FormMain gets this form's entries and the tag "formclamsg";
        ' AddLstHelp checks that tag and reloads the entries only when another form has replaced
        ' them.
        FormMain.LstHelp.Items.Clear()
        FormMain.LstHelp.Items.AddRange(CType(HelpHsh("formclamsg"), Object()))
        FormMain.LstHelp.Tag = "formclamsg"
        FormMain.LstHelp.SelectedIndex = 0
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

#Region "““学生座位””相关过程"

#Region "定义座位时要用到的过程"
    ''' <summary>
    ''' 过程SetZwCtrl()过程的功能是在第一次选中座位页时初始化座位相关选择
    ''' 主要时设置CbbJd、CbbDs、CbbPMax、CbbLMax的选择
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetZwCtrl()
        ' MyStrA holds the texts "1" to "40" and is shared by four combos.
        Dim MyStrA(39) As String
        Dim MyStu As ClassStudent
        'CbbJd初始化。CbbJd中包含的是“教师角度”、“学生角度”
        CbbJd.Items.Add("教师角度")
        CbbJd.Items.Add("学生角度")

        'CbbDs初始化。CbbDs中包含的是“双座一组”、“单座一组”
        CbbDs.Items.Add("双座一组")
        CbbDs.Items.Add("单座一组")

        'CbbPmax和CbbLmax初始化。CbbPmax和CbbLmax中包含的是1到40的数字；Pmax最大选择的是40排
        For I As Integer = 0 To 39
            MyStrA(I) = CStr(I + 1)
        Next
        ' A blank first item in the seat combos makes an index equal the seat coordinate: index 3
        ' shows "3", and index 0 stands for no seat, the same 0 that AddSeat treats as unseated.
        Me.CbZwX.Items.Add("")
        Me.CbZwY.Items.Add("")

        Me.CbZwX.Items.AddRange(MyStrA)
        Me.CbZwY.Items.AddRange(MyStrA)

        ' CbbPmax and CbbLmax get no blank item, so index N shows N+1. The class stores the index,
        ' so a stored 座位排数 of 5 means six rows.
        Me.CbbPmax.Items.AddRange(MyStrA)
        Me.CbbLmax.Items.AddRange(MyStrA)

        '从ThisClass中读取出座位排数、座位列数，正确显示CbbPMax、CbbLMax
        Me.CbbPmax.SelectedIndex = ThisClass.座位排数
        ' Each SelectedIndex assignment raises its handler. When CbbPmax is set, CbbLmax is still
        ' -1, so only the CbbLmax assignment rebuilds the panel; likewise TurnSeats runs only once
        ' CbbDs is set. The two view settings are negated because a VB True converts to -1, so
        ' True gives index 1 and False gives index 0, the reverse of CBool(-index) in
        ' CbbJd_SelectedIndexChanged.
        Me.CbbLmax.SelectedIndex = ThisClass.座位列数
        '从ThisClass中读取出座位查看角度，正确显示CbbJd
        Me.CbbJd.SelectedIndex = -ThisClass.座位查看角度
        '从ThisClass中读取出座位单双显示，正确显示CbbDs
        Me.CbbDs.SelectedIndex = -ThisClass.座位单双显示

        'CbbStu初始化。CbbStu中包含的是本班所有同学的名字
        For Each MyStu In Me.ThisClass.各学生
            ' CbbStu lists every student name. Seat entry, drags and the problem lists also set
            ' its text, and GetStuFromName looks the student up by that text.
            Me.CbbStu.Items.Add(MyStu.基本情况.姓名)
        Next


    End Sub

    ''' <summary>
    ''' 过程TurnSeats(ByVal Jd As Integer, ByVal Ds As Integer)的功能是按查看角度和组型排列座位
    ''' </summary>
    ''' <param name="Jd"></param>
    ''' <param name="Ds"></param>
    ''' <remarks></remarks>
    Public Sub TurnSeats(ByVal Jd As Integer, ByVal Ds As Integer)
        ' XStartT is the Top origin for teacher view and XStartF the Left origin for student view;
        ' boxes step 22 px per row and 56 px per column from them.
        Dim XStartT As Integer = 200
        Dim XStartF As Integer = 500
        Dim YStartT As Integer = 0
        Dim YStartF As Integer = 0
        Dim X, Y As Integer
        Dim MyXx(1) As String
        Dim hwg, wwg As Integer

        Dim MyP, MyL As Integer

        '如果没有现实面板，先加载面板
        If Me.PanelSeats.Controls.Count = 0 Then
            ' If the panel is still empty, the boxes are built here from the combo indexes. With
            ' no choice made yet, there is nothing to lay out.
            MyP = Me.CbbPmax.SelectedIndex       '表示将要显示的座位排数
            MyL = Me.CbbLmax.SelectedIndex       '表示将要显示的座位列数
            If (MyP > -1) And (MyL > -1) Then
                Me.AddBox(MyP, MyL)              '设置座位面板
            Else
                Exit Sub
            End If
        End If

        ' Jd is 0 or 1 and converts to False or True. A value of 1 puts the desk button at the top
        ' with the seats below it; 0 puts the seats at the top with the desk below.
        Me.RoomDis(Jd)

        '设置panelseats的长宽
        ' The stored counts are one below the numbers of rows and columns.
        hwg = 22 * (Me.ThisClass.座位排数 + 1)
        ' In teacher view row 1 sits lowest and each later row 22 px higher, so a tall plan pushes
        ' the origin down. With 座位排数 = 11 (12 rows), hwg is 264 and XStartT becomes 276, so row 1
        ' gets Top 254 and row 12 gets Top 12.
        If hwg > 208 Then
            XStartT += (hwg - 188)
        End If

        wwg = 56 * (Me.ThisClass.座位列数 + 1)
        ' In student view columns run right to left from XStartF. With 9 columns wwg is 504 and
        ' XStartF becomes 548, so in double-seat mode column 9 lands at 548 - 504 - 6 = 38.
        If wwg > 456 Then
            XStartF += (wwg - 456)
        End If

        Me.PanelSeats.SuspendLayout()

        '老师讲台在前
        If Jd = 0 Then
            '双排一组
            If Ds = 0 Then
                ' Row and column are read back from the box name "row_col". In double-seat mode
                ' odd columns move 6 px right. Column 1 at 62 and column 2 at 112 leave a 2 px gap
                ' (62 + 48 = 110), while columns 2 and 3 (168 + 6 = 174) are 14 px apart, so the
                ' seats appear in pairs.
                For Each MyTBox As TextBox In Me.PanelSeats.Controls
                    MyXx = MyTBox.Name.Split("_")
                    Y = CInt(MyXx(0))
                    X = CInt(MyXx(1))

                    MyTBox.Top = CInt(XStartT - Y * 22)
                    MyTBox.Left = CInt(YStartT + X * 56 + 6 * (X Mod 2))
                Next
                '单排一组
            Else
                For Each MyTBox As TextBox In Me.PanelSeats.Controls
                    MyXx = MyTBox.Name.Split("_")
                    Y = CInt(MyXx(0))
                    X = CInt(MyXx(1))

                    MyTBox.Top = CInt(XStartT - Y * 22)
                    MyTBox.Left = CInt(YStartT + X * 56)
                Next
            End If
            '讲台在后
        Else
            ' Student view mirrors both axes. Row 1 is at the top, next to the desk that RoomDis
            ' placed there, and columns count leftward, with the 6 px pairing shift also taken
            ' leftward.
            If Ds = 0 Then
                For Each MyTBox As TextBox In Me.PanelSeats.Controls
                    MyXx = MyTBox.Name.Split("_")
                    Y = CInt(MyXx(0))
                    X = CInt(MyXx(1))

                    MyTBox.Top = CInt(YStartF + Y * 22)
                    MyTBox.Left = CInt(XStartF - X * 56 - 6 * (X Mod 2))
                Next
            Else
                For Each MyTBox As TextBox In Me.PanelSeats.Controls
                    MyXx = MyTBox.Name.Split("_")
                    Y = CInt(MyXx(0))
                    X = CInt(MyXx(1))

                    MyTBox.Top = CInt(YStartF + Y * 22)
                    MyTBox.Left = CInt(XStartF - X * 56)
                Next
            End If
        End If

        Me.PanelSeats.ResumeLayout()

    End Sub

    ''' <summary>
    ''' 过程RoomDis(ByVal TorS As Boolean)的功能是设置讲台和座位面板在panelseats中的位置
    ''' </summary>
    ''' <param name="TorS"></param>
    ''' <remarks></remarks>
    Public Sub RoomDis(ByVal TorS As Boolean)
        If TorS = True Then
            Me.ButtonJt.Top = 16
            Me.PanelSeats.Top = 56
        Else
            Me.ButtonJt.Top = 232
            Me.PanelSeats.Top = 16
        End If

    End Sub

    ''' <summary>
    ''' AddBox(Pmax, Lmax)的功能是设置座位面板
    ''' </summary>
    ''' <param name="Pmax">Pmax为座位排数</param>
    ''' <param name="Lmax">Lmax为座位列数</param>
    Public Sub AddBox(ByVal Pmax As Integer, ByVal Lmax As Integer)
        Dim MyTxbXw As System.Windows.Forms.TextBox

        ' Old seat boxes are disposed from the last index down. Disposing a child control removes
        ' it from the collection, so a forward loop would skip every other box.
        For I As Integer = Me.PanelSeats.Controls.Count - 1 To 0 Step -1
            Me.PanelSeats.Controls(I).Dispose()
        Next
        Me.PanelSeats.Controls.Clear()
        Me.PanelSeats.SuspendLayout()

        'pmax表示座位排数，lmax表示座位列数
        For pi As Integer = 1 To Pmax
            ' Boxes are created row by row, then column by column. This insertion order is the
            ' order in which later loops over PanelSeats.Controls, such as ButtonAuto_Click, find
            ' a free seat.
            For li As Integer = 1 To Lmax
                MyTxbXw = New System.Windows.Forms.TextBox
                With MyTxbXw
                    ' The name "row_col" is the only record of a box's seat. TurnSeats, AddSeat,
                    ' the drag code and the auto-fill all parse or match it, so it must keep this
                    ' form.
                    .Name = CStr(pi) & "_" & CStr(li)
                    .Text = ""
                    .Size = New System.Drawing.Size(48, 16)
                    .ReadOnly = True
                    .TextAlign = HorizontalAlignment.Center
                    .Cursor = Cursors.Default
                    .AllowDrop = True
                    .BorderStyle = BorderStyle.FixedSingle
                    .BackColor = Color.DarkGray
                    ' Handlers are attached to each box because the boxes are made at run time;
                    ' each rebuild creates new boxes and disposes the old ones.
                    AddHandler MyTxbXw.Enter, AddressOf TextBoxSeat_Enter
                    AddHandler MyTxbXw.MouseDown, AddressOf TextBoxSeat_MouseDown
                    AddHandler MyTxbXw.DragEnter, AddressOf TextBoxSeat_DragEnter
                    AddHandler MyTxbXw.DragDrop, AddressOf TextBoxSeat_DragDrop

                    .Visible = True
                    Me.ToolTipS.SetToolTip(MyTxbXw, CStr(pi) & "排" & CStr(li) & "列")
                    Me.PanelSeats.Controls.Add(MyTxbXw)
                End With
            Next
        Next

        Me.PanelSeats.ResumeLayout()

    End Sub

    ''' <summary>
    ''' 过程TextBoxSeat_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)的功能是：进入座位时在CbbStu中显示该座位上的学生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxSeat_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mTextBox As System.Windows.Forms.TextBox

        ' Entering a seat copies its text into CbbStu, so the student combo follows the focused
        ' seat.
        mTextBox = CType(sender, System.Windows.Forms.TextBox)

        Me.CbbStu.Text = mTextBox.Text

    End Sub

    ''' <summary>
    ''' 过程TextBoxSeat_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)的功能是：当用左键按下时，开始拖动座位上的学生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxSeat_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim mTextBox As System.Windows.Forms.TextBox
        ' 当用左键按下时，开始拖动
        If e.Button = Windows.Forms.MouseButtons.Left And Me.CkbXh.Checked = False And Me.CkbXmXh.Checked = False Then
            ' Dragging is allowed only while the boxes show plain names. In the number or
            ' name-plus-number views, DragDrop could not find the student from the box text.
            mTextBox = CType(sender, System.Windows.Forms.TextBox)
            If mTextBox.Text = "" Then Exit Sub

            ' The name is the drag payload. DragDrop finds the source box again by this text, and
            ' the source is not changed until the drop.
            mTextBox.DoDragDrop(mTextBox.Text, System.Windows.Forms.DragDropEffects.Move)
        End If
    End Sub

    Private Sub TextBoxSeat_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)

        ' Any text payload is accepted here; DragDrop later rejects text that matches no seat or
        ' no student.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBoxSeat_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim str As String

        ' 得到被拖放的文本
        str = e.Data.GetData(DataFormats.Text).ToString
        Dim mTextBoxS As TextBox
        Dim mFound As Boolean = False
        ' The source box is the first seat whose text equals the dropped name. The loop variable
        ' is declared outside the loop, so after Exit For it still holds that box. Text dragged in
        ' from elsewhere, or a name that belongs to no student, ends the drop here.
        For Each mTextBoxS In Me.PanelSeats.Controls
            If mTextBoxS.Text = str Then
                mFound = True
                Exit For
            End If
        Next
        If Not mFound OrElse IsNothing(Me.ThisClass.GetStuFromName(str)) Then Exit Sub

        Dim myBackColor As Color
        Dim mSrr(1) As String
        Dim mStu As ClassStudent
        Dim mTextBox As System.Windows.Forms.TextBox

        ' 给目标设置文本
        mTextBox = CType(sender, System.Windows.Forms.TextBox)
        ' The source colour is saved first, because the source may take the target's colour and
        ' the target must get the original one.
        myBackColor = mTextBoxS.BackColor

        ' An occupied target swaps: the source box takes the target's name and colour, and that
        ' student's row and column become the source box's. For example, dragging A from 2_3 onto
        ' B at 4_1 leaves B at 2_3 and A at 4_1. An empty target just leaves the source box blank
        ' and grey.
        If mTextBox.Text.Length > 0 Then
            mTextBoxS.Text = mTextBox.Text
            mTextBoxS.BackColor = (mTextBox.BackColor)

            mStu = Me.ThisClass.GetStuFromName(mTextBox.Text)
            mSrr = mTextBoxS.Name.Split("_")
            mStu.在校情况.座位排 = CInt(mSrr(0))
            mStu.在校情况.座位列 = CInt(mSrr(1))
        Else
            mTextBoxS.Text = ""
            mTextBoxS.BackColor = Color.DarkGray
        End If

        ' The dropped student then takes the target box and gets its coordinates from the target's
        ' name. Dropping a seat onto itself rewrites the same values.
        mTextBox.Text = str

        mTextBox.BackColor = myBackColor
        mStu = Me.ThisClass.GetStuFromName(str)
        mSrr = mTextBox.Name.Split("_")
        mStu.在校情况.座位排 = CInt(mSrr(0))
        mStu.在校情况.座位列 = CInt(mSrr(1))

        Me.ThisClass.Saved = True

        mTextBox.Focus()
        Me.CbbStu.SelectedIndex = -1
        Me.CbbStu.Text = mTextBox.Text
    End Sub

    ''' <summary>
    ''' 过程AddSeatsName()在座位面板PanelSeats中添加学生
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddSeatsName()
        ' The three lists hold students with no seat, with a seat already taken, or with a seat
        ' outside the current grid. AddSeat fills them; CbZwX_SelectedIndexChanged and
        ' ButtonAuto_Click take names out.
        Me.LtbNoSeat.Items.Clear()
        Me.LtbRepSeat.Items.Clear()
        Me.LtbOveSeat.Items.Clear()

        ' The check boxes return to the default view (sex colours, plain names) while ckbXmXhChg
        ' is raised, so their handlers do not rebuild the panel again while it is being filled.
        Me.ckbXmXhChg = True
        Me.CkbXb.Checked = True
        Me.CkbXh.Checked = False
        Me.CkbXh.Enabled = True
        Me.CkbXmXh.Checked = False
        Me.CkbXmXh.Enabled = True
        Me.GroupBoxChgSeat.Enabled = True
        Me.ckbXmXhChg = False

        Dim MyStu As ClassStudent

        ' Students are placed in collection order, so when two share a seat the one listed first
        ' keeps it and the later ones go to LtbRepSeat.
        For Each MyStu In Me.ThisClass.各学生
            Call AddSeat(MyStu.在校情况.座位排, MyStu.在校情况.座位列, MyStu.基本情况.姓名, MyStu.基本情况.性别)
        Next

    End Sub

    ''' <summary>
    ''' 过程AddSeat(ByVal P As Integer, ByVal L As Integer, ByVal Nam As String, ByVal XB As Integer)的功能是把一个学生添加到座位上
    ''' </summary>
    ''' <param name="P"></param>
    ''' <param name="L"></param>
    ''' <param name="Nam"></param>
    ''' <param name="xb"></param>
    ''' <remarks></remarks>
    Public Sub AddSeat(ByVal P As Integer, ByVal L As Integer, ByVal Nam As String, ByVal xb As Integer)
        Dim MyTextBox1 As System.Windows.Forms.TextBox
        ' Only a positive row and column count as a seat; 0 means no seat. A positive pair with no
        ' matching box is outside the grid: with 6 rows, a student at row 7 goes to LtbOveSeat.
        If P > 0 And L > 0 Then
            For Each MyTextBox1 In Me.PanelSeats.Controls
                If MyTextBox1.Name = CStr(P) & "_" & CStr(L) Then
                    If MyTextBox1.Text = "" Then
                        MyTextBox1.Text = Nam
                        ' Sex value 1 gives DarkCyan and 2 gives DarkKhaki; any other value leaves
                        ' the box colour as it was.
                        If xb = 1 Then
                            MyTextBox1.BackColor = Color.DarkCyan
                        ElseIf xb = 2 Then
                            MyTextBox1.BackColor = Color.DarkKhaki
                        End If
                    Else
                        ' A taken seat keeps its first occupant. Exit Sub ends the search once the
                        ' named box is found, whether it was filled or not.
                        Me.LtbRepSeat.Items.Add(Nam)
                    End If
                    Exit Sub
                End If
            Next
            Me.LtbOveSeat.Items.Add(Nam)
        Else
            Me.LtbNoSeat.Items.Add(Nam)
        End If

    End Sub
#End Region '定义座位时要用到的过程

#Region "cbb选项变化时的处理"
    Private Sub CbbJd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbJd.SelectedIndexChanged, CbbDs.SelectedIndexChanged
        ' Shared by CbbJd and CbbDs: both must have a choice before the class is updated and the
        ' seats are rearranged. CBool(-index) stores index 1 as True and index 0 as False.
        Dim MyIntJd As Integer = Me.CbbJd.SelectedIndex
        Dim MyIntDs As Integer = Me.CbbDs.SelectedIndex
        If (MyIntJd > -1) And (MyIntDs > -1) Then
            Me.ThisClass.座位查看角度 = CBool(-MyIntJd)
            Me.ThisClass.座位单双显示 = CBool(-MyIntDs)
            Me.ThisClass.Saved = True
            Me.TurnSeats(MyIntJd, MyIntDs)
        End If

    End Sub

    Private Sub CbbPmax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbPmax.SelectedIndexChanged, CbbLmax.SelectedIndexChanged
        Dim MyPmaxI As Integer = Me.CbbPmax.SelectedIndex
        Dim MyLmaxI As Integer = Me.CbbLmax.SelectedIndex

        If (MyPmaxI > -1) And (MyLmaxI > -1) Then
            ' The stored counts are the combo indexes, one below the real counts, which is why
            ' AddBox gets index + 1.
            Me.ThisClass.座位排数 = MyPmaxI
            Me.ThisClass.座位列数 = MyLmaxI
            Me.ThisClass.Saved = True
            '重新设置Panel
            Me.AddBox(MyPmaxI + 1, MyLmaxI + 1)
            ' The view handler lays the new empty boxes out for the current view, and AddSeatsName
            ' then puts the names back.
            Me.CbbJd_SelectedIndexChanged(sender, e)
            Me.AddSeatsName()
        End If

    End Sub

    Private Sub CbbStu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbStu.SelectedIndexChanged
        ' SeatChg is lowered while the seat combos are set from the student, so
        ' CbZwX_SelectedIndexChanged does not move the student to the seat just read. Because of
        ' the blank first item, row 3 selects "3" and row 0 selects the blank.
        Me.SeatChg = False
        Dim mSName As String = Me.CbbStu.Text
        Me.SelStu = Me.ThisClass.GetStuFromName(mSName)
        '检查用户时候点击了从列表中选择学生姓名还是自己输入学生姓名
        If Not IsNothing(Me.SelStu) Then
            Me.CbZwX.SelectedIndex = Me.SelStu.在校情况.座位排
            Me.CbZwY.SelectedIndex = Me.SelStu.在校情况.座位列
        End If
        Me.SeatChg = True
    End Sub

#End Region 'cbb选项变化时的处理

#Region "其他按钮村向事件处理"
    Private Sub ButtonAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAuto.Click
        Dim MyCount As Integer = Me.LtbNoSeat.Items.Count
        Dim MyNSeatStu() As String
        Dim I As Integer
        Dim MyStuName As String

        Dim X, Y As Integer
        Dim MyRichSeat As TextBox

        ' The names are copied first because the loop removes placed students from LtbNoSeat. With
        ' an empty list, MyCount is 0, ReDim makes an empty array and nothing runs.
        ReDim MyNSeatStu(MyCount - 1)
        For I = 0 To MyCount - 1
            MyNSeatStu(I) = CStr(Me.LtbNoSeat.Items(I))
        Next

        Dim MyStu As ClassStudent

        For I = 0 To MyCount - 1
            MyStuName = MyNSeatStu(I)

            ' Each name takes the first empty box in PanelSeats.Controls order, which is AddBox's
            ' row-major order: 1_1, 1_2 and so on. When no box is empty, the name stays in
            ' LtbNoSeat.
            For Each MyRichSeat In Me.PanelSeats.Controls
                If MyRichSeat.Text = "" Then
                    X = CInt(MyRichSeat.Name.Split("_"c)(0))
                    Y = CInt(MyRichSeat.Name.Split("_"c)(1))

                    MyStu = Me.ThisClass.GetStuFromName(MyStuName)
                    MyStu.在校情况.座位排 = X
                    MyStu.在校情况.座位列 = Y
                    Me.ThisClass.Saved = True

                    Me.AddSeat(X, Y, MyStuName, MyStu.基本情况.性别)
                    ' The box is known to be empty, so AddSeat places the student directly, and
                    ' the name is then taken out of the unseated list.
                    If Me.LtbNoSeat.Items.Contains(MyStuName) = True Then
                        Me.LtbNoSeat.Items.Remove(MyStuName)
                    End If

                    Me.CbbStu.SelectedIndex = -1
                    Me.CbbStu.Text = MyStuName
                    Exit For
                End If
            Next

        Next


    End Sub

    Private Sub CbZwX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbZwX.SelectedIndexChanged, CbZwY.SelectedIndexChanged
        ' Fires for both CbZwX and CbZwY. Their indexes are the new row and column, with 0 being
        ' the blank item, meaning no seat.
        Dim MyPaiSha As Integer = Me.CbZwX.SelectedIndex
        Dim MyLier As Integer = Me.CbZwY.SelectedIndex
        Dim mSName As String = Me.CbbStu.Text
        Me.SelStu = Me.ThisClass.GetStuFromName(mSName)
        ' Only user edits count: SeatChg is False while a student is being loaded, and a name in
        ' CbbStu that matches no student is ignored.
        If (Me.SeatChg = True) And Not IsNothing(Me.SelStu) Then
            Dim MySeatNam As String = Me.SelStu.基本情况.姓名
            ' A student listed as unseated, doubled or outside the grid has no box of their own,
            ' so only the list entry is removed. Otherwise the box at the old seat is emptied and
            ' greyed.
            If Me.LtbNoSeat.Items.Contains(MySeatNam) Then
                Me.LtbNoSeat.Items.Remove(MySeatNam)
            ElseIf Me.LtbRepSeat.Items.Contains(MySeatNam) Then
                Me.LtbRepSeat.Items.Remove(MySeatNam)
            ElseIf Me.LtbOveSeat.Items.Contains(MySeatNam) Then
                Me.LtbOveSeat.Items.Remove(MySeatNam)
            Else
                Dim mPaiSha, mLier As Integer
                mPaiSha = Me.SelStu.在校情况.座位排
                mLier = Me.SelStu.在校情况.座位列

                If mPaiSha > 0 And mLier > 0 Then
                    For Each MyRIchText As TextBox In Me.PanelSeats.Controls
                        If MyRIchText.Name = CStr(mPaiSha) & "_" & CStr(mLier) Then
                            MyRIchText.Text = ""
                            MyRIchText.BackColor = Color.DarkGray
                            Exit For
                        End If
                    Next
                End If
            End If

            Me.SelStu = Me.ThisClass.GetStuFromName(mSName)

            ' The new coordinates are stored before AddSeat, which may put the name in one of the
            ' three lists: an occupied target gives LtbRepSeat, and 0 gives LtbNoSeat.
            Me.SelStu.在校情况.座位排 = MyPaiSha
            Me.SelStu.在校情况.座位列 = MyLier
            Me.ThisClass.Saved = True


            Me.CbbStu.Text = mSName
            Me.AddSeat(MyPaiSha, MyLier, MySeatNam, Me.SelStu.基本情况.性别)
        End If

    End Sub

    Private Sub ListBoxNoSeat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LtbRepSeat.SelectedIndexChanged, LtbOveSeat.SelectedIndexChanged, LtbNoSeat.SelectedIndexChanged
        ' Picking a name in any of the three lists puts it in CbbStu, so the seat combos can then
        ' place that student.
        Dim MyLst As ListBox = CType(sender, ListBox)
        Me.CbbStu.Text = CStr(MyLst.SelectedItem)

    End Sub

    Private Sub ButtonToE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToE.Click
        Dim PmaxT, LmaxT As Integer
        Dim XPos, YPos As Integer

        ' 定义并启动Excel应用程序。
        Dim xlApp As Excel.Application = New Excel.ApplicationClass()
        ' 新建Excel的工作簿。其中含有一个工作表。
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add
        ' 使用xlBook的工作表初始化xlSheet. 
        Dim xlSheet As Excel.Worksheet = CType(xlBook.Worksheets(1), Excel.Worksheet)


        Try
            ' The stored counts are one below the real ones, so PmaxT and LmaxT are one above the
            ' real column and row counts, and the bounds test keeps 1 to count. Students outside
            ' the grid or without a seat are not written.
            PmaxT = Me.ThisClass.座位列数 + 2
            LmaxT = Me.ThisClass.座位排数 + 2
            If Me.CbbJd.SelectedIndex = 0 Then
                For Each MyStu As ClassStudent In Me.ThisClass.各学生
                    XPos = MyStu.在校情况.座位列
                    YPos = MyStu.在校情况.座位排
                    If (XPos > 0) And (XPos < PmaxT) And (YPos > 0) And (YPos < LmaxT) Then
                        If Me.CkbXh.Checked = True Then
                            ' Teacher view turns the plan upside down in the sheet: with 6 rows
                            ' LmaxT is 7, so seat row 1 goes to sheet row 6 and row 6 to sheet row
                            ' 1, while columns keep their numbers. The cell holds the number, name
                            ' plus number, or name, following the check boxes.
                            xlSheet.Cells(LmaxT - YPos, XPos) = MyStu.在校情况.学号
                        ElseIf Me.CkbXmXh.Checked = True Then
                            xlSheet.Cells(LmaxT - YPos, XPos) = MyStu.基本情况.姓名 & CStr(MyStu.在校情况.学号)
                        Else
                            xlSheet.Cells(LmaxT - YPos, XPos) = MyStu.基本情况.姓名
                        End If
                    End If
                Next
            Else
                For Each MyStu As ClassStudent In Me.ThisClass.各学生
                    XPos = MyStu.在校情况.座位列
                    YPos = MyStu.在校情况.座位排
                    If (XPos > 0) And (XPos < PmaxT) And (YPos > 0) And (YPos < LmaxT) Then
                        If Me.CkbXh.Checked = True Then
                            ' Student view keeps rows and mirrors columns: with 8 columns PmaxT is
                            ' 9, so column 1 goes to sheet column 8. Any CbbJd index other than 0
                            ' takes this branch.
                            xlSheet.Cells(YPos, PmaxT - XPos) = MyStu.在校情况.学号
                        ElseIf Me.CkbXmXh.Checked = True Then
                            xlSheet.Cells(YPos, PmaxT - XPos) = MyStu.基本情况.姓名 & CStr(MyStu.在校情况.学号)
                        Else
                            xlSheet.Cells(YPos, PmaxT - XPos) = MyStu.基本情况.姓名
                        End If
                    End If
                Next
            End If

            ' On success Excel stays open and visible for the user; on an error it is quit and the
            ' message is shown.
            xlApp.Visible = True
        Catch ex As Exception
            xlApp.Quit()
            MessageBox.Show(ex.Message)
        End Try

        xlApp = Nothing
        xlBook = Nothing
        xlSheet = Nothing
    End Sub

    Private Sub CkbXb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbXb.CheckedChanged
        ' CkbXb turns the sex colours on and off. Checking it reselects the current CbbPmax index
        ' through -1, so CbbPmax_SelectedIndexChanged runs again and rebuilds the coloured boxes;
        ' that handler's guard skips the -1 step. Unchecking greys every box in place.
        If Me.ckbXmXhChg = True Then
            Exit Sub
        End If
        If Me.CkbXb.Checked = True Then
            Dim MyI As Integer = Me.CbbPmax.SelectedIndex
            Me.CbbPmax.SelectedIndex = -1
            Me.CbbPmax.SelectedIndex = MyI
        Else
            Dim MyTextX As System.Windows.Forms.TextBox
            For Each MyTextX In Me.PanelSeats.Controls
                MyTextX.BackColor = Color.DarkGray
            Next
        End If

    End Sub

    Private Sub GroupBoxChgSeat_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxChgSeat.EnabledChanged
        ' ButtonAuto follows the group box, so auto-filling is off whenever a number view disables
        ' manual seat changes.
        Me.ButtonAuto.Enabled = Me.GroupBoxChgSeat.Enabled
    End Sub

    Private Sub CkbXh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbXh.CheckedChanged
        If Me.ckbXmXhChg = True Then
            Exit Sub
        End If
        ' While numbers are shown the boxes no longer hold names, so manual seat changes are
        ' disabled.
        Me.GroupBoxChgSeat.Enabled = Not Me.CkbXh.Checked

        Dim MyStu As ClassStudent
        Dim MyTxv As System.Windows.Forms.TextBox
        Dim MyI As Integer

        ' Checking disables CkbXmXh so both views cannot be on together. Box texts are replaced by
        ' numbers looked up through the name each box still holds.
        If Me.CkbXh.Checked = True Then
            Me.CkbXmXh.Enabled = False
            '必须先关闭CkbXmXh_CheckedChanged(sender, e)，防止干扰
            '在此先把CkbXh和CkbXMXh设置为只两者之间达到平衡，CkbXh选中，CkbZwHm取消选中
            '再者他没有达到平衡状态时不能进行选择
            For Each MyTxv In Me.PanelSeats.Controls
                If MyTxv.Text.Length > 0 Then
                    MyStu = Me.ThisClass.GetStuFromName(MyTxv.Text)
                    If Not IsNothing(MyStu) Then
                        MyTxv.Text = CStr(MyStu.在校情况.学号)
                    End If
                End If
            Next
        Else
            ' Unchecking re-enables the other view and rebuilds the panel through CbbPmax, which
            ' restores the names; AddSeatsName also clears both view boxes under ckbXmXhChg.
            Me.CkbXmXh.Enabled = True
            '必须在CkbXh_CheckedChanged(sender, e)之后进行，否则由于CkbXmXh_CheckedChanged事件中CkbXh.Enabled = Ture语句而造成：CkbXm从选中被取消，接着发生CkbXh,CkbXh变以前的状态，所以应该把事件重新触发才行
            MyI = Me.CbbPmax.SelectedIndex
            Me.CbbPmax.SelectedIndex = -1
            Me.CbbPmax.SelectedIndex = MyI
        End If

    End Sub

    Private Sub CkbXmXh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbXmXh.CheckedChanged
        If Me.ckbXmXhChg = True Then
            Exit Sub
        End If
        Me.GroupBoxChgSeat.Enabled = Not Me.CkbXmXh.Checked

        Dim MyStu As ClassStudent
        Dim MyTxv As System.Windows.Forms.TextBox
        Dim MyI As Integer

        ' Works like CkbXh_CheckedChanged, but each box shows the name followed by the number, and
        ' CkbXh is disabled meanwhile.
        If Me.CkbXmXh.Checked = True Then
            Me.CkbXh.Enabled = False
            '必须先关闭CkbXh_CheckedChanged(sender, e)，防止干扰
            '在此先把CkbXh和CkbXMXh设置为只两者之间达到平衡，CkbXh选中，CkbZwHm取消选中
            '再者他没有达到平衡状态时不能进行选择
            For Each MyTxv In Me.PanelSeats.Controls
                If MyTxv.Text.Length > 0 Then
                    MyStu = Me.ThisClass.GetStuFromName(MyTxv.Text)
                    If Not IsNothing(MyStu) Then
                        MyTxv.Text = MyStu.基本情况.姓名 & CStr(MyStu.在校情况.学号)
                    End If
                End If
            Next
        Else
            Me.CkbXh.Enabled = True
            '必须在CkbXh_CheckedChanged(sender, e)之后进行，否则由于CkbXh_CheckedChanged事件中CkbXm.Enabled = Ture语句而造成：CkbXm从选中被取消，接着发生CkbXh_CheckedChanged，CkbXh变回以前的状态，所以应该把事件重新触发才行
            MyI = Me.CbbPmax.SelectedIndex
            Me.CbbPmax.SelectedIndex = -1
            Me.CbbPmax.SelectedIndex = MyI
        End If

    End Sub

    Private Sub TabControlClaMsg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlClaMsg.SelectedIndexChanged
        ' The seat page is built on its first selection only; after that, each visit just points
        ' the help list at its seat entry.
        If Me.TabControlClaMsg.SelectedTab Is Me.TabPageSeats Then
            If Me.SeatsSel = False Then
                Me.SeatsSel = True
                Call Me.SetZwCtrl()
                '调用SetZwCtrl()，初始化座位相关的控件的设置，Pmax和Lmax是座位排数和列数的控件设置
            End If
            Me.AddLstHelp()
            FormMain.LstHelp.SelectedIndex = 1
        End If
    End Sub
#End Region '其他按钮村向事件处理
#End Region '学生座位


#Region "学生住宿（分配宿舍）"

    Public Sub SetBed()
        ' CbbBed gets a blank plus 1 to 40, so an index equals a bed number and 0 means no bed;
        ' CbbBed_SelectedIndexChanged stores the index directly.
        Dim MyBedHao(40) As String
        Dim aHs() As String

        '初始化CbbBed
        MyBedHao(0) = ""
        For I As Integer = 1 To 40
            MyBedHao(I) = CStr(I)
        Next
        Me.CbbBed.Items.AddRange(MyBedHao)

        '初始化CbbHouse
        If Me.ThisClass.班设置.宿舍.Length > 0 Then
            ' Room names come from the class setting split on "|", after a blank item for no room.
            ' With an empty setting the combo gets no items, and rooms can only be typed.
            aHs = Me.ThisClass.班设置.宿舍.Split("|"c)
            Me.CbbHouse.Items.Add("")
            Me.CbbHouse.Items.AddRange(aHs)
        End If

        '初始化ListViewBed
        DealwithListView()
        '显示ListViewBed
        DisBeds()
        '初始化TreeViewBed
        DisTjBed()

    End Sub


    Public Sub DealwithListView()
        Dim MyLVB As ListView
        MyLVB = Me.ListViewBed
        ' Builds the five columns in the order that DisBeds fills and the bed handlers update by
        ' index: 0 number, 1 name, 2 sex, 3 room, 4 bed.
        MyLVB.GridLines = True
        MyLVB.Columns.Add(New ColumnHeader)
        With MyLVB
            .Columns(0).Text = "学号"
            .Columns(0).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "姓名"
            .Columns(1).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "性别"
            .Columns(2).Width = 30
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "宿舍"
            .Columns(3).Width = 120
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "床号"
            .Columns(4).Width = 40
        End With
        MyLVB = Nothing
        Me.ListViewBed.ListViewItemSorter = New ClassListAwardSorter(0)
        Me.ListViewBed.Sort()

    End Sub

    Private Sub ListViewBed_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewBed.ColumnClick
        ' Columns 0 and 4 hold the number and bed values and get ClassListNumberSorter; the other
        ' columns get ClassListAwardSorter. A new sorter is set on each click.
        If e.Column = 0 Or e.Column = 4 Then
            Me.ListViewBed.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            Me.ListViewBed.Sort()
        Else
            Me.ListViewBed.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            Me.ListViewBed.Sort()
        End If
    End Sub


    Public Sub DisBeds()
        ' Adds one row per student in collection order. Rows are appended without clearing the
        ' list; later edits change the selected row's subitems in place instead.
        Me.ListViewBed.BeginUpdate()

        Dim chtKouDeHao, chtKouDeMIng, chtRoomName, chtKouDeBed As String
        Dim chtKouDeH As EnumSex
        Dim liLvI As ListViewItem
        Dim MyStu As ClassStudent

        For Each MyStu In Me.ThisClass.各学生
            chtKouDeHao = CStr(MyStu.在校情况.学号)
            ' A number or bed of 0 shows as an empty cell.
            If chtKouDeHao = "0" Then
                chtKouDeHao = ""
            End If

            chtKouDeMIng = MyStu.基本情况.姓名
            chtKouDeH = CType(MyStu.基本情况.性别, EnumSex)
            chtRoomName = MyStu.在校情况.住宿房

            chtKouDeBed = CStr(MyStu.在校情况.住宿床号)
            If chtKouDeBed = "0" Then
                chtKouDeBed = ""
            End If

            liLvI = New ListViewItem(New String() {chtKouDeHao, chtKouDeMIng, MyStu.基本情况.性别ToString, chtRoomName, chtKouDeBed})
            Me.ListViewBed.Items.Add(liLvI)

        Next

        Me.ListViewBed.EndUpdate()
    End Sub


    Public Sub DisTjBed()
        ' The tree and the counts are rebuilt from scratch on each call, so the room and bed
        ' handlers can call this after every edit.
        Me.TreeViewBed.BeginUpdate()
        Me.TreeViewBed.Nodes.Clear()
        Dim liNoBed, liMan, livwaman, liZs, liZhf As Integer    '没住宿的人数，男生，女生，总人数，住宿人数
        Dim Existed As Boolean
        Dim chtKouDebed, chtKouDeRoom As String
        For Each MyStu As ClassStudent In Me.ThisClass.各学生
            Existed = False
            chtKouDeRoom = MyStu.在校情况.住宿房
            ' A bed of 0 gives "0号床", which is blanked, so such a student shows by name alone
            ' under their room.
            chtKouDebed = CStr(MyStu.在校情况.住宿床号) & "号床"
            If chtKouDebed = "0号床" Then
                chtKouDebed = ""
            End If

            ' Only students with a room count as lodging and are grouped. The first student in a
            ' room creates its node, tagged "room" for the tooltip; later ones are added under it
            ' after a linear search of the top-level nodes.
            If chtKouDeRoom.Length > 0 Then

                Dim MyTreeN As TreeNode
                For Each MyTreeN In Me.TreeViewBed.Nodes
                    If MyTreeN.Text = chtKouDeRoom Then
                        MyTreeN.Nodes.Add(MyStu.基本情况.姓名 & "  " & chtKouDebed)
                        Existed = True
                        Exit For
                    End If
                Next
                If Existed = False Then
                    MyTreeN = New TreeNode(chtKouDeRoom)
                    MyTreeN.Tag = "room"
                    MyTreeN.Nodes.Add(MyStu.基本情况.姓名 & "  " & chtKouDebed)
                    Me.TreeViewBed.Nodes.Add(MyTreeN)
                End If
                liZhf += 1
                ' The male and female counts cover lodgers only and match on the text of
                ' 性别ToString.
                If MyStu.基本情况.性别ToString = "男" Then
                    liMan += 1
                ElseIf MyStu.基本情况.性别ToString = "女" Then
                    livwaman += 1
                End If
            End If
            liZs += 1
        Next

        Me.TreeViewBed.EndUpdate()

        ' Those not lodging are the total minus the lodgers: 40 students with 32 in rooms gives 8.
        liNoBed = liZs - liZhf

        Me.LblZf.Text = CStr(liZs)
        Me.LblZs.Text = CStr(liZhf)
        Me.LblFz.Text = CStr(liNoBed)
        Me.LblLs.Text = CStr(liMan)
        Me.LblNs.Text = CStr(livwaman)
    End Sub

    Private Sub TreeViewBed_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeViewBed.MouseMove
        Dim MyTreeN As TreeNode
        ' For a room node the tooltip gives its direct child count, which is the number of
        ' students in that room; other nodes clear the tooltip.
        MyTreeN = Me.TreeViewBed.GetNodeAt(e.X, e.Y)
        If IsNothing(MyTreeN) Then
            Exit Sub
        End If
        If MyTreeN.Tag = "room" Then
            Me.ToolTipS.SetToolTip(Me.TreeViewBed, "共" & CStr(MyTreeN.GetNodeCount(False)) & "人")
        Else
            Me.ToolTipS.SetToolTip(Me.TreeViewBed, "")
        End If
    End Sub

    ''' <summary>
    ''' False while a list row is copied into the room and bed combos, so their handlers do not
    ''' write those values back to the student. It starts False, so nothing is saved before a row is
    ''' chosen.
    ''' </summary>
    Private BedCanChange As Boolean
    'BedCanChange表示住宿改变事件可用
    Private BedSelStu As ClassStudent
    'BedSelStu表示被选中的学生

    Private Sub ListViewBed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBed.SelectedIndexChanged
        ' Selecting a row copies it into the edit boxes; TbMing then names the student whom the
        ' room and bed handlers will change.
        If Me.ListViewBed.SelectedItems.Count > 0 Then
            Dim DateRow As ListViewItem
            DateRow = Me.ListViewBed.SelectedItems(0)
            Me.TbHao.Text = DateRow.SubItems(0).Text
            Me.TbMing.Text = DateRow.SubItems(1).Text
            Me.TbXb.Text = DateRow.SubItems(2).Text

            Me.BedCanChange = False
            ' Selections are cleared first: Mono keeps them when Text is set, and picking the
            ' same item again would then raise no event.
            Me.CbbHouse.SelectedIndex = -1
            Me.CbbHouse.Text = DateRow.SubItems(3).Text
            Me.CbbBed.SelectedIndex = -1
            Me.CbbBed.Text = DateRow.SubItems(4).Text
            Me.BedCanChange = True

            DateRow = Nothing
        End If
    End Sub

    Private Sub CbbHouse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbHouse.TextChanged, CbbHouse.SelectedIndexChanged
        ' Handles both text and selection changes, so a typed room name is saved as well as a
        ' picked one.
        If Me.BedCanChange = True Then
            Dim StuName As String = Me.TbMing.Text
            Dim bStu As ClassStudent

            ' The student is found by name, and the first match wins. The trimmed room is stored,
            ' the selected row's room cell is updated and the tree is rebuilt. A name that matches
            ' no student gives a message.
            For Each bStu In Me.ThisClass.各学生
                If bStu.基本情况.姓名 = StuName Then
                    bStu.在校情况.住宿房 = Me.CbbHouse.Text.Trim
                    Me.ThisClass.Saved = True
                    If Me.ListViewBed.SelectedItems.Count > 0 Then
                        Me.ListViewBed.SelectedItems(0).SubItems(3).Text = bStu.在校情况.住宿房
                    End If
                    Me.DisTjBed()
                    Exit Sub
                End If
            Next
            MessageBox.Show("不存在学生" & StuName)
        End If
    End Sub

    Private Sub CbbBed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbBed.SelectedIndexChanged
        If Me.BedCanChange = True Then
            Dim StuName As String = Me.TbMing.Text
            Dim bStu As ClassStudent

            For Each bStu In Me.ThisClass.各学生
                If bStu.基本情况.姓名 = StuName Then
                    ' The selected index is the bed number because of the blank first item. Only
                    ' selection changes are handled, so typed text is not saved.
                    bStu.在校情况.住宿床号 = Me.CbbBed.SelectedIndex
                    Me.ThisClass.Saved = True
                    ' With no row selected, only the student and the tree change; otherwise a bed
                    ' of 0 shows as blank.
                    If Me.ListViewBed.SelectedItems.Count = 0 Then
                    ElseIf bStu.在校情况.住宿床号 > 0 Then
                        Me.ListViewBed.SelectedItems(0).SubItems(4).Text = CStr(bStu.在校情况.住宿床号)
                    Else
                        Me.ListViewBed.SelectedItems(0).SubItems(4).Text = ""
                    End If
                    Me.DisTjBed()
                    Exit Sub
                End If
            Next
            MessageBox.Show("不存在学生" & StuName)
        End If
    End Sub
#End Region '学生住宿（分配宿舍）


#Region "班干部"

    ''' <summary>
    ''' False while CbbStuGb_SelectedIndexChanged loads a student's duties into the three combos, so
    ''' the combo handlers do not write them back.
    ''' </summary>
    Dim BanGanChg As Boolean
    ''' <summary>
    ''' The student whose duties the three CbXrgb combos edit. It is Nothing when CbbStuGb holds no
    ''' known name, and then no duty is saved.
    ''' </summary>
    Dim BGSelStu As ClassStudent

    ''' <summary>
    ''' 初始化班干部相关的选择
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetBanGan()
        ' All three duty combos share one item list: the class settings if any of them is set,
        ' otherwise the enum names.
        Dim MyStu As ClassStudent
        Dim myStrA(), 数组BG(), 数组B1(), 数组B2() As String
        Dim Num1, Num2, Num As Integer

        For Each MyStu In Me.ThisClass.各学生
            Me.CbbStuGb.Items.Add(MyStu.基本情况.姓名)
        Next

        If (Me.ThisClass.班设置.班干.Length > 0) Or (Me.ThisClass.班设置.团干.Length > 0) Or (Me.ThisClass.班设置.学生会.Length > 0) Then
            数组BG = Me.ThisClass.班设置.班干.Split("|"c)
            数组B1 = Me.ThisClass.班设置.团干.Split("|"c)
            数组B2 = Me.ThisClass.班设置.学生会.Split("|"c)
            Num1 = 数组BG.Length
            Num2 = 数组B1.Length
            Dim Num3 As Integer = 数组B2.Length
            ' The three "|"-separated settings 班干, 团干 and 学生会 are joined in that order, and Num is
            ' the upper bound. Parts of 2, 1 and 3 give Num = 5 and six items, copied at offsets
            ' 0, 2 and 3. Splitting an empty setting still yields one empty string, which becomes
            ' a blank item.
            Num = Num1 + Num2 + Num3 - 1

            ReDim myStrA(Num)
            '把数组BG全部复制到myStrA里面，并且从0号位开始复制
            数组BG.CopyTo(myStrA, 0)
            '把数组B1全部复制到myStrA里面，并且从数组BG的后一个元素开始复制，Num1表示BG包含元素的个数
            数组B1.CopyTo(myStrA, Num1)
            '把数组B2全部复制到myStrA里面，并且从数组B1的后一个元素开始复制，Num1 + Num2表示BG和B1包含元素的个数
            数组B2.CopyTo(myStrA, Num1 + Num2)
        Else
            ' Without settings, the items are a blank plus the names of EnumStuDuty values 1 to
            ' 29.
            ReDim myStrA(29)     '表示30个职务
            myStrA(0) = ""

            For I1 As Integer = 1 To 29
                Dim MyDuty As EnumStuDuty = CType(I1, EnumStuDuty)
                myStrA(I1) = MyDuty.ToString
            Next
        End If

        Me.CbXrgb.Items.AddRange(myStrA)
        Me.CbXrgb1.Items.AddRange(myStrA)
        Me.CbXrgb2.Items.AddRange(myStrA)

        Me.DisBanGan()

    End Sub

    ''' <summary>
    ''' Each duty goes to a list by where its text is found: in the 班干 setting, otherwise in 团干,
    ''' otherwise into ListBoxXg. Found means a substring match on the whole "|"-joined string, so
    ''' with empty settings every duty lands in ListBoxXg.
    ''' </summary>
    Public Sub DisBanGan()
        '先清除Lst中的包含的所有项，再重新添加
        Me.ListBoxBg.Items.Clear()
        Me.ListBoxTg.Items.Clear()
        Me.ListBoxXg.Items.Clear()
        Dim ChtXsBg1, ChtXsBg2, ChtXsBg3 As String
        Dim MyStu As ClassStudent
        Dim ChtBg As String = Me.ThisClass.班设置.班干
        Dim ChtTg As String = Me.ThisClass.班设置.团干
        Dim ChtXx As String = Me.ThisClass.班设置.学生会

        '排序方式是班干部，团干部，学生会
        For Each MyStu In Me.ThisClass.各学生
            ChtXsBg1 = MyStu.在校情况.现任干部
            If ChtXsBg1.Length > 0 Then
                If ChtBg.IndexOf(ChtXsBg1) > -1 Then
                    Me.ListBoxBg.Items.Add(ChtXsBg1 & "：" & MyStu.基本情况.姓名)
                ElseIf ChtTg.IndexOf(ChtXsBg1) > -1 Then
                    Me.ListBoxTg.Items.Add(ChtXsBg1 & "：" & MyStu.基本情况.姓名)
                Else
                    Me.ListBoxXg.Items.Add(ChtXsBg1 & "：" & MyStu.基本情况.姓名)
                End If

                ' The second duty is read only when the first is set, and the third only when the
                ' second is, matching the cascade that the combo handlers keep.
                ChtXsBg2 = MyStu.在校情况.兼任干部1
                If ChtXsBg2.Length > 0 Then
                    If ChtBg.IndexOf(ChtXsBg2) > -1 Then
                        Me.ListBoxBg.Items.Add(ChtXsBg2 & "：" & MyStu.基本情况.姓名)
                    ElseIf ChtTg.IndexOf(ChtXsBg2) > -1 Then
                        Me.ListBoxTg.Items.Add(ChtXsBg2 & "：" & MyStu.基本情况.姓名)
                    Else
                        Me.ListBoxXg.Items.Add(ChtXsBg2 & "：" & MyStu.基本情况.姓名)
                    End If

                    ChtXsBg3 = MyStu.在校情况.兼任干部2
                    If ChtXsBg3.Length > 0 Then
                        If ChtBg.IndexOf(ChtXsBg3) > -1 Then
                            Me.ListBoxBg.Items.Add(ChtXsBg3 & "：" & MyStu.基本情况.姓名)
                        ElseIf ChtTg.IndexOf(ChtXsBg3) > -1 Then
                            Me.ListBoxTg.Items.Add(ChtXsBg3 & "：" & MyStu.基本情况.姓名)
                        Else
                            Me.ListBoxXg.Items.Add(ChtXsBg3 & "：" & MyStu.基本情况.姓名)
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub CbbStuGb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbStuGb.SelectedIndexChanged
        ' BanGanChg is lowered while the student's three duties are loaded. BGSelStu becomes
        ' Nothing for a typed name that matches no student, and that stops every duty write.
        Me.BanGanChg = False
        Dim mSName As String = Me.CbbStuGb.Text
        Me.BGSelStu = Me.ThisClass.GetStuFromName(mSName)
        '检查用户时候点击了从列表中选择学生姓名还是自己输入学生姓名
        If Not IsNothing(Me.BGSelStu) Then
            ' Selections are cleared first: Mono keeps them when Text is set, and would then
            ' raise no event for the same duty.
            Me.CbXrgb.SelectedIndex = -1
            Me.CbXrgb.Text = Me.BGSelStu.在校情况.现任干部
            Me.CbXrgb1.SelectedIndex = -1
            Me.CbXrgb1.Text = Me.BGSelStu.在校情况.兼任干部1
            Me.CbXrgb2.SelectedIndex = -1
            Me.CbXrgb2.Text = Me.BGSelStu.在校情况.兼任干部2
        End If
        Me.BanGanChg = True
    End Sub

#Region "cbxrgb1和cbxrgb2的显示"

    '对Cbxrgb1和Cbxrgb2的显示验证，当CbXrgb为空，Cbxrgb1和Cbxrgb2也为空，他们的父类不可见
    Private Sub CbXrgb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXrgb.TextChanged, CbXrgb.SelectedIndexChanged
        ' The first extra-duty panel shows only when there is a current duty. All three values are
        ' written because clearing the current duty also clears the other two.
        If Me.CbXrgb.Text.Trim.Length > 0 Then
            Me.PanelJ1.Visible = True
        Else
            Me.PanelJ1.Visible = False
            Me.CbXrgb1.SelectedIndex = -1
            Me.CbXrgb1.Text = ""
            Me.PanelJ2.Visible = False
            Me.CbXrgb2.SelectedIndex = -1
            Me.CbXrgb2.Text = ""
        End If
        If (Me.BanGanChg = True) And Not IsNothing(Me.BGSelStu) Then
            Me.BGSelStu.在校情况.现任干部 = Me.CbXrgb.Text
            Me.BGSelStu.在校情况.兼任干部1 = Me.CbXrgb1.Text
            Me.BGSelStu.在校情况.兼任干部2 = Me.CbXrgb2.Text
            Me.ThisClass.Saved = True
            Call Me.DisBanGan()
        End If
    End Sub

    '对Cbxrgb2的显示验证
    Private Sub CbXrgb1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXrgb1.TextChanged, CbXrgb1.SelectedIndexChanged
        ' CbXrgb1.Visible is False while its panel is hidden, since Visible reflects hidden
        ' parents, so a hidden or empty first extra duty hides and clears the second.
        If Me.CbXrgb1.Visible = True And Me.CbXrgb1.Text.Trim.Length > 0 Then
            Me.PanelJ2.Visible = True
        Else
            Me.PanelJ2.Visible = False
            Me.CbXrgb2.SelectedIndex = -1
            Me.CbXrgb2.Text = ""
        End If
        If (Me.BanGanChg = True) And Not IsNothing(Me.BGSelStu) Then
            Me.BGSelStu.在校情况.兼任干部1 = Me.CbXrgb1.Text
            Me.BGSelStu.在校情况.兼任干部2 = Me.CbXrgb2.Text
            Me.ThisClass.Saved = True
            Call Me.DisBanGan()
        End If
    End Sub

    '保存CbXrgb2的当前选项
    Private Sub CbXrgb2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXrgb2.TextChanged, CbXrgb2.SelectedIndexChanged

        ' The last combo has no dependants, so only its own value is written and the lists are
        ' redrawn.
        If (Me.BanGanChg = True) And Not IsNothing(Me.BGSelStu) Then
            Me.BGSelStu.在校情况.兼任干部2 = Me.CbXrgb2.Text
            Me.ThisClass.Saved = True
            Call Me.DisBanGan()
        End If
    End Sub

#End Region

    Private Sub AddLstHelp()
        ' Reloads the help entries only when another form has changed the list's tag. The caller
        ' then picks the entry: 1 for the seat tab, 2 for the duty combos.
        If Not FormMain.LstHelp.Tag = "formclamsg" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(CType(HelpHsh.Item("formclamsg"), Object()))
            FormMain.LstHelp.Tag = "formclamsg"
        End If
    End Sub

    Private Sub CbXrgb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbXrgb2.GotFocus, CbXrgb1.GotFocus, CbXrgb.GotFocus
        Me.AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 2
    End Sub

#End Region
End Class

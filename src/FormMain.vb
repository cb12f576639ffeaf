' Runs the main window of a class-management program: a tree of open classes (ClassClass) with
' their students (ClassStudent) as child nodes, plus menus, a toolbar, a memo box, a photo panel,
' a status bar and a help list. Selecting a tree node sets the shared ModuleMain.SelClass and
' SelStudent, and the menu and toolbar handlers act on those. Most handlers open an MDI child
' window tagged with the object and named by its ID plus a suffix, so ExistForm can reuse it and
' CloseAboutForm or CloseAboutClaForm can close it. Class files are opened through
' ClassClass.OpenFile, checked against an optional open password and added by AddAclass and
' AddClaNode; closing a class or the window asks to save classes with unsaved edits. TempSave is
' read in StartMain, drives panel visibility and tree text, and is written when the window closes.
Imports TelriLorModule
Imports office = Microsoft.Office.Core
Imports System.Management
Imports System.DirectoryServices
Imports TelriLorModule.ModuleMain
Imports TelriLorModule.ModuleReg

''' <summary>
''' Acts as the MDI parent for the class and student windows. SttBar and LstHelp are Shared, so
''' other code can reach them without this instance; both are created in code and placed on the form
''' by SharedCtrls.
''' </summary>
Public Class FormMain
    Inherits System.Windows.Forms.Form
    '创建和状态栏
    Public Shared SttBar As New StatusBar
    ''' <summary>
    ''' Holds the help lines in a drop-down list. Its Tag names the help set currently loaded, and
    ''' AddLstHelp reloads the "formmain" set when Tag holds anything else.
    ''' </summary>
    Public Shared LstHelp As New ComboBox
    ''' <summary>
    ''' Reset to an empty string before the move-student dialog opens. A non-empty value afterwards
    ''' is matched against top-level node text to pick the class node whose student nodes are
    ''' rebuilt.
    ''' </summary>
    Public Shared NeedRfshTree As String
    Const LTimes As Integer = 50

    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Gates TextBoxBw_TextChanged. AfterSelect sets it False while it loads the memo text, so
    ''' filling the box does not copy the text back into the class or mark the class as changed,
    ''' then sets it True again.
    ''' </summary>
    Private BwChg As Boolean '标记备忘内容是Or不是
    ''' <summary>
    ''' Stays False until Load has built the status bar panels. Resize can fire before that, when
    ''' SttBar.Panels(0) does not yet exist.
    ''' </summary>
    Private SttBarWidth As Boolean
    ''' <summary>
    ''' Writes the TempSave settings first, then visits the open classes in order. A class with
    ''' Saved set gets a Yes/No/Cancel prompt: with no 保存地址, Yes opens the save dialog for a new
    ''' .cla file; otherwise Yes writes back to 保存地址. A class without Saved is still checked for a
    ''' course with Changed set. No leaves that class unsaved and moves on. Cancel on any prompt
    ''' sets e.Cancel and returns at once, so the window stays open and later classes are not asked
    ''' about.
    ''' </summary>
    Private Sub FormMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        TempSave.WriteFile()
        Dim acla As ClassClass
        Dim rst As DialogResult
        Dim Msg1 As String = "存在未保存的编辑！" & Chr(10) & "是否要保存班文件？"
        Dim Msg2 As String = "新建的班未保存！" & Chr(10) & "是否要保存新建班到一个文件中？"
        For Each acla In Classes
            If acla.Saved Then
                ' An empty 保存地址 marks a class that has no file yet, so there is nowhere to write
                ' without asking for a path.
                If acla.保存地址 = "" Then
                    rst = MessageBox.Show(acla.班名称 & Msg2, "警告！", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                    If rst = DialogResult.Yes Then
                        SFileDialog.DefaultExt = ".cla"
                        SFileDialog.Filter = "班数据文件|*.cla"
                        SFileDialog.FileName = acla.班名称
                        If SFileDialog.ShowDialog = DialogResult.OK Then
                            Dim Path As String = SFileDialog.FileName
                            Try
                                Dim msg As String
                                msg = acla.WriteFile(Path)
                                MessageBox.Show(msg, "提示")
                                TempSave.班文件path = Path
                            Catch ex As Exception
                                ' A failed write only reports the error. The loop goes on, and the
                                ' window still closes unless a later prompt is cancelled.
                                MessageBox.Show(ex.Message)
                            End Try
                        End If
                    ElseIf rst = DialogResult.Cancel Then
                        e.Cancel = True
                        Exit Sub
                    End If
                Else
                    rst = MessageBox.Show(acla.班名称 & Msg1, "警告！", MessageBoxButtons.YesNoCancel)
                    If rst = DialogResult.Yes Then
                        acla.WriteFile(acla.保存地址)
                    ElseIf rst = DialogResult.Cancel Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            Else
                ' Course edits are tracked on the courses, not through Saved, so they are checked
                ' separately. The first changed course triggers one prompt for the whole class,
                ' and Exit For stops further prompts for that class whatever the answer.
                Dim accou As ClassCourse
                For Each accou In acla.本班课程情况
                    If accou.Changed Then
                        rst = MessageBox.Show(acla.班名称 & Msg1, "警告！", MessageBoxButtons.YesNoCancel)
                        If rst = DialogResult.Yes Then
                            acla.WriteFile(acla.保存地址)
                            Exit For
                        ElseIf rst = DialogResult.Cancel Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub MenuItemEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prepares shared state before the form's controls are set up, and the order matters.
    ''' TempSave.ReadFile must run before 程序打开设置 and 班文件path are read below, and SetTermStr fills
    ''' TermsStr, which ShowWeekEtc indexes during Load. When 程序打开设置 is 1 and a last class path is
    ''' recorded, that class is reopened, passing through the same open-password check as
    ''' MenuItemOpenCla_Click.
    ''' </summary>
    Private Sub StartMain()
        DataPath = Application.StartupPath & "\scsdata\"
        ' Randomize seeds the Visual Basic Rnd generator from the system timer.
        Randomize()
        ModuleReg.SerNum = ModuleReg.GetHash
        SetTermStr()
        TempSave.ReadFile()
        ModuleReg.SetrdPwd(ModuleReg.ReadPwd)
        ModuleMain.SetDuPwds(ModuleReg.ReadPwds)

        Dim Frm2load As Boolean = True
        If TempSave.程序打开设置 = 1 And TempSave.班文件path.Length > 0 Then
            Try
                ' tmpClass is only a receiver for OpenFile. The class actually added is the object
                ' OpenFile returns, which is checked for Nothing below.
                Dim tmpClass As New ClassClass("aclass")
                Dim acla As ClassClass = tmpClass.OpenFile(TempSave.班文件path)
                If Not IsNothing(acla) Then
                    If acla.打开密码.Length > 0 Then
                        Dim fOPwd As New FormOpenPwd
                        fOPwd.Text = "密码验证"
                        fOPwd.ShowDialog()
                        ' FormOpenPwd leaves the typed password in ModuleMain.OpenMM. An empty
                        ' value is treated as the user giving up, so the class is skipped without
                        ' an error message.
                        If ModuleMain.OpenMM.Length > 0 Then
                            If ModuleMain.OpenMM = acla.打开密码 Then
                                AddAclass(acla)
                            Else
                                MessageBox.Show("密码错误，无法打开该班文件！")
                            End If
                        End If
                    Else
                        AddAclass(acla)
                    End If
                End If
            Catch ex As Exception
                ' A failure clears the recorded path, so the next start does not try the same file
                ' again.
                MessageBox.Show("不能打开上次的班文件！")
                TempSave.班文件path = ""
            End Try
        End If
        SetHelpStr()
    End Sub

    ''' <summary>
    ''' StartMain runs first so TempSave is loaded before the bindings and MenuItemXh read it. The
    ''' rest sits in a Try with an empty Catch, so an exception stops the remaining setup without
    ''' any message.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartMain()

        Try
            MenuItemSaveACla.Enabled = False
            MenuItemSaveAsACla.Enabled = False
            MenuItemCloseCla.Enabled = False
            Me.Text = "班级管理系统"
            SharedCtrls()
            ' HelpHsh("formmain") must return at least one item, since SelectedIndex 0 is set
            ' next. Tag records which set is loaded, for AddLstHelp.
            LstHelp.Items.AddRange(HelpHsh("formmain"))
            LstHelp.Tag = "formmain"
            LstHelp.SelectedIndex = 0
            ShowWeekEtc()
            ' From here on Resize may size panel 0, which SharedCtrls has just created.
            SttBarWidth = True

            ' Visibility follows the TempSave settings through data binding; 界面设置 applies a
            ' change when it closes.
            TextBoxBw.DataBindings.Add("Visible", TempSave, "显示备忘")
            PanelPto.DataBindings.Add("Visible", TempSave, "显示学生相片")
            SttBar.DataBindings.Add("Visible", TempSave, "显示状态栏")
            LstHelp.DataBindings.Add("Visible", TempSave, "显示帮助栏")

            ' MenuItemXh mirrors 显示姓名和学号, the setting AddClaNode reads when it chooses node text.
            MenuItemXh.Checked = TempSave.显示姓名和学号
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Panel 0 takes the form width less 400 so the other panels keep room. A 1000-pixel window
    ''' gives panel 0 a width of 600; at 400 pixels or less it falls back to 20. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If SttBarWidth Then
                If Me.Width > 400 Then
                    SttBar.Panels(0).Width = Me.Width - 400
                Else
                    SttBar.Panels(0).Width = 20
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the shared status bar with four panels: a status text panel that AfterSelect fills,
    ''' then term, week and weekday panels that ShowWeekEtc fills. Panels are appended, so a second
    ''' call would add four more to the same shared bar. LstHelp is laid over LabelHelp, taking its
    ''' position and width, and anchored to stretch with the form.
    ''' </summary>
    Public Sub SharedCtrls()
        With SttBar
            .Panels.Add("就绪")
            .Panels.Add("显示学期")
            .Panels.Add("显示周次")
            .Panels.Add("显示星期")
            .Panels(0).Alignment = HorizontalAlignment.Left
            .Panels(1).Alignment = HorizontalAlignment.Center
            .Panels(2).Alignment = HorizontalAlignment.Center
            .Panels(3).Alignment = HorizontalAlignment.Center
            ' Panel 1 holds the term text, which is the longest, so it gets a fixed 200 pixels;
            ' panels 2 and 3 keep their default width.
            .Panels(1).Width = 200
            If Me.Width > 400 Then
                SttBar.Panels(0).Width = Me.Width - 400
            Else
                SttBar.Panels(0).Width = 20
            End If
            .ShowPanels = True
            .BringToFront()
            .Visible = True
        End With
        Me.Controls.Add(SttBar)
        LstHelp.Location = LabelHelp.Location
        LstHelp.Width = LabelHelp.Width
        LstHelp.DropDownStyle = ComboBoxStyle.DropDownList
        LstHelp.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        ToolTipS.SetToolTip(LstHelp, "动态帮助")
        LstHelp.Visible = True
        Me.Controls.Add(LstHelp)
        LstHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' Fills TermsStr(0 to 99): index n is school year 2000 + n \ 2, first term for even n and
    ''' second for odd n. n = 4 gives the 2002 first term, n = 5 the 2002 second term, n = 99 the
    ''' 2049 second term. TempSave.本学期 indexes this table, so it must be as long as 学期日期.
    ''' </summary>
    Private Sub SetTermStr()
        Dim str As String
        Dim a As Integer
        For n As Integer = 0 To 99
            a = n \ 2
            str = CStr(2000 + a)
            str &= "学年度"
            ' n / 2 is a floating-point division and a = n \ 2 an integer one, so the two match
            ' only for even n. For n = 5, a = 2 and n / 2 = 2.5, giving the second term.
            If a = n / 2 Then
                str &= "第一学期"
            Else
                str &= "第二学期"
            End If
            TermsStr(n) = str
        Next
    End Sub

    ''' <summary>
    ''' Being Shared, this can be called without a FormMain instance, but SharedCtrls must have
    ''' created the four panels first. Panel 1 shows TermsStr at TempSave.本学期, and panel 2 the week
    ''' text TempSave.WhatWeek gives for today. Panel 3 shows today's weekday, converted to EnumDay
    ''' by numeric value (Sunday is 0 in DayOfWeek) and written as the enum member name by the "f"
    ''' format.
    ''' </summary>
    Public Shared Sub ShowWeekEtc()
        SttBar.Panels(1).Text = TermsStr(TempSave.本学期)
        SttBar.Panels(2).Text = ModuleMain.TempSave.WhatWeek(Date.Now.Date)
        Dim ad As EnumDay = Date.Now.DayOfWeek
        SttBar.Panels(3).Text = ad.ToString("f")
    End Sub
    ' 创建新窗体的过程
    Public Function ExistForm(ByVal fTag As Object, ByVal FormName As String) As Boolean
        Dim f As Form
        For Each f In Me.MdiChildren
            If f.Tag Is fTag And f.Name = FormName Then
                f.Show()
                f.WindowState = FormWindowState.Normal
                f.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Opens FormSetclass modally under the Name "NotifyForm"; MenuItemOpenSet_Click opens the same
    ''' form class under the Name "setForm". A loaded class is required.
    ''' </summary>
    Private Sub MenuItemSetClass_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemSetClass.Click
        If Not IsNothing(SelClass) Then
            Dim csFrm As New FormSetclass
            With csFrm
                .Name = "NotifyForm"
                .Text = "班设置"
                Try
                    .ShowDialog()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法设置！")
        End If
    End Sub

    ''' <summary>
    ''' Adds one student to SelClass. A blank name, a Cancel (which returns an empty string) or a
    ''' name containing a space is dropped without a message, and a name already in the class is
    ''' rejected. The student takes the class ID and 使用总时长, and Saved is set so closing will ask to
    ''' save.
    ''' </summary>
    Private Sub MenuItemAddStu_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles MenuItemAddStu.Click
        If Not IsNothing(SelClass) Then
            Dim msG As String = "请输入学生姓名："
            Dim stuNam As String = InputBox(msG, "添加一名学生").Trim
            If stuNam.Length = 0 Or stuNam.IndexOf(" ") > -1 Then Exit Sub
            Dim astu As ClassStudent
            For Each astu In SelClass.各学生
                If astu.基本情况.姓名 = stuNam Then
                    MessageBox.Show("该班内已存在相同的学生名！请重新输入。")
                    Exit Sub
                End If
            Next
            Dim newstu As New ClassStudent(stuNam)
            newstu.在校情况.所在班别id = SelClass.班别ID
            newstu.班时长 = SelClass.使用总时长
            SelClass.各学生.Add(newstu)
            SelClass.Saved = True
            ' Dates come from the class years counted from 2000. With 组建年份 5 and 毕业年份 8, the
            ' student gets an entry date of 2005-9-1 and a graduation date of 2008-6-30.
            newstu.入学资料.入学时间 = CDate(CInt(SelClass.组建年份 + 2000) & "-9-1")
            newstu.离校资料.毕业时间 = CDate(CInt(SelClass.毕业年份 + 2000) & "-6-30")
            Dim stuNod As New Windows.Forms.TreeNode(stuNam)
            stuNod.Tag = newstu
            ' A node must be selected. When it is the class node, the new node goes under it; when
            ' a student node is selected, it goes under that student's class node, so the tree
            ' matches SelClass either way.
            If TypeOf (TreeViewM.SelectedNode.Tag) Is ClassClass Then
                TreeViewM.SelectedNode.Nodes.Add(stuNod)
            Else
                TreeViewM.SelectedNode.Parent.Nodes.Add(stuNod)
            End If
            MessageBox.Show("成功添加一名学生！")
        Else
            MessageBox.Show("还没有加载班数据，无法添加学生！")
        End If
    End Sub

    ''' <summary>
    ''' Adds several students from FormInput, whose text is read back through the shared
    ''' FormInput.FormInputText after the modal dialog closes. Lines are split on line feeds and
    ''' trimmed, which also strips a carriage return; blank lines and names containing a space are
    ''' skipped silently. Names already present are collected into sameNam and reported together,
    ''' then the count of added students is shown.
    ''' </summary>
    Private Sub MenuItemAddStuLot_Click _
  (ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles MenuItemAddStuLot.Click
        If Not IsNothing(SelClass) Then
            Dim fInput As New FormInput
            With fInput
                .MaximizeBox = False
                .MinimizeBox = False
                .Text = "添加多名学生"
                Try
                    .ShowDialog()
                    Dim rest As String = FormInput.FormInputText
                    If rest.Length > 0 Then
                        Dim astr As String()
                        astr = rest.Split(vbLf)
                        Dim nam As String
                        Dim namstr As String
                        Dim flg As Boolean
                        Dim newnum As Integer
                        Dim sameNam As String
                        ' Each new student is added to 各学生 before the next line is checked, so a
                        ' name repeated within the input is caught too. The lines "A", "B", "A"
                        ' add A and B, report A as repeated, and show 2 added.
                        For Each nam In astr
                            namstr = nam.Trim
                            If namstr.Length > 0 And namstr.IndexOf(" ") < 0 Then
                                Dim astu As ClassStudent
                                flg = False
                                For Each astu In SelClass.各学生
                                    If astu.基本情况.姓名 = namstr Then
                                        ' sameNam starts as Nothing, and Visual Basic string
                                        ' comparison treats Nothing as equal to "", so the first
                                        ' repeated name is stored without a leading separator.
                                        If sameNam = "" Then
                                            sameNam = namstr
                                        Else
                                            sameNam &= "、" & namstr
                                        End If
                                        flg = True
                                        Exit For
                                    End If
                                Next
                                If Not flg Then
                                    Dim newstu As New ClassStudent(namstr)
                                    newstu.在校情况.所在班别id = SelClass.班别ID
                                    newstu.班时长 = SelClass.使用总时长
                                    SelClass.各学生.Add(newstu)
                                    SelClass.Saved = True
                                    newstu.入学资料.入学时间 = CDate(CInt(SelClass.组建年份 + 2000) & "-9-1")
                                    newstu.离校资料.毕业时间 = CDate(CInt(SelClass.毕业年份 + 2000) & "-6-30")
                                    Dim stuNod As New Windows.Forms.TreeNode(namstr)
                                    stuNod.Tag = newstu
                                    If TypeOf (TreeViewM.SelectedNode.Tag) Is ClassClass Then
                                        TreeViewM.SelectedNode.Nodes.Add(stuNod)
                                    Else
                                        TreeViewM.SelectedNode.Parent.Nodes.Add(stuNod)
                                    End If
                                    newnum += 1
                                End If
                            End If
                        Next
                        If sameNam <> "" Then
                            MessageBox.Show("未被添加的重复的学生名：" & sameNam)
                        End If
                        MessageBox.Show("成功添加" & CStr(newnum) & "名学生")
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法添加学生！")
        End If
    End Sub

    Private Sub MenuItemAddXj_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles MenuItemAddXj.Click
        If Not IsNothing(SelClass) Then
            Dim fInput As New FormInput
            With fInput
                .MaximizeBox = False
                .MinimizeBox = False
                .Text = "添加学生资料"
                Try
                    .ShowDialog()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法添加学生资料！")
        End If
    End Sub

    ''' <summary>
    ''' Class windows follow one pattern. The key is 班别ID plus a suffix, ExistForm brings an already
    ''' open window for the same class forward, and a new window is tagged with SelClass and named
    ''' by the key. Because the name contains the class ID, CloseAboutClaForm can find and close it
    ''' when the class is closed.
    ''' </summary>
    Private Sub MenuItemRecord_Click _
     (ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles MenuItemRecord.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "record"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim ftes As New FormRecord
            With ftes
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的班主任工作记录  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看班主任工作记录！")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the work-record window, with the suffix "log".
    ''' </summary>
    Private Sub MenuItemRz_Click _
 (ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemRz.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "log"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim flg As New FormLog
            With flg
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的班主任日志  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看班主任日志！")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern, with the suffix "fee".
    ''' </summary>
    Private Sub MenuItemMoney_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles MenuItemMoney.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "fee"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim ffee As New FormFee
            With ffee
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的班费收支记录  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemClaList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles MenuItemClaList.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "clalist"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fclaltst As New FormClaList
            With fclaltst
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的一览表  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemClaScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles MenuItemClaScore.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "clascore"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fclaScore As New FormClaScore
            With fclaScore
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的学生成绩表  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemCourse_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemCourse.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "course"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim FCourse As New FormCourse
            With FCourse
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的课程情况  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    ''' <summary>
    ''' The key here is the bare 班别ID, which is a substring of every other class window key.
    ''' ExistForm compares whole names, so it does not confuse them, but CloseAboutClaForm's
    ''' substring test closes them all together.
    ''' </summary>
    Private Sub MenuItemDisCla_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemDisCla.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString
            If ExistForm(SelClass, key) Then Exit Sub
            Dim FCla As New FormClass
            With FCla
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的属性  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    ''' <summary>
    ''' Routes each listed toolbar button to the matching menu handler, passing the toolbar's
    ''' arguments, which those handlers do not read; an unlisted button does nothing. The class
    ''' buttons call handlers that test SelClass, and the student buttons call handlers that test
    ''' SelStudent.
    ''' </summary>
    Private Sub ToolBar_ButtonClick _
(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
        Handles ToolBar.ButtonClick

        If e.Button Is Tbtnb1 Then
            MenuItemCourse_Click(sender, e)
        ElseIf e.Button Is Tbtnb2 Then
            MenuItemClaSit_Click(sender, e)
        ElseIf e.Button Is Tbtnb3 Then
            MenuItemRtext_Click(sender, e)
        ElseIf e.Button Is Tbtnb4 Then
            MenuItemGrid_Click(sender, e)
        ElseIf e.Button Is Tbtnb6 Then
            MenuItemClaList_Click(sender, e)
        ElseIf e.Button Is Tbtnb7 Then
            MenuItemRecord_Click(sender, e)
        ElseIf e.Button Is Tbtnb8 Then
            MenuItemRz_Click(sender, e)
        ElseIf e.Button Is Tbtnb9 Then
            MenuItemClaScore_Click(sender, e)
        ElseIf e.Button Is TbtnS1 Then
            MenuItemStuStu_Click(sender, e)
        ElseIf e.Button Is TbtnS2 Then
            MenuItemStuAtt_Click(sender, e)
        ElseIf e.Button Is TbtnS3 Then
            MenuItemStuAwa_Click(sender, e)
        ElseIf e.Button Is TbtnS4 Then
            MenuItemStuOol_Click(sender, e)
        ElseIf e.Button Is TbtnS5 Then
            MenuItemStuMsg_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Sets the tree's tooltip from the node under the pointer. A class shows its ToString text,
    ''' and a student shows its 学号 followed by 号 when 学号 is positive, otherwise an empty tooltip.
    ''' Any other node leaves the previous tooltip in place.
    ''' </summary>
    Private Sub TreeViewM_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
 Handles TreeViewM.MouseMove
        Dim Tn As TreeNode = TreeViewM.GetNodeAt(e.X, e.Y)
        If IsNothing(Tn) Then Exit Sub
        Dim obj As Object = Tn.Tag
        If TypeOf obj Is ClassClass Then
            Dim ocla As ClassClass = CType(obj, ClassClass)
            ToolTipS.SetToolTip(TreeViewM, ocla.ToString)
        ElseIf TypeOf obj Is ClassStudent Then
            Dim oStu As ClassStudent = CType(obj, ClassStudent)
            If oStu.在校情况.学号 > 0 Then
                ToolTipS.SetToolTip(TreeViewM, oStu.在校情况.学号 & "号")
            Else
                ToolTipS.SetToolTip(TreeViewM, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the selected node into shared state and enables menus to match. A class node sets
    ''' SelClass, enables Close, and disables the student menu and buttons; SelStudent is left as it
    ''' was, so student actions are gated by those disabled controls. A student node sets SelStudent
    ''' and takes SelClass from its parent node. Any other node disables the class and student
    ''' controls and leaves the status text empty.
    ''' </summary>
    Private Sub TreeViewM_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
 Handles TreeViewM.AfterSelect
        Dim ois As String
        Dim tmpo As Object = TreeViewM.SelectedNode.Tag
        ' A node without a Tag is removed from the tree. tmpo stays Nothing, so the Else branch
        ' below disables the controls.
        If IsNothing(tmpo) Then
            TreeViewM.SelectedNode.Remove()
        End If
        If TypeOf tmpo Is ClassClass Then
            '选择项是班
            ModuleMain.SelClass = CType(tmpo, ClassClass)
            ois = "选择的班："
            ois &= ModuleMain.SelClass.班名称
            MenuItemSaveACla.Text = "保存班文件 " & ModuleMain.SelClass.班名称 & "(&S)"
            MenuItemSaveAsACla.Text = ModuleMain.SelClass.班名称 & " 班文件另存为(&A)"
            MenuItemCloseCla.Text = "关闭" & ModuleMain.SelClass.班名称 & "(&C)"
            MenuItemSaveACla.Enabled = True
            MenuItemCloseCla.Enabled = True
            Dim str As String = ModuleMain.SelClass.保存地址
            ' Save As is offered only for a class with a file path. A class without one is saved
            ' through Save, which falls back to the Save As handler, and the status text shows
            ' that the class has not been saved.
            If str = "" Then
                MenuItemSaveAsACla.Enabled = False
                str = "（新建班未保存）"
            Else
                MenuItemSaveAsACla.Enabled = True
            End If
            MenuItemClass.Enabled = True
            ToolBarBanVisible(MenuItemClass.Enabled)
            MenuItemStudent.Enabled = False
            ToolBarShenVisible(MenuItemStudent.Enabled)
            ois &= "    来源：" & str
        ElseIf TypeOf tmpo Is ClassStudent Then
            '选择项是学生
            Dim tmp As Object = TreeViewM.SelectedNode.Parent.Tag
            ModuleMain.SelClass = CType(tmp, ClassClass)
            ModuleMain.SelStudent = CType(tmpo, ClassStudent)
            ois = "选择的学生："
            ois &= ModuleMain.SelStudent.基本情况.姓名
            MenuItemSaveACla.Text = "保存班文件 " & ModuleMain.SelClass.班名称 & "(&S)"
            MenuItemSaveAsACla.Text = ModuleMain.SelClass.班名称 & " 班文件另存为(&A)"
            MenuItemCloseCla.Text = "关闭" & ModuleMain.SelClass.班名称 & "(&C)"
            MenuItemSaveACla.Enabled = True
            ' Closing a class is offered only while the class's own node is selected.
            MenuItemCloseCla.Enabled = False
            Dim str As String = ModuleMain.SelClass.保存地址
            If str = "" Then
                MenuItemSaveAsACla.Enabled = False
                str = "（新建班未保存）"
            Else
                MenuItemSaveAsACla.Enabled = True
            End If
            MenuItemClass.Enabled = True
            ToolBarBanVisible(MenuItemClass.Enabled)
            MenuItemStudent.Enabled = True
            ToolBarShenVisible(MenuItemStudent.Enabled)
            ' 学号 is appended only when positive, so a student without a number shows the label
            ' with nothing after it.
            ois &= "  " & ModuleMain.SelStudent.基本情况.性别ToString & "  学号："
            If ModuleMain.SelStudent.在校情况.学号 > 0 Then
                ois &= CStr(ModuleMain.SelStudent.在校情况.学号)
            End If
        Else
            MenuItemSaveACla.Enabled = False
            MenuItemSaveAsACla.Enabled = False
            MenuItemCloseCla.Enabled = False
            MenuItemClass.Enabled = False
            ToolBarBanVisible(MenuItemClass.Enabled)
            MenuItemStudent.Enabled = False
            ToolBarShenVisible(MenuItemStudent.Enabled)
        End If
        SttBar.Panels(0).Text = ois
        ' The memo box shows the selected class's memo without marking the class changed; typing
        ' from then on stores it. The photo panel shows a selected student's photo.
        BwChg = False
        ' The memo belongs to the class, so a student node shows its class's memo.
        If TypeOf tmpo Is ClassClass Or TypeOf tmpo Is ClassStudent Then
            TextBoxBw.Text = SelClass.工作备忘
        Else
            TextBoxBw.Text = ""
        End If
        BwChg = True
        ' PtBStu shows the photo stored on the selected student; other selections clear it.
        If TypeOf tmpo Is ClassStudent Then
            PtBStu.Image = SelStudent.基本情况.相片
        Else
            PtBStu.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the eight class toolbar buttons together, in step with MenuItemClass.
    ''' </summary>
    Public Sub ToolBarBanVisible(ByVal Ena As Boolean)
        Tbtnb1.Enabled = Ena
        Tbtnb2.Enabled = Ena
        Tbtnb3.Enabled = Ena
        Tbtnb4.Enabled = Ena
        Tbtnb6.Enabled = Ena
        Tbtnb9.Enabled = Ena
        Tbtnb7.Enabled = Ena
        Tbtnb8.Enabled = Ena
    End Sub

    ''' <summary>
    ''' Enables or disables the five student toolbar buttons together, in step with MenuItemStudent.
    ''' </summary>
    Public Sub ToolBarShenVisible(ByVal Vis As Boolean)
        TbtnS1.Enabled = Vis
        TbtnS2.Enabled = Vis
        TbtnS3.Enabled = Vis
        TbtnS4.Enabled = Vis
        TbtnS5.Enabled = Vis
    End Sub

    ''' <summary>
    ''' Runs when 同窗打开 is set, so that one window of a kind stays open. It closes each MDI child
    ''' whose Name contains the kind suffix, for example the "score" window of any student. It does
    ''' nothing when no student is selected.
    ''' </summary>
    Public Sub HaveSameForm(ByVal FormNameSame As String)
        If IsNothing(SelStudent) Then Exit Sub
        Dim f As Form
        For Each f In Me.MdiChildren
            If f.Name.IndexOf(FormNameSame) > -1 Then
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Student windows follow the class-window pattern, with 学生ID as the key prefix. ExistForm runs
    ''' before HaveSameForm, so an open window for this student is reused rather than closed and
    ''' rebuilt.
    ''' </summary>
    Private Sub MenuItemStuStu_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemStuStu.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "score"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("score")
            Dim fstu As New FormScore
            With fstu
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的成绩"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    Private Sub MenuItemStuAtt_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemStuAtt.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "attendance"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("attendance")
            Dim fatd As New FormAttendance
            With fatd
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的考勤记录"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    Private Sub MenuItemStuAwa_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemStuAwa.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "award"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("award")
            Dim faw As New FormAward
            With faw
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的奖惩记录"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    Private Sub MenuItemStuOol_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemStuOol.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "outofline"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("outofline")
            Dim fool As New FormOutofline
            With fool
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的表现记录"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    Private Sub MenuItemStuCom_Click( _
       ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles MenuItemStuCom.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "comment"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("comment")
            Dim fcom As New FormComment
            With fcom
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的期末评语"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    Private Sub MenuItemCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemCredit.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "credit"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("credit")
            Dim fcre As New FormCredit
            With fcre
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的学分登记"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected student through the modal FormToOther dialog. NeedRfshTree is cleared
    ''' first so a value left by an earlier move cannot trigger a refresh. The Finally block runs
    ''' even if the dialog throws; when the dialog has set NeedRfshTree, the tree is fixed up
    ''' between BeginUpdate and EndUpdate. A student node must be selected on entry, since the code
    ''' starts from its parent.
    ''' </summary>
    Private Sub MenuItemStuDiao_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemStuDiao.Click
        If Not IsNothing(SelStudent) Then
            Dim tost As New FormToOther
            With tost
                Try
                    NeedRfshTree = ""
                    .ShowDialog()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    If NeedRfshTree.Length > 0 Then
                        TreeViewM.BeginUpdate()
                        ' Selecting the parent raises AfterSelect for the source class, so
                        ' SelClass is the class the student left. The loop below then drops nodes
                        ' whose student that class no longer holds; it walks a copy, since it
                        ' removes nodes from the collection.
                        TreeViewM.SelectedNode = TreeViewM.SelectedNode.Parent
                        Dim tnodeSe As TreeNode = TreeViewM.SelectedNode
                        Dim Tnode As TreeNode
                        For Each Tnode In New ArrayList(tnodeSe.Nodes)
                            If Not SelClass.各学生.Contains(CType(Tnode.Tag, ClassStudent)) Then
                                Tnode.Remove()
                            End If
                        Next
                        ' Selecting the matched node raises AfterSelect again, so SelClass becomes
                        ' the destination class and the student loop below runs over its list.
                        ' Moving X from class A to class B leaves NeedRfshTree = "B": the X node
                        ' is dropped under A above, and a new X node is added under B here. The
                        ' new node shows the plain name, without the number prefix AddClaNode can
                        ' add.
                        For Each nod As Windows.Forms.TreeNode In TreeViewM.Nodes
                            If nod.Text = NeedRfshTree Then
                                TreeViewM.SelectedNode = nod
                                Dim acla As ClassStudent
                                Dim ToBeRfsh As Boolean
                                Dim namstr As String
                                For Each acla In SelClass.各学生
                                    ToBeRfsh = True
                                    namstr = acla.基本情况.姓名
                                    Dim nod2 As Windows.Forms.TreeNode
                                    For Each nod2 In nod.Nodes
                                        ' Nodes are matched to students by their Tag; only a
                                        ' student with no node gets a new one.
                                        If nod2.Tag Is acla Then
                                            ToBeRfsh = False
                                            Exit For
                                        End If
                                    Next
                                    If ToBeRfsh Then
                                        Dim nodnew As New Windows.Forms.TreeNode(namstr)
                                        nodnew.Tag = acla
                                        nod.Nodes.Add(nodnew)
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        TreeViewM.EndUpdate()
                    End If
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected student after a Yes/No warning whose default button is No. The student
    ''' is removed from its class, along with the class's exam scores and exercise records whose
    ''' 学生id equals the student's ID. The class is marked Saved, windows whose name contains the
    ''' student ID are closed, the node is removed and SelStudent is cleared.
    ''' </summary>
    Private Sub MenuItemStuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemStuDel.Click
        If Not IsNothing(SelStudent) Then
            Dim nam As String = SelStudent.基本情况.姓名
            Dim stuId As String = SelStudent.学生ID.ToString
            Dim msg As String = "确实要删除 " & nam & " 的所有资料吗？" & vbLf
            msg &= "删除之后将无法恢复！"
            Dim rst As DialogResult = MessageBox.Show(msg, "警告", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If rst = DialogResult.Yes Then
                Dim bnew As ClassClass = SelStudent.所在班
                bnew.各学生.Remove(SelStudent)
                Dim deleScor As New ClassScoreCollection
                Dim onescor As ClassScore
                ' Matches are first gathered into a separate collection and removed afterwards, so
                ' 本班考试成绩 is not changed while it is being enumerated. The exercise records below
                ' use the same two steps.
                For Each onescor In bnew.本班考试成绩
                    If onescor.学生id.Equals(SelStudent.学生ID) Then
                        deleScor.Add(onescor)
                    End If
                Next
                For Each onescor In deleScor
                    bnew.本班考试成绩.Remove(onescor)
                Next
                Dim deleSty As New ClassStuExerciseCollection
                Dim oneSty As ClassStuExercise
                For Each oneSty In bnew.本班作业情况
                    If oneSty.学生id.Equals(SelStudent.学生ID) Then
                        deleSty.Add(oneSty)
                    End If
                Next
                For Each oneSty In deleSty
                    bnew.本班作业情况.Remove(oneSty)
                Next
                bnew.Saved = True
                CloseAboutForm(stuId)
                ' When the selected node is this student's, it is removed and its class node is
                ' selected, which raises AfterSelect for the class. Otherwise the child nodes of
                ' the top-level class nodes are searched for the student.
                If CType(TreeViewM.SelectedNode.Tag, ClassStudent) Is SelStudent Then
                    Dim nodeNew As TreeNode = TreeViewM.SelectedNode.Parent
                    TreeViewM.SelectedNode.Remove()
                    TreeViewM.SelectedNode = nodeNew
                Else
                    Dim tn As TreeNode
                    Dim stn As TreeNode
                    For Each tn In TreeViewM.Nodes
                        For Each stn In tn.Nodes
                            If CType(stn.Tag, ClassStudent) Is SelStudent Then
                                stn.Remove()
                            End If
                        Next

                    Next
                End If
                SelStudent = Nothing
                TreeViewM.Focus()
                MessageBox.Show("成功删除 " & nam & " 的所有资料。" & Chr(10) & "请注意保存！")
            End If
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    ''' <summary>
    ''' Closes the MDI children whose Name contains id. Student window names begin with 学生ID, so
    ''' passing a student ID closes that student's windows.
    ''' </summary>
    Public Sub CloseAboutForm(ByVal id As String)
        Dim f As Form
        For Each f In Me.MdiChildren
            If f.Name.IndexOf(id) > -1 Then
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the windows of a class being closed. These are the windows whose Name contains the
    ''' class ID, and the student windows whose tagged student's 所在班 is that class.
    ''' </summary>
    Public Sub CloseAboutClaForm(ByVal cla As ClassClass)
        Dim stidros As String = cla.班别ID.ToString
        Dim f As Form
        For Each f In Me.MdiChildren
            If f.Name.IndexOf(stidros) > -1 Then
                f.Close()
            ElseIf Not IsNothing(f.Tag) Then
                If TypeOf (f.Tag) Is ClassStudent Then
                    If CType(f.Tag, ClassStudent).所在班 Is cla Then
                        f.Close()
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the MDI children one by one. MdiChildren returns an array, so closing windows during
    ''' the loop does not disturb it.
    ''' </summary>
    Private Sub MenuItemCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemCloseAll.Click
        Dim child As Form
        For Each child In Me.MdiChildren
            child.Close()
        Next
    End Sub

    Private Sub MenuItemTileH_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemTileH.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub MenuItemTileV_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemTileV.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub MenuItemCascade_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemCascade.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub MenuItemArrange_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemArrange.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub


    Private Sub MenuItemHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemHelpFile.Click
        Dim fma As New FormAbout
        With fma
            .Text = "帮助"
            Try
                .Show()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End With
    End Sub

    Private Sub MenuItemreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemreg.Click
        Dim fmP As New FormPwd
        fmP.ShowDialog()
    End Sub

    Private Sub MenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemAbout.Click
        Dim fma As New FormAbout
        With fma
            .Text = "关于 班级管理系统"
            .Show()
        End With

    End Sub

    ''' <summary>
    ''' Exports the focused list of the active MDI child to a new Excel workbook through COM
    ''' automation, which needs Excel installed. A ListView gives a header row of column texts in
    ''' row 1, then one row per item from row 2 with one cell per subitem: three columns and two
    ''' items fill A1:C3. A ListBox gives one item per row in column A from row 1. On success Excel
    ''' is made visible and left open; on an error Excel is quit and the message shown.
    ''' </summary>
    Private Sub MenuItemToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemToExcel.Click
        If IsNothing(ActiveMdiChild) Then Exit Sub
        Dim childNod As Object = ActiveMdiChild
        Dim fChild As Form = CType(childNod, Form)
        If Not IsNothing(CType(fChild, Form).ActiveControl) Then
            Dim ctrl As Control = CType(childNod, Form).ActiveControl
            ' Under Mono a focused list view reports its inner item control.
            If TypeOf ctrl.Parent Is ListView Then ctrl = ctrl.Parent
            If TypeOf ctrl Is Windows.Forms.ListView Or TypeOf ctrl Is Windows.Forms.ListBox Then
                '表示将数据填入 Excel 中

                Dim objExcel As Excel.Application = New Excel.ApplicationClass
                Dim book As Excel.Workbook = objExcel.Workbooks.Add
                Dim ws As Excel.Worksheet = CType(CType(book, Excel._Workbook).Worksheets.Item(1), Excel.Worksheet)
                Try
                    Dim cCont As Integer
                    If TypeOf (ctrl) Is ListView Then
                        Dim lvw As ListView = CType(ctrl, ListView)
                        '首先遍历系统 所有的标题字段
                        For cCont = 0 To lvw.Columns.Count - 1
                            CType(ws, Excel._Worksheet).Cells(1, cCont + 1) = CType(lvw.Columns(cCont).Text, String)
                        Next
                        Dim rowCont As Integer = 2  '用于计数表示 从第二行开始存放数据
                        Dim lvwItem As Windows.Forms.ListViewItem
                        For Each lvwItem In lvw.Items
                            For cCont = 0 To lvwItem.SubItems.Count - 1
                                CType(ws, Excel._Worksheet).Cells(rowCont, cCont + 1) = CType(lvwItem.SubItems.Item(cCont).Text, String)
                            Next
                            rowCont += 1
                        Next
                        CType(objExcel, Excel._Application).Visible = True
                    ElseIf TypeOf (ctrl) Is ListBox Then
                        Dim lsb As ListBox = CType(ctrl, ListBox)
                        For ii As Integer = 0 To lsb.Items.Count - 1
                            CType(ws, Excel._Worksheet).Cells(ii + 1, 1) = lsb.Items(ii)
                        Next
                        CType(objExcel, Excel._Application).Visible = True
                    End If
                Catch ex As Exception
                    objExcel.Quit()
                    MessageBox.Show(ex.Message)
                End Try
                objExcel = Nothing 'Release all used objects in memory
                book = Nothing
                ws = Nothing
            Else
                MessageBox.Show("请先选择表格")
            End If
        Else
            MessageBox.Show("请先选择表格")
        End If
    End Sub

    ''' <summary>
    ''' Copies memo edits into SelClass and marks it Saved so the save prompts cover them. BwChg is
    ''' False while AfterSelect fills the box, which keeps that load from counting as an edit.
    ''' </summary>
    Private Sub TextBoxBw_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles TextBoxBw.TextChanged
        If Not IsNothing(SelClass) AndAlso BwChg Then
            SelClass.工作备忘 = TextBoxBw.Text
            SelClass.Saved = True
        End If
    End Sub

    ''' <summary>
    ''' The splitter beside the memo box shows and hides with it, including when the TempSave
    ''' binding changes the box's visibility.
    ''' </summary>
    Private Sub TextBoxBw_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles TextBoxBw.VisibleChanged
        SplitterBw.Visible = TextBoxBw.Visible
    End Sub

    ''' <summary>
    ''' Creates a class named by the user. A blank name or Cancel does nothing, and a name matching
    ''' an open class is rejected. The node is selected before MenuItemDisCla_Click is called
    ''' because selection raises AfterSelect, which sets the SelClass that handler opens the
    ''' properties window for.
    ''' </summary>
    Private Sub MenuItemNewCla_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemNewCla.Click
        Dim aname As String
        Dim msg As String = "提示：新建班的数据未保存，请注意保存。"
        msg &= vbLf & "请输入班名称："
        aname = InputBox(msg, "新建一个班").Trim
        If aname.Length > 0 Then
            Dim acla As ClassClass
            For Each acla In Classes
                If acla.班名称 = aname Then
                    MessageBox.Show("已有相同名称班存在，请输入另一个名称以新建一个班！")
                    Exit Sub
                End If
            Next
            Dim newcla As ClassClass = New ClassClass(aname)
            Classes.Add(newcla)
            Dim nodeCla As New Windows.Forms.TreeNode(newcla.班名称)
            nodeCla.Tag = newcla
            TreeViewM.Nodes.Add(nodeCla)
            TreeViewM.SelectedNode = nodeCla
            MenuItemDisCla_Click(sender, e)
        End If
    End Sub

    Private Sub MenuItemSaveACla_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemSaveACla.Click
        ' A class with a file is written in place and WriteFile's message shown; one without a
        ' file goes through Save As.
        If ModuleMain.SelClass.保存地址 <> "" Then
            Dim msg As String = ModuleMain.SelClass.WriteFile(ModuleMain.SelClass.保存地址)
            MessageBox.Show(msg, "提示")
        Else
            MenuItemSaveAsACla_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Asks for a .cla path, defaulting the file name to the class name, and writes SelClass there.
    ''' On success the path becomes TempSave.班文件path, which StartMain reopens at the next start when
    ''' 程序打开设置 is 1, and status panel 0 shows the new source. A write error is shown and leaves the
    ''' settings unchanged.
    ''' </summary>
    Private Sub MenuItemSaveAsACla_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemSaveAsACla.Click
        SFileDialog.DefaultExt = ".cla"
        SFileDialog.Filter = "班数据文件|*.cla"
        SFileDialog.FileName = ModuleMain.SelClass.班名称
        If SFileDialog.ShowDialog = DialogResult.OK Then
            Dim Path As String = SFileDialog.FileName
            Try
                Dim msg As String
                msg = ModuleMain.SelClass.WriteFile(Path)
                MessageBox.Show(msg, "提示")
                TempSave.班文件path = Path
                Dim ois As String
                ois = "选择的对象："
                ois &= ModuleMain.SelClass.班名称
                ois &= "    来源：" & Path
                SttBar.Panels(0).Text = ois
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes SelClass. Its windows are closed first, then the same save prompts as
    ''' FormMain_Closing are shown, where Cancel stops before the class leaves Classes. The class is
    ''' then removed from Classes and its node from the tree.
    ''' </summary>
    Private Sub MenuItemCloseCla_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemCloseCla.Click
        If Not IsNothing(SelClass) Then
            Dim rst As DialogResult
            Dim bjnamtmp As String
            bjnamtmp = SelClass.班名称
            CloseAboutClaForm(SelClass)
            Dim Msg1 As String = "存在未保存的编辑！" & Chr(10) & "是否要保存班文件？"
            Dim Msg2 As String = "新建的班未保存！" & Chr(10) & "是否要保存新建班到一个文件中？"
            If SelClass.Saved Then
                If SelClass.保存地址 = "" Then
                    rst = MessageBox.Show(SelClass.班名称 & Msg2, "警告！", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                    If rst = DialogResult.Yes Then
                        SFileDialog.DefaultExt = ".cla"
                        SFileDialog.Filter = "班数据文件|*.cla"
                        SFileDialog.FileName = SelClass.班名称
                        If SFileDialog.ShowDialog = DialogResult.OK Then
                            Dim Path As String = SFileDialog.FileName
                            Try
                                Dim msg As String
                                msg = SelClass.WriteFile(Path)
                                MessageBox.Show(msg, "提示")
                                TempSave.班文件path = Path
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                        End If
                    ElseIf rst = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    rst = MessageBox.Show(SelClass.班名称 & Msg1, "警告！", MessageBoxButtons.YesNoCancel)
                    If rst = DialogResult.Yes Then
                        SelClass.WriteFile(SelClass.保存地址)
                    ElseIf rst = DialogResult.Cancel Then
                        Exit Sub
                    End If
                End If
            Else
                Dim accou As ClassCourse
                For Each accou In SelClass.本班课程情况
                    If accou.Changed Then
                        rst = MessageBox.Show(SelClass.班名称 & Msg1, "警告！", MessageBoxButtons.YesNoCancel)
                        If rst = DialogResult.Yes Then
                            SelClass.WriteFile(SelClass.保存地址)
                            Exit For
                        ElseIf rst = DialogResult.Cancel Then
                            Exit Sub
                        End If
                        Exit For
                    End If
                Next
            End If
            Classes.Remove(SelClass)
            If TreeViewM.SelectedNode.Text <> bjnamtmp Then
                Dim nod As TreeNode
                For Each nod In TreeViewM.Nodes
                    If nod.Text = bjnamtmp Then
                        TreeViewM.SelectedNode = nod
                        Exit Sub
                    End If
                Next
            End If
            ' SelClass is cleared before the node is removed, so the check below can tell whether
            ' the removal moved the selection onto another class. If it did, AfterSelect sets
            ' SelClass again and the class controls stay enabled; otherwise they are disabled.
            SelClass = Nothing
            TreeViewM.SelectedNode.Remove()
            If IsNothing(SelClass) Then
                MenuItemSaveACla.Enabled = False
                MenuItemSaveAsACla.Enabled = False
                MenuItemCloseCla.Enabled = False
                MenuItemClass.Enabled = False
                ToolBarBanVisible(MenuItemClass.Enabled)
            End If
            MessageBox.Show("成功关闭" & bjnamtmp)
        Else
            MessageBox.Show("请选择要关闭的班！")
        End If
    End Sub

    ''' <summary>
    ''' Opens a .cla file chosen by the user. OpenC is set True before OpenFile and read after it; a
    ''' False value brings up the registration message, though a returned class is still added. A
    ''' class with an open password goes through FormOpenPwd as in StartMain: a wrong password shows
    ''' a message, and an empty one skips the class. AddAclass returns Nothing when the user
    ''' declines a duplicate, so in the password branch the node is selected only when one came
    ''' back.
    ''' </summary>
    Private Sub MenuItemOpenCla_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemOpenCla.Click
        OFileDialog.DefaultExt = ".cla"
        OFileDialog.Filter = "班数据文件|*.cla"
        If OFileDialog.ShowDialog = DialogResult.OK Then
            Dim Path As String = OFileDialog.FileName
            Try
                ModuleMain.OpenC = True
                Dim tmpClass As New ClassClass("aclass")
                Dim acla As ClassClass = tmpClass.OpenFile(Path)
                If ModuleMain.OpenC = False Then
                    MessageBox.Show("程序没有注册！" & Chr(13) & Chr(10) & "请注册本程序，成为本程序的合法用户（参见注册菜单）！")
                End If
                If Not IsNothing(acla) Then '有班加入
                    If acla.打开密码.Length > 0 Then
                        Dim fOPwd As New FormOpenPwd
                        fOPwd.Text = "密码验证"
                        fOPwd.ShowDialog()
                        If ModuleMain.OpenMM.Length > 0 Then
                            If ModuleMain.OpenMM = acla.打开密码 Then
                                Dim nod As Windows.Forms.TreeNode = AddAclass(acla)
                                If Not IsNothing(nod) Then
                                    TreeViewM.SelectedNode = nod
                                End If
                            Else
                                MessageBox.Show("密码错误，无法打开该班文件！")
                            End If
                        End If
                    Else
                        TreeViewM.SelectedNode = AddAclass(acla)
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message & "打开班文件发生错误！")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds a loaded class to Classes and the tree and returns its node. An open class with the
    ''' same 班别ID triggers a warning. With the same 保存地址 the user may decline, which jumps past the
    ''' adds and returns Nothing; with a different 保存地址 the warning is only a notice. The path is
    ''' also recorded as TempSave.班文件path for the next start.
    ''' </summary>
    Public Function AddAclass(ByVal Aclass As ClassClass) As Windows.Forms.TreeNode
        Dim acla As ClassClass
        For Each acla In Classes
            If acla.班别ID.Equals(Aclass.班别ID) Then
                Dim msg As String = "警告：已有相同ID的班打开！" & Chr(13) & Chr(10)
                If acla.保存地址 = Aclass.保存地址 Then
                    If MessageBox.Show("该班已打开！建议不再打开。", "警告", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        GoTo end1
                    End If
                    msg &= "它们来源于同一班文件（同一地址），请不要对这两个班都执行保存操作，因为最后保存的班文件数据将覆盖之前的数据！" & Chr(13) & Chr(10)
                    msg &= "强烈建议将其中一个班永不执行保存操作，或将其另存为其他位置。"
                Else
                    msg &= "它们数据可能非常相似，但来源于不同的班文件，您可放心操作，不过要分清不同的班别。"
                End If
                MessageBox.Show(msg, "警告")
            End If
        Next
        Classes.Add(Aclass)
        TempSave.班文件path = Aclass.保存地址
        Dim nodeCla As Windows.Forms.TreeNode
        nodeCla = AddClaNode(Aclass)
        TreeViewM.Nodes.Add(nodeCla)
        Return nodeCla
end1:
    End Function

    ''' <summary>
    ''' Builds a class node with one child per student, each tagged with its student. When 显示姓名和学号
    ''' is set, a positive 学号 and a comma prefix the name, padded to two digits: 7 gives "07,", 12
    ''' gives "12,", and 123 stays "123,". A student without a positive number shows the bare name.
    ''' </summary>
    Public Function AddClaNode(ByVal cla As ClassClass) As Windows.Forms.TreeNode
        Dim nodeCla As New Windows.Forms.TreeNode(cla.班名称)
        nodeCla.Tag = cla
        Dim astu As ClassStudent
        Dim nodeAs As Windows.Forms.TreeNode
        Dim str As String
        If TempSave.显示姓名和学号 Then
            For Each astu In cla.各学生
                If astu.在校情况.学号 > 0 Then
                    str = CStr(astu.在校情况.学号) & ","
                    If str.Length = 2 Then
                        str = "0" & str
                    End If
                Else
                    str = ""
                End If
                nodeAs = New Windows.Forms.TreeNode(str & astu.基本情况.姓名)
                nodeAs.Tag = astu
                nodeCla.Nodes.Add(nodeAs)
            Next
        Else
            For Each astu In cla.各学生
                nodeAs = New Windows.Forms.TreeNode(astu.基本情况.姓名)
                nodeAs.Tag = astu
                nodeCla.Nodes.Add(nodeAs)
            Next
        End If
        Return nodeCla
    End Function

    Private Sub MenuItemStuMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemStuMsg.Click
        If Not IsNothing(SelStudent) Then
            Dim key As String = SelStudent.学生ID.ToString & "msg"
            If ExistForm(SelStudent, key) Then Exit Sub
            If TempSave.同窗打开 Then HaveSameForm("msg")
            Dim fstu As New FormStuMsg
            With fstu
                .Tag = SelStudent
                .Name = key
                .MdiParent = Me
                .Text = SelStudent.基本情况.姓名 & "的基本情况"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有选择学生！")
        End If
    End Sub

    ''' <summary>
    ''' Opens FormSetclass under the Name "setForm" as the interface settings dialog, then applies
    ''' the TempSave visibility settings.
    ''' </summary>
    Private Sub MenuItemOpenSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemOpenSet.Click
        Dim csFrm As New FormSetclass
        With csFrm
            .Name = "setForm"
            .Text = "界面设置"
            Try
                .ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End With
        ' Mono's bindings do not follow TempSave by themselves, so the settings are applied here.
        TextBoxBw.Visible = TempSave.显示备忘
        PanelPto.Visible = TempSave.显示学生相片
        SttBar.Visible = TempSave.显示状态栏
        LstHelp.Visible = TempSave.显示帮助栏
    End Sub

    Private Sub MenuItemClaSit_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemClaSit.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "situation"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fClaMsg As New FormClaMsg
            With fClaMsg
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的安排  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemCouPlan_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MenuItemCouPlan.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "couplan"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fcoupl As New FormCouplan
            With fcoupl
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的课程表  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemRtext_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemRtext.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "rtextlst"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fclaltst As New FormRtextLst
            With fclaltst
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的文本资料  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    Private Sub MenuItemGrid_Click _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MenuItemGrid.Click
        If Not IsNothing(SelClass) Then
            Dim key As String = SelClass.班别ID.ToString & "gridlst"
            If ExistForm(SelClass, key) Then Exit Sub
            Dim fclaltst As New FormRtextLst
            With fclaltst
                .Tag = SelClass
                .Name = key
                .MdiParent = Me
                .Text = SelClass.ToString & "的表格资料  [" & SelClass.班名称 & "]"
                Try
                    .Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Else
            MessageBox.Show("还没有加载班数据，无法查看该班！")
        End If
    End Sub

    ''' <summary>
    ''' Toggles showing 学号 in node text and stores the choice in TempSave. It then rebuilds the
    ''' whole tree from Classes, since node text is fixed when AddClaNode makes it.
    ''' </summary>
    Private Sub MenuItemXh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemXh.Click
        MenuItemXh.Checked = Not MenuItemXh.Checked
        TempSave.显示姓名和学号 = MenuItemXh.Checked
        TreeViewM.SuspendLayout()
        TreeViewM.Nodes.Clear()
        Dim acla As ClassClass
        For Each acla In Classes
            TreeViewM.Nodes.Add(AddClaNode(acla))
        Next
        TreeViewM.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from Classes with the current setting, picking up names and 学号 as they now
    ''' are. Nodes added by other handlers are replaced by fresh ones.
    ''' </summary>
    Private Sub MenuItemRfsh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemRfsh.Click
        TreeViewM.SuspendLayout()
        TreeViewM.Nodes.Clear()
        Dim acla As ClassClass
        For Each acla In Classes
            TreeViewM.Nodes.Add(AddClaNode(acla))
        Next
        TreeViewM.ResumeLayout()
    End Sub

    Private Sub TimerAdd_Tick _
 (ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles TimerAdd.Tick
        Ttimes += 1
    End Sub

    ''' <summary>
    ''' Reloads the "formmain" help lines only when LstHelp.Tag shows another set is loaded. The
    ''' handlers below select fixed indexes up to 5, so that set must hold at least six items.
    ''' </summary>
    Private Sub AddLstHelp()
        If Not LstHelp.Tag = "formmain" Then
            LstHelp.Items.Clear()
            LstHelp.Items.AddRange(HelpHsh("formmain"))
            LstHelp.Tag = "formmain"
        End If
    End Sub

    ''' <summary>
    ''' Each handler below points the help list at the entry for the part of the window in use: 5
    ''' for the File menu, 2 for the tree, 3 for the class menu, 4 for MenuItemAddXj, and 1 for
    ''' closing a class or the program.
    ''' </summary>
    Private Sub MenuItemFile_Popup(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MenuItemFile.Popup
        AddLstHelp()
        LstHelp.SelectedIndex = 5
    End Sub

    Private Sub TreeViewM_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles TreeViewM.Click
        AddLstHelp()
        LstHelp.SelectedIndex = 2
    End Sub

    Private Sub MenuItemClass_Popup(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles MenuItemClass.Popup
        AddLstHelp()
        LstHelp.SelectedIndex = 3
    End Sub

    Private Sub MenuItemAddXj_Select _
     (ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles MenuItemAddXj.Select
        AddLstHelp()
        LstHelp.SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' A single handler serves both the close-class item and the exit item, so both show help entry
    ''' 1.
    ''' </summary>
    Private Sub MenuItemCloseCla_Select _
 (ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles MenuItemCloseCla.Select, MenuItemEnd.Select
        AddLstHelp()
        LstHelp.SelectedIndex = 1
    End Sub

End Class

''' <summary>Start, the class file, and the jobs of the main window's menus.</summary>
Public Class MainTests
    Inherits UiTest

    ''' <summary>
    ''' The serial pattern is three integers joined by hyphens, each of which may be negative. For
    ''' example, "12--34-5" matches with a negative middle part. The registration code read back
    ''' fails CheckPwd, so the run counts as unregistered, and the limits tested in RuleTests apply.
    ''' </summary>
    <Fact> Sub StartComputesSerialNumberFromDiskIdentity()
        Assert.Equal("班级管理系统", Main.Text)
        Assert.Equal("STAND-IN DISK 0001", ModuleReg.GetHddXh())
        ' In the pattern, "-?" before each "\d+" allows a minus sign after a separator hyphen.
        ' That is why a serial can hold a double hyphen.
        Assert.Matches("^-?\d+--?\d+--?\d+$", ModuleReg.SerNum)
        Assert.Equal(ModuleReg.GetHash(), ModuleReg.SerNum)
        Assert.False(ModuleReg.CheckPwd(ModuleReg.ReadPwd().ToCharArray()))
    End Sub

    <Fact> Sub NewClassMenuAddsClassToTree()
        ' Type answers the name prompt that the New Class menu opens. Pump then lets the queued
        ' window messages run, so the tree node and the FormClass child exist before they are
        ' checked.
        OnModal(Type("高一(3)班"))
        Main.MenuItemNewCla.PerformClick()
        Pump()
        Assert.Equal("高一(3)班", Main.TreeViewM.Nodes(0).Text)
        Assert.Same(Classes(0), SelClass)
        Dim years As ComboBox = Child(Of FormClass)().ComboBoxCompose
        ' The year box shows 2000 plus the stored 组建年份. For example, 组建年份 = 24 is shown as "2024".
        Assert.Equal(CStr(2000 + SelClass.组建年份), years.Text)
    End Sub

    <Fact> Sub ClassFileKeepsItsStudents()
        ' This is a round trip through WriteFile and OpenFile covering students, a photo, a table,
        ' the memo and the class ID.
        Dim cla As ClassClass = NewClass("一班", "张三", "李四")
        cla.各学生(1).在校情况.学号 = 12
        cla.各学生(1).基本情况.相片 = New Bitmap(8, 6)
        cla.本班表格资料.Add(New DataTablecla(0))
        cla.工作备忘 = "开家长会"
        Dim path As String = IO.Path.GetTempFileName()
        Assert.StartsWith("成功保存", cla.WriteFile(path))
        Dim back As ClassClass = New ClassClass("aclass").OpenFile(path)
        Assert.Equal({"张三", "李四"}, back.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.姓名))
        Assert.Equal(12, back.各学生(1).在校情况.学号)
        Assert.Equal("开家长会", back.工作备忘)
        Assert.Equal(cla.班别ID, back.班别ID)
        ' OpenFile counts each open in 开次数, so the first reopen reads 1.
        ' UnregisteredClassFileOpensFiftyTimes relies on the same counter.
        Assert.Equal(1, back.开次数)
        ' The photo's height of 6 coming back shows that the bitmap itself is written into the
        ' file, not only a reference to it.
        Assert.Equal(6, back.各学生(1).基本情况.相片.Height)
        Assert.Equal("第一列", back.本班表格资料(0).表格.Columns(0).ColumnName)
        ' A file naming a type that no class file holds is refused, not built.
        CType(cla.本班表格资料, IList).Add(New Text.StringBuilder("x"))
        ' Adding through the IList interface puts a StringBuilder into the table list, so the
        ' written file names a type that OpenFile must refuse.
        cla.WriteFile(path)
        ' Reply(OK) dismisses the refusal message. OpenFile then returns Nothing, and the message
        ' names the type.
        OnModal(Reply(DialogResult.OK))
        Assert.Null(New ClassClass("aclass").OpenFile(path))
        Assert.StartsWith("不允许的类型：System.Text.StringBuilder", Shown(0))
    End Sub

    <Fact> Sub MemoStaysWithItsClassAndIsSaved()
        Dim a As ClassClass = NewClass("一班", "张三")
        Dim path As String = IO.Path.GetTempFileName()
        a.WriteFile(path)
        ' Clearing the selection first makes the next assignment a real change, so the selection
        ' handler loads 一班's memo into TextBoxBw.
        Main.TreeViewM.SelectedNode = Nothing
        Main.TreeViewM.SelectedNode = Main.TreeViewM.Nodes(0)
        ' Saved is True when the class holds edits not yet written. It is False straight after
        ' WriteFile, and CancelKeepsAnEditedClassOpen treats True as unsaved.
        Assert.False(a.Saved)
        Main.TextBoxBw.Text = "周五开家长会"
        ' Creating 二班 moves the selection. The typed memo is stored into 一班, and the box is
        ' emptied for the new class.
        Dim b As ClassClass = NewClass("二班")
        Assert.Equal("", Main.TextBoxBw.Text)
        Main.TextBoxBw.Text = "交作业"
        ' Selecting a student of 一班 writes "交作业" into 二班 and shows 一班's memo again. Because the
        ' memo changed, 一班 is now marked as edited.
        SelectStudent(a.各学生(0))
        Assert.Equal("周五开家长会", Main.TextBoxBw.Text)
        Assert.Equal("交作业", b.工作备忘)
        Assert.True(a.Saved)
        OnModal(Reply(DialogResult.OK))
        ' Save writes to the path 一班 was last written to, which is why the reopened file holds the
        ' memo. The queued OK closes the save message.
        Main.MenuItemSaveACla.PerformClick()
        Assert.Equal("周五开家长会", New ClassClass("aclass").OpenFile(path).工作备忘)
    End Sub

    <Fact> Sub SelectedStudentsPhotoIsShown()
        Dim cla As ClassClass = NewClass("一班", "张三")
        Dim photo As New Bitmap(8, 8)
        cla.各学生(0).基本情况.相片 = photo
        SelectStudent(cla.各学生(0))
        ' The picture box is given the student's own Bitmap object, not a copy. Selecting the
        ' class node then clears it.
        Assert.Same(photo, Main.PtBStu.Image)
        Main.TreeViewM.SelectedNode = Main.TreeViewM.Nodes(0)
        Assert.Null(Main.PtBStu.Image)
    End Sub

    <Fact> Sub ScreenSettingsApplyAtOnceAndAfterRestart()
        ' In the settings dialog the memo box, status bar and help list are turned off and the
        ' photo panel is turned on.
        OnModal(Sub(f As Form)
                    Dim s As FormSetclass = CType(f, FormSetclass)
                    s.CheckBoxBw.Checked = False
                    s.CheckBoxXp.Checked = True
                    s.CheckBoxZt.Checked = False
                    s.CheckBoxBz.Checked = False
                    s.BtnClose.PerformClick()
                End Sub)
        Main.MenuItemOpenSet.PerformClick()
        ' The first pass checks that the settings take effect at once. Restart then makes the
        ' second pass check the settings reloaded on start.
        For i As Integer = 1 To 2
            ' Focus and Pump let the layout settle before visibility is read.
            Main.TextBoxBw.Focus()
            Pump()
            Assert.False(Main.TextBoxBw.Visible)
            Assert.True(Main.PanelPto.Visible)
            Assert.False(FormMain.SttBar.Visible)
            Assert.False(FormMain.LstHelp.Visible)
            Restart()
        Next
    End Sub

    <Fact> Sub HelpFileIsShown()
        Main.MenuItemHelpFile.PerformClick()
        Dim help As FormAbout = Application.OpenForms.OfType(Of FormAbout)().Single()
        Assert.True(help.RTextBoxBz.Visible)
        Assert.Contains("学生干部.座位.宿舍", help.RTextBoxBz.Text)
    End Sub

    <Fact> Sub FocusedListIsExported()
        NewClass("一班", "张三", "李四")
        ' ComboBoxStu index 1 picks the view. Focusing ListViewClaList makes it the list that the
        ' export takes.
        Main.MenuItemClaList.PerformClick()
        Dim f As FormClaList = Child(Of FormClaList)()
        f.ComboBoxStu.SelectedIndex = 1
        f.ListViewClaList.Focus()
        Main.MenuItemToExcel.PerformClick()
        ' The export writes tab-separated text to Sheet1.txt in the temp folder. It holds a header
        ' row plus one row per student, so two students give 3 rows.
        Dim rows As String() = IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "Sheet1.txt"))
        Assert.Equal(3, rows.Length)
        Assert.StartsWith("学号" & vbTab & "姓名", rows(0))
        Assert.Contains("李四", rows(2))
    End Sub

    <Fact> Sub PasswordProtectedClassOpensOnlyWithItsPassword()
        Dim cla As ClassClass = NewClass("一班", "张三")
        Main.MenuItemDisCla.PerformClick()
        ' The first handler sets "abc" twice in FormOpenPwd. Reply(OK) closes the confirmation
        ' that follows.
        OnModal(Sub(f As Form)
                    Dim p As FormOpenPwd = CType(f, FormOpenPwd)
                    p.TextBoxNew.Text = "abc"
                    p.TextBoxNew2.Text = "abc"
                    p.ButtonOk.PerformClick()
                End Sub, Reply(DialogResult.OK))
        Child(Of FormClass)().ButtonHigh.PerformClick()
        Assert.Equal("abc", cla.打开密码)
        ' The file gets a .cla name in the temp folder so that Choose can pick it in the open
        ' dialog.
        Dim path As String = IO.Path.GetTempPath() & "一班.cla"
        cla.WriteFile(path)
        ' Emptying Classes and the tree makes the reopened class the only one, which the final
        ' count of 1 relies on.
        Classes.Clear()
        Main.TreeViewM.Nodes.Clear()
        ' The wrong password goes first, then the right one. Each pass queues the file choice and
        ' the password entry.
        For Each pwd As String In {"abd", "abc"}
            OnModal(Choose(path), Sub(f As Form)
                                      Dim p As FormOpenPwd = CType(f, FormOpenPwd)
                                      p.TbInput.Text = pwd
                                      p.ButtonOn.PerformClick()
                                  End Sub)
            ' Only the wrong password raises a message, so only that pass queues an OK.
            If pwd = "abd" Then OnModal(Reply(DialogResult.OK))
            Main.MenuItemOpenCla.PerformClick()
            Pump()
        Next
        ' Shown(1) is checked because Shown(0) is the confirmation given when the password was
        ' set.
        Assert.Equal("密码错误，无法打开该班文件！", Shown(1))
        Assert.Equal(1, Classes.Count)
        Assert.Equal("张三", Classes(0).各学生(0).基本情况.姓名)
        Assert.Equal("一班", Main.TreeViewM.SelectedNode.Text)
    End Sub

    <Fact> Sub CancelKeepsAnEditedClassOpen()
        Dim cla As ClassClass = NewClass("一班", "张三")
        cla.WriteFile(IO.Path.GetTempFileName())
        ' Marking the class as edited makes both Close and Exit ask about saving.
        cla.Saved = True
        OnModal(Reply(DialogResult.Cancel))
        Main.MenuItemCloseCla.PerformClick()
        OnModal(Reply(DialogResult.Cancel))
        Main.MenuItemEnd.PerformClick()
        ' Cancel on each of the two questions keeps the class, its node and the main window.
        Assert.Equal({"一班存在未保存的编辑！" & vbLf & "是否要保存班文件？", "一班存在未保存的编辑！" & vbLf & "是否要保存班文件？"}, Shown)
        Assert.True(Main.Visible)
        Assert.Same(cla, Classes(0))
        Assert.Equal(1, Main.TreeViewM.Nodes.Count)
    End Sub

    <Fact> Sub WindowMenuArrangesAndClosesChildren()
        NewClass("一班", "张三")
        Main.MenuItemDisCla.PerformClick()
        Main.MenuItemClaList.PerformClick()
        ' Vertical tiling gives the two children separate bounds, while cascading makes them
        ' overlap.
        Main.MenuItemTileV.PerformClick()
        Pump()
        Dim a As Form = Main.MdiChildren(0), b As Form = Main.MdiChildren(1)
        Assert.False(a.Bounds.IntersectsWith(b.Bounds))
        Main.MenuItemCascade.PerformClick()
        Pump()
        Assert.True(a.Bounds.IntersectsWith(b.Bounds))
        Main.MenuItemCloseAll.PerformClick()
        Pump()
        Assert.Empty(Main.MdiChildren)
    End Sub

    <Fact> Sub RegistrationCodeIsCheckedAndStoredButDoesNotRegister()
        Dim file As String = Application.StartupPath & "/SerNumP.txt"
        ' Deleting SerNumP.txt before Restart makes the program start with no stored code.
        IO.File.Delete(file)
        Restart()
        OnModal(Sub(f As Form)
                    Dim r As FormPwd = CType(f, FormPwd)
                    ' "12ab" is refused as illegal. The twelve-digit code is accepted and stored,
                    ' yet CheckPwd still fails on it.
                    r.TextBoxPwd.Text = "12ab"
                    r.ButtonCheck.PerformClick()
                    r.TextBoxPwd.Text = "123456789012"
                    r.ButtonCheck.PerformClick()
                End Sub, Reply(DialogResult.OK), Reply(DialogResult.OK))
        Main.MenuItemreg.PerformClick()
        Assert.Equal("非法注册码，无法注册！", Shown(0))
        Assert.StartsWith("程序已接纳注册码！", Shown(1))
        Assert.Equal("123456789012", ModuleReg.ReadPwd())
        Assert.False(ModuleReg.CheckPwd(ModuleReg.ReadPwd().ToCharArray()))
        ' The file is deleted again so that later tests start without a stored code.
        IO.File.Delete(file)
        Main.MenuItemAbout.PerformClick()
        Dim about As FormAbout = Application.OpenForms.OfType(Of FormAbout)().Single()
        Assert.Equal(ModuleReg.SerNum, about.TextBoxXl.Text)
    End Sub

    <Fact> Sub OneStudentIsAddedAndADuplicateNameRefused()
        Dim cla As ClassClass = NewClass("一班", "张三")
        ' The queue answers, in order, the name box and the result message of each of the two
        ' clicks.
        OnModal(Type("李四"), Reply(DialogResult.OK), Type("李四"), Reply(DialogResult.OK))
        Main.MenuItemAddStu.PerformClick()
        Main.MenuItemAddStu.PerformClick()
        Assert.Equal({"成功添加一名学生！", "该班内已存在相同的学生名！请重新输入。"}, Shown)
        Assert.Equal(2, cla.各学生.Count)
        Assert.Equal(2, Main.TreeViewM.Nodes(0).Nodes.Count)
        ' A new student's entry year is 组建年份 + 2000.
        Assert.Equal(cla.组建年份 + 2000, cla.各学生(1).入学资料.入学时间.Year)
    End Sub

    <Fact> Sub ManyStudentsAreAddedAndDuplicatesListed()
        Dim cla As ClassClass = NewClass("一班", "张三")
        OnModal(Sub(f As Form)
                    Dim i As FormInput = CType(f, FormInput)
                    ' The pasted names are one per line, and the blank line is skipped. 张三 is
                    ' refused because the class already has that name, and the second 李四 is
                    ' refused as a repeat within the input. That leaves 李四 and 王五 to be added, so
                    ' the count is 2.
                    i.TextBoxInput.Text = "李四" & vbCrLf & "张三" & vbCrLf & vbCrLf & "王五" & vbCrLf & "李四"
                    i.ButtonOK.PerformClick()
                End Sub, Reply(DialogResult.OK), Reply(DialogResult.OK))
        Main.MenuItemAddStuLot.PerformClick()
        ' Refused names are listed in the order met: 张三 first, then the second 李四.
        Assert.Equal({"未被添加的重复的学生名：张三、李四", "成功添加2名学生"}, Shown)
        Assert.Equal({"张三", "李四", "王五"}, cla.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.姓名))
        Assert.Equal(3, Main.TreeViewM.Nodes(0).Nodes.Count)
    End Sub

    <Fact> Sub StudentDataColumnsLandOnTheRightStudents()
        Dim cla As ClassClass = NewClass("一班", "张三", "李四", "王五")
        ' The dictionary key is the ComboBoxXj index that picks the field: 0 is 学号, 3 is 性别 and 4
        ' is 出生日期. Each line holds a name, a space and a value.
        Dim input As New Dictionary(Of Integer, String) From {
            {0, "王五 123456789012" & vbLf & "张三 7" & vbLf & "李四 8" & vbLf & "王五 7"},
            {3, "张三 男" & vbLf & "李四 女" & vbLf & "王五 未知"},
            {4, "李四 2010-5-6" & vbLf & "王五 明天"}}
        For Each item As KeyValuePair(Of Integer, String) In input
            OnModal(Sub(f As Form)
                        Dim i As FormInput = CType(f, FormInput)
                        ' After OK applies the lines, Cancel closes the input window. Reply(Yes)
                        ' answers the question raised on OK, and Reply(OK) closes the result
                        ' message.
                        i.ComboBoxXj.SelectedIndex = item.Key
                        i.TextBoxInput.Text = item.Value
                        i.ButtonOK.PerformClick()
                        i.ButtonCancel.PerformClick()
                    End Sub, Reply(DialogResult.Yes), Reply(DialogResult.OK))
            Main.MenuItemAddXj.PerformClick()
        Next
        Assert.Equal({"成功加入2条学号信息！", "成功加入2条性别信息！", "成功加入1条出生日期信息！"}, Shown.Where(Function(s) s.StartsWith("成功")))
        ' Only 张三 and 李四 get numbers. 王五's two lines, one beyond Integer range and one repeating
        ' 张三's 7, leave 王五 at 0.
        Assert.Equal({7, 8, 0}, cla.各学生.Cast(Of ClassStudent).Select(Function(s) s.在校情况.学号))
        ' 男 maps to 1 and 女 to 2. "未知" sets nothing, so the value stays 0.
        Assert.Equal({1, 2, 0}, cla.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.性别))
        Assert.Equal(#5/6/2010#, cla.各学生(1).基本情况.出生日期)
        ' "明天" is not taken as a date, so 王五 keeps 1990-1-1.
        Assert.Equal(#1/1/1990#, cla.各学生(2).基本情况.出生日期)
    End Sub

    <Fact> Sub DeletedStudentLeavesClassAndTree()
        Dim cla As ClassClass = NewClass("一班", "张三", "李四")
        ' This score belongs to 张三 and must go when he is deleted.
        cla.本班考试成绩.Add(New ClassScore With {.学生id = cla.各学生(0).学生ID})
        SelectStudent(cla.各学生(0))
        ' Opening 张三's info window lets the test check that deleting him closes it.
        Main.MenuItemStuMsg.PerformClick()
        ' Yes confirms the deletion, and OK closes the result message.
        OnModal(Reply(DialogResult.Yes), Reply(DialogResult.OK))
        Main.MenuItemStuDel.PerformClick()
        Assert.Equal({"李四"}, cla.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.姓名))
        Assert.Equal({"李四"}, Main.TreeViewM.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal(0, cla.本班考试成绩.Count)
        Assert.Empty(Main.MdiChildren)
        Assert.Null(SelStudent)
    End Sub
End Class

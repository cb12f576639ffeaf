''' <summary>Start, the class file, and the jobs of the main window's menus.</summary>
Public Class MainTests
    Inherits UiTest

    <Fact> Sub StartComputesSerialNumberFromDiskIdentity()
        Assert.Equal("班级管理系统", Main.Text)
        Assert.Matches("^-?\d+--?\d+--?\d+$", ModuleReg.SerNum)
        Assert.Equal(ModuleReg.GetHash(), ModuleReg.SerNum)
        Assert.False(ModuleReg.CheckPwd(ModuleReg.ReadPwd().ToCharArray()))
    End Sub

    <Fact> Sub NewClassMenuAddsClassToTree()
        OnModal(Type("高一(3)班"))
        Main.MenuItemNewCla.PerformClick()
        Pump()
        Assert.Equal("高一(3)班", Main.TreeViewM.Nodes(0).Text)
        Assert.Same(Classes(0), SelClass)
        Dim years As ComboBox = Child(Of FormClass)().ComboBoxCompose
        Assert.Equal(CStr(2000 + SelClass.组建年份), years.Text)
    End Sub

    <Fact> Sub ClassFileKeepsItsStudents()
        Dim cla As ClassClass = NewClass("一班", "张三", "李四")
        cla.各学生(1).在校情况.学号 = 12
        cla.工作备忘 = "开家长会"
        Dim path As String = IO.Path.GetTempFileName()
        Assert.StartsWith("成功保存", cla.WriteFile(path))
        Dim back As ClassClass = New ClassClass("aclass").OpenFile(path)
        Assert.Equal({"张三", "李四"}, back.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.姓名))
        Assert.Equal(12, back.各学生(1).在校情况.学号)
        Assert.Equal("开家长会", back.工作备忘)
        Assert.Equal(cla.班别ID, back.班别ID)
        Assert.Equal(1, back.开次数)
    End Sub

    <Fact> Sub MemoStaysWithItsClassAndIsSaved()
        Dim a As ClassClass = NewClass("一班", "张三")
        Dim path As String = IO.Path.GetTempFileName()
        a.WriteFile(path)
        Main.TreeViewM.SelectedNode = Nothing
        Main.TreeViewM.SelectedNode = Main.TreeViewM.Nodes(0)
        Assert.False(a.Saved)
        Main.TextBoxBw.Text = "周五开家长会"
        Dim b As ClassClass = NewClass("二班")
        Assert.Equal("", Main.TextBoxBw.Text)
        Main.TextBoxBw.Text = "交作业"
        SelectStudent(a.各学生(0))
        Assert.Equal("周五开家长会", Main.TextBoxBw.Text)
        Assert.Equal("交作业", b.工作备忘)
        Assert.True(a.Saved)
        OnModal(Reply(DialogResult.OK))
        Main.MenuItemSaveACla.PerformClick()
        Assert.Equal("周五开家长会", New ClassClass("aclass").OpenFile(path).工作备忘)
    End Sub

    <Fact> Sub SelectedStudentsPhotoIsShown()
        Dim cla As ClassClass = NewClass("一班", "张三")
        Dim photo As New Bitmap(8, 8)
        cla.各学生(0).基本情况.相片 = photo
        SelectStudent(cla.各学生(0))
        Assert.Same(photo, Main.PtBStu.Image)
        Main.TreeViewM.SelectedNode = Main.TreeViewM.Nodes(0)
        Assert.Null(Main.PtBStu.Image)
    End Sub

    <Fact> Sub ScreenSettingsApplyAtOnceAndAfterRestart()
        OnModal(Sub(f As Form)
                    Dim s As FormSetclass = CType(f, FormSetclass)
                    s.CheckBoxBw.Checked = False
                    s.CheckBoxXp.Checked = True
                    s.CheckBoxZt.Checked = False
                    s.CheckBoxBz.Checked = False
                    s.BtnClose.PerformClick()
                End Sub)
        Main.MenuItemOpenSet.PerformClick()
        For i As Integer = 1 To 2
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
        Main.MenuItemClaList.PerformClick()
        Dim f As FormClaList = Child(Of FormClaList)()
        f.ComboBoxStu.SelectedIndex = 1
        f.ListViewClaList.Focus()
        Main.MenuItemToExcel.PerformClick()
        Dim rows As String() = IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "Sheet1.txt"))
        Assert.Equal(3, rows.Length)
        Assert.StartsWith("学号" & vbTab & "姓名", rows(0))
        Assert.Contains("李四", rows(2))
    End Sub
End Class

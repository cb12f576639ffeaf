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
End Class

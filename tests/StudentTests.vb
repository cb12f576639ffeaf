''' <summary>Students: moving them between classes, their base data and the class statistics.</summary>
Public Class StudentTests
    Inherits UiTest

    ''' <summary>The students shown under each class node, in name order.</summary>
    Private Function Tree() As String
        ' Names are sorted inside each class, so a student listed twice or missed shows in the
        ' text.
        Return String.Join(" ", Main.TreeViewM.Nodes.Cast(Of TreeNode).Select(
            Function(c) c.Text & ":" & String.Join(",", c.Nodes.Cast(Of TreeNode).Select(
                Function(n) CType(n.Tag, ClassStudent).基本情况.姓名).OrderBy(Function(n) n))))
    End Function

    ''' <summary>学生 → 调动到其它班 for the selected student and the next one in its class.</summary>
    Private Sub MoveWithNext(ByVal stu As ClassStudent, ByVal target As String)
        SelectStudent(stu)
        OnModal(Sub(f As Form)
                    Dim m As FormToOther = CType(f, FormToOther)
                    ' The student just after stu in the check list is also checked, so stu must
                    ' not be the last one.
                    m.CklstStu.SetItemChecked(m.CklstStu.Items.IndexOf(stu.基本情况.姓名) + 1, True)
                    m.GpbNew.Controls.OfType(Of RadioButton)().Single(Function(r) r.Text = target).Checked = True
                    m.BtnGo.PerformClick()
                End Sub, Reply(DialogResult.OK), Reply(DialogResult.OK))
        Main.MenuItemStuDiao.PerformClick()
    End Sub

    <Fact> Sub MovedStudentsAreShownOnceUnderTheNewClass()
        Dim a As ClassClass = NewClass("一班", "甲", "乙", "丙")
        Dim b As ClassClass = NewClass("二班", "丁")
        For i As Integer = 0 To 2
            a.各学生(i).在校情况.学号 = i + 1
        Next
        b.各学生(0).在校情况.学号 = 3
        MoveWithNext(a.各学生(0), "二班")
        ' 甲 and 乙 leave 一班 and appear once under 二班.
        Assert.Equal("一班:丙 二班:丁,乙,甲", Tree())
        ' Sorting by 学号 changes which student b.各学生(1) is before the move back.
        Main.MenuItemXh.PerformClick()
        MoveWithNext(b.各学生(1), "一班")
        Assert.Equal("一班:丙,乙,甲 二班:丁", Tree())
        ' Students moved back are appended after 丙.
        Assert.Equal({"丙", "甲", "乙"}, a.各学生.Cast(Of ClassStudent).Select(Function(s) s.基本情况.姓名))
    End Sub

    <Fact> Sub ExamNumbersThatBeginAlikeCanBeTyped()
        Dim cla As ClassClass = NewClass("一班", "甲", "乙")
        cla.各学生(0).在校情况.考号 = "1"
        SelectStudent(cla.各学生(1))
        Main.MenuItemStuMsg.PerformClick()
        Dim f As FormStuMsg = Child(Of FormStuMsg)()
        f.TabControlStuMsg.SelectedTab = f.TabPageZx
        f.TbKh.Focus()
        f.TbKh.Text = "1"
        ' The box takes "1" while typing even though 甲 has "1". The check runs on leaving the box,
        ' when "12" is stored.
        f.TbKh.Text = "12"
        f.TbDhZx.Focus()
        Assert.Equal("12", cla.各学生(1).在校情况.考号)
        f.TbKh.Focus()
        f.TbKh.Text = "1"
        OnModal(Reply(DialogResult.OK))
        ' Leaving with "1" repeats 甲's 考号. The message is shown, and both the box and the field
        ' are emptied.
        f.TbDhZx.Focus()
        Pump()
        Assert.Equal("考号与学生甲重复！请重新输入。", Shown.Last())
        Assert.Equal("", f.TbKh.Text)
        Assert.Equal("", cla.各学生(1).在校情况.考号)
    End Sub

    <Fact> Sub PhotosOfEitherCaseAreOfferedAndLoad()
        ' One folder for every run, since Mono's dialog reopens in the last folder.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalvelio-photos")
        IO.Directory.CreateDirectory(dir)
        Using b As New Bitmap(6, 4)
            b.Save(dir & "/photo.jpg", Imaging.ImageFormat.Jpeg)
            b.Save(dir & "/photo2.JPG", Imaging.ImageFormat.Jpeg)
        End Using
        Dim cla As ClassClass = NewClass("一班", "甲")
        SelectStudent(cla.各学生(0))
        Main.MenuItemStuMsg.PerformClick()
        Dim f As FormStuMsg = Child(Of FormStuMsg)()
        Dim offered As String() = Nothing
        For Each name As String In {"photo.jpg", "photo2.JPG"}
            OnModal(Sub(d As Form)
                        Dim list As ListView = d.Controls.OfType(Of ListView)().Single()
                        Dim fileName As ComboBox = d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "")
                        ' Both the lower-case and upper-case .jpg files must be listed.
                        Dim open As Button = d.Controls.OfType(Of Button)().First(Function(c) c.Text = "Open")
                        Settle()
                        ' The folder is entered only if the dialog is not already showing it.
                        If Not list.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "photo.jpg") Then
                            fileName.Text = dir
                            open.PerformClick()
                        End If
                        Settle()
                        offered = list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                        fileName.Text = name
                        open.PerformClick()
                    End Sub)
            f.ButtonAdd.PerformClick()
            Pump()
            Assert.Equal(6, cla.各学生(0).基本情况.相片.Width)
            Assert.Same(cla.各学生(0).基本情况.相片, f.PtBStu.Image)
            ' Clearing the photo lets the next pass prove the second file loaded.
            cla.各学生(0).基本情况.相片 = Nothing
        Next
        Assert.Equal({"photo.jpg", "photo2.JPG"}, offered.OrderBy(Function(n) n))
    End Sub

    <Fact> Sub ClassStatisticsCountBoysAndGirls()
        Dim cla As ClassClass = NewClass("一班", "甲", "乙", "丙", "丁")
        For i As Integer = 0 To 2
            ' One boy and two girls. 丁 has no 性别, so 丁 counts in the total only.
            cla.各学生(i).基本情况.性别 = If(i = 0, 1, 2)
        Next
        cla.各学生(3).家庭情况.是否独生子女 = 1
        ' 是否近视 = 2 is not counted as 近视, so the count is 0.
        cla.各学生(2).健康情况.是否近视 = 2
        Main.MenuItemDisCla.PerformClick()
        Dim items As String() = Child(Of FormClass)().ListBoxTj.Items.Cast(Of String).ToArray()
        ' 占25% is one only child out of 4 students.
        Assert.Equal({"学生总人数：4", "  男生人数：1", "  女生人数：2", "在学人数：4", "独生子女人数：1", "    占25%", "近视人数：0"},
                     items.Skip(2).Take(7))
    End Sub

    <Fact> Sub CommentOfEachTermIsKept()
        Dim cla As ClassClass = NewClass("一班", "甲")
        SelectStudent(cla.各学生(0))
        Main.MenuItemStuCom.PerformClick()
        Dim f As FormComment = Child(Of FormComment)()
        ' Switching terms stores the text trimmed of its trailing spaces under the current term.
        f.TbComment.Text = "学习认真  "
        f.ComboBoxTerm.SelectedIndex = TempSave.本学期 - 1
        Assert.Equal("", f.TbComment.Text)
        ' Inserting item 0 fills the previous term with the first '|'-separated entry of 班设置.期末评语.
        f.CbbSome.SelectedIndex = 0
        f.BtnInsert.PerformClick()
        f.ComboBoxTerm.SelectedIndex = TempSave.本学期
        Assert.Equal("学习认真", f.TbComment.Text)
        Dim byTerm = cla.各学生(0).期末评语.Cast(Of ClassCommment).ToDictionary(Function(c) c.评语学期id, Function(c) c.评语)
        Assert.Equal("学习认真", byTerm(TempSave.本学期))
        Assert.Equal(cla.班设置.期末评语.Split("|"c)(0), byTerm(TempSave.本学期 - 1))
        ' True here means the class holds unsaved edits.
        Assert.True(cla.Saved)
    End Sub

    <Fact> Sub CreditsAreAddedOnceACourseWithTheirTotal()
        Dim cla As ClassClass = NewClass("一班", "甲")
        SelectStudent(cla.各学生(0))
        Main.MenuItemCredit.PerformClick()
        Dim f As FormCredit = Child(Of FormCredit)()
        For Each credit As String() In {({"数学", "3"}), ({"语文", "4"}), ({"数学", "2"})}
            f.CbKcA.Text = credit(0)
            f.CbXfA.Text = credit(1)
            OnModal(Reply(DialogResult.OK))
            f.ButtonAdd.PerformClick()
        Next
        Assert.Equal({"成功添加该学生的学分登记！", "成功添加该学生的学分登记！", "输入的所修课程已有学分登记！请输入不同课程。"}, Shown)
        ' TbCr0 shows the count of 2 credits and TbCr1 the total of 3+4 = 7. The refused second 数学
        ' leaves 数学 at 3.
        Assert.Equal({"2", "7"}, {f.TbCr0.Text, f.TbCr1.Text})
        Assert.Equal({3, 4}, cla.各学生(0).取得学分.Cast(Of ClassCredit).Select(Function(c) c.学分))
    End Sub
End Class

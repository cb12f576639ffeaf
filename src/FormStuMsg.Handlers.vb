' Event handlers for a student detail window, working on the student in ThisStu and the class
' reached through its 所在班. Renaming, the photo buttons and the number, code and exam-number boxes
' each first check the entered value against the student's classmates. The photo buttons and the
' rename also update the student object and set the class's Saved flag to True, which the file's
' own comments treat as "changed". The rename also refreshes the window title and the matching
' node in the MDI parent's tree. Combo handlers show or hide the follow-up panels, and the Chg
' flag keeps load-time events from running the checks.
Partial Public Class FormStuMsg
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

#End Region

    Private Sub ButtonChgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChgName.Click
        Dim OldName As String = TbXm.Text           '原姓名
        Dim Prompt As String = "请输入新的学生姓名："
        ' InputBox returns an empty string when cancelled, so cancelling and a blank entry both
        ' stop at the next line.
        Dim NewName As String = InputBox(Prompt, "更改学生姓名", OldName).Trim      '读入新的姓名
        If NewName.Length = 0 Then Exit Sub
        ' An unchanged name has to stop here, or the scan below would find ThisStu itself and
        ' report a duplicate.
        If OldName = NewName Then Exit Sub

        '开始处理输入的新姓名。
        '先检查该班级是否已有此名字的学生。
        Dim stu As ClassStudent
        ' ThisStu is included in the scan, but it cannot match because its current name differs
        ' from NewName.
        For Each stu In ThisStu.所在班.各学生
            If stu.基本情况.姓名 = NewName Then
                MessageBox.Show("班上已有相同学生姓名存在，请输入另一个姓名！")
                Exit Sub
            End If
        Next

        '班上未有此名，可以改变姓名。
        TbXm.Text = NewName             '修改学生信息窗口
        ThisStu.基本情况.姓名 = NewName     '修改学生基本情况中的姓名
        ThisStu.所在班.Saved = True     '重设为文件已变更。

        '修改学生窗口标题。
        Me.Text = ThisStu.基本情况.姓名 & "的基本情况"

        '修改窗口左侧的树状图中的相应结点。
        Dim TnMain As System.Windows.Forms.TreeView

        Dim ct As Control, pl As Panel
        ' Looks for a TreeView inside a Panel named "PanelSp". GoTo aa lands on the outer Next, so
        ' it leaves only the inner loop. The node search below depends on TnMain having been found
        ' here.
        For Each ct In Me.MdiParent.Controls
            If TypeOf (ct) Is Panel And ct.Name = "PanelSp" Then
                pl = CType(ct, Panel)
                Dim it As Control
                For Each it In pl.Controls
                    If TypeOf (it) Is TreeView Then
                        TnMain = CType(it, TreeView)
                        GoTo aa
                    End If
                Next
            End If
aa:     Next

        Dim tn As TreeNode, tnstu As TreeNode

        ' Top-level nodes carry a class object in Tag and their children carry student objects.
        ' Both are matched by reference with Is.
        For Each tn In TnMain.Nodes
            If tn.Tag Is ThisStu.所在班 Then
                For Each tnstu In tn.Nodes
                    If tnstu.Tag Is ThisStu Then

                        If TempSave.显示姓名和学号 = True Then
                            '保存时，显示学号和姓名
                            Dim st As String
                            ' The number is padded to two digits before the comma. For example, 5
                            ' gives "5,", which is 2 characters, so it becomes "05,"; 12 stays
                            ' "12,". A number of 0 or less gives no prefix, so the node reads just
                            ' the name.
                            If ThisStu.在校情况.学号 > 0 Then
                                st = CStr(ThisStu.在校情况.学号) & ","
                                If st.Length = 2 Then
                                    st = "0" + st
                                End If
                            Else
                                st = ""
                            End If
                            tnstu.Text = st + ThisStu.基本情况.姓名
                        Else
                            tnstu.Text = ThisStu.基本情况.姓名
                        End If

                        '为了强制树状图改变显示，先将选中的结点设置为nothing，再重新选中该结点。
                        TnMain.SelectedNode = Nothing
                        TnMain.SelectedNode = tnstu

                        Exit For
                    End If
                Next
                ' Stops after the first class node whose Tag matches, whether or not the student
                ' node was found.
                Exit For        '一个班级不可能有两个相同名字的学生。
            End If
        Next


    End Sub

    '添加相片
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Dim od As New OpenFileDialog
        od.DefaultExt = ".jpg"
        od.Filter = "图片文件 (*.JPG;*.GIF)|*.JPG;*.GIF;*.jpg;*.gif"
        Dim DR As DialogResult = od.ShowDialog
        If DR = DialogResult.OK Then
            ' The bitmap is built from an in-memory copy of the bytes, so the file on disk is not
            ' tied to the image.
            PtBStu.Image = New Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(od.FileName)))
            ' The picture box and the student share the same Image object.
            ThisStu.基本情况.相片 = PtBStu.Image        '相片
            ThisStu.所在班.Saved = True     '重设为文件已变更。
        End If
    End Sub
    '清除相片
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        '确认询问
        Dim DR As DialogResult = MessageBox.Show("确实要清除相片吗？", "提示", MessageBoxButtons.YesNo)
        If DR = DialogResult.Yes Then
            PtBStu.Image = Nothing
            ThisStu.基本情况.相片 = Nothing
            ThisStu.所在班.Saved = True     '重设为文件已变更。
        End If
    End Sub

    Private Sub CbZzmm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbZzmm.SelectedIndexChanged
        If CbZzmm.SelectedIndex > 0 Then        'index = 0时 为"无"
            PlRtsj.Visible = True
        Else
            PlRtsj.Visible = False
        End If
    End Sub

    Private Sub CbXrgb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbXrgb.TextChanged
        ' Clearing the first combo hides PanelJ1 and clears CbXrgb1. Clearing CbXrgb1 fires its
        ' own handler, which also hides PanelJ2.
        If CbXrgb.Text.Trim.Length > 0 Then
            PanelJ1.Visible = True
        Else
            PanelJ1.Visible = False
            CbXrgb1.Text = ""
            PanelJ2.Visible = False
            CbXrgb2.Text = ""
        End If
    End Sub

    Private Sub CbXrgb1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbXrgb1.TextChanged
        ' Visible is False while the parent panel is hidden, so PanelJ2 appears only when CbXrgb1
        ' is both showing and non-blank.
        If CbXrgb1.Visible = True And CbXrgb1.Text.Trim.Length > 0 Then
            PanelJ2.Visible = True
        Else
            PanelJ2.Visible = False
            CbXrgb2.Text = ""
        End If
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    Private Sub FormStuMsg_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Keeps the tab index in ShowStuMsgIndex after the window closes.
        ShowStuMsgIndex = TabControlStuMsg.SelectedIndex    '退出时 记录当时选中的标签
    End Sub

    '学号发生变化。注意，由于跟学号一起变化的学生次序在同班的情况下不会改变，
    '因此不必要像班级信息窗口一样重新显示班上所有学生列表，否则会由于重新排列导致
    '用户在该窗口不停有显示闪动，十分不友好！
    '学号为0是不用判断的。
    '现在的处理办法是：当选择了“当前学号已经有其他学生拥有”时，
    '将学号改为0（不指定学号）。
    Private Sub CbXh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbXh.SelectedIndexChanged
        If Chg = False Then Exit Sub   'windows窗口加载时 也执行此函数
        If CbXh.SelectedIndex = 0 Then Exit Sub     '未指定学号

        Dim StuX As ClassStudent
        For Each StuX In ThisStu.所在班.各学生
            ' The list index is the student number itself, so index 7 means number 7. If a
            ' classmate already has 7, the choice falls back to 0 with no message. That assignment
            ' fires this handler again, which stops at the index-0 check.
            If StuX IsNot ThisStu And StuX.在校情况.学号 = CbXh.SelectedIndex Then
                CbXh.SelectedIndex = 0
                Exit Sub
            End If
        Next
    End Sub

    Private Sub TbDhZx_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbDhZx.Leave
        If Chg = False Then Exit Sub       '窗口未加载完
        If TbDhZx.Text.Trim() = "" Then Exit Sub        '无代号

        Dim StuX As ClassStudent
        For Each StuX In ThisStu.所在班.各学生
            ' Checked when the user leaves the box. The text is compared exactly as typed, without
            ' Trim, and only against the other students.
            If StuX IsNot ThisStu And StuX.在校情况.代号 = TbDhZx.Text Then
                MessageBox.Show("代号与学生" & StuX.基本情况.姓名 & "重复！请重新输入。")
                ' The box is cleared so the user can retype. A blank box passes the check at the
                ' top the next time focus leaves.
                TbDhZx.Text = ""
                Exit Sub
            End If
        Next
    End Sub

    Private Sub TbKh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbKh.Leave
        If Chg = False Then Exit Sub       '窗口未加载完
        If TbKh.Text.Trim() = "" Then Exit Sub      '无考号

        Dim StuX As ClassStudent
        For Each StuX In ThisStu.所在班.各学生
            ' As with the code, checked when the user leaves the box.
            If StuX IsNot ThisStu And StuX.在校情况.考号 = TbKh.Text Then
                MessageBox.Show("考号与学生" & StuX.基本情况.姓名 & "重复！请重新输入。")
                TbKh.Text = ""
                Exit Sub
            End If
        Next
    End Sub

End Class

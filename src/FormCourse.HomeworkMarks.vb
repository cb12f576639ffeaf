' Deletes homework evaluations, sorts the homework list and shows help entries for focused
' controls. Both delete paths remove records from SelStuExeres and Thisclass.本班作业情况, set
' SelCourse.Changed and redraw the list through DisListViewZy.
Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "
#End Region

    ''' <summary>
    ''' The evaluation to delete is found by comparing ZyTbId's text with each record's 作业评价ID in
    ''' Guid.ToString form, lowercase with hyphens. The loop exits right after the removal.
    ''' </summary>
    Private Sub ZyBtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZyBtnDel.Click
        If ZyTbId.Text.Length > 0 Then
            Dim message As String = "确实要删除该学生的作业评价吗？"
            If MessageBox.Show(message, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            Dim strName As String = ZyTbId.Text
            For Each StuEx As ClassStuExercise In SelStuExeres
                Dim tempGuid As Guid = StuEx.作业评价ID
                If tempGuid.ToString = strName Then
                    SelStuExeres.Remove(StuEx)
                    Thisclass.本班作业情况.Remove(StuEx)
                    ZyTbId.Text = ""
                    ZyCbPj.Text = ""

                    LabelZy.Visible = True
                    LabelZy.Text = "成功删除该学生的作业评价"
                    SelCourse.Changed = True
                    DisListViewZy()
                    Exit For
                End If
            Next
        Else
            MessageBox.Show("没有选择作业评价，无法进行删除！")
        End If
    End Sub

    Private Sub ZyBtnDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZyBtnDelAll.Click
        If SelStuExeres.Count = 0 Then
            MessageBox.Show("没有作业评价记录，无法执行删除！")
            Exit Sub
        End If


        Dim message As String = "确实要删除本次作业的所有评价吗？"
        If MessageBox.Show(message, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Removal here is from 本班作业情况, not from the collection being iterated; SelStuExeres is
        ' emptied after the loop.
        For Each StuEx As ClassStuExercise In SelStuExeres
            Thisclass.本班作业情况.Remove(StuEx)
        Next
        SelStuExeres.Clear()
        SelCourse.Changed = True
        MessageBox.Show("成功删除本次作业的所有评价！请注意保存。")

        DisListViewZy()
        LabelZy.Visible = False

        ZyTbId.Text = ""
        ZyTbNum.Text = ""
        ZyTbName.Text = ""
        ZyCbPj.Text = ""

        ChgChangeZy = False
        ButtonBackZy.Focus()

    End Sub

    ''' <summary>
    ''' Column 0 is left unsorted, column 1 uses ClassListNumberSorter and every later column
    ''' ClassListAwardSorter, each built for the clicked column.
    ''' </summary>
    Private Sub ListViewZy_ColumnClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewZy.ColumnClick
        If e.Column > 1 Then   ' 姓名
            ListViewZy.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewZy.Sort()
        ElseIf e.Column = 1 Then '学号
            ListViewZy.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            ListViewZy.Sort()
        End If
    End Sub

    Private Sub AddLstHelp()
        If Not FormMain.LstHelp.Tag = "formcourse" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(HelpHsh("formcourse"))
            FormMain.LstHelp.Tag = "formcourse"
        End If
    End Sub

    ''' <summary>
    ''' The A and C result boxes share help entry 2, as their combos share entry 3.
    ''' </summary>
    Private Sub ExamTbJgC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExamTbJgA.GotFocus, ExamTbJgC.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 2
    End Sub

    Private Sub ExamCbNxC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExamCbNxA.GotFocus, ExamCbNxC.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 3
    End Sub

    Private Sub ScoreTbBz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScoreTbBz.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 5
    End Sub

    Private Sub ScoreCbDj_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScoreCbDj.GotFocus
        AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 6
    End Sub

End Class

Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary


Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form
    '所需的班类
#Region "考试部分"
    '选中的学生作业收集项，可以是全部或者１次作业的

#Region "考试窗体控件"
#End Region


#End Region


#Region "作业部分"
    ''' <summary>
    ''' Deletes the selected exercise from the selected course only after its student evaluations
    ''' are gone. SelStuExeres holds the evaluations for the selected exercise, so a count above
    ''' zero blocks the delete. The removal stays in memory until ButtonSaved writes the class file
    ''' again; setting Changed marks the course as unsaved.
    ''' </summary>
    Private Sub ExerciseBtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ExerciseBtnDel.Click
        If Not IsNothing(SelExercise) Then
            If SelStuExeres.Count > 0 Then
                MessageBox.Show("该次作业中有" & SelStuExeres.Count & "个作业评价！删除这些作业评价后才能删除该次作业。")
                Return
            End If
            Dim MessageBoxStr = "确实要删除该作业吗？（该作业已无学生的作业评价）"
            Dim Rtn As DialogResult = _
            MessageBox.Show(MessageBoxStr, "提示", MessageBoxButtons.YesNo)
            If Rtn = DialogResult.No Then Exit Sub
            ' The exercise is removed only from the in-memory course. Nothing is written to disk
            ' here; the confirmation text reminds the user to save.
            Me.SelCourse.本课程的各次作业.Remove(SelExercise)
            Me.SelCourse.Changed = True
            MessageBox.Show("成功删除一作业！请注意保存！")
            ExerciseTbIdC.Text = ""
            ExerciseTbMcC.Text = ""
            ExerciseCbNxC.Text = ""
            ExerciseTbYqC.Text = ""
            ' The selection and its evaluation list are cleared together, so a second click on
            ' delete goes to the "no exercise selected" branch and not to a stale object.
            SelExercise = Nothing
            Me.SelStuExeres.Clear()
            ExerciseBtnChg.Enabled = False
            RefListviewExercise()
        Else
            MessageBox.Show("没有选定作业，无法进行删除！")
        End If
    End Sub
#End Region

#Region "作业窗体中控件"
    Private Sub ListViewExercise_ColumnClick(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
           Handles ListViewExercise.ColumnClick
        If e.Column > 0 Then  '0列排序后变无序
            ' Each click builds a new sorter for the clicked column and replaces the old one, so
            ' only one column sets the order at a time.
            ListViewExercise.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewExercise.Sort()
        End If
    End Sub

    ''' <summary>
    ''' Opens a rich-text editor for the selected exercise's content, or focuses the one already
    ''' open. Open editors are kept in RtFrmArrst and found by a Name made of a fixed prefix, a
    ''' vertical bar and the exercise ID, so each exercise gets at most one editor from this button.
    ''' </summary>
    Private Sub ButtonExer_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles ButtonExer.Click
        If Not IsNothing(SelExercise) Then
            Dim RtF As FormRtextEdit
            For Each RtF In RtFrmArrst
                If RtF.Name = "作业内容|" & SelExercise.作业ID.ToString Then
                    RtF.Focus()
                    Exit Sub
                End If
            Next
            RtF = New FormRtextEdit
            With RtF
                ' The editor gets the course object through Tag. The Name set next is the key the
                ' loop above matches on.
                .Tag = SelCourse
                .Name = "作业内容|" & SelExercise.作业ID.ToString
                .Text = SelCourse.课程名称 & SelExercise.作业名称 & "的作业内容" & "  [" & Thisclass.班名称 & "]"
                Try
                    .Show()
                Catch exp As Exception
                    MessageBox.Show(exp.Message)
                End Try
            End With
            ' The editor is added to the tracking list even when Show threw and the message box
            ' was displayed.
            RtFrmArrst.Add(RtF)
        Else
            MessageBox.Show("没有选定作业，无法查看其作业内容！")
        End If
    End Sub
#End Region

#Region "改变成绩所需控件"
#End Region


    ''' <summary>
    ''' Saves only the selected course into the class file. The file is read back fresh, then this
    ''' course is swapped into it and the file is rewritten, so other courses in the file keep the
    ''' state they had on disk. Without a class there is nothing to save, and the handler does
    ''' nothing.
    ''' </summary>
    Private Sub ButtonSaved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ButtonSaved.Click
        If Not IsNothing(Thisclass) Then   '如果不是查看班级就执行保存功能
            Dim MyBinaryFormatter As BinaryFormatter = New BinaryFormatter()
            MyBinaryFormatter.Binder = New ClassClass.ClassFileBinder
            ' NotCourse has two jobs. First it records that reading the file failed, which stops
            ' the save. Later it records that the course was found in the file, which stops it
            ' from being added a second time.
            Dim NotCourse As Boolean
            Dim MyThisc As ClassClass
            Dim SaveAdrr = Me.Thisclass.保存地址
            Dim ReadFileStream As FileStream
            Try
                ReadFileStream = New FileStream(SaveAdrr, FileMode.Open)
                ' The deserializer uses the ClassFileBinder set above. A missing file, for example
                ' a new class that was never saved, lands in the Catch block and the save is
                ' abandoned.
                MyThisc = MyBinaryFormatter.Deserialize(ReadFileStream)
            Catch exp As Exception
                MessageBox.Show(exp.Message _
                            & "（可能是新建的班文件还没有保存！）" & vbLf _
                            & "无法保存该课程的各次考试及其成绩！")
                NotCourse = True
            Finally
                If Not IsNothing(ReadFileStream) Then
                    ReadFileStream.Flush()
                    ReadFileStream.Close()
                End If
            End Try
            If NotCourse Then Exit Sub

            ' The class ID in the file must match the class in memory. If the save address pointed
            ' at another class's file, the write is refused so that file is not overwritten.
            If Not Thisclass.班别ID.Equals(MyThisc.班别ID) Then
                MessageBox.Show("未知错误码，不能保存！")
                Exit Sub
            End If

            Dim WriteFileStream As FileStream
            Try
                Dim Classcourse As ClassCourse
                ' After a match, the loop leaves through Exit For right after it changes 本班课程情况,
                ' so that collection is not iterated again after being changed.
                For Each Classcourse In MyThisc.本班课程情况
                    If Classcourse.课程ID.Equals(Me.SelCourse.课程ID) Then
                        '删除原来的所有该课程的考试有关情况
                        Dim Cexam As ClassExam
                        Dim AExamScores As ClassScoreCollection
                        AExamScores = New ClassScoreCollection
                        ' Old scores are looked up by the exam IDs of the course as stored in the
                        ' file. Scores for an exam that was deleted in memory are therefore
                        ' removed too and are not added back below.
                        For Each Cexam In Classcourse.本课程的各次考试
                            AExamScores = MyThisc.GetAExamScores(Cexam.考试ID)
                            Dim CsorE As ClassScore
                            For Each CsorE In AExamScores
                                MyThisc.本班考试成绩.Remove(CsorE)
                            Next
                        Next
                        '加入新的课程的考试有关情况
                        For Each Cexam In Me.SelCourse.本课程的各次考试
                            ' New scores come from the in-memory class, keyed by the in-memory
                            ' course's exam list. This means the file ends up with exactly the
                            ' exams the user sees.
                            AExamScores = Thisclass.GetAExamScores(Cexam.考试ID)
                            Dim CsorE As ClassScore
                            For Each CsorE In AExamScores
                                MyThisc.本班考试成绩.Add(CsorE)
                            Next
                        Next
                        '删除原来的所有该课程的作业有关情况
                        Dim Casto As ClassExercise
                        Dim ASesScores As ClassStuExerciseCollection
                        ASesScores = New ClassStuExerciseCollection
                        ' Exercise evaluations get the same treatment as exam scores: remove
                        ' everything tied to the file's old exercise list, then add everything
                        ' tied to the current one.
                        For Each Casto In Classcourse.本课程的各次作业
                            ASesScores = MyThisc.GetAExercisePj(Casto.作业ID)
                            Dim StUEs As ClassStuExercise
                            For Each StUEs In ASesScores
                                MyThisc.本班作业情况.Remove(StUEs)
                            Next
                        Next
                        '加入新的课程的作业有关情况
                        For Each Casto In Me.SelCourse.本课程的各次作业
                            ASesScores = Me.Thisclass.GetAExercisePj(Casto.作业ID)
                            Dim StUEs As ClassStuExercise
                            For Each StUEs In ASesScores
                                MyThisc.本班作业情况.Add(StUEs)
                            Next
                        Next
                        ' The stored course object is replaced as a whole by the in-memory one,
                        ' which carries its exam and exercise lists.
                        MyThisc.本班课程情况.Remove(Classcourse)
                        MyThisc.本班课程情况.Add(Me.SelCourse)
                        NotCourse = True
                        Exit For
                    End If
                Next
                If Not NotCourse Then
                    ' A course not yet in the file, for example one created in this session, is
                    ' appended.
                    MyThisc.本班课程情况.Add(Me.SelCourse)
                End If
                ' FileMode.Create truncates the existing file, so the whole updated class object
                ' replaces the old contents. If serialization fails after this, the Catch block
                ' reports the failure.
                WriteFileStream = New FileStream(SaveAdrr, FileMode.Create)
                WriteFileStream.Seek(0, SeekOrigin.Begin)
                '创建类二进制格式化器对象
                Dim BinFrmtObj As New BinaryFormatter
                '二进制串行化班对象
                BinFrmtObj.Serialize(WriteFileStream, MyThisc)
                ' The course is marked saved and the save button is disabled only after Serialize
                ' returns without throwing.
                Me.SelCourse.Changed = False
                Me.ButtonSaved.Enabled = False
                MessageBox.Show("保存课程的各次考试、成绩、作业、作业评价成功！")
            Catch exp As Exception
                MessageBox.Show(exp.Message _
                                & vbLf & "保存该课程的各次考试、成绩、作业、作业评价失败！")
            Finally
                If Not IsNothing(WriteFileStream) Then
                    WriteFileStream.Flush()
                    WriteFileStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches the form from the exam view to the score view for the selected exam. It narrows the
    ''' form, rebuilds the score list and clears every score field.
    ''' </summary>
    Private Sub ButtonScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScore.Click
        If Not IsNothing(SelExam) Then
            Me.GroupBoxScore.Visible = True
            Me.Width = 700
            Me.GroupBoxZy.Visible = False
            Me.GroupBoxExam.Visible = False
            Me.PanelCourse.Visible = False

            Me.GroupBoxScore.Text = Me.SelExam.考试名称 & "的全班学生成绩"
            DisListViewScore()
            Me.Labelok.Visible = False
            Me.ScoreTbId.Text = ""
            Me.ScoreTbXh.Text = ""
            Me.ScoreTbXm.Text = ""
            Me.ScoreTbCj.Text = ""
            Me.ScoreTbTnum.Text = ""
            Me.ScoreTbSnum.Text = ""
            Me.ScoreTbZhong.Text = ""
            Me.ScoreTbPing.Text = ""
            Me.ScoreTbJi.Text = ""
            Me.ScoreTbJiLu.Text = ""
            Me.ScoreCbDj.Text = ""
            Me.ScoreTbBz.Text = ""
            ' A reference mean or standard deviation of 0 or below is shown as blank, so 0 acts as
            ' "not set".
            If SelExam.Z参考平均分 > 0 Then
                Me.ScoreTbPjf.Text = SelExam.Z参考平均分
            Else
                Me.ScoreTbPjf.Text = ""
            End If
            If SelExam.Z参考标准差 > 0 Then
                Me.ScoreTbBzc.Text = SelExam.Z参考标准差
            Else
                Me.ScoreTbBzc.Text = ""
            End If
            Me.ScoreLbTj.Items.Clear()
            Me.TabControlScore.SelectedTab = TabPageScore
            ' ChgChangeScore stays False until a row is selected. Until then, clearing the fields
            ' above cannot turn on the change button through ScoreTbCj_TextChanged.
            Me.ChgChangeScore = False
            Me.ButtonBackScore.Focus()
        Else
            System.Windows.Forms.MessageBox.Show("没有选定考试，无法查看成绩！")
        End If
    End Sub

    Private Sub ButtonBackScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles ButtonBackScore.Click
        GroupBoxExam.Visible = True
        GroupBoxScore.Visible = False
        GroupBoxZy.Visible = False
        ' Restores the exam view and the wider form used with it. This undoes the layout change
        ' made by ButtonScore_Click.
        Me.Width = 740
        Me.PanelCourse.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the score list with one row per student in the class, including students with no
    ''' score for the exam. The columns are score ID, student number, name, score, grade and
    ''' standard score. A student with no matching record gets an empty ID, which ChgScore later
    ''' reads as "create a new record".
    ''' </summary>
    Private Sub DisListViewScore()
        Me.ListViewScore.Items.Clear()
        Me.ListViewScore.BeginUpdate()
        Dim CsTu As ClassStudent
        Dim CsrE As ClassScore
        Dim XmStr, CjStr, BzcjStr As String
        For Each CsTu In Thisclass.各学生
            Dim XmStu = CsTu.基本情况.姓名
            Dim XhStu = CsTu.在校情况.学号
            Dim CjGuidstr = ""
            Dim CjStu1 As Single = -1
            Dim BzcjStr1 As String = ""
            ' The defaults are sentinels that the checks below turn into blanks: -1 for no score,
            ' and -10000 for no standard score. A stored 标准分 of 0 also gives -10000 after the
            ' offset.
            Dim BzcjStr1S As Single = -10000
            For Each CsrE In SelExamScores
                If CsrE.学生id.Equals(CsTu.学生ID) Then
                    CjGuidstr = CsrE.成绩ID.ToString
                    CjStu1 = CsrE.考试成绩
                    BzcjStr1 = CsrE.成绩等级
                    ' Standard scores are stored with 10000 added, so 0 can mean "none". For
                    ' example, a stored 10002.5 is shown as 2.500, and a stored 0 becomes -10000,
                    ' which falls outside the range test and is shown blank.
                    BzcjStr1S = CsrE.标准分 - 10000
                    Exit For
                End If
            Next
            ' A student number below 1 is shown as blank.
            If XhStu < 1 Then
                XmStr = ""
            Else
                XmStr = XhStu
            End If
            If CjStu1 < 0 Then
                CjStr = ""
            Else
                CjStr = CjStu1
            End If
            If BzcjStr1S < 1000 And BzcjStr1S > -1000 Then
                BzcjStr = BzcjStr1S.ToString("F3")
            Else
                BzcjStr = ""
            End If
            Dim ItemA As New ListViewItem(New String() {CjGuidstr, XmStr, XmStu, CjStr, BzcjStr1, BzcjStr})
            Me.ListViewScore.Items.Add(ItemA)
        Next
        Me.ListViewScore.EndUpdate()
        ' Rebuilding clears the selection, so the change button is disabled until a row is picked
        ' and edited again.
        Me.ScoreBtnChg.Enabled = False
    End Sub

    Private Sub ListViewScore_SelectedIndexChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles ListViewScore.SelectedIndexChanged
        ' Copies the selected row's columns into the edit fields. The order matches the columns
        ' built in DisListViewScore.
        If Me.ListViewScore.SelectedItems.Count > 0 Then
            ' Turning ChgChangeScore off while the fields are filled keeps these text changes from
            ' enabling the change button. Only edits made by the user after it is turned back on
            ' will enable it.
            ChgChangeScore = False
            Dim ItemA As ListViewItem = Me.ListViewScore.SelectedItems.Item(0)
            Me.ScoreTbId.Text = ItemA.SubItems(0).Text
            Me.ScoreTbXh.Text = ItemA.SubItems(1).Text
            Me.ScoreTbXm.Text = ItemA.SubItems(2).Text
            Me.ScoreTbCj.Text = ItemA.SubItems(3).Text
            Me.ScoreCbDj.Text = ItemA.SubItems(4).Text
            Me.ScoreTbBz.Text = ItemA.SubItems(5).Text
            ItemA = Nothing
            Me.TabControlScore.SelectedTab = TabPageScore
            Me.ScoreBtnChg.Enabled = False
            ChgChangeScore = True
        End If
    End Sub

    Private Sub ScoreTbCj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles ScoreTbCj.TextChanged, ScoreTbBz.TextChanged, ScoreCbDj.TextChanged
        ' One handler serves the score, standard score and grade fields. Any user edit after a row
        ' is selected enables the change button.
        If Me.ChgChangeScore Then Me.ScoreBtnChg.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the edit fields, then either updates the score whose ID is in ScoreTbId or creates
    ''' a new score for the student named in ScoreTbXm. At least one of score, grade or standard
    ''' score must be entered, because a blank score is still a valid "grade only" record.
    ''' </summary>
    Private Sub ChgScore()
        Dim CjStr = Me.ScoreTbCj.Text
        Dim BzStr = Me.ScoreTbBz.Text.Trim
        Dim DjStr = Me.ScoreCbDj.Text.Trim

        If (CjStr & BzStr & DjStr).Length = 0 Then
            MessageBox.Show("请输入成绩或成绩等级或标准分数！")
            Me.ScoreTbCj.Focus()
            Me.Labelok.Visible = False
            Exit Sub
        End If

        Dim CjFloat As Single
        If CjStr.Length > 0 Then
            If Not IsNumeric(CjStr) Then
                MessageBox.Show("成绩请输入数字！")
                Me.ScoreTbCj.Focus()
                Me.Labelok.Visible = False
                Exit Sub
            End If
            CjFloat = CSng(CjStr)
            If CjFloat < 0 Then
                MessageBox.Show("成绩请输入大于或等于0的数字！")
                Me.ScoreTbCj.Focus()
                Me.Labelok.Visible = False
                Exit Sub
            End If
        Else
            ' A blank score is stored as -1. DisListViewScore shows any value below 0 as blank.
            CjFloat = -1
        End If

        Dim BzFloat As Single
        If BzStr.Length > 0 Then
            If Not IsNumeric(BzStr) Then
                MessageBox.Show("标准分数请输入数字！")
                Me.ScoreTbBz.Focus()
                Me.Labelok.Visible = False
                Exit Sub
            End If
            BzFloat = CSng(BzStr)
            ' The limits are strict, so ±1000 itself is rejected. This matches the strict range
            ' test DisListViewScore uses to decide whether to show the value.
            If (BzFloat <= -1000) Or BzFloat >= 1000 Then
                MessageBox.Show("标准分数不能大于1000或小于-1000！")
                Me.ScoreTbBz.Focus()
                Me.Labelok.Visible = False
                Exit Sub
            End If
        End If

        ' A non-empty ID means the row already has a score record. The record is found by
        ' comparing the GUID's string form with the text in ScoreTbId.
        If Me.ScoreTbId.Text.Length > 0 Then
            Dim GuidScore As String
            GuidScore = Me.ScoreTbId.Text

            For Each Cssc As ClassScore In SelExamScores
                If Cssc.成绩ID.ToString = GuidScore Then
                    Cssc.考试成绩 = CjFloat
                    Cssc.成绩等级 = Me.ScoreCbDj.Text.Trim
                    If BzStr.Length > 0 Then
                        ' An entered standard score of 0 is stored as 10000 and still shows as
                        ' 0.000. Clearing the field stores 0, which means "none".
                        Cssc.标准分 = BzFloat + 10000
                    Else
                        Cssc.标准分 = 0
                    End If
                    Exit For
                End If
            Next

        Else
            Dim CsrE As New ClassScore
            With CsrE
                .考试id = Me.SelExam.考试ID
                .考试成绩 = CjFloat
                .成绩等级 = Me.ScoreCbDj.Text.Trim
                If BzStr.Length > 0 Then
                    .标准分 = BzFloat + 10000
                Else
                    .标准分 = 0
                End If
                Dim StudName As String = Me.ScoreTbXm.Text
                ' The student is matched by name, and the first student with that name in the
                ' class gets the score.
                For Each CsTu As ClassStudent In Thisclass.各学生
                    If CsTu.基本情况.姓名 = StudName Then
                        .学生id = CsTu.学生ID
                        Exit For
                    End If
                Next
                If IsNothing(.学生id) Then
                    MessageBox.Show("无此学生！")
                    Me.Labelok.Visible = False
                    Exit Sub
                End If
                .成绩名称 = SelCourse.课程名称 & "_" & SelExam.考试名称
            End With

            ' A new score has to go into both lists. SelExamScores drives the display, and 本班考试成绩
            ' is what ButtonSaved reads through GetAExamScores.
            SelExamScores.Add(CsrE)
            Thisclass.本班考试成绩.Add(CsrE)
            ' Putting the new ID in the field means the next change to this row updates the record
            ' instead of adding a second one.
            Me.ScoreTbId.Text = CsrE.成绩ID.ToString
        End If

        Me.Labelok.Visible = True
        Me.Labelok.Text = "成功修改该学生成绩"
        Me.SelCourse.Changed = True
        DisListViewScore()
    End Sub

    Private Sub ScoreBtnChg_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ScoreBtnChg.Click
        ChgScore()
    End Sub

    ''' <summary>
    ''' Deletes the score whose ID is in ScoreTbId from both the exam's list and the class-wide
    ''' list. The loop exits right after removing, so the collection it iterates is not used again
    ''' after being changed.
    ''' </summary>
    Private Sub ScoreBtnDel_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles ScoreBtnDel.Click
        If Me.ScoreTbId.Text.Length > 0 Then
            Dim MessageBoxStr = "确实要删除该学生的成绩吗？（包括对成绩的评定等级和标准分数）"
            If MessageBox.Show(MessageBoxStr, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            Dim GuidScore As String
            GuidScore = Me.ScoreTbId.Text
            For Each Cssc As ClassScore In Me.SelExamScores
                If Cssc.成绩ID.ToString = GuidScore Then
                    Me.SelExamScores.Remove(Cssc)
                    Me.Thisclass.本班考试成绩.Remove(Cssc)
                    Me.ScoreTbId.Text = ""
                    Me.ScoreTbCj.Text = ""
                    Me.ScoreCbDj.Text = ""
                    Me.ScoreTbBz.Text = ""
                    Me.Labelok.Visible = True
                    Me.Labelok.Text = "成功删除该学生成绩"
                    Me.SelCourse.Changed = True
                    DisListViewScore()
                    Exit For
                End If
            Next
        Else
            MessageBox.Show("没有选择成绩，无法进行删除！")
        End If
    End Sub

    ''' <summary>
    ''' Removes every score of the selected exam from the class-wide list first, then clears the
    ''' exam's own list. Clearing first would leave no references to remove from 本班考试成绩.
    ''' </summary>
    Private Sub ScoreBtnDelAll_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ScoreBtnDelAll.Click
        If Me.SelExamScores.Count = 0 Then
            MessageBox.Show("没有成绩记录，无法执行删除！")
            Exit Sub
        End If
        Dim MessageBoxStr = "确实要删除本次考试的所有成绩吗？"
        If MessageBox.Show(MessageBoxStr, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        For Each Cssc As ClassScore In Me.SelExamScores
            Me.Thisclass.本班考试成绩.Remove(Cssc)
        Next
        Me.SelExamScores.Clear()
        Me.SelCourse.Changed = True
        MessageBox.Show("成功删除本次考试的所有成绩！请注意保存。")
        Me.DisListViewScore()
        Me.Labelok.Visible = False
        Me.ScoreTbId.Text = ""
        Me.ScoreTbXh.Text = ""
        Me.ScoreTbXm.Text = ""
        Me.ScoreTbCj.Text = ""
        Me.ScoreCbDj.Text = ""
        Me.ScoreTbBz.Text = ""
        Me.ChgChangeScore = False
        Me.ButtonBackScore.Focus()
    End Sub

    Private Sub ListViewScore_ColumnClick(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewScore.ColumnClick
        ' The name and grade columns use ClassListAwardSorter. The student number, score and
        ' standard score columns use ClassListNumberSorter. The ID column is never sorted.
        If e.Column = 2 Or e.Column = 4 Then   '２、4列排序
            Me.ListViewScore.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            Me.ListViewScore.Sort()
        ElseIf e.Column = 1 Or e.Column = 3 Or e.Column = 5 Then
            Me.ListViewScore.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            Me.ListViewScore.Sort()
        End If
    End Sub

    Private Sub ButtonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaste.Click
        Me.TextBoxInput.Paste()
        Me.TextBoxInput.Focus()
    End Sub

    ''' <summary>
    ''' Fills the input box with one line per student, holding the name and two trailing spaces,
    ''' with lines separated by CR LF. The box is only overwritten after the user confirms, when it
    ''' already has text.
    ''' </summary>
    Private Sub BtnAddName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddName.Click
        Dim PoPX As Integer = Thisclass.各学生.Count
        If PoPX = 0 Then Exit Sub
        Dim icount As Integer
        Dim CsTu As ClassStudent
        Dim InputStr1 As String
        If Me.TextBoxInput.Text.Length > 0 Then
            InputStr1 = "输入框中有文本，加入学生姓名后会覆盖这些文本，要继续吗？"
            If MessageBox.Show(InputStr1, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        End If
        For Each CsTu In Thisclass.各学生
            ' icount only tells the first student apart from the rest, so no separator comes
            ' before the first line.
            If icount = 0 Then
                InputStr1 = CsTu.基本情况.姓名 & "  "
            Else
                InputStr1 = InputStr1 & vbCr & vbLf & CsTu.基本情况.姓名 & "  "
            End If
            icount = icount + 1
        Next
        Me.TextBoxInput.Text = InputStr1
    End Sub

    ''' <summary>
    ''' Like BtnAddName_Click, but each line holds the student number. A number of 0 gives an empty
    ''' line entry. The trailing spaces leave a separator between the number and a score typed after
    ''' it, matching the first-space split in ButtonAddLot_Click.
    ''' </summary>
    Private Sub BtnAddNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddNum.Click
        Dim PoPX As Integer = Thisclass.各学生.Count
        If PoPX = 0 Then Exit Sub
        Dim icount As Integer
        Dim CsTu As ClassStudent
        Dim InputStr1, InputStr2 As String
        If Me.TextBoxInput.Text.Length > 0 Then
            InputStr1 = "输入框中有文本，加入学生学号后会覆盖这些文本，要继续吗？"
            If MessageBox.Show(InputStr1, "提示", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        End If
        For Each CsTu In Thisclass.各学生
            If CsTu.在校情况.学号 = 0 Then
                InputStr2 = ""
            Else
                InputStr2 = CsTu.在校情况.学号
            End If

            If icount = 0 Then
                InputStr1 = InputStr2 & "  "
            Else
                InputStr1 = InputStr1 & vbCr & vbLf & InputStr2 & "  "
            End If
            icount = icount + 1
        Next
        Me.TextBoxInput.Text = InputStr1
    End Sub

    ''' <summary>
    ''' Imports scores in bulk from the input box. Each line holds a student number, then a space or
    ''' tab, then a score. Lines that do not parse, have a negative score or match no student are
    ''' skipped without any message.
    ''' </summary>
    Private Sub ButtonAddLot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddLot.Click
        Dim InputStr = Me.TextBoxInput.Text
        If InputStr.Length > 0 Then
            Dim Icount As Integer
            ' Splitting on LF alone leaves a CR at the end of each piece. The Trim below removes
            ' it.
            Dim Strs() As String = InputStr.Split(vbLf)
            For Each StrwAss As String In Strs
                Dim Position As Integer = -1
                Dim StrwAs As String = StrwAss.Trim
                Position = StrwAs.IndexOf(" ")
                ' A tab is used as the separator only when the line has no space. For example, "12
                ' 85.5" splits at the first space into Xh "12" and Cj "85.5".
                If Position = -1 Then Position = StrwAs.IndexOf(vbTab)
                If Position > -1 Then
                    Dim Xh As String = StrwAs.Substring(0, Position).Trim
                    Dim Cj As String = StrwAs.Substring(Position).Trim
                    If IsNumeric(Xh) And IsNumeric(Cj) Then
                        If CDbl(Cj) < 0 Then Continue For
                        For Each CsTu As ClassStudent In Thisclass.各学生
                            ' Students are matched by number as a numeric value, so "012" and "12"
                            ' both match student number 12.
                            If CsTu.在校情况.学号 = CDbl(Xh) Then
                                Dim FiNdScore As Boolean = False
                                For Each CsrE As ClassScore In SelExamScores
                                    If CsrE.学生id.Equals(CsTu.学生ID) Then
                                        ' An existing score for the student is overwritten, but
                                        ' only the score value changes. Its grade and standard
                                        ' score are kept.
                                        CsrE.考试成绩 = CSng(Cj)
                                        FiNdScore = True
                                        Exit For
                                    End If
                                Next
                                If Not FiNdScore Then
                                    Dim CsrE As New ClassScore
                                    With CsrE
                                        .考试id = Me.SelExam.考试ID
                                        .考试成绩 = CSng(Cj)
                                        .学生id = CsTu.学生ID
                                        .成绩名称 = SelCourse.课程名称 & "_" & SelExam.考试名称
                                    End With
                                    SelExamScores.Add(CsrE)
                                    Thisclass.本班考试成绩.Add(CsrE)
                                End If
                                ' Icount counts lines matched to a student, whether they updated
                                ' an existing score or created a new one.
                                Icount += 1
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next
            MessageBox.Show("成功加入" & Icount & "条成绩。")
            ' The course is marked changed and the list rebuilt only when at least one line was
            ' applied. The count message is shown either way.
            If Icount > 0 Then
                Me.SelCourse.Changed = True
                Me.DisListViewScore()
            End If
            Me.TextBoxInput.Focus()
        End If
    End Sub

End Class

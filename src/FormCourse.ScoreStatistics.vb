' Handles the score and homework panels of the course form: bulk entry of exam scores from pasted
' text, summary statistics, banded counts, a score distribution chart, letter grades, standard
' scores and per-student homework evaluations. All score handlers read and write the shared
' collection SelExamScores for the selected exam SelExam. Each handler that changes data sets
' SelCourse.Changed and then redraws its list through DisListViewScore or DisListViewZy. New
' records go into both the per-selection collection and the class-wide collection on Thisclass.
' The homework editor uses the ChgChangeZy flag to tell fields filled by code from user edits, and
' only user edits enable ZyBtnChg.
Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form


#Region " 成绩部分的变量 "
    '所选课程
    '所选考试
    '所选考试的成绩集合
#End Region

#Region " 作业部分的变量 "
    '所选班级的学生作业情况（作业批改）集合
    '所选作业
    '作业批改是否发生了内容变化，以判断是否需要将ZyBtnChg控件的Enabled属性输入为真
#End Region

#Region " 添加成绩 "

    ''' <summary>
    ''' 截取从键盘输入的成绩数据，然后以换行符（vbLf），将其分解为单个学生的成绩数据
    ''' </summary>
    Private Sub ButtonAddLot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddLot2.Click
        ' Each line of TextBoxInput should hold a student name, then a space or tab, then a
        ' numeric score; lines that do not fit are skipped without a message.
        Dim input As String = TextBoxInput.Text
        If input.Length > 0 Then
            '分解成绩行
            Dim scores() As String = input.Split(vbLf)
            Dim addNum As Integer
            For Each newitem As String In scores
                '找到分隔符的位置
                Dim iDoliter As Integer = -1
                Dim sNewItem As String = newitem.Trim
                ' The first space is the separator, so for "张三 85" the name is "张三" and " 85" is
                ' trimmed to "85". Tab is tried only when the line has no space, and a name
                ' containing a space is cut at that space.
                iDoliter = sNewItem.IndexOf(" ")
                If iDoliter = -1 Then iDoliter = sNewItem.IndexOf(vbTab)
                If iDoliter > -1 Then
                    Dim xName As String = sNewItem.Substring(0, iDoliter).Trim
                    Dim xScore As String = sNewItem.Substring(iDoliter).Trim
                    ' Negative numbers pass IsNumeric but are dropped by the next check, so only
                    ' scores of zero or more are stored.
                    If xName.Length > 0 And IsNumeric(xScore) Then
                        If CDbl(xScore) >= 0 Then
                            '找到学生的姓名
                            For Each xStudent As ClassStudent In Thisclass.各学生
                                ' Students are matched by exact name, and the Exit For below means
                                ' only the first student with that name gets the score.
                                If xStudent.基本情况.姓名 = xName Then
                                    '找到学生和成绩，就加入成绩，但是先判断加入的成绩是否是重复成绩
                                    Dim f As Boolean = False
                                    ' A student who already has a score for this exam has it
                                    ' overwritten instead of getting a second record, and this
                                    ' still counts toward addNum.
                                    For Each xs As ClassScore In SelExamScores
                                        If xs.学生id.Equals(xStudent.学生ID) Then
                                            xs.考试成绩 = CSng(xScore)
                                            f = True
                                            Exit For
                                        End If
                                    Next
                                    If Not f Then
                                        Dim xNewScore As New ClassScore
                                        With xNewScore
                                            .考试id = SelExam.考试ID
                                            .考试成绩 = CSng(xScore)
                                            .学生id = xStudent.学生ID
                                            .成绩名称 = SelCourse.课程名称 & "_" & SelExam.考试名称
                                        End With
                                        ' The new score goes into both the selected exam's list
                                        ' and the class-wide list, so views built from either one
                                        ' see it.
                                        SelExamScores.Add(xNewScore)
                                        Thisclass.本班考试成绩.Add(xNewScore)
                                    End If
                                    addNum += 1
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If
            Next
            ' The count is shown even when it is 0, but the course is marked changed and the list
            ' redrawn only when something was added.
            MessageBox.Show("成功加入" & addNum & "条成绩。")
            If addNum > 0 Then
                SelCourse.Changed = True
                Me.DisListViewScore()
            End If
            Me.TextBoxInput.Focus()
        End If
    End Sub

#End Region

#Region " 成绩统计 "

    ''' <summary>
    ''' 成绩统计之一：统计基本指标
    ''' </summary>
    Private Sub ScoreBtnCgtj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnCgtj.Click
        ' tNum is the class size and sNum the number of scores entered, so students without a
        ' score do not lower the average or the pass rate.
        Dim tNum As Integer = Thisclass.各学生.Count
        Dim sNum As Integer = SelExamScores.Count
        ScoreTbTnum.Text = tNum
        ScoreTbSnum.Text = sNum
        Dim s As Single
        If sNum > 0 Then
            ' The total s is summed in both branches. The pass count needs a pass mark, and a pass
            ' mark of zero or less leaves the pass fields blank even though j was counted.
            If Not IsNothing(SelExam.及格分数) Then
                Dim j As Integer
                For Each xScore As ClassScore In SelExamScores
                    s += xScore.考试成绩
                    If xScore.考试成绩 >= SelExam.及格分数 Then
                        j += 1
                    End If
                Next
                ' Pass rate is a percentage of the scored students: 18 passing out of 24 scores
                ' gives 75, shown as "75.00" by the fixed-point format.
                Dim jLu As Single = j / sNum * 100
                If SelExam.及格分数 > 0 Then
                    ScoreTbJi.Text = j
                    ScoreTbJiLu.Text = jLu.ToString("f")
                Else
                    ScoreTbJi.Text = ""
                    ScoreTbJiLu.Text = ""
                End If
            Else
                For Each xScore As ClassScore In SelExamScores
                    s += xScore.考试成绩
                Next
                ScoreTbJi.Text = ""
                ScoreTbJiLu.Text = ""
                MessageBox.Show("没有输入及格分数，无法统计及格人数！")
            End If
            ' sNum is above zero in this branch, so the average never divides by zero.
            Dim sCode As Single = s / sNum
            ScoreTbZhong.Text = s
            ScoreTbPing.Text = sCode.ToString("f")
        Else
            ScoreTbZhong.Text = ""
            ScoreTbPing.Text = ""
            ScoreTbJi.Text = ""
            ScoreTbJiLu.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' 成绩统计之二：统计分段人数
    ''' </summary>
    Private Sub ScoreBtnFdtj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnFdtj.Click
        Try
            Dim input As String = ScoreCbFdd.Text
            If input.Length > 0 Then
                Dim inputs() As String = input.Split(",")
                ' Breakpoints are comma-separated and must be strictly descending; more than 20
                ' makes the handler return without any message.
                If inputs.Length > 20 Then Exit Sub
                Dim i, j As Integer
                '检查输入的数字是否合法：都是数字，且都是由大到小
                For i = 0 To inputs.Length - 1
                    If Not IsNumeric(inputs(i)) Then
                        MessageBox.Show("格式有误：分段点有非数字字符")
                        ScoreCbFdd.Focus()
                        Exit Sub
                    End If
                Next
                '若是数字，则将它们赋值给分段数组
                Dim JL(inputs.Length - 1) As Single
                For i = 0 To inputs.Length - 1
                    JL(i) = CSng(inputs(i).Trim)
                Next
                '检查分段点是否是由大到小
                For i = 0 To JL.Length - 2
                    ' Every pair is compared, so equal or rising values anywhere are rejected; for
                    ' example, "90,60,80" is rejected.
                    For j = i + 1 To JL.Length - 1
                        If JL(i) <= JL(j) Then
                            MessageBox.Show("格式有误：分段点不是由大到小")
                            ScoreCbFdd.Focus()
                            Exit Sub
                        End If
                    Next
                Next
                '好了，已经有了格式完全正确的分段点数组：JL，准备进行学生分段人数的统计
                Dim TJ(JL.Length) As Integer
                '先置最后一个分段点的值为负数
                ReDim Preserve JL(JL.Length)
                ' The extra slot and the sentinel -1 form a last band holding every score from
                ' zero up to the lowest breakpoint. Example: "90,80,60" gives JL = {90,80,60,-1}.
                ' A score of 85 fails 90, reaches 80 and is counted in TJ(1). A score of 40 lands
                ' in TJ(3).
                JL(JL.Length - 1) = -1
                For Each tScore As ClassScore In SelExamScores
                    For i = 0 To JL.Length - 1
                        If tScore.考试成绩 >= JL(i) Then
                            TJ(i) = TJ(i) + 1
                            Exit For
                        End If
                    Next
                Next
                ' Each band row shows its lower bound. The final row covers scores below the
                ' lowest breakpoint, JL(JL.Length - 2), and its count is TJ(JL.Length - 1).
                ScoreLbTj.Items.Clear()
                For i = 0 To JL.Length - 2
                    ScoreLbTj.Items.Add(">=" & JL(i) & "：" & TJ(i))
                Next
                ScoreLbTj.Items.Add(" <" & JL(JL.Length - 2) & "：" & TJ(JL.Length - 1))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 成绩分布图
    ''' </summary>
    Private Sub ButtonFb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFb.Click
        If SelExamScores.Count = 0 Then
            MessageBox.Show("没有成绩，无法进行统计！")
            Exit Sub
        End If
        ' Bands are measured down from the paper's full mark 试卷总分, and the band width TJj comes
        ' from ComboBoxFb.
        If Not IsNothing(SelExam.试卷总分) AndAlso SelExam.试卷总分 > 0 Then
            Me.LabelZ.Text = SelExamScores.Count
            Dim TJj As Integer = CInt(Me.ComboBoxFb.Text)
            ' Example: full mark 100 and width 10 give TJi = 9, so ten bands with lower bounds 90,
            ' 80 … 0. Width 30 gives TJi = 2. A width larger than the full mark gives -1, which is
            ' raised to 0 for a single band.
            Dim TJi As Integer = SelExam.试卷总分 \ TJj - 1
            If TJi < 0 Then TJi = 0
            Dim TJ(TJi) As Integer
            Dim ZJ(TJi) As Single
            Dim tZ As Single = SelExam.试卷总分
            For i As Integer = 0 To TJi
                ZJ(i) = tZ - TJj * (i + 1)
            Next
            ' Forcing the lowest bound to 0 widens the last band to take the remainder: with width
            ' 30 the bounds become 70, 40 and 0 instead of ending at 10.
            ZJ(TJi) = 0
            ' Each score is counted in the first band whose lower bound it reaches; a score below
            ' 0 matches no band.
            For Each tScore As ClassScore In SelExamScores
                For i As Integer = 0 To TJi
                    If tScore.考试成绩 >= ZJ(i) Then
                        TJ(i) += 1
                        Exit For
                    End If
                Next
            Next
            Dim g As Graphics
            Dim p As Pen
            ' Drawing goes straight onto the control surface through CreateGraphics, so it is not
            ' stored in PicFb.Image and is lost when the control repaints.
            g = Me.PicFb.CreateGraphics
            p = New Pen(Color.Black)
            ' A 20-pixel margin is kept on each side. iWidth spaces the TJi + 1 points across the
            ' width, and Math.Max avoids dividing by zero when there is only one band. iHeight is
            ' the number of pixels per student.
            Dim tWidth As Single = PicFb.Width - 40
            Dim tHeight As Single = PicFb.Height - 40
            Dim iWidth As Integer = CInt(tWidth / Math.Max(TJi, 1))
            Dim iHeight As Integer = CInt(tHeight / SelExamScores.Count)
            Dim xFont As Font = Me.Font
            Dim bR As SolidBrush = New SolidBrush(Color.Red)
            Dim bB As SolidBrush = New SolidBrush(Color.Black)
            g.DrawString(tZ, xFont, bB, 0, tHeight + 20)
            Dim ptSE As New System.Drawing.Point
            ' A point sits at x = 20 + iWidth * i and y = tHeight + 20 - iHeight * count, so an
            ' empty band lies on the baseline. pt2 starts at the first point because the loop does
            ' not run when TJi is 0.
            Dim pt2 As New System.Drawing.Point(20, CInt(tHeight - iHeight * TJ(0) + 20))
            ' Each step draws the segment from point i to point i + 1, writes the band's lower
            ' bound on the bottom axis and writes the band count in red above the point.
            For i As Integer = 0 To TJi - 1
                ptSE.X = iWidth * i + 20
                ptSE.Y = tHeight - iHeight * TJ(i) + 20
                g.DrawString(ZJ(i), xFont, bB, ptSE.X - 5 + iWidth / 2, tHeight + 20)
                g.DrawString(TJ(i), xFont, bR, ptSE.X - 5, ptSE.Y - 15)
                pt2.X = iWidth * (i + 1) + 20
                pt2.Y = tHeight - iHeight * TJ(i + 1) + 20
                g.DrawLine(p, ptSE, pt2)
            Next
            ' The last point, where the final segment ends, gets its lower bound at the right edge
            ' and its count here.
            g.DrawString(ZJ(TJi), xFont, bB, tWidth + 25, tHeight + 20)
            g.DrawString(TJ(TJi), xFont, bR, pt2.X - 5, pt2.Y - 15)
            bR.Dispose()
            bB.Dispose()
            p.Dispose()
            g.Dispose()
        Else
            MessageBox.Show("请输入考试的试卷总分（大于0）！")
        End If
    End Sub
    Private Sub ButtonFbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFbClear.Click
        PicFb.Image = Nothing
    End Sub

    ''' <summary>
    ''' 成绩评定等级
    ''' </summary>
    Private Sub ScoreBtnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnGrade.Click
        ' Uses the same breakpoint parsing as ScoreBtnFdtj, and also stores a letter grade on each
        ' score according to its band index.
        Try
            Dim input As String = ScoreCbDjfd.Text
            If input.Length > 0 Then
                Dim inputs() As String = input.Split(",")
                ' At most 6 breakpoints are accepted, which gives at most 7 bands and matches the
                ' letters A to G that GetAbcd returns.
                If inputs.Length > 6 Then
                    MessageBox.Show("不能多于7个分数段，即不能多于7个评定等级！")
                    ScoreCbDjfd.Focus()
                    Exit Sub
                End If
                Dim i, j, t As Integer
                '检查输入的数字是否合法：都是数字，且都是由大到小
                For i = 0 To inputs.Length - 1
                    If Not IsNumeric(inputs(i)) Then
                        MessageBox.Show("格式有误：分段点有非数字字符")
                        ScoreCbDjfd.Focus()
                        Exit Sub
                    End If
                Next
                '若是数字，则将它们赋值给分段数组
                Dim JL(inputs.Length - 1) As Single
                For i = 0 To inputs.Length - 1
                    JL(i) = CSng(inputs(i).Trim)
                Next
                '检查分段点是否是由大到小
                For i = 0 To JL.Length - 2
                    For j = i + 1 To JL.Length - 1
                        If JL(i) <= JL(j) Then
                            MessageBox.Show("格式有误：分段点不是由大到小")
                            ScoreCbDjfd.Focus()
                            Exit Sub
                        End If
                    Next
                Next
                '好了，已经有了格式完全正确的分段点数组：JL，准备进行学生分段人数的统计
                Dim TJ(JL.Length) As Integer
                '先置最后一个分段点的值为负数
                ReDim Preserve JL(JL.Length)
                JL(JL.Length - 1) = -1
                For Each tScore As ClassScore In SelExamScores
                    For i = 0 To JL.Length - 1
                        If tScore.考试成绩 >= JL(i) Then
                            ' With "90,75,60", a score of 80 lands in band 1 and gets "B", and a
                            ' score of 50 falls in the sentinel band and gets "D".
                            tScore.成绩等级 = GetAbcd(i)
                            TJ(i) = TJ(i) + 1
                            Exit For
                        End If
                    Next
                Next
                ' t sums all bands, giving the number of scores that received a grade.
                For i = 0 To JL.Length - 1
                    t = t + TJ(i)
                Next
                If t > 0 Then
                    SelCourse.Changed = True
                    Dim Notes As String = "添加成绩评定等级共计" & t & "个；" & vbLf & vbCr
                    For i = 0 To JL.Length - 2
                        Notes &= ">=" & JL(i) & "，成绩评定为" & GetAbcd(i) & "的成绩有：" & TJ(i) & "个；" & vbLf & vbCr
                    Next
                    ' After the loop above, i equals JL.Length - 1, so GetAbcd(i) gives the letter
                    ' of the last band; with "90,75,60" that letter is "D".
                    Notes &= " <" & JL(JL.Length - 2) & "，成绩评定为" & GetAbcd(i) & "的成绩有：" & TJ(JL.Length - 1) & "个。"
                    MessageBox.Show(Notes)
                    DisListViewScore()
                Else
                    MessageBox.Show("添加成绩评定等级共计0个")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a band index to a letter; an index outside 0 to 6 gives Nothing.
    ''' </summary>
    Private Function GetAbcd(ByVal i As Integer) As String
        Select Case i
            Case 0 : Return "A"
            Case 1 : Return "B"
            Case 2 : Return "C"
            Case 3 : Return "D"
            Case 4 : Return "E"
            Case 5 : Return "F"
            Case 6 : Return "G"
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' After the user confirms, each score's grade is set to an empty string; nothing happens when
    ''' the exam has no scores.
    ''' </summary>
    Private Sub ScoreBtnGradeClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnGradeClr.Click
        If SelExamScores.Count = 0 Then Exit Sub
        Dim txt As String = "确实要清除该考试的所有成绩的成绩评价等级吗？"
        If MessageBox.Show(txt, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            For Each tScore As ClassScore In SelExamScores
                tScore.成绩等级 = ""
            Next
            SelCourse.Changed = True
            DisListViewScore()
        End If
    End Sub


    ''' <summary>
    ''' 标准分数
    ''' </summary>
    Private Sub ScoreBtnBzf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnBzf.Click
        ' Standard scores use the reference mean and standard deviation typed by the user, not
        ' values computed from the scores, and both values are saved on SelExam.
        Dim bzf, PJF, BZC As Single
        Dim t1 As String
        Dim t2 As String
        t1 = ScoreTbPjf.Text
        t2 = ScoreTbBzc.Text
        ' When both boxes are empty, the saved reference values are reset to 0 before the
        ' empty-mean check below stops the handler.
        If t1.Length = 0 And t2.Length = 0 Then
            SelExam.Z参考平均分 = 0
            SelExam.Z参考标准差 = 0
        End If
        If t1.Length = 0 Then
            MessageBox.Show("请输入参考平均分")
            ScoreTbPjf.Focus()
            Exit Sub
        End If
        If Not IsNumeric(t1) Then
            MessageBox.Show("成绩请输入数字！")
            ScoreTbPjf.Focus()
            Exit Sub
        End If
        If CDbl(t1) < 0 Or CDbl(t1) = 0 Then
            MessageBox.Show("成绩请输入大于0的数字！")
            ScoreTbPjf.Focus()
            Exit Sub
        End If

        If t2.Length = 0 Then
            MessageBox.Show("请输入参考标准差")
            ScoreTbBzc.Focus()
            Exit Sub
        End If
        If Not IsNumeric(t2) Then
            MessageBox.Show("成绩请输入数字！")
            ScoreTbBzc.Focus()
            Exit Sub
        End If
        ' A zero or negative standard deviation is rejected before it is used as a divisor below.
        If CDbl(t2) < 0 Or CDbl(t2) = 0 Then
            MessageBox.Show("成绩请输入大于0的数字！")
            ScoreTbBzc.Focus()
            Exit Sub
        End If

        PJF = CSng(t1)
        BZC = CSng(t2)
        SelExam.Z参考平均分 = CSng(t1)
        SelExam.Z参考标准差 = CSng(t2)
        Dim j As Integer
        For Each tScore As ClassScore In SelExamScores
            ' Example: score 85, mean 70 and deviation 10 give 1.5, stored as 10001.5.
            bzf = (tScore.考试成绩 - PJF) / BZC
            ' Only values strictly between -1000 and 1000 are stored, each with 10000 added. A
            ' stored value therefore lies between 9000 and 11000 and never equals the 0 that
            ' ScoreBtnBzfClr writes.
            If bzf < 1000 And bzf > -1000 Then
                tScore.标准分 = bzf + 10000
                j += 1
            End If
        Next
        If j > 0 Then
            SelCourse.Changed = True
            Dim t As String = "添加标准分数共计" & j & "个"
            MessageBox.Show(t)
            DisListViewScore()
        Else
            MessageBox.Show("添加标准分数共计0个")
        End If
    End Sub
    Private Sub ScoreBtnBzfClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreBtnBzfClr.Click
        If SelExamScores.Count = 0 Then Exit Sub
        Dim txt As String = "确实要清除该考试的所有成绩的标准分数吗？"
        If MessageBox.Show(txt, "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            For Each tScore As ClassScore In SelExamScores
                tScore.标准分 = 0
            Next
            SelCourse.Changed = True
            DisListViewScore()
        End If
    End Sub

#End Region


#Region " 作业批改 "

    ''' <summary>
    ''' Returns to the exam view: the exam group is shown, the other groups and the course panel are
    ''' hidden, and the form is set to 740 pixels wide.
    ''' </summary>
    Private Sub ButtonBackZy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBackZy.Click
        Me.GroupBoxExam.Visible = True
        Me.GroupBoxScore.Visible = False
        Me.GroupBoxZy.Visible = False
        Me.Width = 740
        Me.PanelCourse.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the homework panel for SelExercise. It clears the edit fields and ChgChangeZy so the
    ''' change button stays disabled until a row is picked and edited.
    ''' </summary>
    Private Sub ButtonExercise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExercise.Click
        If Not IsNothing(SelExercise) Then
            Me.GroupBoxZy.Visible = True
            Me.Width = 700
            Me.GroupBoxScore.Visible = False
            Me.GroupBoxExam.Visible = False
            Me.PanelCourse.Visible = False
            GroupBoxZy.Text = SelExercise.作业名称 & "的全班学生的作业评价"
            Call DisListViewZy()
            LabelZy.Visible = False
            ZyTbId.Text = ""
            ZyTbNum.Text = ""
            ZyTbName.Text = ""
            ZyCbPj.Text = ""
            Me.TabControlZy.SelectedTab = Me.TabPageChgZy
            ChgChangeZy = False
            Me.ButtonBackZy.Focus()
        Else
            MessageBox.Show("没有选定作业，无法查看作业评价！")
        End If
    End Sub

    ''' <summary>
    ''' Builds one row per student in the class, whether or not the student has an evaluation. The
    ''' columns are ID, student number, name and evaluation; ID and evaluation are blank when no
    ''' record exists.
    ''' </summary>
    Private Sub DisListViewZy()
        Me.ListViewZy.Items.Clear()
        Me.ListViewZy.BeginUpdate()
        For Each xStudent As ClassStudent In Thisclass.各学生
            Dim xName As String = xStudent.基本情况.姓名
            Dim xNum As Integer = xStudent.在校情况.学号
            '初始化与该学生相关的作业评价记录
            Dim xId As String = ""
            Dim xZy As String = ""
            ' The student's evaluation for the selected exercise is found by student ID, and the
            ' first match is used.
            For Each xS As ClassStuExercise In SelStuExeres
                If xS.学生id.Equals(xStudent.学生ID) Then
                    xId = xS.作业评价ID.ToString
                    xZy = xS.作业评价
                    Exit For
                End If
            Next
            Dim stNom As String
            ' A student number below 1 is shown as blank.
            If xNum < 1 Then stNom = "" Else stNom = xNum
            Dim itemTexts As String() = {xId, stNom, xName, xZy}
            Dim lvi As New ListViewItem(itemTexts)
            Me.ListViewZy.Items.Add(lvi)
        Next
        Me.ListViewZy.EndUpdate()
        Me.ZyBtnChg.Enabled = False
    End Sub

    Private Sub ListViewZy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewZy.SelectedIndexChanged
        If ListViewZy.SelectedItems.Count > 0 Then
            ' ChgChangeZy stays False while the fields are filled, because setting ZyCbPj.Text
            ' raises ZyTbPj_TextChanged, which would otherwise enable ZyBtnChg. It becomes True
            ' only afterwards, so edits by the user enable the button.
            ChgChangeZy = False
            With ListViewZy.SelectedItems.Item(0)
                ZyTbId.Text = .SubItems(0).Text
                ZyTbNum.Text = .SubItems(1).Text
                ZyTbName.Text = .SubItems(2).Text
                ZyCbPj.Text = .SubItems(3).Text
            End With
            Me.TabControlZy.SelectedTab = Me.TabPageChgZy
            ZyBtnChg.Enabled = False
            ChgChangeZy = True
        End If
    End Sub

    Private Sub ZyTbPj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZyCbPj.TextChanged
        If ChgChangeZy Then
            ZyBtnChg.Enabled = True
        End If
    End Sub

    Private Sub ZyBtnChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZyBtnChg.Click
        Dim zyPj As String = ZyCbPj.Text.Trim
        If zyPj.Length = 0 Then
            MessageBox.Show("请输入作业评价！")
            ZyCbPj.Focus()
            Exit Sub
        End If
        ' A non-empty ZyTbId means the row already has a record. The record is found by comparing
        ' ID text and updated in place, and GoTo skips the add branch. If no ID matches, the loop
        ' ends and control reaches the label all the same.
        If ZyTbId.Text.Length > 0 Then
            Dim xId As String = ZyTbId.Text
            For Each xZy As ClassStuExercise In SelStuExeres
                If xZy.作业评价ID.ToString = xId Then
                    xZy.作业评价 = zyPj
                    GoTo SelCourseChgedHere1
                End If
            Next
        Else
            ' With no ID, a new record is created for the first student whose name matches
            ' ZyTbName.
            Dim xNewZy As New ClassStuExercise
            With xNewZy
                .作业id = SelExercise.作业ID
                .作业评价 = zyPj
                Dim xName As String = ZyTbName.Text
                For Each xStudent As ClassStudent In Thisclass.各学生
                    If xStudent.基本情况.姓名 = xName Then
                        .学生id = xStudent.学生ID
                        Exit For
                    End If
                Next
                If IsNothing(.学生id) Then
                    MessageBox.Show("无此学生！")
                    LabelZy.Visible = False
                    Exit Sub
                End If
            End With

            ' The record goes into both the selected exercise's list and the class-wide list.
            SelStuExeres.Add(xNewZy)
            Thisclass.本班作业情况.Add(xNewZy)
            ' The new record's ID is written into ZyTbId, which is the value the update branch
            ' above compares against.
            ZyTbId.Text = xNewZy.作业评价ID.ToString
        End If
' Both branches end here. The success label is shown, the course is marked changed and the list is
' rebuilt, which disables ZyBtnChg again.
SelCourseChgedHere1:
        Me.LabelZy.Visible = True
        LabelZy.Text = "成功修改该学生的作业评价"
        SelCourse.Changed = True
        Me.DisListViewZy()
    End Sub

#End Region


End Class

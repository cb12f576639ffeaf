' Lets the user pick a term, then a course and its exams (or every midterm or final exam of that
' term), and collect chosen exams into an ordered list. From that list it builds a per-student
' table of grades, standard scores or raw scores, and can fill in a rank column. Choosing a term
' fills the course combo, and choosing a course fills LtbExam. The add buttons write SelHash and
' LtbSelExam together. The display buttons read LtbSelExam in its current order, so the column
' order follows the list. Totile is filled by the two total-producing displays and consumed by the
' rank button, so ranking needs one of those displays first.
Imports System.Data.OleDb
Public Class FormClaScore
    ''' <summary>
    ''' Set from SelClass on load. Every course, student and score lookup in the form goes through
    ''' it.
    ''' </summary>
    Private ThisClass As ClassClass
    ''' <summary>
    ''' Keyed by "课程名称,考试名称,教学学期id" and holding the ClassExam. Each LtbSelExam item is "简称_" plus that key,
    ''' and the display and delete code recover the key as the longest SelHash key that ends the item
    ''' after a "_", so both formats must change together.
    ''' </summary>
    Private SelHash As New Hashtable
    ''' <summary>
    ''' Set only when a real course (not Qz or Qm) is chosen. BtnSel reads it together with SelExam,
    ''' so a course and then an exam must be picked first.
    ''' </summary>
    Private SelCourse As ClassCourse
    Private SelExam As ClassExam
    ''' <summary>
    ''' One total per student, in the same order as the rows were added. BtnDisZ and BtnDisScore
    ''' rebuild it, and BtnPaiM sorts it in place.
    ''' </summary>
    Private Totile As Single()

    ''' <summary>
    ''' Qz and Qm are appended to the course combo after the real courses, and
    ''' CbbCourse_SelectedIndexChanged tells them apart by comparing text.
    ''' </summary>
    Const Qz As String = "所有课程的期中考试"
    Const Qm As String = "所有课程的期末考试"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "加载"
    Private Sub FormClaScore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisClass = SelClass
        ComboBoxTerm.Items.AddRange(TermsStr)
        ' The default term is applied only when it is a valid index. Setting SelectedIndex raises
        ' the term handler, which fills the courses.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then ComboBoxTerm.SelectedIndex = TempSave.本学期
    End Sub
#End Region

#Region "事件"
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        CbbCourse.Items.Clear()

        Dim Course As New ClassCourse
        For Each Course In ThisClass.本班课程情况
            ' A combo index is compared with 教学学期id, so the term list order must match the term
            ' ids.
            If Course.教学学期id = ComboBoxTerm.SelectedIndex Then CbbCourse.Items.Add(Course.课程名称)
        Next
        If CbbCourse.Items.Count > 0 Then
            ' Setting the index fires the course handler before the two pseudo entries exist. With
            ' no courses for the term, the pseudo entries are not offered and the exam list is
            ' just cleared.
            CbbCourse.SelectedIndex = 0
            CbbCourse.Items.Add(Qz)
            CbbCourse.Items.Add(Qm)
        Else
            LtbExam.Items.Clear()
        End If
    End Sub

    Private Sub CbbCourse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbbCourse.SelectedIndexChanged
        LtbExam.Items.Clear()

        Dim i As String = CbbCourse.Text
        ' The choice is made by text, so a course whose name equals Qz or Qm would be handled as
        ' the pseudo entry.
        If i = Qz Then
            AddExamQzQm(0)
        ElseIf i = Qm Then
            AddExamQzQm(1)
        Else
            Dim Course As New ClassCourse
            For Each Course In ThisClass.本班课程情况
                ' Only the first course matching both name and term is used, because of the Exit
                ' For.
                If Course.课程名称 = i And Course.教学学期id = ComboBoxTerm.SelectedIndex Then
                    SelCourse = Course
                    Dim Exam As New ClassExam
                    For Each Exam In Course.本课程的各次考试
                        LtbExam.Items.Add(Exam.考试名称)
                    Next
                    Exit For
                End If
            Next
        End If
    End Sub

    '加入所有期中或期末
    Public Sub AddExamQzQm(ByVal i As Integer)
        Dim strQ As String
        ' Any value other than 0 selects the final-exam type, and the comparison is against 考试类型.
        If i = 0 Then strQ = "期中考试" Else strQ = "期末考试"
        Dim Course As New ClassCourse
        Dim Exam As ClassExam
        Dim ln As Integer
        For Each Course In ThisClass.本班课程情况
            If Course.教学学期id = ComboBoxTerm.SelectedIndex Then
                For Each Exam In Course.本课程的各次考试
                    If Exam.考试类型 = strQ Then
                        Try
                            Dim CourseName As String = Course.课程名称, ExamName As String = Exam.考试名称
                            ' Builds the same key format that BtnSel uses, so duplicates are
                            ' detected across both ways of adding.
                            Dim ValuE As String = CourseName & "," & ExamName & "," & Course.教学学期id
                            Dim Exam1 As ClassExam = Exam
                            Dim JCName As String = InputBox(ValuE, "请输入本次考试的用以显示的简称", ExamName).Trim
                            ' An empty short name or a duplicate leaves only the current course's
                            ' exam loop; later courses are still offered. For example, cancelling
                            ' the prompt for a course skips the rest of that course's exams but
                            ' still prompts for the next course.
                            If JCName = "" Then MessageBox.Show("没有输入简称，无法加入查看！") : Exit For
                            If SelHash.Contains(ValuE) Then MessageBox.Show("已经加入了该此考试！") : Exit For
                            SelHash.Add(ValuE, Exam1)
                            Dim name As String = JCName & "_" & ValuE
                            LtbSelExam.Items.Add(name)
                            ' Only successful additions are counted, so the final message can
                            ' report fewer exams than were prompted.
                            ln += 1
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                Next
            End If
        Next
        MessageBox.Show("成功加入" & ln & "个符合查看条件的考试")
    End Sub

    '选择要加入的考试
    Private Sub LtbExam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LtbExam.SelectedIndexChanged
        Dim i As String = LtbExam.SelectedItem
        Dim exam As New ClassExam
        For Each exam In SelCourse.本课程的各次考试
            ' There is no early exit, so if names repeat the last exam with the matching name
            ' wins.
            If exam.考试名称 = i Then SelExam = exam
        Next
    End Sub
#End Region

#Region "右面控件"
    '加入查看的考试
    Private Sub BtnSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSel.Click
        If LtbExam.SelectedIndex > -1 Then
            Dim CourseName As String = SelCourse.课程名称, ExamName As String = SelExam.考试名称
            Dim ValuE As String = CourseName & "," & ExamName & "," & SelCourse.教学学期id
            Dim Exam As ClassExam = SelExam
            Dim JCName As String = InputBox(ValuE, "请输入本次考试的用以显示的简称", ExamName).Trim
            If JCName = "" Then MessageBox.Show("没有输入简称，无法加入查看！") : Exit Sub
            ' The check is on the key, so the same exam cannot be added twice even under a
            ' different short name.
            If SelHash.Contains(ValuE) Then MessageBox.Show("已经加入了该此考试！") : Exit Sub
            SelHash.Add(ValuE, Exam)
            Dim name As String = JCName & "_" & ValuE
            LtbSelExam.Items.Add(name)
        Else
            MessageBox.Show("请选择所要加入的考试！")
        End If
    End Sub
#End Region

#Region "上移、下移、显示"
    Private Sub PanelScore_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelScore.Resize
        ' Keeps a fixed 48-pixel and 24-pixel margin around the score list. Clamping at zero stops
        ' a negative size when the panel shrinks below the margins.
        Dim WidthScore As Single = PanelScore.Width - 48
        If WidthScore < 0 Then WidthScore = 0
        LtVScore.Width = WidthScore

        Dim HeightScore As Single = PanelScore.Height - 24
        If HeightScore < 0 Then HeightScore = 0
        LtVScore.Height = HeightScore
    End Sub

    Private Sub PanelExam_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelExam.Resize
        ' LtbExam keeps 32 pixels free and LtbSelExam 8; both heights are clamped at zero.
        Dim ListBoxHeight As Single = PanelExam.Height - 32
        Dim ListBoxHeight2 As Single = PanelExam.Height - 8

        If ListBoxHeight < 0 Then ListBoxHeight = 0
        LtbExam.Height = ListBoxHeight

        If ListBoxHeight2 < 0 Then ListBoxHeight2 = 0
        LtbSelExam.Height = ListBoxHeight2
    End Sub

    Private Sub BtnDisGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDisGrade.Click
        Try
            LtVScore.Clear()
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(0).Text = "学号"
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(1).Text = "姓名"
            Dim i, n As Integer
            Dim c As Integer
            Dim examText, n1, c1 As String
            n = LtbSelExam.Items.Count
            Dim Exams(n - 1) As ClassExam
            For i = 0 To n - 1
                examText = LtbSelExam.Items(i)
                c1 = KeyOfItem(examText)
                ' Strips "_" plus the key to get the short name. For example, the item
                ' "期中_数学,期中考试,2" has a 9-character key and is 12 characters long, so Substring(0,
                ' 2) gives "期中".
                n1 = examText.Substring(0, examText.Length - c1.Length - 1).Trim
                LtVScore.Columns.Add(New ColumnHeader)
                LtVScore.Columns(LtVScore.Columns.Count - 1).Text = n1
                ' Exams(i) feeds column i+2, so the cells below line up with the headers just
                ' added.
                Exams(i) = SelHash.Item(c1)
            Next
            LtVScore.BeginUpdate()
            Dim ScoreA, Student As ClassStudent
            Dim stuID As System.Guid
            For Each ScoreA In ThisClass.各学生
                Student = ScoreA
                c = Student.在校情况.学号
                c1 = ""
                If Not IsNothing(c) Then
                    ' Only a positive student number is shown; zero or less leaves the cell blank.
                    If c > 0 Then c1 = c
                End If
                Dim ListItem As New ListViewItem(New String() {c1, Student.基本情况.姓名})
                For i = 0 To n - 1
                    Dim b As Boolean = False
                    Dim Score As ClassScore
                    ' Scans that exam's scores for this student and stops at the first match. A
                    ' student with no score still gets an empty cell, so later columns stay
                    ' aligned.
                    For Each Score In ThisClass.GetAExamScores(Exams(i).考试ID)
                        stuID = Score.学生id
                        If stuID.Equals(Student.学生ID) Then
                            Dim ListItemSub As New ListViewItem.ListViewSubItem(ListItem, Score.成绩等级)
                            ListItem.SubItems.Add(ListItemSub)
                            b = True
                            Exit For
                        End If
                    Next
                    If Not b Then
                        Dim ListItemSub As New ListViewItem.ListViewSubItem(ListItem, "")
                        ListItem.SubItems.Add(ListItemSub)
                    End If
                Next
                LtVScore.Items.Add(ListItem)
            Next
            LtVScore.EndUpdate()
            ' The grade view has no total column, so the rank button is hidden.
            BtnPaiM.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BtnDisZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDisZ.Click
        Dim row As Integer
        Try
            LtVScore.Clear()
            ' Sized to the student count, and row indexes it in the same order that rows are
            ' added.
            ReDim Totile(ThisClass.各学生.Count - 1)
            Dim i, n As Integer
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(0).Text = "学号"
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(1).Text = "姓名"
            Dim examText, n1, c1 As String
            n = LtbSelExam.Items.Count
            Dim Exams(n - 1) As ClassExam
            For i = 0 To n - 1
                examText = LtbSelExam.Items(i)
                c1 = KeyOfItem(examText)
                n1 = examText.Substring(0, examText.Length - c1.Length - 1).Trim
                LtVScore.Columns.Add(New ColumnHeader)
                LtVScore.Columns(LtVScore.Columns.Count - 1).Text = n1
                Exams(i) = SelHash.Item(c1)
            Next
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(LtVScore.Columns.Count - 1).Text = "总分"
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(LtVScore.Columns.Count - 1).Text = "名次"
            LtVScore.BeginUpdate()
            Dim ScoreA, Student As ClassStudent
            Dim stuID As System.Guid
            Dim rb As Single
            Dim ze As Single
            Dim ze1 As String, d As Integer
            For Each ScoreA In ThisClass.各学生
                Student = ScoreA
                ze = 0
                d = Student.在校情况.学号
                ze1 = ""
                If d > 0 Then
                    ze1 = d
                End If
                Dim ListItem As New ListViewItem(New String() {ze1, Student.基本情况.姓名})
                For i = 0 To n - 1
                    Dim b As Boolean = False
                    Dim Score As ClassScore
                    For Each Score In ThisClass.GetAExamScores(Exams(i).考试ID)
                        stuID = Score.学生id
                        If stuID.Equals(Student.学生ID) Then
                            ' The stored standard score is shifted down by 10000. Only results
                            ' strictly within ±1000 are shown (three decimals) and added to the
                            ' total; anything else shows blank and is left out. For example,
                            ' 10001.5 becomes "1.500".
                            rb = Score.标准分 - 10000
                            Dim ze2 As String
                            If rb < 1000 And rb > -1000 Then
                                ze2 = rb.ToString("F3")
                                ze += rb
                            Else
                                ze2 = ""
                            End If
                            Dim ListItemSub As New ListViewItem.ListViewSubItem(ListItem, ze2)
                            ListItem.SubItems.Add(ListItemSub)
                            b = True
                            Exit For
                        End If
                    Next
                    If Not b Then
                        Dim ListItemSub As New ListViewItem.ListViewSubItem(ListItem, "")
                        ListItem.SubItems.Add(ListItemSub)
                    End If
                Next
                ' The rank column is left blank here; BtnPaiM fills it later.
                Dim ListItemSub1 As New ListViewItem.ListViewSubItem(ListItem, ze.ToString("F3"))
                ListItem.SubItems.Add(ListItemSub1)
                Dim ListItemSub2 As New ListViewItem.ListViewSubItem(ListItem, "")
                ListItem.SubItems.Add(ListItemSub2)
                LtVScore.Items.Add(ListItem)
                ' The total is stored through its three-decimal text, so the array holds the same
                ' rounded value that BtnPaiM reads back from the cell.
                Totile(row) = ze.ToString("F3")
                row += 1
            Next
            LtVScore.EndUpdate()
            BtnPaiM.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnDisScore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDisScore.Click
        Dim row As Integer
        Try
            LtVScore.Clear()
            ReDim Totile(ThisClass.各学生.Count - 1)
            Dim i, n As Integer
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(0).Text = "学号"
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(1).Text = "姓名"
            Dim examText, n1, c1 As String
            n = LtbSelExam.Items.Count
            Dim Exams(n - 1) As ClassExam
            For i = 0 To n - 1
                examText = LtbSelExam.Items(i)
                c1 = KeyOfItem(examText)
                n1 = examText.Substring(0, examText.Length - c1.Length - 1).Trim
                LtVScore.Columns.Add(New ColumnHeader)
                LtVScore.Columns(LtVScore.Columns.Count - 1).Text = n1
                Exams(i) = SelHash.Item(c1)
            Next
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(LtVScore.Columns.Count - 1).Text = "总分"
            LtVScore.Columns.Add(New ColumnHeader)
            LtVScore.Columns(LtVScore.Columns.Count - 1).Text = "名次"
            LtVScore.BeginUpdate()
            Dim ScoreA, Student As ClassStudent
            Dim stuID As System.Guid
            Dim rb As Single
            Dim ze As Single
            Dim ze1 As String, d As Integer
            For Each ScoreA In ThisClass.各学生
                Student = ScoreA
                ze = 0
                d = Student.在校情况.学号
                ze1 = ""
                If d > 0 Then
                    ze1 = d
                End If
                Dim ListItem As New ListViewItem(New String() {ze1, Student.基本情况.姓名})
                For i = 0 To n - 1
                    Dim b As Boolean = False
                    Dim Score As ClassScore
                    For Each Score In ThisClass.GetAExamScores(Exams(i).考试ID)
                        stuID = Score.学生id
                        If stuID.Equals(Student.学生ID) Then
                            rb = Score.考试成绩
                            Dim ListItemSub As ListViewItem.ListViewSubItem
                            ' A negative raw score is shown blank and not added to the total.
                            If rb < 0 Then
                                ListItemSub = New ListViewItem.ListViewSubItem(ListItem, "")
                            Else
                                ListItemSub = New ListViewItem.ListViewSubItem(ListItem, rb)
                                ze += rb
                            End If
                            ListItem.SubItems.Add(ListItemSub)
                            b = True
                            Exit For
                        End If
                    Next
                    If Not b Then
                        Dim ListItemSub As New ListViewItem.ListViewSubItem(ListItem, "")
                        ListItem.SubItems.Add(ListItemSub)
                    End If
                Next
                Dim ListItemSub1 As New ListViewItem.ListViewSubItem(ListItem, ze)
                ListItem.SubItems.Add(ListItemSub1)
                Dim ListItemSub2 As New ListViewItem.ListViewSubItem(ListItem, "")
                ListItem.SubItems.Add(ListItemSub2)
                LtVScore.Items.Add(ListItem)
                Totile(row) = ze
                row += 1
            Next
            LtVScore.EndUpdate()
            BtnPaiM.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnPaiM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPaiM.Click
        Array.Sort(Totile)
        ' Sorting and then reversing gives totals in descending order.
        Array.Reverse(Totile)
        Dim ScoreSingle As Single
        ' The rank is the last column and the total is the one before it, which both
        ' total-producing displays guarantee.
        Dim i As Integer = LtVScore.Columns.Count - 1
        LtVScore.EndUpdate()
        LtVScore.BeginUpdate()

        For n As Integer = 0 To LtVScore.Items.Count - 1
            ' Reads each row's own total text, so ranks stay correct even after the rows were
            ' re-sorted by a column click.
            ScoreSingle = LtVScore.Items(n).SubItems(i - 1).Text
            ' IndexOf finds the first position of the value in the descending array, so ties share
            ' the best rank. For example, totals 90, 85, 85, 70 get ranks 1, 2, 2, 4.
            LtVScore.Items(n).SubItems(i).Text = Array.IndexOf(Totile, ScoreSingle) + 1

        Next

        LtVScore.EndUpdate()

    End Sub

#End Region

#Region "上移、下移、删除"
    ''' <summary>
    ''' Returns the longest SelHash key that ends the item after a "_", or an empty string if none
    ''' does. Taking the longest matters when a course name contains "_". For example, with keys
    ''' "b,c,1" and "a_b,c,1", the item "s_a_b,c,1" ends with both, and the longer key is the right
    ''' one.
    ''' </summary>
    Private Function KeyOfItem(ByVal item As String) As String
        Dim found As String = ""
        For Each k As String In SelHash.Keys
            If item.EndsWith("_" & k) AndAlso k.Length > found.Length Then found = k
        Next
        Return found
    End Function

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If LtbSelExam.SelectedIndex > -1 Then
            Dim i As String = LtbSelExam.SelectedItem
            ' The item and its key are removed together, so the same exam can be added again
            ' later.
            LtbSelExam.Items.RemoveAt(LtbSelExam.SelectedIndex)
            Dim key As String = KeyOfItem(i)
            SelHash.Remove(key)
        End If
    End Sub

    '上移
    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        ' The top item cannot move up. Remove takes the first equal item, which is the selected
        ' one because the item texts are unique.
        If LtbSelExam.SelectedIndex > 0 Then
            Dim n As Integer = LtbSelExam.SelectedIndex
            Dim obj As Object = LtbSelExam.SelectedItem
            LtbSelExam.Items.Remove(obj)
            ' Reinserts one place higher and reselects it, so repeated clicks keep moving the same
            ' exam.
            LtbSelExam.Items.Insert(n - 1, obj)
            LtbSelExam.SelectedIndex = n - 1
        End If
    End Sub

    '下移
    Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        ' Needs a selection that is not already the last item.
        If LtbSelExam.SelectedIndex > -1 And LtbSelExam.SelectedIndex < LtbSelExam.Items.Count - 1 Then
            Dim n As Integer = LtbSelExam.SelectedIndex
            Dim obj As Object = LtbSelExam.SelectedItem
            LtbSelExam.Items.Remove(obj)
            LtbSelExam.Items.Insert(n + 1, obj)
            LtbSelExam.SelectedIndex = n + 1
        End If
    End Sub
#End Region

    Private Sub LtVScore_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LtVScore.ColumnClick
        If e.Column = 1 Then
            ' The name column (index 1) gets ClassListAwardSorter and every other column gets
            ' ClassListNumberSorter. A fresh sorter with the clicked index is set on each click
            ' before Sort.
            LtVScore.ListViewItemSorter = New ClassListAwardSorter(e.Column)
        Else
            LtVScore.ListViewItemSorter = New ClassListNumberSorter(e.Column)
        End If
        LtVScore.Sort()
    End Sub
End Class

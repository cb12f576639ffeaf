''' <summary>
''' Shows one student's exam scores for a chosen term in a list view. On load it takes the selected
''' student, fills the term combo, builds nine columns and puts this form's help text into the main
''' form's help list. Choosing a term rebuilds the rows by matching each of the class's scores for
''' this student to an exam of a course taught in that term. Clicking most columns sorts them as
''' text or numbers, resizing keeps the list in step with the form, and focusing the list restores
''' the help text and picks an entry.
''' </summary>
Public Class FormScore
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set in Load from SelStudent; the term handler reads its 所在班 and 学生ID, so it must be set
    ''' before any term is selected.
    ''' </summary>
    Dim ThisStudent As ClassStudent

    Private Sub FormScore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisStudent = SelStudent
        ComboBoxTerm.Items.AddRange(TermsStr)
        ' Setting SelectedIndex raises SelectedIndexChanged, which fills the rows. If the saved
        ' term index is not below the item count, nothing is selected and the list stays empty
        ' until the user picks a term.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then ComboBoxTerm.SelectedIndex = TempSave.本学期
        ListViewExames.Top = 37
        ' These margins match the ones used in FormScore_Resize.
        ListViewExames.Height = Me.Height - 100
        ListViewExames.Width = Me.Width - 50
        DealListview()
        FormMain.LstHelp.Items.Clear()
        FormMain.LstHelp.Tag = "formscore"
        FormMain.LstHelp.Items.AddRange(HelpHsh("formscore"))
        FormMain.LstHelp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Column order 0 to 8 must match the StrArray positions in the term handler and the indexes
    ''' tested in ColumnClick. Each call adds nine more columns, so it runs once, from Load.
    ''' </summary>
    Sub DealListview()
        With Me.ListViewExames
            .GridLines = True

            ' 增加列表格式列头
            .Columns.Add(New ColumnHeader)
            .Columns(0).Text = "成绩ID"

            .Columns.Add(New ColumnHeader)
            .Columns(1).Text = "学科"
            .Columns(1).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(2).Text = "考试课程"
            .Columns(2).Width = 100
            .Columns.Add(New ColumnHeader)
            .Columns(3).Text = "考试名称"
            .Columns(3).Width = 100
            .Columns.Add(New ColumnHeader)
            .Columns(4).Text = "考试类型"
            .Columns(4).Width = 80
            .Columns.Add(New ColumnHeader)
            .Columns(5).Text = "成绩"
            .Columns(5).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(6).Text = "等级"
            .Columns(6).Width = 40
            .Columns.Add(New ColumnHeader)
            .Columns(7).Text = "标准分数"
            .Columns(7).Width = 60
            .Columns.Add(New ColumnHeader)
            .Columns(8).Text = "备注"
            .Columns(8).Width = 100
        End With
    End Sub

    ''' <summary>
    ''' The combo's index is compared directly with 教学学期id, so TermsStr must list terms in term-id
    ''' order.
    ''' </summary>
    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        Dim ThisClass As ClassClass, ThisTerm As Integer
        Dim OneScore As ClassScore
        Dim ThisCourse As ClassCourse, ThisExam As ClassExam
        Dim CourseStr As String, CourseTypeStr As String, ExamNameStr As String, ExamTypeStr As String
        Dim ScoreStr As String, ScoreMark As String, StandardStr As String, CommentStr As String
        Dim FindExam As Single, OneItem As ListViewItem

        ListViewExames.Items.Clear()
        ThisClass = ThisStudent.所在班
        ThisTerm = ComboBoxTerm.SelectedIndex
        Dim dblStandardSource As Single
        Dim IsMatch As Boolean

        ListViewExames.BeginUpdate()
        For Each OneScore In ThisClass.本班考试成绩
            If OneScore.学生id.Equals(ThisStudent.学生ID) Then
                FindExam = OneScore.考试成绩 '考试分数
                ' The stored standard score carries a 10000 offset, e.g. a stored 10001.5 gives
                ' 1.5.
                dblStandardSource = OneScore.标准分 - 10000      '标准分分数
                ScoreMark = OneScore.成绩等级    '标准分分数的等级

                ' A negative score means no mark was recorded, so the cell is left blank.
                If FindExam < 0 Then           '若没有考分，则不显示
                    ScoreStr = ""
                Else
                    ScoreStr = FindExam
                End If

                ' Only values strictly between -1000 and 1000 are shown, with three decimals; a
                ' stored 0 becomes -10000 and shows blank.
                If dblStandardSource < 1000 And dblStandardSource > -1000 Then
                    StandardStr = (dblStandardSource).ToString("F3")
                Else
                    StandardStr = ""
                End If

                ' Records whether an exam in a course of the selected term matched this score; the
                ' first match wins.
                IsMatch = False
                For Each ThisCourse In ThisClass.本班课程情况
                    If ThisCourse.教学学期id = ThisTerm Then
                        For Each ThisExam In ThisCourse.本课程的各次考试
                            If ThisExam.考试ID.Equals(OneScore.考试id) Then
                                CourseStr = ThisCourse.课程名称          '成绩对应的课程、学科等列表信息
                                CourseTypeStr = ThisCourse.学科
                                ExamNameStr = ThisExam.考试名称
                                ExamTypeStr = ThisExam.考试类型
                                Dim StrArray(8) As String '列表刷新
                                StrArray(0) = OneScore.成绩ID.ToString
                                StrArray(1) = CourseTypeStr
                                StrArray(2) = CourseStr
                                StrArray(3) = ExamNameStr
                                StrArray(4) = ExamTypeStr
                                StrArray(5) = ScoreStr
                                StrArray(6) = ScoreMark
                                StrArray(7) = StandardStr
                                StrArray(8) = ""
                                OneItem = New ListViewItem(StrArray)
                                ListViewExames.Items.Add(OneItem)
                                IsMatch = True
                                Exit For
                            End If
                        Next
                    End If
                    ' Leaves the course loop once the inner loop has added a row.
                    If IsMatch Then Exit For

                Next
                ' Scores with no matching exam in this term are still listed, with empty course
                ' columns and 成绩名称 in the remarks column.
                If Not IsMatch Then
                    Dim StrArray(8) As String '列表刷新
                    StrArray(0) = OneScore.成绩ID.ToString
                    StrArray(1) = ""
                    StrArray(2) = ""
                    StrArray(3) = ""
                    StrArray(4) = ""
                    StrArray(5) = ScoreStr
                    StrArray(6) = ScoreMark
                    StrArray(7) = StandardStr
                    StrArray(8) = OneScore.成绩名称
                    OneItem = New ListViewItem(StrArray)
                    ListViewExames.Items.Add(OneItem)
                End If
            End If
        Next
        ListViewExames.EndUpdate()
    End Sub

    Private Sub ListViewExames_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewExames.ColumnClick
        ' And binds tighter than Or, so this reads (1 to 4) Or 6. Columns 1 to 4 and 6 sort as
        ' text; columns 0 and 8 are not sorted.
        If e.Column > 0 And e.Column < 5 Or e.Column = 6 Then '如果是课程名、学科、等级则认为是字符排序
            ListViewExames.ListViewItemSorter = New ClassListAwardSorter(e.Column)
            ListViewExames.Sort()
        ElseIf e.Column = 5 Or e.Column = 7 Then     '如果是成绩、标准分数则认为是数字排序
            ListViewExames.ListViewItemSorter = New ClassListNumberSorter(e.Column)
            ListViewExames.Sort()
        End If
    End Sub

    Private Sub FormScore_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' At 37 pixels or less only the height is zeroed and the width is left as it was.
        If Me.Height > 37 Then
            ListViewExames.Height = Me.Height - 100
            ListViewExames.Width = Me.Width - 50
        Else
            ListViewExames.Height = 0
        End If
    End Sub
    Private Sub AddLstHelp()
        ' Refills the help list only when another form has taken it over, which shows as a
        ' different Tag.
        If Not FormMain.LstHelp.Tag = "formscore" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(HelpHsh("formscore"))
            FormMain.LstHelp.Tag = "formscore"
        End If
    End Sub
    Private Sub ListViewExames_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewExames.GotFocus
        AddLstHelp()
        ' Chooses help entry 1 or 2 depending on whether the current second is even, so the help
        ' list needs at least three items.
        If Now.Second Mod 2 = 0 Then
            FormMain.LstHelp.SelectedIndex = 1
        Else
            FormMain.LstHelp.SelectedIndex = 2
        End If
    End Sub


End Class

''' <summary>
''' Edits one rich-text document in one of three modes, chosen by the text before "|" in the form's
''' Name. Two modes edit the exam paper or the exercise content of the course in Tag, found by the
''' GUID after "|". Any other Name edits the class text in SelClaRtext, together with its term,
''' date, note, title and kind. Load fills the controls before it sets CanChg, so the change events
''' raised while filling write nothing back. After that, each edit is written straight into its
''' source object and marks it changed. Stored text passes through KeptRtf, and GetLines refreshes
''' the status-bar counts.
''' </summary>
Public Class FormRtextEdit

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private ThisRtext As ClassRtext
    ''' <summary>
    ''' Set True only at the end of a successful load. While False, every change handler ignores
    ''' edits, so a failed load never writes into the source object.
    ''' </summary>
    Private CanChg As Boolean
    Private Aexam As ClassExam
    Private Acourse As ClassCourse
    Private Aexercise As ClassExercise
    ''' <summary>
    ''' Stays Nothing in class-text mode, which is how RTbEdit_TextChanged falls through to
    ''' ThisRtext.
    ''' </summary>
    Private FrmKind As String

    Private Sub FormRtextEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim mystr As String = Me.Name
        ' A Name like "考试试卷|" followed by a GUID string selects exam mode. A first part that
        ' matches neither mode string goes to the class-text branch.
        Dim mystrarray() As String = mystr.Split(New Char() {"|"c})
        If mystrarray(0) = "考试试卷" Then
            Me.FrmKind = "考试试卷"
            Me.Label1.Visible = False
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            Me.Label4.Visible = False
            Me.Label5.Visible = False
            Me.Label6.Visible = False
            Me.TbId.Visible = False
            Me.CbbTerm.Visible = False
            Me.DtRq.Visible = False
            Me.TbBz.Visible = False
            Me.TbTitle.Visible = False
            Me.CbbKind.Visible = False
            ' With the metadata controls hidden, the toolbar row moves up and the group box
            ' shrinks to fit it.
            Me.Label7.Top = 24
            Me.ButtonZt.Top = 24
            Me.ButtonYs.Top = 24
            Me.GroupBox1.Height = 56
            Try
                Me.Acourse = CType(Me.Tag, ClassCourse)
                Dim mystr2 As String = mystrarray(1)
                ' If several exams match, the last one is kept. If none matches, Aexam stays
                ' Nothing and the read below throws, so the empty Catch leaves CanChg False. A
                ' Name with no "|" also throws, at mystrarray(1), and ends the same way.
                For Each aa As ClassExam In Me.Acourse.本课程的各次考试
                    Dim myguid As System.Guid = aa.考试ID
                    If myguid.ToString() = mystr2 Then
                        Me.Aexam = aa
                    End If
                Next
                ' A new exam's 试卷 is Nothing, which Mono's Rtf setter refuses; "" opens it empty.
                Me.RTbEdit.Rtf = Me.Aexam.试卷 & ""
                Me.CanChg = True
            Catch ex As Exception
            End Try
        ElseIf mystrarray(0) = "作业内容" Then
            Me.FrmKind = "作业内容"
            Me.Label1.Visible = False
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            Me.Label4.Visible = False
            Me.Label5.Visible = False
            Me.Label6.Visible = False
            Me.TbId.Visible = False
            Me.CbbTerm.Visible = False
            Me.DtRq.Visible = False
            Me.TbBz.Visible = False
            Me.TbTitle.Visible = False
            Me.CbbKind.Visible = False
            Me.Label7.Top = 24
            Me.ButtonZt.Top = 24
            Me.ButtonYs.Top = 24
            Me.GroupBox1.Height = 56
            Try
                Me.Acourse = CType(Me.Tag, ClassCourse)
                Dim mystr2 As String = mystrarray(1)
                ' Same lookup as the exam branch, done over the course's exercises and matched by
                ' 作业ID.
                For Each aa As ClassExercise In Me.Acourse.本课程的各次作业
                    Dim myguid As System.Guid = aa.作业ID
                    If myguid.ToString() = mystr2 Then
                        Me.Aexercise = aa
                    End If
                Next
                Me.RTbEdit.Rtf = Me.Aexercise.作业内容 & ""
                Me.CanChg = True
            Catch ex As Exception
            End Try
        Else
            ' This branch has no Try, so a missing SelClaRtext or a bad term index raises out of
            ' Load.
            ThisRtext = SelClaRtext
            Me.CbbTerm.Items.AddRange(TermsStr)
            Me.CbbKind.Items.Add("教育论文")
            Me.CbbKind.Items.Add("班主任工作计划")
            Me.CbbKind.Items.Add("班主任工作总结")
            Me.CbbKind.Items.Add("班会课教案")
            Me.CbbKind.Items.Add("主题班会课教学设计")
            Me.CbbKind.Items.Add("家长会总结")
            Me.CbbKind.Items.Add("家长会联系记录")
            Me.CbbKind.Items.Add("后进生转化工作记录")
            Me.CbbKind.Items.Add("后进生转化工作总结")
            Me.CbbKind.Items.Add("班规")
            Me.CbbKind.Items.Add("值周值日安排")
            Me.CbbKind.Items.Add("学生材料")
            Me.TbId.Text = ThisRtext.班文本ID.ToString()
            ' The term is stored as the combo's index, so the order of TermsStr must match the
            ' 学期id values.
            Me.CbbTerm.SelectedIndex = ThisRtext.学期id
            Me.DtRq.Value = ThisRtext.日期
            Me.TbBz.Text = ThisRtext.备注
            Me.TbTitle.Text = ThisRtext.班文本名
            Me.CbbKind.Text = ThisRtext.文本类型
            Me.RTbEdit.Rtf = ThisRtext.Rtf文本
            Me.CanChg = True
        End If
        Call Me.GetLines()
    End Sub

    Private Sub FormRtextEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' The error is shown, but the form still closes.
            RtFrmArrst.Remove(Me)
        Catch ex As Exception : MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub WhenChged()
        ' If the owning class object is gone, no flag is set, but the edit has already been
        ' written into ThisRtext.
        If IsNothing(ThisRtext.所属班) = False Then
            ThisRtext.所属班.Saved = True
        Else
            MessageBox.Show("相关联的班已不存在（可能已关闭）！请关闭本窗口。", "提示")
        End If
    End Sub

    Private Sub CbbTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbTerm.SelectedIndexChanged
        If Me.CanChg = True Then
            ThisRtext.学期id = Me.CbbTerm.SelectedIndex
            Call Me.WhenChged()
        End If
    End Sub

    Private Sub DtRq_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtRq.ValueChanged
        If Me.CanChg = True Then
            ' Only the date part is kept. A time of day picked in the control is dropped.
            ThisRtext.日期 = Me.DtRq.Value.Date
            Call Me.WhenChged()
        End If
    End Sub

    Private Sub TbBz_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbBz.TextChanged
        If Me.CanChg = True Then
            ' Stored trimmed, so leading or trailing spaces typed in the box never reach the
            ' object.
            ThisRtext.备注 = Me.TbBz.Text.Trim()
            Call Me.WhenChged()
        End If
    End Sub

    Private Sub TbTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbTitle.TextChanged
        If Me.CanChg = True Then
            ThisRtext.班文本名 = Me.TbTitle.Text.Trim()
            Call Me.WhenChged()
        End If
    End Sub

    Private Sub CbbKind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbbKind.TextChanged
        If Me.CanChg = True Then
            ThisRtext.文本类型 = Me.CbbKind.Text.Trim()
            Call Me.WhenChged()
        End If
    End Sub

    Private Sub RTbEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTbEdit.TextChanged
        If Me.CanChg = True Then
            ' Exam and exercise edits mark the course with Changed, while class-text edits go
            ' through WhenChged.
            If Me.FrmKind = "考试试卷" Then
                Me.Aexam.试卷 = KeptRtf(Me.RTbEdit.Rtf)
                Me.Acourse.Changed = True
            ElseIf Me.FrmKind = "作业内容" Then
                Me.Aexercise.作业内容 = KeptRtf(Me.RTbEdit.Rtf)
                Me.Acourse.Changed = True
            Else
                ThisRtext.Rtf文本 = KeptRtf(Me.RTbEdit.Rtf)
                Call Me.WhenChged()
            End If
            Call Me.GetLines()
        End If
    End Sub

    ''' <summary>
    ''' Mono's RTF writer puts each character from U+1000 up as \' and four hex digits, which no
    ''' RTF reader takes back, so those are kept as \uN? with N the signed 16-bit value.
    ''' </summary>
    Private Function KeptRtf(ByVal rtf As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(rtf, "\\'([0-9A-F]{4})", _
            Function(m) "\u" & Convert.ToInt16(m.Groups(1).Value, 16) & "?")
    End Function

    Public Sub GetLines()
        '定义文本行数变量
        Dim pstr() As String = Me.RTbEdit.Lines
        ' Empty text gives an empty Lines array, whose upper bound is -1, so the count shows 0.
        Dim lines As Integer = pstr.GetUpperBound(0) + 1
        '定义文本字符数变量
        Dim flen As Long = Me.RTbEdit.TextLength
        Me.StatusBarPanel4.Text = "总行数  " & lines
        Me.StatusBarPanel5.Text = "总字符数  " & flen
    End Sub

    Private Sub ButtonZt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZt.Click
        With Me.FontDialog1
            ' A cancelled dialog leaves the selection unchanged and stores nothing.
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ' A copy: Mono's dialog disposes the font it holds as soon as another one is picked.
            Me.RTbEdit.SelectionFont = New Font(.Font, .Font.Style)
            '使文本框重获焦点
            Me.RTbEdit.Focus()
        End With
        ' A format change is stored the way typing is; Mono's RichTextBox raises no TextChanged
        ' for it.
        Call Me.RTbEdit_TextChanged(sender, e)
    End Sub

    Private Sub ButtonYs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYs.Click
        With Me.ColorDialog1
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Me.RTbEdit.SelectionColor = .Color
            '使文本框重获焦点
            Me.RTbEdit.Focus()
        End With
        ' The colour is stored the same way as the font in ButtonZt_Click, by calling the
        ' text-change handler directly.
        Call Me.RTbEdit_TextChanged(sender, e)
    End Sub


    Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
        Me.RTbEdit.Copy()
    End Sub

    Private Sub MenuItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCut.Click
        Me.RTbEdit.Cut()
    End Sub

    Private Sub MenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPaste.Click
        Me.RTbEdit.Paste()
    End Sub

    Private Sub MenuItemAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAll.Click
        Me.RTbEdit.SelectAll()
    End Sub

    Private Sub MenuItemFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemFont.Click
        ' The menu items reuse the button handlers, so the dialog, the storing and the refocusing
        ' stay identical.
        Call Me.ButtonZt_Click(sender, e)
    End Sub

    Private Sub MenuItemColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemColor.Click
        Call Me.ButtonYs_Click(sender, e)
    End Sub

    Private Sub MenuItemUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemUndo.Click
        Me.RTbEdit.Undo()
    End Sub

    Private Sub MenuItemRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRedo.Click
        Me.RTbEdit.Redo()
    End Sub
End Class

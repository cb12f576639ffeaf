Option Strict On
Public Class FormComment
    Inherits System.Windows.Forms.Form

    Private ThisStudent As ClassStudent
    ''' <summary>
    ''' Blocks TbComment_TextChanged while the term handler fills the text box, so loading a term's
    ''' comment is not written back as an edit.
    ''' </summary>
    Private CanChg As Boolean
    Private SelPy As New ClassCommment
    Private Sub FormComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ThisStudent = SelStudent
        ComboBoxTerm.Items.AddRange(TermsStr)

        If ThisStudent.所在班.班设置.期末评语.Length > 0 Then
            ' The class's preset comments are stored as one "|"-separated string. They become the
            ' insert choices, and an empty string adds none.
            Dim s() As String = ThisStudent.所在班.班设置.期末评语.Split("|"c)
            CbbSome.Items.AddRange(s)
        End If

        ' Setting SelectedIndex fires the term handler, which loads that term's comment. If the
        ' saved term index is out of range, nothing is selected and CanChg stays False, so typing
        ' is ignored.
        If ComboBoxTerm.Items.Count > TempSave.本学期 Then ComboBoxTerm.SelectedIndex = TempSave.本学期

    End Sub

    Private Sub ComboBoxTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTerm.SelectedIndexChanged
        ' Clearing the box with CanChg False keeps this reset from creating an empty comment.
        CanChg = False
        TbComment.Text = ""
        SelPy = Nothing
        Dim i As Integer = ComboBoxTerm.SelectedIndex
        Dim py As ClassCommment
        For Each py In ThisStudent.期末评语
            If py.评语学期id = i Then
                SelPy = py
                TbComment.Text = SelPy.评语
                Exit For
            End If
        Next
        CanChg = True
    End Sub

    Private Sub TbComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbComment.TextChanged
        If CanChg Then
            ' A term gets a comment entry only on its first real edit. After that, SelPy points at
            ' the entry and later keystrokes update it.
            If IsNothing(SelPy) Then
                Dim py As New ClassCommment
                py.评语学期id = ComboBoxTerm.SelectedIndex
                ThisStudent.期末评语.Add(py)
                SelPy = py
            End If
            ' Trailing whitespace is dropped from the stored text only; the box keeps exactly what
            ' was typed.
            SelPy.评语 = TbComment.Text.TrimEnd
            ThisStudent.所在班.Saved = True
        End If
    End Sub

    Private Sub BtnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsert.Click
        ' The chosen preset replaces the current selection, or is inserted at the caret when
        ' nothing is selected.
        TbComment.SelectedText = CbbSome.Text
        TbComment.Focus()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class

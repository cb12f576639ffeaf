''' <summary>
''' Moves the checked students from their current class to another class the user picks. On load,
''' the form lists every student in the class of SelStudent, with that student already checked. It
''' also adds one radio button for each other class in Classes. On click, the chosen class is found
''' by matching its name to the radio button's text. Each checked student is then moved, along with
''' their exam scores and exercise records, from the old class's collections into the new class's.
''' Both classes are marked Saved, FormMain.NeedRfshTree is set, and the form closes.
''' </summary>
Public Class FormToOther

    ''' <summary>
    ''' Source class set during Load and read again by BtnGo_Click, so the click handler depends on
    ''' Load having set it.
    ''' </summary>
    Private StuClass As ClassClass

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub FormToOther_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ClassCT As ClassClass
        StuClass = SelStudent.所在班
        ' A student with no class leaves both the checklist and the class list empty.
        If StuClass Is Nothing Then Exit Sub
        GpbOld.Text = StuClass.班名称
        For Each StuDT As ClassStudent In StuClass.各学生
            If StuDT Is SelStudent Then
                CklstStu.Items.Add(StuDT.基本情况.姓名, True)
            Else
                CklstStu.Items.Add(StuDT.基本情况.姓名)
            End If
        Next
        Dim Rg As System.Windows.Forms.RadioButton
        Dim StX As Single = 20
        Dim StY As Single = 16
        Dim Sp As Integer = 30
        With Me
            Dim IIndex As Integer = 0
            For Each ClassCT In Classes
                If ClassCT IsNot StuClass Then
                    Rg = New System.Windows.Forms.RadioButton
                    Rg.Text = ClassCT.班名称
                    Rg.Width = 230
                    ' Buttons stack downward 30 pixels apart from (20,16). For example, the third
                    ' other class (IIndex 2) sits at y = 16 + 2*30 = 76.
                    Rg.Location = New Point(CInt(StX), CInt(StY + IIndex * Sp))
                    Rg.Visible = True
                    .GpbNew.Controls.Add(Rg)
                    IIndex += 1
                End If
            Next
            ' Only radio buttons are added here, so zero controls means Classes holds no class
            ' except the student's own.
            If .GpbNew.Controls.Count = 0 Then
                .BtnGo.Enabled = False
                .LblM.Text = "没有其它班，无法调动。请先加载班或新建一个班，然后再执行此操作。"
                .LblM.Visible = True
            Else
                .BtnGo.Enabled = True
                .LblM.Visible = False
            End If
        End With
    End Sub

    Private Sub BtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        Dim I As Integer
        Dim IntN As Integer = CklstStu.CheckedItems.Count
        If IntN = 0 Then
            MessageBox.Show("请选择要调动班别的学生！")
            CklstStu.Focus()
            Exit Sub
        End If
        Dim RaB As System.Windows.Forms.RadioButton = Nothing
        With Me
            ' Every control in GpbNew is cast to RadioButton, so the group must contain nothing
            ' else.
            For Each RadB As System.Windows.Forms.RadioButton In .GpbNew.Controls
                If RadB.Checked Then RaB = RadB
            Next
        End With
        If RaB Is Nothing Then
            MessageBox.Show("请选择学生将要调动去的班别！")
            Exit Sub
        End If
        Dim CClass As ClassClass
        Dim ToClass As ClassClass = Nothing
        Dim StuName As String
        Dim SDt As ClassStudent
        For Each CClass In Classes
            ' When several classes share a name, the first one in Classes is used.
            If CClass.班名称 = RaB.Text Then
                ToClass = CClass
                Exit For
            End If
        Next
        If ToClass Is Nothing Then
            MessageBox.Show("找不到所选的班别！无法调动班别。")
            Exit Sub
        End If
        For I = 0 To IntN - 1
            StuName = CStr(CklstStu.CheckedItems(I))
            ' Names that GetStuFromName does not resolve are skipped without any message.
            SDt = StuClass.GetStuFromName(StuName)
            If IsNothing(SDt) = False Then
                SDt.在校情况.所在班别id = ToClass.班别ID
                ToClass.各学生.Add(SDt)
                StuClass.各学生.Remove(SDt)
                '学生考试成绩
                Dim ColCS As New ClassScoreCollection
                For Each ScoreDT As ClassScore In StuClass.本班考试成绩
                    If ScoreDT.学生id.Equals(SDt.学生ID) Then
                        ColCS.Add(ScoreDT)
                    End If
                Next
                For Each ScoreDT As ClassScore In ColCS
                    ToClass.本班考试成绩.Add(ScoreDT)
                    StuClass.本班考试成绩.Remove(ScoreDT)
                Next
                '作业情况
                Dim ColCS2 As New ClassStuExerciseCollection
                For Each ScoreDT As ClassStuExercise In StuClass.本班作业情况
                    If ScoreDT.学生id.Equals(SDt.学生ID) Then
                        ColCS2.Add(ScoreDT)
                    End If
                Next
                For Each ScoreDT As ClassStuExercise In ColCS2
                    ToClass.本班作业情况.Add(ScoreDT)
                    StuClass.本班作业情况.Remove(ScoreDT)
                Next
                ToClass.Saved = True
                StuClass.Saved = True
                ' One confirmation box appears for each student moved.
                MessageBox.Show("成功将 " & SDt.基本情况.姓名 & " 从 " & StuClass.班名称 & " 调动到 " & ToClass.班名称)
                FormMain.NeedRfshTree = ToClass.班名称
            End If
        Next
        Me.Close()


    End Sub
End Class

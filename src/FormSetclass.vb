' Edits two kinds of settings, chosen on load by the form's Name: per-class item lists in
' SelClass.班设置, or program display options in TempSave. In "NotifyForm" mode it opens on the
' dormitory tab with the list panel. In "setForm" mode it binds controls to TempSave and shows the
' display panel, and any other name closes the form at once. Each list setting is one string
' joined by "|". A tab switch splits the current tab's string into the list box, and the add,
' delete and move buttons edit that box, after which ChangeSet joins it again and writes it back
' to the setting for the selected tab.
Imports System.ComponentModel

Public Class FormSetclass

    Private Sub FormSetclass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.Name = "NotifyForm" Then
            ' If this changes the selected tab, TabControlSet_SelectedIndexChanged runs and fills
            ' the list box for the dormitory tab.
            Me.TabControlSet.SelectedTab = Me.TabPageSs
            Me.PanelSz.Visible = True
            Me.PanelXs.Visible = False
            Exit Sub

        ElseIf Me.Name = "setForm" Then
            Me.ComboBoxThisTerm.Items.AddRange(TermsStr)
            ' BChg is still False at this point, so if the change handler runs it only moves the
            ' date picker and does not write the term back or refresh the main form.
            Me.ComboBoxThisTerm.SelectedIndex = TempSave.本学期
            ' Each binding ties a control property to the named TempSave property, so edits reach
            ' TempSave without handlers of their own.
            Dim BindShowBw As New Binding("Checked", TempSave, "显示备忘")
            Dim BindShowXp As New Binding("Checked", TempSave, "显示学生相片")
            Dim BindShowZt As New Binding("Checked", TempSave, "显示状态栏")
            Dim BindShowBz As New Binding("Checked", TempSave, "显示帮助栏")
            Dim BindDk As New Binding("Checked", TempSave, "同窗打开")
            Dim BindQd As New Binding("SelectedIndex", TempSave, "程序打开设置")
            Me.CheckBoxBw.DataBindings.Add(BindShowBw)
            Me.CheckBoxXp.DataBindings.Add(BindShowXp)
            Me.CheckBoxZt.DataBindings.Add(BindShowZt)
            Me.CheckBoxBz.DataBindings.Add(BindShowBz)
            Me.CheckBoxDk.DataBindings.Add(BindDk)
            Me.ComboBoxQd.DataBindings.Add(BindQd)
            Me.PanelSz.Visible = False
            Me.PanelXs.Visible = True
            ' Write-back is switched on only after setup, so the events raised while filling the
            ' controls change nothing in TempSave.
            BChg = True : RChg = True
            Exit Sub
        Else

            ' With any other Name the form closes immediately, and the Closing handler skips the
            ' file write because the name is not "setForm".
            Me.Close()
            Exit Sub

        End If

    End Sub

    Private Sub TabControlSet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlSet.SelectedIndexChanged

        ' Both controls are cleared first; otherwise items from the previously shown tab would
        ' pile up.
        Me.CbbNew.Items.Clear()     '组合框项目
        Me.LtbSet.Items.Clear()     '显示框项目
        Me.CbbNew.Text = ""
        Me.GroupBoxSet.Text = TabControlSet.SelectedTab.Text & "项目"

        '---------以下根据各选项卡调入
        If Me.TabControlSet.SelectedTab Is Me.TabPageBg Then
            Dim SetList() As String
            Dim DutyList(7) As String
            Dim I As Integer
            Dim Ds As EnumStuDuty
            ' Enum values 1 to 8 belong to this tab; their names become the suggestions in the
            ' combo box, stored at index I - 1 in the eight-slot array.
            For I = 1 To 8
                Ds = I
                DutyList(I - 1) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(DutyList)
            ' An empty string is treated as never set, and the list is seeded with all eight names
            ' joined by "|". The default is written into the setting just by viewing the tab,
            ' without ChangeSet or the Saved flag.
            If SelClass.班设置.班干.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = DutyList(0)
                For I = 1 To 7
                    ALLListStr = ALLListStr & "|" & DutyList(I)
                Next
                SelClass.班设置.班干 = ALLListStr
            End If
            ' The stored string is split on the same "|" separator, giving one list entry per
            ' item.
            SetList = SelClass.班设置.班干.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageTg Then
            Dim SetList() As String
            Dim DutyList(4) As String
            Dim I As Integer
            Dim Ds As EnumStuDuty
            ' Values 9 to 13 are used here, shifted by 9 to fill slots 0 to 4.
            For I = 9 To 13
                Ds = I
                DutyList(I - 9) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(DutyList)
            If SelClass.班设置.团干.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = DutyList(0)
                For I = 1 To 4
                    ALLListStr = ALLListStr & "|" & DutyList(I)
                Next
                SelClass.班设置.团干 = ALLListStr
            End If
            SetList = SelClass.班设置.团干.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXsh Then
            Dim SetList() As String
            Dim DutyList(15) As String
            Dim I As Integer
            Dim Ds As EnumStuDuty
            ' Values 14 to 29 fill the 16 slots, with index I - 14.
            For I = 14 To 29
                Ds = I
                DutyList(I - 14) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(DutyList)
            If SelClass.班设置.学生会.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = DutyList(0)
                For I = 1 To 15
                    ALLListStr = ALLListStr & "|" & DutyList(I)
                Next
                SelClass.班设置.学生会 = ALLListStr
            End If
            SetList = SelClass.班设置.学生会.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageSs Then
            ' The dormitory, group, club and end-of-term comment tabs have no enum defaults, so
            ' the combo box stays empty. The length check keeps an empty setting from appearing as
            ' one blank item, since splitting "" yields one empty string.
            If SelClass.班设置.宿舍.Length > 0 Then
                Dim SetList() As String = SelClass.班设置.宿舍.Split("|")
                Me.LtbSet.Items.AddRange(SetList)
            End If
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXz Then
            If SelClass.班设置.小组.Length > 0 Then
                Dim SetList() As String = SelClass.班设置.小组.Split("|")
                Me.LtbSet.Items.AddRange(SetList)
            End If
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageZy Then
            Dim SetList() As String
            Dim SubjectList(18) As String
            Dim I As Integer
            Dim Ds As EnumSubject
            ' EnumSubject values 1 to 19 fill the 19 slots, with index I - 1.
            For I = 1 To 19
                Ds = I
                SubjectList(I - 1) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(SubjectList)
            If SelClass.班设置.学科.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = SubjectList(0)
                For I = 1 To 18
                    ALLListStr = ALLListStr & "|" & SubjectList(I)
                Next
                SelClass.班设置.学科 = ALLListStr
            End If
            SetList = SelClass.班设置.学科.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageSt Then
            If SelClass.班设置.社团.Length > 0 Then
                Dim SetList() As String = SelClass.班设置.社团.Split("|")
                Me.LtbSet.Items.AddRange(SetList)
            End If
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXslx Then
            Dim SetList() As String
            Dim SubjectList(4) As String
            Dim I As Integer
            Dim Ds As EnumStuKind
            ' EnumStuKind is read from value 0, so the index needs no offset.
            For I = 0 To 4
                Ds = I
                SubjectList(I) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(SubjectList)
            If SelClass.班设置.学生类型.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = SubjectList(0)
                For I = 1 To 4
                    ALLListStr = ALLListStr & "|" & SubjectList(I)
                Next
                SelClass.班设置.学生类型 = ALLListStr
            End If
            SetList = SelClass.班设置.学生类型.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageKslx Then
            Dim SetList() As String
            Dim SubjectList(13) As String
            Dim I As Integer
            Dim Ds As EnumExamKind
            ' EnumExamKind values 1 to 14 fill the 14 slots, with index I - 1.
            For I = 1 To 14
                Ds = I
                SubjectList(I - 1) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(SubjectList)
            If SelClass.班设置.考试类型.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = SubjectList(0)
                For I = 1 To 13
                    ALLListStr = ALLListStr & "|" & SubjectList(I)
                Next
                SelClass.班设置.考试类型 = ALLListStr
            End If
            SetList = SelClass.班设置.考试类型.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageBxjl Then
            Dim SetList() As String
            Dim SubjectList(28) As String
            Dim I As Integer
            Dim Ds As EnumOutofline
            ' EnumOutofline values 0 to 28 give 29 entries, with no offset.
            For I = 0 To 28
                Ds = I
                SubjectList(I) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(SubjectList)
            If SelClass.班设置.表现记录.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = SubjectList(0)
                For I = 1 To 28
                    ALLListStr = ALLListStr & "|" & SubjectList(I)
                Next
                SelClass.班设置.表现记录 = ALLListStr
            End If
            SetList = SelClass.班设置.表现记录.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageGzjl Then
            Dim SetList() As String
            Dim SubjectList(8) As String
            Dim I As Integer
            Dim Ds As EnumRecordKind
            ' EnumRecordKind values 0 to 8 give 9 entries, with no offset.
            For I = 0 To 8
                Ds = I
                SubjectList(I) = Ds.ToString
            Next
            Me.CbbNew.Items.AddRange(SubjectList)
            If SelClass.班设置.工作记录.Length = 0 Then
                '说明没有进行过设定
                Dim ALLListStr As String = SubjectList(0)
                For I = 1 To 8
                    ALLListStr = ALLListStr & "|" & SubjectList(I)
                Next
                SelClass.班设置.工作记录 = ALLListStr
            End If
            SetList = SelClass.班设置.工作记录.Split("|")
            Me.LtbSet.Items.AddRange(SetList)
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageQmpy Then
            If SelClass.班设置.期末评语.Length > 0 Then
                Dim SetList() As String = SelClass.班设置.期末评语.Split("|")
                Me.LtbSet.Items.AddRange(SetList)
            End If
        End If

        ' The comment tab holds longer text, so both controls are widened to 440 here and set back
        ' to 248 on every other tab.
        If Me.TabControlSet.SelectedTab Is Me.TabPageQmpy Then
            Me.LtbSet.Width = 440
            Me.CbbNew.Width = 440
        Else
            Me.LtbSet.Width = 248
            Me.CbbNew.Width = 248
        End If

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Surrounding spaces are trimmed, so input made only of spaces counts as empty.
        Dim NewStr As String = Me.CbbNew.Text.Trim
        If NewStr.Length > 0 Then
            ' "|" is the stored separator, and an item containing it would come back as two items
            ' the next time the tab loads.
            If NewStr.IndexOf("|") < 0 Then
                ' Duplicates are refused by exact match against the current list items.
                If Me.LtbSet.Items.IndexOf(NewStr) < 0 Then
                    Me.LtbSet.Items.Add(NewStr)
                    ' Every successful edit is written back at once, so there is no separate save
                    ' step for the lists.
                    ChangeSet()
                    Me.CbbNew.Text = ""
                Else
                    MessageBox.Show("项目清单已存在！不能再加入。")
                    Me.CbbNew.Focus()
                End If
            Else
                MessageBox.Show("项目中不能包含字符 | 。")
                Me.CbbNew.Focus()
            End If
        Else
            MessageBox.Show("请输入新项！")
            Me.CbbNew.Focus()
        End If
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If Me.LtbSet.SelectedIndex > -1 Then
            If Me.TabControlSet.SelectedTab Is Me.TabPageKslx Then
                ' On the exam-type tab, "期中考试" and "期末考试" are fixed entries that cannot be
                ' removed.
                If Me.LtbSet.SelectedItem = "期中考试" Or Me.LtbSet.SelectedItem = "期末考试" Then
                    MessageBox.Show("不能删除此固定项！")
                    Exit Sub
                End If
            End If
            ' When nothing is selected (SelectedIndex = -1), the whole block is skipped and
            ' nothing is written.
            Me.LtbSet.Items.RemoveAt(Me.LtbSet.SelectedIndex)
            ChangeSet()
        End If
    End Sub

    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        ' Requiring an index above 0 rules out both no selection and the top item.
        If Me.LtbSet.SelectedIndex > 0 Then
            Dim ChgInt As Integer = Me.LtbSet.SelectedIndex
            Dim ChgObj As Object = Me.LtbSet.SelectedItem
            ' The first item equal to the selection is removed, then put back one place higher and
            ' reselected. For example, an item at index 3 moves to index 2.
            Me.LtbSet.Items.Remove(ChgObj)
            Me.LtbSet.Items.Insert(ChgInt - 1, ChgObj)
            Me.LtbSet.SelectedIndex = ChgInt - 1
            ChangeSet()
        End If
    End Sub

    Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        ' The guard rules out no selection and the last item. Both comparisons are evaluated,
        ' which is harmless here.
        If Me.LtbSet.SelectedIndex > -1 And Me.LtbSet.SelectedIndex < Me.LtbSet.Items.Count - 1 Then
            Dim ChgInt As Integer = Me.LtbSet.SelectedIndex
            Dim ChgObj As Object = Me.LtbSet.SelectedItem
            Me.LtbSet.Items.Remove(ChgObj)
            Me.LtbSet.Items.Insert(ChgInt + 1, ChgObj)
            Me.LtbSet.SelectedIndex = ChgInt + 1
            ChangeSet()
        End If
    End Sub

    ''' <summary>
    ''' Joins the list box items in their current order with "|" and stores the result in the 班设置
    ''' field for the selected tab. It must run while the edited tab is still selected, because the
    ''' tab decides which field is written.
    ''' </summary>
    Private Sub ChangeSet()
        Dim ChangeValue As String
        Dim StrMax As Integer
        Dim I As Integer
        ' An empty list is stored as "". On the tabs with enum defaults, the next visit then seeds
        ' the full default list again.
        If Me.LtbSet.Items.Count = 0 Then
            MessageBox.Show("该项目被清空！")
            ChangeValue = ""
        Else
            StrMax = Me.LtbSet.Items.Count - 1
            Dim Strls(StrMax) As String
            ' The items are copied into an array and joined, so "A", "B", "C" become "A|B|C".
            Me.LtbSet.Items.CopyTo(Strls, 0)
            ChangeValue = Strls(0)
            For I = 1 To StrMax
                ChangeValue = ChangeValue & "|" & Strls(I)
            Next
        End If
        If Me.TabControlSet.SelectedTab Is Me.TabPageBg Then
            SelClass.班设置.班干 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageTg Then
            SelClass.班设置.团干 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXsh Then
            SelClass.班设置.学生会 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageSs Then
            SelClass.班设置.宿舍 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXz Then
            SelClass.班设置.小组 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageZy Then
            SelClass.班设置.学科 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageSt Then
            SelClass.班设置.社团 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageXslx Then
            SelClass.班设置.学生类型 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageKslx Then
            SelClass.班设置.考试类型 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageBxjl Then
            SelClass.班设置.表现记录 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageGzjl Then
            SelClass.班设置.工作记录 = ChangeValue
        ElseIf Me.TabControlSet.SelectedTab Is Me.TabPageQmpy Then
            SelClass.班设置.期末评语 = ChangeValue
        End If
        ' The flag is set after every write-back, whichever tab was edited.
        SelClass.Saved = True
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' BChg controls whether a term change is written to TempSave, and RChg does the same for a
    ''' date change. Both start False and are set True only at the end of loading in "setForm" mode.
    ''' </summary>
    Private BChg, RChg As Boolean

    ''' <summary>
    ''' Stores the chosen term only when BChg allows it, then always shows that term's date in the
    ''' picker.
    ''' </summary>
    Private Sub ComboBoxThisTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxThisTerm.SelectedIndexChanged
        If BChg Then
            TempSave.本学期 = Me.ComboBoxThisTerm.SelectedIndex
            FormMain.ShowWeekEtc()
        End If
        ' RChg is cleared while the picker is set from code, so DateTimePickerShow_ValueChanged
        ' does not write the displayed date back as a user edit.
        RChg = False
        Me.DateTimePickerShow.Value = TempSave.本学期日期
        RChg = True
    End Sub

    Private Sub DateTimePickerShow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerShow.ValueChanged
        If RChg Then
            ' The picked date goes into the current term's slot of 学期日期, and the main form then
            ' refreshes its week display.
            TempSave.学期日期(TempSave.本学期) = Me.DateTimePickerShow.Value
            FormMain.ShowWeekEtc()
        End If
    End Sub

    Private Sub FormSetclass_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only the display-settings mode writes TempSave to file. List edits made in "NotifyForm"
        ' mode stay in SelClass with its Saved flag set.
        If Me.Name = "setForm" Then TempSave.WriteFile()
    End Sub
End Class

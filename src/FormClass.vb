' Shows and edits one class record, ThisClass, taken from SelClass when the form loads. Load fills
' the combo boxes and binds each editor control to a named property of ThisClass. Each binding's
' Parse handler sets Saved to True whenever a control value is written back. Tj then counts the
' students into a summary in ListBoxTj. Renaming goes through a prompt that checks the name
' against every class in Classes and then updates the tree in the MDI parent. Focus handlers point
' FormMain.LstHelp at the matching help line under the "formclass" tag.
Imports System.Windows.Forms.Form
Imports System.Math
Imports System.ComponentModel.Component
Public Class FormClass
    Private ThisClass As ClassClass

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub FormClass_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load
        ' ThisClass must be assigned first, because every binding below and Tj read it.
        Me.ThisClass = SelClass
        ' "未知" takes index 0, so the SelectedIndex binding for 班别 maps 0 to unknown and index n to
        ' class n (1 to 50).
        Me.ComboBoxClass.Items.Add("未知")
        Dim i As Integer
        Dim citem5 As EnumPhase
        '班别下拉列表添加项
        For i = 1 To 50
            Me.ComboBoxClass.Items.Add(i)
        Next
        '阶段下拉列表添加项
        For i = 0 To 7
            ' Item i holds the name of enum value i, so the bound SelectedIndex equals the enum's
            ' integer value for values 0 to 7.
            citem5 = CType(i, EnumPhase)
            Me.ComboBoxPhase.Items.Add(citem5.ToString)
        Next
        '组建年份下拉列表添加项,毕业年份同
        For i = 2000 To 2050
            ' These combos are bound by SelectedIndex, so the bound property holds an offset from
            ' 2000, not a year: 2010 is stored as 10.
            Me.ComboBoxCompose.Items.Add(i)
            Me.ComboBoxDiscompose.Items.Add(i)
        Next
        '显示方式下拉列表添加项
        Me.ComboBoxShowkind.Items.Add("某年级")
        Me.ComboBoxShowkind.Items.Add("某某级")

        Dim b As New Binding("Text", Me.ThisClass, "班名称")
        ' Parse runs each time a control value is pushed back to ThisClass, so any edit in a bound
        ' control marks the record.
        AddHandler b.Parse, AddressOf Me.ThisClassSavedTrue
        Me.TextBoxName.DataBindings.Add(b)
        Dim b2 As New Binding("Text", Me.ThisClass, "班主任姓名")
        AddHandler b2.Parse, AddressOf Me.ThisClassSavedTrue
        Me.TextBoxMan.DataBindings.Add(b2)

        Dim b3 As New Binding("SelectedIndex", Me.ThisClass, "班别")
        AddHandler b3.Parse, AddressOf Me.ThisClassSavedTrue
        Me.ComboBoxClass.DataBindings.Add(b3)
        Dim b4 As New Binding("SelectedIndex", Me.ThisClass, "阶段")
        AddHandler b4.Parse, AddressOf Me.ThisClassSavedTrue
        Me.ComboBoxPhase.DataBindings.Add(b4)
        Dim b5 As New Binding("SelectedIndex", Me.ThisClass, "组建年份")
        AddHandler b5.Parse, AddressOf Me.ThisClassSavedTrue
        Me.ComboBoxCompose.DataBindings.Add(b5)
        Dim b6 As New Binding("SelectedIndex", Me.ThisClass, "毕业年份")
        AddHandler b6.Parse, AddressOf Me.ThisClassSavedTrue
        Me.ComboBoxDiscompose.DataBindings.Add(b6)
        Dim b7 As New Binding("SelectedIndex", Me.ThisClass, "显示方式")
        AddHandler b7.Parse, AddressOf Me.ThisClassSavedTrue
        Me.ComboBoxShowkind.DataBindings.Add(b7)

        Dim b10 As New Binding("Text", Me.ThisClass, "学校名称")
        AddHandler b10.Parse, AddressOf Me.ThisClassSavedTrue
        Me.TextBoxSchname.DataBindings.Add(b10)
        Dim b8 As New Binding("Text", Me.ThisClass, "所属级组")
        AddHandler b8.Parse, AddressOf Me.ThisClassSavedTrue
        Me.TextBoxGrade.DataBindings.Add(b8)
        Dim b9 As New Binding("Text", Me.ThisClass, "学校简介")
        AddHandler b9.Parse, AddressOf Me.ThisClassSavedTrue
        Me.TextBoxSchool.DataBindings.Add(b9)

        ' Tj runs after binding; with no students it returns at once and ListBoxTj stays empty.
        Me.Tj()
        FormMain.LstHelp.Items.Clear()
        FormMain.LstHelp.Items.AddRange(HelpHsh.Item("formclass"))
        FormMain.LstHelp.Tag = "formclass"
        FormMain.LstHelp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Leaves the ConvertEventArgs value untouched, so the parsed value reaches the property
    ''' unchanged.
    ''' </summary>
    Public Sub ThisClassSavedTrue(ByVal sender As Object, ByVal cevent As ConvertEventArgs)
        If Not IsNothing(Me.ThisClass) Then
            Me.ThisClass.Saved = True
        End If
    End Sub

    Public Sub Tj()

        '统计各学生信息
        Dim gezzz As ClassStudent
        Dim Sugrade As Integer = Me.ThisClass.各学生.Count
        ' The early exit also keeps the percentages below from dividing by zero.
        If Sugrade = 0 Then Exit Sub
        Dim Soy As Integer = 0          '独生子女数
        Dim Nor As Integer = 0          '近视数
        Dim man As Integer = 0          '男生数
        Dim woman As Integer = 0          '女生数
        Dim retire As Integer = 0 '在学数
        Dim myenum As IEnumerator = Me.ThisClass.各学生.GetEnumerator
        While myenum.MoveNext()
            gezzz = CType(myenum.Current, ClassStudent)
            ' A student of neither sex is counted in neither total, so man plus woman can be less
            ' than Sugrade.
            If gezzz.基本情况.性别 = EnumSex.男 Then
                man += 1
            ElseIf gezzz.基本情况.性别 = EnumSex.女 Then
                woman += 1
            End If
            If gezzz.基本情况.在学状态 = EnumStuState.在学 Then
                retire += 1
            End If
            If gezzz.家庭情况.是否独生子女 = EnumShifou.是 Then
                Soy += 1
            End If
            If gezzz.健康情况.是否近视 = EnumShifou.是 Then
                Nor += 1
            End If
        End While

        '输出统计信息
        With Me.ListBoxTj.Items
            .Add("该班大致情况（不计未知）：")
            .Add("")
            .Add("学生总人数：" & Sugrade)
            .Add("  男生人数：" & man)
            .Add("  女生人数：" & woman)
            .Add("在学人数：" & retire)
            .Add("独生子女人数：" & Soy)
            ' Int truncates rather than rounds: 3 of 7 students gives 42.857, shown as 42%.
            .Add("    占" & Int(Soy / Sugrade * 100) & "%")
            .Add("近视人数：" & Nor)
            .Add("    占" & Int(Nor / Sugrade * 100) & "%")
        End With

    End Sub

    Private Sub ButtonChgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChgName.Click
        Dim sttxt As String = Me.TextBoxName.Text
        Dim stmes As String = "请输入新的班名称："
        Dim stc As String = InputBox(stmes, "更改班名称", sttxt).Trim
        ' A cancelled prompt returns an empty string, so it changes nothing, and neither does an
        ' unchanged name.
        If stc.Length > 0 And sttxt <> stc Then
            Dim [myclass] As ClassClass
            ' Names are compared exactly after trimming, so a name that differs only in case is
            ' accepted.
            For Each [myclass] In Classes
                If [myclass].班名称 = stc Then
                    MessageBox.Show("已有相同名称班存在，请输入另一个名称！")
                    Exit Sub
                End If
            Next
            '更改班名称
            Me.TextBoxName.Text = stc
            Me.ThisClass.班名称 = stc
            Me.ThisClass.Saved = True
            Me.Text = Me.ThisClass.ToString & "的情况  [" & Me.ThisClass.班名称 & "]"
            '更改TREEVIEW中信息
            Dim mytv As TreeView = Me.GetTreeviewM
            Dim mytvn As TreeNode
            ' Only top-level nodes are searched, and a node matches when its Tag is this same
            ' object.
            For Each mytvn In mytv.Nodes
                If mytvn.Tag Is Me.ThisClass Then
                    mytvn.Text = stc
                    ' Clearing the selection first means reselecting the renamed node is a real
                    ' change, so selection handlers run again even if it was already selected.
                    mytv.SelectedNode = Nothing
                    mytv.SelectedNode = mytvn
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the first TreeView directly inside a Panel named "PanelSp" among the MDI parent's
    ''' controls, or Nothing if there is none. MdiParent must be set before the call.
    ''' </summary>
    Public Function GetTreeviewM() As TreeView
        Dim child As Control
        For Each child In Me.MdiParent.Controls
            If TypeOf child Is Panel And child.Name = "PanelSp" Then
                Dim mypanel As Panel = CType(child, Panel)
                Dim child2 As Control
                For Each child2 In mypanel.Controls
                    If TypeOf child2 Is TreeView Then
                        Return CType(child2, TreeView)
                    End If
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Rebuilds the title whenever any of the bound combo selections changes.
    ''' </summary>
    Private Sub TextBoxMan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPhase.SelectedIndexChanged, ComboBoxClass.SelectedIndexChanged, ComboBoxCompose.SelectedIndexChanged, ComboBoxDiscompose.SelectedIndexChanged, ComboBoxShowkind.SelectedIndexChanged
        Me.Text = Me.ThisClass.ToString & "的情况  [" & Me.ThisClass.班名称 & "]"
    End Sub

    Private Sub ButtonHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHigh.Click
        ' The password dialog is modal; it is disposed only after it closes.
        Dim myform As New FormOpenPwd
        myform.Text = "密码保护"
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub AddLstHelp()
        ' Help items are reloaded only when another form has taken the list, so repeated focus
        ' changes don't rebuild it.
        If Not FormMain.LstHelp.Tag = "formclass" Then
            FormMain.LstHelp.Items.Clear()
            FormMain.LstHelp.Items.AddRange(HelpHsh.Item("formclass"))
            FormMain.LstHelp.Tag = "formclass"
        End If
    End Sub

    Private Sub ComboBoxCompose_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCompose.GotFocus
        Me.AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 1
    End Sub

    Private Sub ComboBoxShowkind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxShowkind.GotFocus
        Me.AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 2
    End Sub

    Private Sub ButtonHigh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHigh.GotFocus
        Me.AddLstHelp()
        FormMain.LstHelp.SelectedIndex = 3
    End Sub

End Class

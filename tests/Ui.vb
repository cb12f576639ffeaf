<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main window the way the program does, and answers its modal windows.
''' Each test class inherits it: a new FormMain for each test, with the program's shared state
''' cleared and no settings file left from an earlier test.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected Main As FormMain
    ''' <summary>The texts of the message boxes closed so far, in order.</summary>
    Protected ReadOnly Shown As New List(Of String)
    Private ReadOnly Pending As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New List(Of Form)
    Private WithEvents Watch As New Timer With {.Interval = 40}

    Protected Sub New()
        IO.File.Delete(Application.StartupPath & "/scstemp.scs")
        Watch.Start()
        Start()
    End Sub

    ''' <summary>Closes the main window and starts the program again, as a new run would.</summary>
    Protected Sub Restart()
        Shutdown()
        Start()
    End Sub

    Private Sub Start()
        TempSave = New ClassSetting
        Classes.Clear()
        SelClass = Nothing
        SelStudent = Nothing
        HelpHsh.Clear()
        FormMain.SttBar.DataBindings.Clear()
        FormMain.SttBar.Panels.Clear()
        FormMain.LstHelp.DataBindings.Clear()
        FormMain.LstHelp.Items.Clear()
        Main = New FormMain()
        Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Queues what to do with each modal window that opens next, in order.</summary>
    Protected Sub OnModal(ByVal ParamArray actions As Action(Of Form)())
        For Each a As Action(Of Form) In actions
            Pending.Enqueue(a)
        Next
    End Sub

    ''' <summary>Closes a message box with the given answer, keeping its text in Shown.</summary>
    Protected Function Reply(ByVal answer As DialogResult) As Action(Of Form)
        Return Sub(f As Form) f.DialogResult = answer
    End Function

    ''' <summary>Types the text into an input box and presses OK.</summary>
    Protected Function Type(ByVal text As String) As Action(Of Form)
        Return Sub(f As Form)
                   f.Controls.OfType(Of TextBox)().First().Text = text
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        ' A file dialog shows the same window each time.
        Seen.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Modal OrElse Not f.Visible OrElse Seen.Contains(f) Then Continue For
            Seen.Add(f)
            Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If field IsNot Nothing Then Shown.Add(CStr(field.GetValue(f)))
            If Pending.Count = 0 Then
                Shown.Add("unexpected window: " & f.Text)
                f.BeginInvoke(Sub() f.DialogResult = DialogResult.Cancel)
            Else
                Dim act As Action(Of Form) = Pending.Dequeue()
                f.BeginInvoke(Sub()
                                  Try
                                      act(f)
                                  Catch ex As Exception
                                      Shown.Add("unexpected error: " & ex.ToString())
                                      f.DialogResult = DialogResult.Cancel
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    ''' <summary>Picks a file in Mono's file dialog by typing its full path.</summary>
    Protected Function Choose(ByVal path As String) As Action(Of Form)
        Return Sub(d As Form)
                   Settle()
                   d.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
                   d.Controls.OfType(Of Button)().First(Function(c) c.Text = "Open" Or c.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Lets a file dialog finish drawing thumbnails of photos: Mono's hangs when it is closed or
    ''' moved to another folder while it draws them.
    ''' </summary>
    Protected Shared Sub Settle()
        For i As Integer = 1 To 50
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>Lets the windows handle what is waiting for them.</summary>
    Protected Shared Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Opens a new class with the given students, as 文件 → 新建班文件 and 添加一名学生 do.</summary>
    Protected Function NewClass(ByVal name As String, ByVal ParamArray students As String()) As ClassClass
        Dim cla As New ClassClass(name)
        For Each s As String In students
            cla.各学生.Add(New ClassStudent(s))
        Next
        Main.TreeViewM.SelectedNode = Main.AddAclass(cla)
        Return cla
    End Function

    ''' <summary>Selects a student's node in the tree, as a click on it does.</summary>
    Protected Sub SelectStudent(ByVal stu As ClassStudent)
        For Each cn As TreeNode In Main.TreeViewM.Nodes
            For Each sn As TreeNode In cn.Nodes
                If sn.Tag Is stu Then Main.TreeViewM.SelectedNode = sn
            Next
        Next
    End Sub

    ''' <summary>The open child window of the given type.</summary>
    Protected Function Child(Of T As Form)() As T
        Return Main.MdiChildren.OfType(Of T)().Last()
    End Function

    Private Sub Shutdown()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f IsNot Main Then f.Dispose()
        Next
        Classes.Clear()
        ' The status bar and help list are shared by every main window: kept for the next one.
        Main.Controls.Remove(FormMain.SttBar)
        Main.Controls.Remove(FormMain.LstHelp)
        Main.Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Stop()
        Watch.Dispose()
        Shutdown()
        Assert.Equal(0, Pending.Count)
        Assert.DoesNotContain(Shown, Function(s) s.StartsWith("unexpected"))
    End Sub
End Class

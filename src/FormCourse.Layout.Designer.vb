Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form


#Region "构件设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCourse))
        Me.TabControlCou = New System.Windows.Forms.TabControl
        Me.TabPageChg = New System.Windows.Forms.TabPage
        Me.ButtonExam = New System.Windows.Forms.Button
        Me.TbJsC = New System.Windows.Forms.TextBox
        Me.TbMcC = New System.Windows.Forms.TextBox
        Me.TbIdC = New System.Windows.Forms.TextBox
        Me.CbBxC = New System.Windows.Forms.ComboBox
        Me.CbZkC = New System.Windows.Forms.ComboBox
        Me.CbXkC = New System.Windows.Forms.ComboBox
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonChg = New System.Windows.Forms.Button
        Me.CbXqC = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TbKdC = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TbJcC = New System.Windows.Forms.TextBox
        Me.TbSmC = New System.Windows.Forms.TextBox
        Me.TabPageAdd = New System.Windows.Forms.TabPage
        Me.TbJcA = New System.Windows.Forms.TextBox
        Me.TbKdA = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.TbMcA = New System.Windows.Forms.TextBox
        Me.TbSmA = New System.Windows.Forms.TextBox
        Me.CbXkA = New System.Windows.Forms.ComboBox
        Me.TbIdA = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.CbBxA = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CbZkA = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbJsA = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPageOther = New System.Windows.Forms.TabPage
        Me.BtnOther = New System.Windows.Forms.Button
        Me.CklstOthCou = New System.Windows.Forms.CheckedListBox
        Me.CbbOthCla = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.ComboBoxTerm = New System.Windows.Forms.ComboBox
        Me.ListViewCou = New System.Windows.Forms.ListView
        Me.PanelCourse = New System.Windows.Forms.Panel
        Me.ListViewExam = New System.Windows.Forms.ListView
        Me.GroupBoxExam = New System.Windows.Forms.GroupBox
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.TabControlExamAndZy = New System.Windows.Forms.TabControl
        Me.TabPageExam = New System.Windows.Forms.TabPage
        Me.TabControlExam = New System.Windows.Forms.TabControl
        Me.TabPageChgExam = New System.Windows.Forms.TabPage
        Me.ButtonScore = New System.Windows.Forms.Button
        Me.ExamTbSmC = New System.Windows.Forms.TextBox
        Me.ExamTbMcC = New System.Windows.Forms.TextBox
        Me.ExamTbIdC = New System.Windows.Forms.TextBox
        Me.ExamTbZfC = New System.Windows.Forms.TextBox
        Me.ExamTbJpC = New System.Windows.Forms.TextBox
        Me.ExamTbBpC = New System.Windows.Forms.TextBox
        Me.ExamTbSpC = New System.Windows.Forms.TextBox
        Me.ExamTbQpC = New System.Windows.Forms.TextBox
        Me.ExamCbNxC = New System.Windows.Forms.ComboBox
        Me.ExamBtnDel = New System.Windows.Forms.Button
        Me.ExamBtnChg = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ExamTbJgC = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.ExamCbFsC = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ButtonPaper = New System.Windows.Forms.Button
        Me.TabPageAddExam = New System.Windows.Forms.TabPage
        Me.Label68 = New System.Windows.Forms.Label
        Me.ExamCbFsA = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.ExamTbJgA = New System.Windows.Forms.TextBox
        Me.ExamTbMcA = New System.Windows.Forms.TextBox
        Me.ExamTbSmA = New System.Windows.Forms.TextBox
        Me.ExamCbNxA = New System.Windows.Forms.ComboBox
        Me.ExamTbIdA = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.ExamBtnAdd = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.ExamTbZfA = New System.Windows.Forms.TextBox
        Me.ExamTbJpA = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.ExamTbBpA = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.ExamTbSpA = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.ExamTbQpA = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TabPageExercise = New System.Windows.Forms.TabPage
        Me.ListViewExercise = New System.Windows.Forms.ListView
        Me.TabControlExercise = New System.Windows.Forms.TabControl
        Me.TabPageChgExercise = New System.Windows.Forms.TabPage
        Me.Label53 = New System.Windows.Forms.Label
        Me.ButtonExer = New System.Windows.Forms.Button
        Me.ButtonExercise = New System.Windows.Forms.Button
        Me.ExerciseTbYqC = New System.Windows.Forms.TextBox
        Me.ExerciseTbMcC = New System.Windows.Forms.TextBox
        Me.ExerciseTbIdC = New System.Windows.Forms.TextBox
        Me.ExerciseCbNxC = New System.Windows.Forms.ComboBox
        Me.ExerciseBtnDel = New System.Windows.Forms.Button
        Me.ExerciseBtnChg = New System.Windows.Forms.Button
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.TabPageAddExercise = New System.Windows.Forms.TabPage
        Me.ExerciseTbYqA = New System.Windows.Forms.TextBox
        Me.ExerciseTbMcA = New System.Windows.Forms.TextBox
        Me.ExerciseTbIdA = New System.Windows.Forms.TextBox
        Me.ExerciseCbNxA = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.ExerciseBtnAdd = New System.Windows.Forms.Button
        Me.TabPageSaved = New System.Windows.Forms.TabPage
        Me.Label57 = New System.Windows.Forms.Label
        Me.ButtonSaved = New System.Windows.Forms.Button
        Me.GroupBoxScore = New System.Windows.Forms.GroupBox
        Me.ButtonBackScore = New System.Windows.Forms.Button
        Me.TabControlScore = New System.Windows.Forms.TabControl
        Me.TabPageScore = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.ScoreCbDj = New System.Windows.Forms.ComboBox
        Me.ScoreTbBz = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Labelok = New System.Windows.Forms.Label
        Me.ScoreTbXh = New System.Windows.Forms.TextBox
        Me.ScoreTbId = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.ScoreTbCj = New System.Windows.Forms.TextBox
        Me.ScoreBtnChg = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.ScoreTbXm = New System.Windows.Forms.TextBox
        Me.ScoreBtnDel = New System.Windows.Forms.Button
        Me.TabPageFb = New System.Windows.Forms.TabPage
        Me.Label54 = New System.Windows.Forms.Label
        Me.PicFb = New System.Windows.Forms.PictureBox
        Me.ButtonFb = New System.Windows.Forms.Button
        Me.ComboBoxFb = New System.Windows.Forms.ComboBox
        Me.LabelZ = New System.Windows.Forms.Label
        Me.ButtonFbClear = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.TabPageTj = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ScoreBtnFdtj = New System.Windows.Forms.Button
        Me.ScoreCbFdd = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.ScoreLbTj = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ScoreTbPing = New System.Windows.Forms.TextBox
        Me.ScoreTbTnum = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.ScoreTbZhong = New System.Windows.Forms.TextBox
        Me.ScoreTbJi = New System.Windows.Forms.TextBox
        Me.ScoreTbSnum = New System.Windows.Forms.TextBox
        Me.ScoreTbJiLu = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.ScoreBtnCgtj = New System.Windows.Forms.Button
        Me.TabPageCopy = New System.Windows.Forms.TabPage
        Me.ButtonAddLot = New System.Windows.Forms.Button
        Me.BtnAddNum = New System.Windows.Forms.Button
        Me.BtnAddName = New System.Windows.Forms.Button
        Me.ButtonPaste = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBoxInput = New System.Windows.Forms.TextBox
        Me.ButtonAddLot2 = New System.Windows.Forms.Button
        Me.TabPageDelAll = New System.Windows.Forms.TabPage
        Me.ScoreBtnDelAll = New System.Windows.Forms.Button
        Me.TabPageZd = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ScoreBtnGrade = New System.Windows.Forms.Button
        Me.ScoreCbDjfd = New System.Windows.Forms.ComboBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.ScoreBtnGradeClr = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ScoreTbPjf = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.ScoreTbBzc = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.ScoreBtnBzf = New System.Windows.Forms.Button
        Me.ScoreBtnBzfClr = New System.Windows.Forms.Button
        Me.ListViewScore = New System.Windows.Forms.ListView
        Me.ToolTipIn = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxZy = New System.Windows.Forms.GroupBox
        Me.TabControlZy = New System.Windows.Forms.TabControl
        Me.TabPageChgZy = New System.Windows.Forms.TabPage
        Me.ZyCbPj = New System.Windows.Forms.ComboBox
        Me.LabelZy = New System.Windows.Forms.Label
        Me.ZyTbNum = New System.Windows.Forms.TextBox
        Me.ZyTbId = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.ZyBtnChg = New System.Windows.Forms.Button
        Me.Label91 = New System.Windows.Forms.Label
        Me.ZyTbName = New System.Windows.Forms.TextBox
        Me.ZyBtnDel = New System.Windows.Forms.Button
        Me.TabPageDelZy = New System.Windows.Forms.TabPage
        Me.ZyBtnDelAll = New System.Windows.Forms.Button
        Me.ButtonBackZy = New System.Windows.Forms.Button
        Me.ListViewZy = New System.Windows.Forms.ListView
        Me.TabControlCou.SuspendLayout()
        Me.TabPageChg.SuspendLayout()
        Me.TabPageAdd.SuspendLayout()
        Me.TabPageOther.SuspendLayout()
        Me.PanelCourse.SuspendLayout()
        Me.GroupBoxExam.SuspendLayout()
        Me.TabControlExamAndZy.SuspendLayout()
        Me.TabPageExam.SuspendLayout()
        Me.TabControlExam.SuspendLayout()
        Me.TabPageChgExam.SuspendLayout()
        Me.TabPageAddExam.SuspendLayout()
        Me.TabPageExercise.SuspendLayout()
        Me.TabControlExercise.SuspendLayout()
        Me.TabPageChgExercise.SuspendLayout()
        Me.TabPageAddExercise.SuspendLayout()
        Me.TabPageSaved.SuspendLayout()
        Me.GroupBoxScore.SuspendLayout()
        Me.TabControlScore.SuspendLayout()
        Me.TabPageScore.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPageFb.SuspendLayout()
        Me.TabPageTj.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPageCopy.SuspendLayout()
        Me.TabPageDelAll.SuspendLayout()
        Me.TabPageZd.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBoxZy.SuspendLayout()
        Me.TabControlZy.SuspendLayout()
        Me.TabPageChgZy.SuspendLayout()
        Me.TabPageDelZy.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlCou
        '
        Me.TabControlCou.Controls.Add(Me.TabPageChg)
        Me.TabControlCou.Controls.Add(Me.TabPageAdd)
        Me.TabControlCou.Controls.Add(Me.TabPageOther)
        Me.TabControlCou.Location = New System.Drawing.Point(456, 32)
        Me.TabControlCou.Name = "TabControlCou"
        Me.TabControlCou.SelectedIndex = 0
        Me.TabControlCou.Size = New System.Drawing.Size(256, 424)
        Me.TabControlCou.TabIndex = 6
        '
        'TabPageChg
        '
        Me.TabPageChg.Controls.Add(Me.ButtonExam)
        Me.TabPageChg.Controls.Add(Me.TbJsC)
        Me.TabPageChg.Controls.Add(Me.TbMcC)
        Me.TabPageChg.Controls.Add(Me.TbIdC)
        Me.TabPageChg.Controls.Add(Me.CbBxC)
        Me.TabPageChg.Controls.Add(Me.CbZkC)
        Me.TabPageChg.Controls.Add(Me.CbXkC)
        Me.TabPageChg.Controls.Add(Me.ButtonDel)
        Me.TabPageChg.Controls.Add(Me.ButtonChg)
        Me.TabPageChg.Controls.Add(Me.CbXqC)
        Me.TabPageChg.Controls.Add(Me.Label18)
        Me.TabPageChg.Controls.Add(Me.Label17)
        Me.TabPageChg.Controls.Add(Me.Label16)
        Me.TabPageChg.Controls.Add(Me.Label11)
        Me.TabPageChg.Controls.Add(Me.Label8)
        Me.TabPageChg.Controls.Add(Me.Label6)
        Me.TabPageChg.Controls.Add(Me.Label7)
        Me.TabPageChg.Controls.Add(Me.Label5)
        Me.TabPageChg.Controls.Add(Me.Label10)
        Me.TabPageChg.Controls.Add(Me.Label20)
        Me.TabPageChg.Controls.Add(Me.TbKdC)
        Me.TabPageChg.Controls.Add(Me.Label65)
        Me.TabPageChg.Controls.Add(Me.TbJcC)
        Me.TabPageChg.Controls.Add(Me.TbSmC)
        Me.TabPageChg.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChg.Name = "TabPageChg"
        Me.TabPageChg.Size = New System.Drawing.Size(248, 399)
        Me.TabPageChg.TabIndex = 1
        Me.TabPageChg.Text = "修改"
        '
        'ButtonExam
        '
        Me.ButtonExam.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonExam.Location = New System.Drawing.Point(64, 224)
        Me.ButtonExam.Name = "ButtonExam"
        Me.ButtonExam.Size = New System.Drawing.Size(176, 23)
        Me.ButtonExam.TabIndex = 12
        Me.ButtonExam.Text = "该课程的各次考试与作业…"
        '
        'TbJsC
        '
        Me.TbJsC.Location = New System.Drawing.Point(64, 176)
        Me.TbJsC.Name = "TbJsC"
        Me.TbJsC.TabIndex = 8
        Me.TbJsC.Text = ""
        '
        'TbMcC
        '
        Me.TbMcC.Location = New System.Drawing.Point(64, 80)
        Me.TbMcC.Name = "TbMcC"
        Me.TbMcC.Size = New System.Drawing.Size(176, 21)
        Me.TbMcC.TabIndex = 5
        Me.TbMcC.Text = ""
        '
        'TbIdC
        '
        Me.TbIdC.Location = New System.Drawing.Point(64, 32)
        Me.TbIdC.Name = "TbIdC"
        Me.TbIdC.ReadOnly = True
        Me.TbIdC.Size = New System.Drawing.Size(176, 21)
        Me.TbIdC.TabIndex = 15
        Me.TbIdC.Text = ""
        '
        'CbBxC
        '
        Me.CbBxC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxC.Location = New System.Drawing.Point(64, 128)
        Me.CbBxC.Name = "CbBxC"
        Me.CbBxC.Size = New System.Drawing.Size(56, 20)
        Me.CbBxC.TabIndex = 6
        '
        'CbZkC
        '
        Me.CbZkC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZkC.Location = New System.Drawing.Point(64, 152)
        Me.CbZkC.Name = "CbZkC"
        Me.CbZkC.Size = New System.Drawing.Size(56, 20)
        Me.CbZkC.TabIndex = 7
        '
        'CbXkC
        '
        Me.CbXkC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXkC.Location = New System.Drawing.Point(64, 56)
        Me.CbXkC.Name = "CbXkC"
        Me.CbXkC.Size = New System.Drawing.Size(104, 20)
        Me.CbXkC.TabIndex = 4
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(80, 368)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(80, 23)
        Me.ButtonDel.TabIndex = 15
        Me.ButtonDel.Text = "删除该课程"
        '
        'ButtonChg
        '
        Me.ButtonChg.Location = New System.Drawing.Point(56, 336)
        Me.ButtonChg.Name = "ButtonChg"
        Me.ButtonChg.Size = New System.Drawing.Size(136, 23)
        Me.ButtonChg.TabIndex = 14
        Me.ButtonChg.Text = "修改该课程"
        '
        'CbXqC
        '
        Me.CbXqC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXqC.Location = New System.Drawing.Point(64, 8)
        Me.CbXqC.Name = "CbXqC"
        Me.CbXqC.Size = New System.Drawing.Size(144, 20)
        Me.CbXqC.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 248)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 24)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "课程说明"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 24)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "任课教师"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 24)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "课程名称"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 24)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "课程ID"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 24)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "课程简称"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 24)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "是否必修"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 24)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "是否主科"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "学科"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 24)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "教学学期"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 224)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 24)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "各次考试"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbKdC
        '
        Me.TbKdC.Location = New System.Drawing.Point(64, 200)
        Me.TbKdC.Name = "TbKdC"
        Me.TbKdC.TabIndex = 9
        Me.TbKdC.Text = ""
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(8, 200)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(56, 24)
        Me.Label65.TabIndex = 28
        Me.Label65.Text = "课代表"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbJcC
        '
        Me.TbJcC.Location = New System.Drawing.Point(64, 104)
        Me.TbJcC.Name = "TbJcC"
        Me.TbJcC.Size = New System.Drawing.Size(64, 21)
        Me.TbJcC.TabIndex = 9
        Me.TbJcC.Text = ""
        '
        'TbSmC
        '
        Me.TbSmC.Location = New System.Drawing.Point(64, 252)
        Me.TbSmC.Multiline = True
        Me.TbSmC.Name = "TbSmC"
        Me.TbSmC.Size = New System.Drawing.Size(176, 72)
        Me.TbSmC.TabIndex = 13
        Me.TbSmC.Text = ""
        '
        'TabPageAdd
        '
        Me.TabPageAdd.Controls.Add(Me.TbJcA)
        Me.TabPageAdd.Controls.Add(Me.TbKdA)
        Me.TabPageAdd.Controls.Add(Me.Label66)
        Me.TabPageAdd.Controls.Add(Me.TbMcA)
        Me.TabPageAdd.Controls.Add(Me.TbSmA)
        Me.TabPageAdd.Controls.Add(Me.CbXkA)
        Me.TabPageAdd.Controls.Add(Me.TbIdA)
        Me.TabPageAdd.Controls.Add(Me.Label1)
        Me.TabPageAdd.Controls.Add(Me.Label2)
        Me.TabPageAdd.Controls.Add(Me.Label3)
        Me.TabPageAdd.Controls.Add(Me.Label9)
        Me.TabPageAdd.Controls.Add(Me.ButtonAdd)
        Me.TabPageAdd.Controls.Add(Me.CbBxA)
        Me.TabPageAdd.Controls.Add(Me.Label12)
        Me.TabPageAdd.Controls.Add(Me.CbZkA)
        Me.TabPageAdd.Controls.Add(Me.Label13)
        Me.TabPageAdd.Controls.Add(Me.Label14)
        Me.TabPageAdd.Controls.Add(Me.TbJsA)
        Me.TabPageAdd.Controls.Add(Me.Label4)
        Me.TabPageAdd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAdd.Name = "TabPageAdd"
        Me.TabPageAdd.Size = New System.Drawing.Size(248, 399)
        Me.TabPageAdd.TabIndex = 0
        Me.TabPageAdd.Text = "添加"
        Me.TabPageAdd.Visible = False
        '
        'TbJcA
        '
        Me.TbJcA.Location = New System.Drawing.Point(64, 80)
        Me.TbJcA.Name = "TbJcA"
        Me.TbJcA.Size = New System.Drawing.Size(64, 21)
        Me.TbJcA.TabIndex = 31
        Me.TbJcA.Text = ""
        '
        'TbKdA
        '
        Me.TbKdA.Location = New System.Drawing.Point(64, 176)
        Me.TbKdA.Name = "TbKdA"
        Me.TbKdA.TabIndex = 21
        Me.TbKdA.Text = ""
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(8, 176)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(56, 24)
        Me.Label66.TabIndex = 30
        Me.Label66.Text = "课代表"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbMcA
        '
        Me.TbMcA.Location = New System.Drawing.Point(64, 56)
        Me.TbMcA.Name = "TbMcA"
        Me.TbMcA.Size = New System.Drawing.Size(176, 21)
        Me.TbMcA.TabIndex = 17
        Me.TbMcA.Text = ""
        '
        'TbSmA
        '
        Me.TbSmA.Location = New System.Drawing.Point(64, 200)
        Me.TbSmA.Multiline = True
        Me.TbSmA.Name = "TbSmA"
        Me.TbSmA.Size = New System.Drawing.Size(176, 72)
        Me.TbSmA.TabIndex = 23
        Me.TbSmA.Text = ""
        '
        'CbXkA
        '
        Me.CbXkA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbXkA.Location = New System.Drawing.Point(64, 32)
        Me.CbXkA.Name = "CbXkA"
        Me.CbXkA.Size = New System.Drawing.Size(104, 20)
        Me.CbXkA.TabIndex = 16
        '
        'TbIdA
        '
        Me.TbIdA.Location = New System.Drawing.Point(64, 8)
        Me.TbIdA.Name = "TbIdA"
        Me.TbIdA.ReadOnly = True
        Me.TbIdA.Size = New System.Drawing.Size(176, 21)
        Me.TbIdA.TabIndex = 25
        Me.TbIdA.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "课程ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "学科"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "课程名称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "课程说明"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(24, 320)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(192, 23)
        Me.ButtonAdd.TabIndex = 24
        Me.ButtonAdd.Text = "添加新的课程到选定的学期"
        '
        'CbBxA
        '
        Me.CbBxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxA.Location = New System.Drawing.Point(64, 104)
        Me.CbBxA.Name = "CbBxA"
        Me.CbBxA.Size = New System.Drawing.Size(56, 20)
        Me.CbBxA.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 24)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "是否必修"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CbZkA
        '
        Me.CbZkA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbZkA.Location = New System.Drawing.Point(64, 128)
        Me.CbZkA.Name = "CbZkA"
        Me.CbZkA.Size = New System.Drawing.Size(56, 20)
        Me.CbZkA.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 24)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "是否主科"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 24)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "任课教师"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbJsA
        '
        Me.TbJsA.Location = New System.Drawing.Point(64, 152)
        Me.TbJsA.Name = "TbJsA"
        Me.TbJsA.TabIndex = 20
        Me.TbJsA.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "课程简称"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageOther
        '
        Me.TabPageOther.Controls.Add(Me.BtnOther)
        Me.TabPageOther.Controls.Add(Me.CklstOthCou)
        Me.TabPageOther.Controls.Add(Me.CbbOthCla)
        Me.TabPageOther.Controls.Add(Me.Label59)
        Me.TabPageOther.Controls.Add(Me.Label58)
        Me.TabPageOther.Location = New System.Drawing.Point(4, 21)
        Me.TabPageOther.Name = "TabPageOther"
        Me.TabPageOther.Size = New System.Drawing.Size(248, 399)
        Me.TabPageOther.TabIndex = 2
        Me.TabPageOther.Text = "复制于"
        '
        'BtnOther
        '
        Me.BtnOther.Location = New System.Drawing.Point(32, 328)
        Me.BtnOther.Name = "BtnOther"
        Me.BtnOther.Size = New System.Drawing.Size(176, 23)
        Me.BtnOther.TabIndex = 4
        Me.BtnOther.Text = "将选择的课程复制到本班"
        '
        'CklstOthCou
        '
        Me.CklstOthCou.CheckOnClick = True
        Me.CklstOthCou.Location = New System.Drawing.Point(16, 80)
        Me.CklstOthCou.Name = "CklstOthCou"
        Me.CklstOthCou.Size = New System.Drawing.Size(208, 212)
        Me.CklstOthCou.TabIndex = 2
        '
        'CbbOthCla
        '
        Me.CbbOthCla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbOthCla.Location = New System.Drawing.Point(16, 32)
        Me.CbbOthCla.Name = "CbbOthCla"
        Me.CbbOthCla.Size = New System.Drawing.Size(168, 20)
        Me.CbbOthCla.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(16, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(56, 24)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "的课程"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(16, 8)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(32, 24)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "班别"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxTerm
        '
        Me.ComboBoxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTerm.Location = New System.Drawing.Point(0, 0)
        Me.ComboBoxTerm.Name = "ComboBoxTerm"
        Me.ComboBoxTerm.Size = New System.Drawing.Size(144, 20)
        Me.ComboBoxTerm.TabIndex = 1
        '
        'ListViewCou
        '
        Me.ListViewCou.FullRowSelect = True
        Me.ListViewCou.Location = New System.Drawing.Point(0, 32)
        Me.ListViewCou.MultiSelect = False
        Me.ListViewCou.Name = "ListViewCou"
        Me.ListViewCou.Size = New System.Drawing.Size(440, 424)
        Me.ListViewCou.TabIndex = 2
        Me.ListViewCou.View = System.Windows.Forms.View.Details
        '
        'PanelCourse
        '
        Me.PanelCourse.Controls.Add(Me.ComboBoxTerm)
        Me.PanelCourse.Controls.Add(Me.ListViewCou)
        Me.PanelCourse.Controls.Add(Me.TabControlCou)
        Me.PanelCourse.Location = New System.Drawing.Point(16, 16)
        Me.PanelCourse.Name = "PanelCourse"
        Me.PanelCourse.Size = New System.Drawing.Size(712, 472)
        Me.PanelCourse.TabIndex = 7
        '
        'ListViewExam
        '
        Me.ListViewExam.FullRowSelect = True
        Me.ListViewExam.Location = New System.Drawing.Point(8, 8)
        Me.ListViewExam.MultiSelect = False
        Me.ListViewExam.Name = "ListViewExam"
        Me.ListViewExam.Size = New System.Drawing.Size(424, 368)
        Me.ListViewExam.TabIndex = 2
        Me.ListViewExam.View = System.Windows.Forms.View.Details
        '
        'GroupBoxExam
        '
        Me.GroupBoxExam.Controls.Add(Me.ButtonBack)
        Me.GroupBoxExam.Controls.Add(Me.TabControlExamAndZy)
        Me.GroupBoxExam.Location = New System.Drawing.Point(8, 24)
        Me.GroupBoxExam.Name = "GroupBoxExam"
        Me.GroupBoxExam.Size = New System.Drawing.Size(720, 472)
        Me.GroupBoxExam.TabIndex = 9
        Me.GroupBoxExam.TabStop = False
        Me.GroupBoxExam.Text = "各次考试与作业"
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(152, 424)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(128, 23)
        Me.ButtonBack.TabIndex = 1
        Me.ButtonBack.Text = "回到课程"
        '
        'TabControlExamAndZy
        '
        Me.TabControlExamAndZy.Controls.Add(Me.TabPageExam)
        Me.TabControlExamAndZy.Controls.Add(Me.TabPageExercise)
        Me.TabControlExamAndZy.Controls.Add(Me.TabPageSaved)
        Me.TabControlExamAndZy.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControlExamAndZy.Location = New System.Drawing.Point(3, 13)
        Me.TabControlExamAndZy.Name = "TabControlExamAndZy"
        Me.TabControlExamAndZy.SelectedIndex = 0
        Me.TabControlExamAndZy.Size = New System.Drawing.Size(714, 456)
        Me.TabControlExamAndZy.TabIndex = 33
        '
        'TabPageExam
        '
        Me.TabPageExam.Controls.Add(Me.ListViewExam)
        Me.TabPageExam.Controls.Add(Me.TabControlExam)
        Me.TabPageExam.Location = New System.Drawing.Point(4, 21)
        Me.TabPageExam.Name = "TabPageExam"
        Me.TabPageExam.Size = New System.Drawing.Size(706, 431)
        Me.TabPageExam.TabIndex = 0
        Me.TabPageExam.Text = "考试"
        '
        'TabControlExam
        '
        Me.TabControlExam.Controls.Add(Me.TabPageChgExam)
        Me.TabControlExam.Controls.Add(Me.TabPageAddExam)
        Me.TabControlExam.Location = New System.Drawing.Point(440, 8)
        Me.TabControlExam.Name = "TabControlExam"
        Me.TabControlExam.SelectedIndex = 0
        Me.TabControlExam.Size = New System.Drawing.Size(256, 416)
        Me.TabControlExam.TabIndex = 7
        '
        'TabPageChgExam
        '
        Me.TabPageChgExam.Controls.Add(Me.ButtonScore)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbSmC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbMcC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbIdC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbZfC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbJpC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbBpC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbSpC)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbQpC)
        Me.TabPageChgExam.Controls.Add(Me.ExamCbNxC)
        Me.TabPageChgExam.Controls.Add(Me.ExamBtnDel)
        Me.TabPageChgExam.Controls.Add(Me.ExamBtnChg)
        Me.TabPageChgExam.Controls.Add(Me.Label29)
        Me.TabPageChgExam.Controls.Add(Me.Label22)
        Me.TabPageChgExam.Controls.Add(Me.Label23)
        Me.TabPageChgExam.Controls.Add(Me.Label24)
        Me.TabPageChgExam.Controls.Add(Me.Label25)
        Me.TabPageChgExam.Controls.Add(Me.Label26)
        Me.TabPageChgExam.Controls.Add(Me.Label27)
        Me.TabPageChgExam.Controls.Add(Me.Label28)
        Me.TabPageChgExam.Controls.Add(Me.Label21)
        Me.TabPageChgExam.Controls.Add(Me.Label30)
        Me.TabPageChgExam.Controls.Add(Me.Label15)
        Me.TabPageChgExam.Controls.Add(Me.ExamTbJgC)
        Me.TabPageChgExam.Controls.Add(Me.Label67)
        Me.TabPageChgExam.Controls.Add(Me.ExamCbFsC)
        Me.TabPageChgExam.Controls.Add(Me.Label19)
        Me.TabPageChgExam.Controls.Add(Me.ButtonPaper)
        Me.TabPageChgExam.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChgExam.Name = "TabPageChgExam"
        Me.TabPageChgExam.Size = New System.Drawing.Size(248, 391)
        Me.TabPageChgExam.TabIndex = 1
        Me.TabPageChgExam.Text = "修改"
        '
        'ButtonScore
        '
        Me.ButtonScore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonScore.Location = New System.Drawing.Point(64, 152)
        Me.ButtonScore.Name = "ButtonScore"
        Me.ButtonScore.Size = New System.Drawing.Size(176, 23)
        Me.ButtonScore.TabIndex = 7
        Me.ButtonScore.Text = "该考试该班各学生的成绩…"
        '
        'ExamTbSmC
        '
        Me.ExamTbSmC.Location = New System.Drawing.Point(64, 272)
        Me.ExamTbSmC.Multiline = True
        Me.ExamTbSmC.Name = "ExamTbSmC"
        Me.ExamTbSmC.Size = New System.Drawing.Size(176, 56)
        Me.ExamTbSmC.TabIndex = 12
        Me.ExamTbSmC.Text = ""
        '
        'ExamTbMcC
        '
        Me.ExamTbMcC.Location = New System.Drawing.Point(64, 32)
        Me.ExamTbMcC.Name = "ExamTbMcC"
        Me.ExamTbMcC.Size = New System.Drawing.Size(176, 21)
        Me.ExamTbMcC.TabIndex = 2
        Me.ExamTbMcC.Text = ""
        '
        'ExamTbIdC
        '
        Me.ExamTbIdC.Location = New System.Drawing.Point(64, 8)
        Me.ExamTbIdC.Name = "ExamTbIdC"
        Me.ExamTbIdC.ReadOnly = True
        Me.ExamTbIdC.Size = New System.Drawing.Size(176, 21)
        Me.ExamTbIdC.TabIndex = 14
        Me.ExamTbIdC.Text = ""
        '
        'ExamTbZfC
        '
        Me.ExamTbZfC.Location = New System.Drawing.Point(64, 56)
        Me.ExamTbZfC.Name = "ExamTbZfC"
        Me.ExamTbZfC.TabIndex = 3
        Me.ExamTbZfC.Text = ""
        '
        'ExamTbJpC
        '
        Me.ExamTbJpC.Location = New System.Drawing.Point(64, 200)
        Me.ExamTbJpC.Name = "ExamTbJpC"
        Me.ExamTbJpC.TabIndex = 9
        Me.ExamTbJpC.Text = ""
        '
        'ExamTbBpC
        '
        Me.ExamTbBpC.Location = New System.Drawing.Point(64, 176)
        Me.ExamTbBpC.Name = "ExamTbBpC"
        Me.ExamTbBpC.TabIndex = 8
        Me.ExamTbBpC.Text = ""
        '
        'ExamTbSpC
        '
        Me.ExamTbSpC.Location = New System.Drawing.Point(64, 248)
        Me.ExamTbSpC.Name = "ExamTbSpC"
        Me.ExamTbSpC.TabIndex = 11
        Me.ExamTbSpC.Text = ""
        '
        'ExamTbQpC
        '
        Me.ExamTbQpC.Location = New System.Drawing.Point(64, 224)
        Me.ExamTbQpC.Name = "ExamTbQpC"
        Me.ExamTbQpC.TabIndex = 10
        Me.ExamTbQpC.Text = ""
        '
        'ExamCbNxC
        '
        Me.ExamCbNxC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExamCbNxC.Location = New System.Drawing.Point(64, 104)
        Me.ExamCbNxC.Name = "ExamCbNxC"
        Me.ExamCbNxC.Size = New System.Drawing.Size(104, 20)
        Me.ExamCbNxC.TabIndex = 5
        '
        'ExamBtnDel
        '
        Me.ExamBtnDel.Location = New System.Drawing.Point(144, 360)
        Me.ExamBtnDel.Name = "ExamBtnDel"
        Me.ExamBtnDel.Size = New System.Drawing.Size(80, 23)
        Me.ExamBtnDel.TabIndex = 14
        Me.ExamBtnDel.Text = "删除该考试"
        '
        'ExamBtnChg
        '
        Me.ExamBtnChg.Location = New System.Drawing.Point(8, 360)
        Me.ExamBtnChg.Name = "ExamBtnChg"
        Me.ExamBtnChg.Size = New System.Drawing.Size(112, 23)
        Me.ExamBtnChg.TabIndex = 13
        Me.ExamBtnChg.Text = "修改该考试"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 272)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 24)
        Me.Label29.TabIndex = 32
        Me.Label29.Text = "考试说明"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 24)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "考试ID"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 24)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "考试名称"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 24)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "试卷总分"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 200)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 24)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "级平均分"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 176)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 24)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "班平均分"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 248)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 24)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "市平均分"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 24)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "区平均分"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 24)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "考试类型"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 152)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 24)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "学生成绩"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 24)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "及格分数"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbJgC
        '
        Me.ExamTbJgC.Location = New System.Drawing.Point(64, 80)
        Me.ExamTbJgC.Name = "ExamTbJgC"
        Me.ExamTbJgC.TabIndex = 4
        Me.ExamTbJgC.Text = ""
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(8, 128)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(56, 24)
        Me.Label67.TabIndex = 16
        Me.Label67.Text = "成绩类型"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamCbFsC
        '
        Me.ExamCbFsC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExamCbFsC.Location = New System.Drawing.Point(64, 128)
        Me.ExamCbFsC.Name = "ExamCbFsC"
        Me.ExamCbFsC.Size = New System.Drawing.Size(88, 20)
        Me.ExamCbFsC.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 24)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "考试试卷"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonPaper
        '
        Me.ButtonPaper.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPaper.Location = New System.Drawing.Point(64, 330)
        Me.ButtonPaper.Name = "ButtonPaper"
        Me.ButtonPaper.Size = New System.Drawing.Size(104, 23)
        Me.ButtonPaper.TabIndex = 7
        Me.ButtonPaper.Text = "该考试所用试卷"
        Me.ToolTipIn.SetToolTip(Me.ButtonPaper, "保存和编辑该次考试所用试卷")
        '
        'TabPageAddExam
        '
        Me.TabPageAddExam.Controls.Add(Me.Label68)
        Me.TabPageAddExam.Controls.Add(Me.ExamCbFsA)
        Me.TabPageAddExam.Controls.Add(Me.Label43)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbJgA)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbMcA)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbSmA)
        Me.TabPageAddExam.Controls.Add(Me.ExamCbNxA)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbIdA)
        Me.TabPageAddExam.Controls.Add(Me.Label32)
        Me.TabPageAddExam.Controls.Add(Me.Label33)
        Me.TabPageAddExam.Controls.Add(Me.Label34)
        Me.TabPageAddExam.Controls.Add(Me.Label35)
        Me.TabPageAddExam.Controls.Add(Me.ExamBtnAdd)
        Me.TabPageAddExam.Controls.Add(Me.Label38)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbZfA)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbJpA)
        Me.TabPageAddExam.Controls.Add(Me.Label36)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbBpA)
        Me.TabPageAddExam.Controls.Add(Me.Label37)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbSpA)
        Me.TabPageAddExam.Controls.Add(Me.Label39)
        Me.TabPageAddExam.Controls.Add(Me.ExamTbQpA)
        Me.TabPageAddExam.Controls.Add(Me.Label41)
        Me.TabPageAddExam.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAddExam.Name = "TabPageAddExam"
        Me.TabPageAddExam.Size = New System.Drawing.Size(248, 391)
        Me.TabPageAddExam.TabIndex = 0
        Me.TabPageAddExam.Text = "添加"
        Me.TabPageAddExam.Visible = False
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(8, 128)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 24)
        Me.Label68.TabIndex = 28
        Me.Label68.Text = "成绩类型"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamCbFsA
        '
        Me.ExamCbFsA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExamCbFsA.Location = New System.Drawing.Point(64, 128)
        Me.ExamCbFsA.Name = "ExamCbFsA"
        Me.ExamCbFsA.Size = New System.Drawing.Size(88, 20)
        Me.ExamCbFsA.TabIndex = 18
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 24)
        Me.Label43.TabIndex = 26
        Me.Label43.Text = "及格分数"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbJgA
        '
        Me.ExamTbJgA.Location = New System.Drawing.Point(64, 80)
        Me.ExamTbJgA.Name = "ExamTbJgA"
        Me.ExamTbJgA.TabIndex = 16
        Me.ExamTbJgA.Text = ""
        '
        'ExamTbMcA
        '
        Me.ExamTbMcA.Location = New System.Drawing.Point(64, 32)
        Me.ExamTbMcA.Name = "ExamTbMcA"
        Me.ExamTbMcA.Size = New System.Drawing.Size(176, 21)
        Me.ExamTbMcA.TabIndex = 14
        Me.ExamTbMcA.Text = ""
        '
        'ExamTbSmA
        '
        Me.ExamTbSmA.Location = New System.Drawing.Point(64, 248)
        Me.ExamTbSmA.Multiline = True
        Me.ExamTbSmA.Name = "ExamTbSmA"
        Me.ExamTbSmA.Size = New System.Drawing.Size(176, 72)
        Me.ExamTbSmA.TabIndex = 23
        Me.ExamTbSmA.Text = ""
        '
        'ExamCbNxA
        '
        Me.ExamCbNxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExamCbNxA.Location = New System.Drawing.Point(64, 104)
        Me.ExamCbNxA.Name = "ExamCbNxA"
        Me.ExamCbNxA.Size = New System.Drawing.Size(104, 20)
        Me.ExamCbNxA.TabIndex = 17
        '
        'ExamTbIdA
        '
        Me.ExamTbIdA.Location = New System.Drawing.Point(64, 8)
        Me.ExamTbIdA.Name = "ExamTbIdA"
        Me.ExamTbIdA.ReadOnly = True
        Me.ExamTbIdA.Size = New System.Drawing.Size(176, 21)
        Me.ExamTbIdA.TabIndex = 24
        Me.ExamTbIdA.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 24)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "考试ID"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 24)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "考试类型"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 24)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "考试名称"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 248)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 24)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "考试说明"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamBtnAdd
        '
        Me.ExamBtnAdd.Location = New System.Drawing.Point(40, 344)
        Me.ExamBtnAdd.Name = "ExamBtnAdd"
        Me.ExamBtnAdd.Size = New System.Drawing.Size(184, 23)
        Me.ExamBtnAdd.TabIndex = 24
        Me.ExamBtnAdd.Text = "添加新的考试到课程"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 56)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 24)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "试卷总分"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbZfA
        '
        Me.ExamTbZfA.Location = New System.Drawing.Point(64, 56)
        Me.ExamTbZfA.Name = "ExamTbZfA"
        Me.ExamTbZfA.TabIndex = 15
        Me.ExamTbZfA.Text = ""
        '
        'ExamTbJpA
        '
        Me.ExamTbJpA.Location = New System.Drawing.Point(64, 176)
        Me.ExamTbJpA.Name = "ExamTbJpA"
        Me.ExamTbJpA.TabIndex = 20
        Me.ExamTbJpA.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 176)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 24)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "级平均分"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbBpA
        '
        Me.ExamTbBpA.Location = New System.Drawing.Point(64, 152)
        Me.ExamTbBpA.Name = "ExamTbBpA"
        Me.ExamTbBpA.TabIndex = 19
        Me.ExamTbBpA.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 152)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 24)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "班平均分"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbSpA
        '
        Me.ExamTbSpA.Location = New System.Drawing.Point(64, 224)
        Me.ExamTbSpA.Name = "ExamTbSpA"
        Me.ExamTbSpA.TabIndex = 22
        Me.ExamTbSpA.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 24)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "市平均分"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExamTbQpA
        '
        Me.ExamTbQpA.Location = New System.Drawing.Point(64, 200)
        Me.ExamTbQpA.Name = "ExamTbQpA"
        Me.ExamTbQpA.TabIndex = 21
        Me.ExamTbQpA.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 200)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 24)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "区平均分"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageExercise
        '
        Me.TabPageExercise.Controls.Add(Me.ListViewExercise)
        Me.TabPageExercise.Controls.Add(Me.TabControlExercise)
        Me.TabPageExercise.Location = New System.Drawing.Point(4, 21)
        Me.TabPageExercise.Name = "TabPageExercise"
        Me.TabPageExercise.Size = New System.Drawing.Size(706, 431)
        Me.TabPageExercise.TabIndex = 1
        Me.TabPageExercise.Text = "作业"
        '
        'ListViewExercise
        '
        Me.ListViewExercise.FullRowSelect = True
        Me.ListViewExercise.Location = New System.Drawing.Point(8, 7)
        Me.ListViewExercise.MultiSelect = False
        Me.ListViewExercise.Name = "ListViewExercise"
        Me.ListViewExercise.Size = New System.Drawing.Size(424, 368)
        Me.ListViewExercise.TabIndex = 8
        Me.ListViewExercise.View = System.Windows.Forms.View.Details
        '
        'TabControlExercise
        '
        Me.TabControlExercise.Controls.Add(Me.TabPageChgExercise)
        Me.TabControlExercise.Controls.Add(Me.TabPageAddExercise)
        Me.TabControlExercise.Location = New System.Drawing.Point(440, 8)
        Me.TabControlExercise.Name = "TabControlExercise"
        Me.TabControlExercise.SelectedIndex = 0
        Me.TabControlExercise.Size = New System.Drawing.Size(256, 416)
        Me.TabControlExercise.TabIndex = 9
        '
        'TabPageChgExercise
        '
        Me.TabPageChgExercise.Controls.Add(Me.Label53)
        Me.TabPageChgExercise.Controls.Add(Me.ButtonExer)
        Me.TabPageChgExercise.Controls.Add(Me.ButtonExercise)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseTbYqC)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseTbMcC)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseTbIdC)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseCbNxC)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseBtnDel)
        Me.TabPageChgExercise.Controls.Add(Me.ExerciseBtnChg)
        Me.TabPageChgExercise.Controls.Add(Me.Label69)
        Me.TabPageChgExercise.Controls.Add(Me.Label70)
        Me.TabPageChgExercise.Controls.Add(Me.Label71)
        Me.TabPageChgExercise.Controls.Add(Me.Label77)
        Me.TabPageChgExercise.Controls.Add(Me.Label78)
        Me.TabPageChgExercise.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChgExercise.Name = "TabPageChgExercise"
        Me.TabPageChgExercise.Size = New System.Drawing.Size(248, 391)
        Me.TabPageChgExercise.TabIndex = 1
        Me.TabPageChgExercise.Text = "修改"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 212)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(56, 24)
        Me.Label53.TabIndex = 34
        Me.Label53.Text = "作业内容"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonExer
        '
        Me.ButtonExer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonExer.Location = New System.Drawing.Point(64, 212)
        Me.ButtonExer.Name = "ButtonExer"
        Me.ButtonExer.Size = New System.Drawing.Size(128, 23)
        Me.ButtonExer.TabIndex = 33
        Me.ButtonExer.Text = "该作业的具体内容"
        Me.ToolTipIn.SetToolTip(Me.ButtonExer, "保存和编辑该次作业的具体内容")
        '
        'ButtonExercise
        '
        Me.ButtonExercise.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonExercise.Location = New System.Drawing.Point(64, 80)
        Me.ButtonExercise.Name = "ButtonExercise"
        Me.ButtonExercise.Size = New System.Drawing.Size(136, 23)
        Me.ButtonExercise.TabIndex = 7
        Me.ButtonExercise.Text = "各学生的作业评价…"
        '
        'ExerciseTbYqC
        '
        Me.ExerciseTbYqC.Location = New System.Drawing.Point(64, 104)
        Me.ExerciseTbYqC.Multiline = True
        Me.ExerciseTbYqC.Name = "ExerciseTbYqC"
        Me.ExerciseTbYqC.Size = New System.Drawing.Size(176, 104)
        Me.ExerciseTbYqC.TabIndex = 12
        Me.ExerciseTbYqC.Text = ""
        '
        'ExerciseTbMcC
        '
        Me.ExerciseTbMcC.Location = New System.Drawing.Point(64, 32)
        Me.ExerciseTbMcC.Name = "ExerciseTbMcC"
        Me.ExerciseTbMcC.Size = New System.Drawing.Size(176, 21)
        Me.ExerciseTbMcC.TabIndex = 2
        Me.ExerciseTbMcC.Text = ""
        '
        'ExerciseTbIdC
        '
        Me.ExerciseTbIdC.Location = New System.Drawing.Point(64, 8)
        Me.ExerciseTbIdC.Name = "ExerciseTbIdC"
        Me.ExerciseTbIdC.ReadOnly = True
        Me.ExerciseTbIdC.Size = New System.Drawing.Size(176, 21)
        Me.ExerciseTbIdC.TabIndex = 14
        Me.ExerciseTbIdC.Text = ""
        '
        'ExerciseCbNxC
        '
        Me.ExerciseCbNxC.Location = New System.Drawing.Point(64, 56)
        Me.ExerciseCbNxC.Name = "ExerciseCbNxC"
        Me.ExerciseCbNxC.Size = New System.Drawing.Size(104, 20)
        Me.ExerciseCbNxC.TabIndex = 5
        '
        'ExerciseBtnDel
        '
        Me.ExerciseBtnDel.Location = New System.Drawing.Point(72, 320)
        Me.ExerciseBtnDel.Name = "ExerciseBtnDel"
        Me.ExerciseBtnDel.Size = New System.Drawing.Size(120, 23)
        Me.ExerciseBtnDel.TabIndex = 14
        Me.ExerciseBtnDel.Text = "删除该作业"
        '
        'ExerciseBtnChg
        '
        Me.ExerciseBtnChg.Location = New System.Drawing.Point(48, 264)
        Me.ExerciseBtnChg.Name = "ExerciseBtnChg"
        Me.ExerciseBtnChg.Size = New System.Drawing.Size(160, 23)
        Me.ExerciseBtnChg.TabIndex = 13
        Me.ExerciseBtnChg.Text = "修改该作业"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(8, 104)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(56, 24)
        Me.Label69.TabIndex = 32
        Me.Label69.Text = "作业要求"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 8)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(56, 24)
        Me.Label70.TabIndex = 22
        Me.Label70.Text = "作业ID"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 32)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(56, 24)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "作业名称"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 56)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(56, 24)
        Me.Label77.TabIndex = 16
        Me.Label77.Text = "作业类型"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(8, 80)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(56, 24)
        Me.Label78.TabIndex = 19
        Me.Label78.Text = "作业评价"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageAddExercise
        '
        Me.TabPageAddExercise.Controls.Add(Me.ExerciseTbYqA)
        Me.TabPageAddExercise.Controls.Add(Me.ExerciseTbMcA)
        Me.TabPageAddExercise.Controls.Add(Me.ExerciseTbIdA)
        Me.TabPageAddExercise.Controls.Add(Me.ExerciseCbNxA)
        Me.TabPageAddExercise.Controls.Add(Me.Label72)
        Me.TabPageAddExercise.Controls.Add(Me.Label73)
        Me.TabPageAddExercise.Controls.Add(Me.Label74)
        Me.TabPageAddExercise.Controls.Add(Me.Label75)
        Me.TabPageAddExercise.Controls.Add(Me.ExerciseBtnAdd)
        Me.TabPageAddExercise.Location = New System.Drawing.Point(4, 21)
        Me.TabPageAddExercise.Name = "TabPageAddExercise"
        Me.TabPageAddExercise.Size = New System.Drawing.Size(248, 391)
        Me.TabPageAddExercise.TabIndex = 0
        Me.TabPageAddExercise.Text = "添加"
        Me.TabPageAddExercise.Visible = False
        '
        'ExerciseTbYqA
        '
        Me.ExerciseTbYqA.Location = New System.Drawing.Point(64, 80)
        Me.ExerciseTbYqA.Multiline = True
        Me.ExerciseTbYqA.Name = "ExerciseTbYqA"
        Me.ExerciseTbYqA.Size = New System.Drawing.Size(176, 112)
        Me.ExerciseTbYqA.TabIndex = 36
        Me.ExerciseTbYqA.Text = ""
        '
        'ExerciseTbMcA
        '
        Me.ExerciseTbMcA.Location = New System.Drawing.Point(64, 32)
        Me.ExerciseTbMcA.Name = "ExerciseTbMcA"
        Me.ExerciseTbMcA.Size = New System.Drawing.Size(176, 21)
        Me.ExerciseTbMcA.TabIndex = 33
        Me.ExerciseTbMcA.Text = ""
        '
        'ExerciseTbIdA
        '
        Me.ExerciseTbIdA.Location = New System.Drawing.Point(64, 8)
        Me.ExerciseTbIdA.Name = "ExerciseTbIdA"
        Me.ExerciseTbIdA.ReadOnly = True
        Me.ExerciseTbIdA.Size = New System.Drawing.Size(176, 21)
        Me.ExerciseTbIdA.TabIndex = 37
        Me.ExerciseTbIdA.Text = ""
        '
        'ExerciseCbNxA
        '
        Me.ExerciseCbNxA.Location = New System.Drawing.Point(64, 56)
        Me.ExerciseCbNxA.Name = "ExerciseCbNxA"
        Me.ExerciseCbNxA.Size = New System.Drawing.Size(104, 20)
        Me.ExerciseCbNxA.TabIndex = 34
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(8, 80)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(56, 24)
        Me.Label72.TabIndex = 42
        Me.Label72.Text = "作业要求"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(8, 8)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(56, 24)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "作业ID"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(8, 32)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(56, 24)
        Me.Label74.TabIndex = 41
        Me.Label74.Text = "作业名称"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(56, 24)
        Me.Label75.TabIndex = 38
        Me.Label75.Text = "作业类型"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExerciseBtnAdd
        '
        Me.ExerciseBtnAdd.Location = New System.Drawing.Point(40, 272)
        Me.ExerciseBtnAdd.Name = "ExerciseBtnAdd"
        Me.ExerciseBtnAdd.Size = New System.Drawing.Size(168, 23)
        Me.ExerciseBtnAdd.TabIndex = 24
        Me.ExerciseBtnAdd.Text = "添加新的作业到课程"
        '
        'TabPageSaved
        '
        Me.TabPageSaved.Controls.Add(Me.Label57)
        Me.TabPageSaved.Controls.Add(Me.ButtonSaved)
        Me.TabPageSaved.Location = New System.Drawing.Point(4, 21)
        Me.TabPageSaved.Name = "TabPageSaved"
        Me.TabPageSaved.Size = New System.Drawing.Size(706, 431)
        Me.TabPageSaved.TabIndex = 2
        Me.TabPageSaved.Text = "保存"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(120, 112)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(248, 64)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "说明： 保存该课程各次考试及其成绩、各次作业及其评价,不会保存该班的其他数据。  （此操作适用于负责该课程的课任教师）"
        '
        'ButtonSaved
        '
        Me.ButtonSaved.Location = New System.Drawing.Point(80, 64)
        Me.ButtonSaved.Name = "ButtonSaved"
        Me.ButtonSaved.Size = New System.Drawing.Size(392, 24)
        Me.ButtonSaved.TabIndex = 4
        Me.ButtonSaved.Text = "保存对该课程各次考试及其成绩、各次作业及其评价的编辑"
        '
        'GroupBoxScore
        '
        Me.GroupBoxScore.Controls.Add(Me.ButtonBackScore)
        Me.GroupBoxScore.Controls.Add(Me.TabControlScore)
        Me.GroupBoxScore.Controls.Add(Me.ListViewScore)
        Me.GroupBoxScore.Location = New System.Drawing.Point(16, 32)
        Me.GroupBoxScore.Name = "GroupBoxScore"
        Me.GroupBoxScore.Size = New System.Drawing.Size(640, 472)
        Me.GroupBoxScore.TabIndex = 10
        Me.GroupBoxScore.TabStop = False
        Me.GroupBoxScore.Text = "成绩"
        '
        'ButtonBackScore
        '
        Me.ButtonBackScore.Location = New System.Drawing.Point(96, 440)
        Me.ButtonBackScore.Name = "ButtonBackScore"
        Me.ButtonBackScore.Size = New System.Drawing.Size(128, 23)
        Me.ButtonBackScore.TabIndex = 1
        Me.ButtonBackScore.Text = "回到考试"
        '
        'TabControlScore
        '
        Me.TabControlScore.Controls.Add(Me.TabPageScore)
        Me.TabControlScore.Controls.Add(Me.TabPageFb)
        Me.TabControlScore.Controls.Add(Me.TabPageTj)
        Me.TabControlScore.Controls.Add(Me.TabPageCopy)
        Me.TabControlScore.Controls.Add(Me.TabPageDelAll)
        Me.TabControlScore.Controls.Add(Me.TabPageZd)
        Me.TabControlScore.Location = New System.Drawing.Point(296, 24)
        Me.TabControlScore.Name = "TabControlScore"
        Me.TabControlScore.SelectedIndex = 0
        Me.TabControlScore.Size = New System.Drawing.Size(328, 416)
        Me.TabControlScore.TabIndex = 7
        '
        'TabPageScore
        '
        Me.TabPageScore.Controls.Add(Me.GroupBox8)
        Me.TabPageScore.Controls.Add(Me.Labelok)
        Me.TabPageScore.Controls.Add(Me.ScoreTbXh)
        Me.TabPageScore.Controls.Add(Me.ScoreTbId)
        Me.TabPageScore.Controls.Add(Me.Label31)
        Me.TabPageScore.Controls.Add(Me.Label42)
        Me.TabPageScore.Controls.Add(Me.Label40)
        Me.TabPageScore.Controls.Add(Me.ScoreTbCj)
        Me.TabPageScore.Controls.Add(Me.ScoreBtnChg)
        Me.TabPageScore.Controls.Add(Me.Label49)
        Me.TabPageScore.Controls.Add(Me.ScoreTbXm)
        Me.TabPageScore.Controls.Add(Me.ScoreBtnDel)
        Me.TabPageScore.Location = New System.Drawing.Point(4, 21)
        Me.TabPageScore.Name = "TabPageScore"
        Me.TabPageScore.Size = New System.Drawing.Size(320, 391)
        Me.TabPageScore.TabIndex = 1
        Me.TabPageScore.Text = "修改"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label76)
        Me.GroupBox8.Controls.Add(Me.ScoreCbDj)
        Me.GroupBox8.Controls.Add(Me.ScoreTbBz)
        Me.GroupBox8.Controls.Add(Me.Label79)
        Me.GroupBox8.Location = New System.Drawing.Point(4, 112)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(200, 80)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "成绩评价项"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 24)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(56, 24)
        Me.Label76.TabIndex = 19
        Me.Label76.Text = "评定等级"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreCbDj
        '
        Me.ScoreCbDj.Location = New System.Drawing.Point(64, 24)
        Me.ScoreCbDj.Name = "ScoreCbDj"
        Me.ScoreCbDj.Size = New System.Drawing.Size(104, 20)
        Me.ScoreCbDj.TabIndex = 4
        Me.ToolTipIn.SetToolTip(Me.ScoreCbDj, "也可以在""评价项""中计算所有评定等级")
        '
        'ScoreTbBz
        '
        Me.ScoreTbBz.Location = New System.Drawing.Point(64, 48)
        Me.ScoreTbBz.Name = "ScoreTbBz"
        Me.ScoreTbBz.TabIndex = 5
        Me.ScoreTbBz.Text = ""
        Me.ToolTipIn.SetToolTip(Me.ScoreTbBz, "也可以在""评价项""中计算所有标准分数")
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 48)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(56, 24)
        Me.Label79.TabIndex = 19
        Me.Label79.Text = "标准分数"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelok
        '
        Me.Labelok.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelok.Location = New System.Drawing.Point(64, 312)
        Me.Labelok.Name = "Labelok"
        Me.Labelok.Size = New System.Drawing.Size(192, 48)
        Me.Labelok.TabIndex = 35
        Me.Labelok.Text = "成功修改学生成绩！"
        Me.Labelok.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreTbXh
        '
        Me.ScoreTbXh.Location = New System.Drawing.Point(64, 32)
        Me.ScoreTbXh.Name = "ScoreTbXh"
        Me.ScoreTbXh.ReadOnly = True
        Me.ScoreTbXh.Size = New System.Drawing.Size(48, 21)
        Me.ScoreTbXh.TabIndex = 34
        Me.ScoreTbXh.Text = ""
        '
        'ScoreTbId
        '
        Me.ScoreTbId.Location = New System.Drawing.Point(64, 8)
        Me.ScoreTbId.Name = "ScoreTbId"
        Me.ScoreTbId.ReadOnly = True
        Me.ScoreTbId.Size = New System.Drawing.Size(232, 21)
        Me.ScoreTbId.TabIndex = 33
        Me.ScoreTbId.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 24)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "成绩ID"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 24)
        Me.Label42.TabIndex = 32
        Me.Label42.Text = "学生学号"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 24)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "学生姓名"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreTbCj
        '
        Me.ScoreTbCj.Location = New System.Drawing.Point(64, 80)
        Me.ScoreTbCj.Name = "ScoreTbCj"
        Me.ScoreTbCj.TabIndex = 3
        Me.ScoreTbCj.Text = ""
        '
        'ScoreBtnChg
        '
        Me.ScoreBtnChg.Location = New System.Drawing.Point(80, 224)
        Me.ScoreBtnChg.Name = "ScoreBtnChg"
        Me.ScoreBtnChg.Size = New System.Drawing.Size(160, 23)
        Me.ScoreBtnChg.TabIndex = 6
        Me.ScoreBtnChg.Text = "修改该学生成绩"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 80)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 24)
        Me.Label49.TabIndex = 19
        Me.Label49.Text = "学生成绩"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreTbXm
        '
        Me.ScoreTbXm.Location = New System.Drawing.Point(64, 56)
        Me.ScoreTbXm.Name = "ScoreTbXm"
        Me.ScoreTbXm.ReadOnly = True
        Me.ScoreTbXm.Size = New System.Drawing.Size(128, 21)
        Me.ScoreTbXm.TabIndex = 35
        Me.ScoreTbXm.Text = ""
        '
        'ScoreBtnDel
        '
        Me.ScoreBtnDel.Location = New System.Drawing.Point(96, 264)
        Me.ScoreBtnDel.Name = "ScoreBtnDel"
        Me.ScoreBtnDel.Size = New System.Drawing.Size(128, 23)
        Me.ScoreBtnDel.TabIndex = 7
        Me.ScoreBtnDel.Text = "删除该学生成绩"
        '
        'TabPageFb
        '
        Me.TabPageFb.Controls.Add(Me.Label54)
        Me.TabPageFb.Controls.Add(Me.PicFb)
        Me.TabPageFb.Controls.Add(Me.ButtonFb)
        Me.TabPageFb.Controls.Add(Me.ComboBoxFb)
        Me.TabPageFb.Controls.Add(Me.LabelZ)
        Me.TabPageFb.Controls.Add(Me.ButtonFbClear)
        Me.TabPageFb.Controls.Add(Me.Label55)
        Me.TabPageFb.Controls.Add(Me.Label56)
        Me.TabPageFb.Location = New System.Drawing.Point(4, 21)
        Me.TabPageFb.Name = "TabPageFb"
        Me.TabPageFb.Size = New System.Drawing.Size(320, 391)
        Me.TabPageFb.TabIndex = 5
        Me.TabPageFb.Text = "分布图"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(4, 248)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 88)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "分数出现频率"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PicFb
        '
        Me.PicFb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicFb.Location = New System.Drawing.Point(24, 120)
        Me.PicFb.Name = "PicFb"
        Me.PicFb.Size = New System.Drawing.Size(288, 240)
        Me.PicFb.TabIndex = 25
        Me.PicFb.TabStop = False
        '
        'ButtonFb
        '
        Me.ButtonFb.Location = New System.Drawing.Point(16, 56)
        Me.ButtonFb.Name = "ButtonFb"
        Me.ButtonFb.Size = New System.Drawing.Size(128, 23)
        Me.ButtonFb.TabIndex = 1
        Me.ButtonFb.Text = "显示分数段分布图"
        '
        'ComboBoxFb
        '
        Me.ComboBoxFb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFb.Location = New System.Drawing.Point(72, 16)
        Me.ComboBoxFb.Name = "ComboBoxFb"
        Me.ComboBoxFb.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxFb.TabIndex = 0
        '
        'LabelZ
        '
        Me.LabelZ.Location = New System.Drawing.Point(8, 96)
        Me.LabelZ.Name = "LabelZ"
        Me.LabelZ.Size = New System.Drawing.Size(32, 24)
        Me.LabelZ.TabIndex = 24
        Me.LabelZ.Text = "人数"
        Me.LabelZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFbClear
        '
        Me.ButtonFbClear.Location = New System.Drawing.Point(200, 56)
        Me.ButtonFbClear.Name = "ButtonFbClear"
        Me.ButtonFbClear.Size = New System.Drawing.Size(64, 23)
        Me.ButtonFbClear.TabIndex = 2
        Me.ButtonFbClear.Text = "清除图象"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(16, 16)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(56, 24)
        Me.Label55.TabIndex = 24
        Me.Label55.Text = "分数间隔"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(32, 360)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 24)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "分数"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPageTj
        '
        Me.TabPageTj.Controls.Add(Me.GroupBox1)
        Me.TabPageTj.Controls.Add(Me.GroupBox2)
        Me.TabPageTj.Location = New System.Drawing.Point(4, 21)
        Me.TabPageTj.Name = "TabPageTj"
        Me.TabPageTj.Size = New System.Drawing.Size(320, 391)
        Me.TabPageTj.TabIndex = 4
        Me.TabPageTj.Text = "统计"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ScoreBtnFdtj)
        Me.GroupBox1.Controls.Add(Me.ScoreCbFdd)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.ScoreLbTj)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 256)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "分段"
        '
        'ScoreBtnFdtj
        '
        Me.ScoreBtnFdtj.Location = New System.Drawing.Point(16, 72)
        Me.ScoreBtnFdtj.Name = "ScoreBtnFdtj"
        Me.ScoreBtnFdtj.Size = New System.Drawing.Size(40, 24)
        Me.ScoreBtnFdtj.TabIndex = 25
        Me.ScoreBtnFdtj.Text = "统计"
        '
        'ScoreCbFdd
        '
        Me.ScoreCbFdd.Location = New System.Drawing.Point(8, 40)
        Me.ScoreCbFdd.Name = "ScoreCbFdd"
        Me.ScoreCbFdd.Size = New System.Drawing.Size(288, 20)
        Me.ScoreCbFdd.TabIndex = 24
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(184, 24)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "请输入分段点（用"",""隔开）"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreLbTj
        '
        Me.ScoreLbTj.ItemHeight = 12
        Me.ScoreLbTj.Location = New System.Drawing.Point(80, 72)
        Me.ScoreLbTj.Name = "ScoreLbTj"
        Me.ScoreLbTj.Size = New System.Drawing.Size(200, 160)
        Me.ScoreLbTj.TabIndex = 26
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ScoreTbPing)
        Me.GroupBox2.Controls.Add(Me.ScoreTbTnum)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.ScoreTbZhong)
        Me.GroupBox2.Controls.Add(Me.ScoreTbJi)
        Me.GroupBox2.Controls.Add(Me.ScoreTbSnum)
        Me.GroupBox2.Controls.Add(Me.ScoreTbJiLu)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.ScoreBtnCgtj)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 128)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "常规"
        '
        'ScoreTbPing
        '
        Me.ScoreTbPing.Location = New System.Drawing.Point(208, 40)
        Me.ScoreTbPing.Name = "ScoreTbPing"
        Me.ScoreTbPing.ReadOnly = True
        Me.ScoreTbPing.Size = New System.Drawing.Size(56, 21)
        Me.ScoreTbPing.TabIndex = 25
        Me.ScoreTbPing.Text = ""
        '
        'ScoreTbTnum
        '
        Me.ScoreTbTnum.Location = New System.Drawing.Point(112, 16)
        Me.ScoreTbTnum.Name = "ScoreTbTnum"
        Me.ScoreTbTnum.ReadOnly = True
        Me.ScoreTbTnum.Size = New System.Drawing.Size(40, 21)
        Me.ScoreTbTnum.TabIndex = 25
        Me.ScoreTbTnum.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 24)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "本班学生总人数"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(168, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 24)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "有成绩的人数"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 24)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "总分"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(168, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(48, 24)
        Me.Label48.TabIndex = 23
        Me.Label48.Text = "平均分"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 64)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 24)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "及格人数"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreTbZhong
        '
        Me.ScoreTbZhong.Location = New System.Drawing.Point(48, 40)
        Me.ScoreTbZhong.Name = "ScoreTbZhong"
        Me.ScoreTbZhong.ReadOnly = True
        Me.ScoreTbZhong.Size = New System.Drawing.Size(64, 21)
        Me.ScoreTbZhong.TabIndex = 25
        Me.ScoreTbZhong.Text = ""
        '
        'ScoreTbJi
        '
        Me.ScoreTbJi.Location = New System.Drawing.Point(72, 64)
        Me.ScoreTbJi.Name = "ScoreTbJi"
        Me.ScoreTbJi.ReadOnly = True
        Me.ScoreTbJi.Size = New System.Drawing.Size(40, 21)
        Me.ScoreTbJi.TabIndex = 25
        Me.ScoreTbJi.Text = ""
        '
        'ScoreTbSnum
        '
        Me.ScoreTbSnum.Location = New System.Drawing.Point(256, 16)
        Me.ScoreTbSnum.Name = "ScoreTbSnum"
        Me.ScoreTbSnum.ReadOnly = True
        Me.ScoreTbSnum.Size = New System.Drawing.Size(40, 21)
        Me.ScoreTbSnum.TabIndex = 25
        Me.ScoreTbSnum.Text = ""
        '
        'ScoreTbJiLu
        '
        Me.ScoreTbJiLu.Location = New System.Drawing.Point(208, 64)
        Me.ScoreTbJiLu.Name = "ScoreTbJiLu"
        Me.ScoreTbJiLu.ReadOnly = True
        Me.ScoreTbJiLu.Size = New System.Drawing.Size(56, 21)
        Me.ScoreTbJiLu.TabIndex = 25
        Me.ScoreTbJiLu.Text = ""
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(168, 64)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 24)
        Me.Label51.TabIndex = 23
        Me.Label51.Text = "及格率           %"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreBtnCgtj
        '
        Me.ScoreBtnCgtj.Location = New System.Drawing.Point(104, 96)
        Me.ScoreBtnCgtj.Name = "ScoreBtnCgtj"
        Me.ScoreBtnCgtj.Size = New System.Drawing.Size(104, 23)
        Me.ScoreBtnCgtj.TabIndex = 25
        Me.ScoreBtnCgtj.Text = "常规统计"
        '
        'TabPageCopy
        '
        Me.TabPageCopy.Controls.Add(Me.ButtonAddLot)
        Me.TabPageCopy.Controls.Add(Me.BtnAddNum)
        Me.TabPageCopy.Controls.Add(Me.BtnAddName)
        Me.TabPageCopy.Controls.Add(Me.ButtonPaste)
        Me.TabPageCopy.Controls.Add(Me.Label44)
        Me.TabPageCopy.Controls.Add(Me.TextBoxInput)
        Me.TabPageCopy.Controls.Add(Me.ButtonAddLot2)
        Me.TabPageCopy.Location = New System.Drawing.Point(4, 21)
        Me.TabPageCopy.Name = "TabPageCopy"
        Me.TabPageCopy.Size = New System.Drawing.Size(320, 391)
        Me.TabPageCopy.TabIndex = 3
        Me.TabPageCopy.Text = "输入"
        '
        'ButtonAddLot
        '
        Me.ButtonAddLot.Location = New System.Drawing.Point(24, 360)
        Me.ButtonAddLot.Name = "ButtonAddLot"
        Me.ButtonAddLot.Size = New System.Drawing.Size(128, 24)
        Me.ButtonAddLot.TabIndex = 6
        Me.ButtonAddLot.Text = """验证学号""添加成绩"
        Me.ToolTipIn.SetToolTip(Me.ButtonAddLot, "每行的有效的格式为""学号  成绩""")
        '
        'BtnAddNum
        '
        Me.BtnAddNum.Location = New System.Drawing.Point(8, 232)
        Me.BtnAddNum.Name = "BtnAddNum"
        Me.BtnAddNum.Size = New System.Drawing.Size(64, 23)
        Me.BtnAddNum.TabIndex = 10
        Me.BtnAddNum.Text = "加入学号"
        '
        'BtnAddName
        '
        Me.BtnAddName.Location = New System.Drawing.Point(8, 200)
        Me.BtnAddName.Name = "BtnAddName"
        Me.BtnAddName.Size = New System.Drawing.Size(64, 23)
        Me.BtnAddName.TabIndex = 9
        Me.BtnAddName.Text = "加入姓名"
        '
        'ButtonPaste
        '
        Me.ButtonPaste.Location = New System.Drawing.Point(8, 56)
        Me.ButtonPaste.Name = "ButtonPaste"
        Me.ButtonPaste.TabIndex = 4
        Me.ButtonPaste.Text = "(粘贴)"
        Me.ToolTipIn.SetToolTip(Me.ButtonPaste, "可直接粘贴来自Excel或Word表格")
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(304, 24)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "请输入成绩(每行格式：""学号或姓名 成绩"")"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipIn.SetToolTip(Me.Label44, "如""1 90""或""张三 90""；")
        '
        'TextBoxInput
        '
        Me.TextBoxInput.AcceptsReturn = True
        Me.TextBoxInput.Location = New System.Drawing.Point(88, 32)
        Me.TextBoxInput.Multiline = True
        Me.TextBoxInput.Name = "TextBoxInput"
        Me.TextBoxInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxInput.Size = New System.Drawing.Size(184, 320)
        Me.TextBoxInput.TabIndex = 5
        Me.TextBoxInput.Text = ""
        Me.ToolTipIn.SetToolTip(Me.TextBoxInput, "可直接粘贴来自Excel或Word表格")
        '
        'ButtonAddLot2
        '
        Me.ButtonAddLot2.Location = New System.Drawing.Point(176, 360)
        Me.ButtonAddLot2.Name = "ButtonAddLot2"
        Me.ButtonAddLot2.Size = New System.Drawing.Size(128, 23)
        Me.ButtonAddLot2.TabIndex = 8
        Me.ButtonAddLot2.Text = """验证姓名""添加成绩"
        Me.ToolTipIn.SetToolTip(Me.ButtonAddLot2, "每行的有效的格式为""姓名  成绩""")
        '
        'TabPageDelAll
        '
        Me.TabPageDelAll.Controls.Add(Me.ScoreBtnDelAll)
        Me.TabPageDelAll.Location = New System.Drawing.Point(4, 21)
        Me.TabPageDelAll.Name = "TabPageDelAll"
        Me.TabPageDelAll.Size = New System.Drawing.Size(320, 391)
        Me.TabPageDelAll.TabIndex = 2
        Me.TabPageDelAll.Text = "删除"
        '
        'ScoreBtnDelAll
        '
        Me.ScoreBtnDelAll.Location = New System.Drawing.Point(48, 152)
        Me.ScoreBtnDelAll.Name = "ScoreBtnDelAll"
        Me.ScoreBtnDelAll.Size = New System.Drawing.Size(232, 23)
        Me.ScoreBtnDelAll.TabIndex = 0
        Me.ScoreBtnDelAll.Text = "删除本次考试的所有这些成绩"
        '
        'TabPageZd
        '
        Me.TabPageZd.Controls.Add(Me.GroupBox6)
        Me.TabPageZd.Controls.Add(Me.GroupBox7)
        Me.TabPageZd.Location = New System.Drawing.Point(4, 21)
        Me.TabPageZd.Name = "TabPageZd"
        Me.TabPageZd.Size = New System.Drawing.Size(320, 391)
        Me.TabPageZd.TabIndex = 6
        Me.TabPageZd.Text = "评价项"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ScoreBtnGrade)
        Me.GroupBox6.Controls.Add(Me.ScoreCbDjfd)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Controls.Add(Me.Label81)
        Me.GroupBox6.Controls.Add(Me.ScoreBtnGradeClr)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 168)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "根据成绩计算评定等级"
        '
        'ScoreBtnGrade
        '
        Me.ScoreBtnGrade.Location = New System.Drawing.Point(8, 128)
        Me.ScoreBtnGrade.Name = "ScoreBtnGrade"
        Me.ScoreBtnGrade.Size = New System.Drawing.Size(152, 24)
        Me.ScoreBtnGrade.TabIndex = 2
        Me.ScoreBtnGrade.Text = "添加所有学生的评定等级"
        '
        'ScoreCbDjfd
        '
        Me.ScoreCbDjfd.Location = New System.Drawing.Point(8, 48)
        Me.ScoreCbDjfd.Name = "ScoreCbDjfd"
        Me.ScoreCbDjfd.Size = New System.Drawing.Size(288, 20)
        Me.ScoreCbDjfd.TabIndex = 1
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(8, 24)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(184, 24)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "请输入分段点（用"",""隔开）"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(16, 80)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(192, 32)
        Me.Label81.TabIndex = 26
        Me.Label81.Text = "根据分段点来添加学生的成绩评定等级(A、B、C、D……）"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreBtnGradeClr
        '
        Me.ScoreBtnGradeClr.Location = New System.Drawing.Point(184, 128)
        Me.ScoreBtnGradeClr.Name = "ScoreBtnGradeClr"
        Me.ScoreBtnGradeClr.Size = New System.Drawing.Size(112, 24)
        Me.ScoreBtnGradeClr.TabIndex = 3
        Me.ScoreBtnGradeClr.Text = "清除所有评定等级"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ScoreTbPjf)
        Me.GroupBox7.Controls.Add(Me.Label82)
        Me.GroupBox7.Controls.Add(Me.ScoreTbBzc)
        Me.GroupBox7.Controls.Add(Me.Label83)
        Me.GroupBox7.Controls.Add(Me.Label84)
        Me.GroupBox7.Controls.Add(Me.ScoreBtnBzf)
        Me.GroupBox7.Controls.Add(Me.ScoreBtnBzfClr)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(304, 184)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "根据成绩计算标准分数"
        '
        'ScoreTbPjf
        '
        Me.ScoreTbPjf.Location = New System.Drawing.Point(96, 32)
        Me.ScoreTbPjf.Name = "ScoreTbPjf"
        Me.ScoreTbPjf.Size = New System.Drawing.Size(104, 21)
        Me.ScoreTbPjf.TabIndex = 4
        Me.ScoreTbPjf.Text = ""
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(24, 32)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(72, 24)
        Me.Label82.TabIndex = 21
        Me.Label82.Text = "参考平均分"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreTbBzc
        '
        Me.ScoreTbBzc.Location = New System.Drawing.Point(96, 56)
        Me.ScoreTbBzc.Name = "ScoreTbBzc"
        Me.ScoreTbBzc.Size = New System.Drawing.Size(104, 21)
        Me.ScoreTbBzc.TabIndex = 5
        Me.ScoreTbBzc.Text = ""
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(24, 56)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(72, 24)
        Me.Label83.TabIndex = 21
        Me.Label83.Text = "参考标准差"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(24, 96)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(272, 16)
        Me.Label84.TabIndex = 21
        Me.Label84.Text = "标准分数=（某个成绩-参考平均分）/参考标准差"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScoreBtnBzf
        '
        Me.ScoreBtnBzf.Location = New System.Drawing.Point(8, 136)
        Me.ScoreBtnBzf.Name = "ScoreBtnBzf"
        Me.ScoreBtnBzf.Size = New System.Drawing.Size(152, 24)
        Me.ScoreBtnBzf.TabIndex = 6
        Me.ScoreBtnBzf.Text = "添加所有学生的标准分数"
        '
        'ScoreBtnBzfClr
        '
        Me.ScoreBtnBzfClr.Location = New System.Drawing.Point(184, 136)
        Me.ScoreBtnBzfClr.Name = "ScoreBtnBzfClr"
        Me.ScoreBtnBzfClr.Size = New System.Drawing.Size(112, 24)
        Me.ScoreBtnBzfClr.TabIndex = 7
        Me.ScoreBtnBzfClr.Text = "清除所有标准分数"
        '
        'ListViewScore
        '
        Me.ListViewScore.FullRowSelect = True
        Me.ListViewScore.Location = New System.Drawing.Point(16, 24)
        Me.ListViewScore.MultiSelect = False
        Me.ListViewScore.Name = "ListViewScore"
        Me.ListViewScore.Size = New System.Drawing.Size(272, 408)
        Me.ListViewScore.TabIndex = 2
        Me.ListViewScore.View = System.Windows.Forms.View.Details
        '
        'GroupBoxZy
        '
        Me.GroupBoxZy.Controls.Add(Me.TabControlZy)
        Me.GroupBoxZy.Controls.Add(Me.ButtonBackZy)
        Me.GroupBoxZy.Controls.Add(Me.ListViewZy)
        Me.GroupBoxZy.Location = New System.Drawing.Point(8, 16)
        Me.GroupBoxZy.Name = "GroupBoxZy"
        Me.GroupBoxZy.Size = New System.Drawing.Size(640, 472)
        Me.GroupBoxZy.TabIndex = 12
        Me.GroupBoxZy.TabStop = False
        Me.GroupBoxZy.Text = "作业评价"
        '
        'TabControlZy
        '
        Me.TabControlZy.Controls.Add(Me.TabPageChgZy)
        Me.TabControlZy.Controls.Add(Me.TabPageDelZy)
        Me.TabControlZy.Location = New System.Drawing.Point(296, 24)
        Me.TabControlZy.Name = "TabControlZy"
        Me.TabControlZy.SelectedIndex = 0
        Me.TabControlZy.Size = New System.Drawing.Size(328, 416)
        Me.TabControlZy.TabIndex = 7
        '
        'TabPageChgZy
        '
        Me.TabPageChgZy.Controls.Add(Me.ZyCbPj)
        Me.TabPageChgZy.Controls.Add(Me.LabelZy)
        Me.TabPageChgZy.Controls.Add(Me.ZyTbNum)
        Me.TabPageChgZy.Controls.Add(Me.ZyTbId)
        Me.TabPageChgZy.Controls.Add(Me.Label88)
        Me.TabPageChgZy.Controls.Add(Me.Label89)
        Me.TabPageChgZy.Controls.Add(Me.Label90)
        Me.TabPageChgZy.Controls.Add(Me.ZyBtnChg)
        Me.TabPageChgZy.Controls.Add(Me.Label91)
        Me.TabPageChgZy.Controls.Add(Me.ZyTbName)
        Me.TabPageChgZy.Controls.Add(Me.ZyBtnDel)
        Me.TabPageChgZy.Location = New System.Drawing.Point(4, 21)
        Me.TabPageChgZy.Name = "TabPageChgZy"
        Me.TabPageChgZy.Size = New System.Drawing.Size(320, 391)
        Me.TabPageChgZy.TabIndex = 1
        Me.TabPageChgZy.Text = "修改"
        '
        'ZyCbPj
        '
        Me.ZyCbPj.Location = New System.Drawing.Point(64, 88)
        Me.ZyCbPj.Name = "ZyCbPj"
        Me.ZyCbPj.Size = New System.Drawing.Size(248, 20)
        Me.ZyCbPj.TabIndex = 36
        '
        'LabelZy
        '
        Me.LabelZy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelZy.Location = New System.Drawing.Point(64, 256)
        Me.LabelZy.Name = "LabelZy"
        Me.LabelZy.Size = New System.Drawing.Size(192, 48)
        Me.LabelZy.TabIndex = 35
        Me.LabelZy.Text = "成功修改学生作业评价！"
        Me.LabelZy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZyTbNum
        '
        Me.ZyTbNum.Location = New System.Drawing.Point(64, 40)
        Me.ZyTbNum.Name = "ZyTbNum"
        Me.ZyTbNum.ReadOnly = True
        Me.ZyTbNum.Size = New System.Drawing.Size(48, 21)
        Me.ZyTbNum.TabIndex = 34
        Me.ZyTbNum.Text = ""
        '
        'ZyTbId
        '
        Me.ZyTbId.Location = New System.Drawing.Point(64, 16)
        Me.ZyTbId.Name = "ZyTbId"
        Me.ZyTbId.ReadOnly = True
        Me.ZyTbId.Size = New System.Drawing.Size(232, 21)
        Me.ZyTbId.TabIndex = 33
        Me.ZyTbId.Text = ""
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(8, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(56, 24)
        Me.Label88.TabIndex = 31
        Me.Label88.Text = "评价ID"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(8, 40)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(56, 24)
        Me.Label89.TabIndex = 32
        Me.Label89.Text = "学生学号"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(8, 64)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(56, 24)
        Me.Label90.TabIndex = 22
        Me.Label90.Text = "学生姓名"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZyBtnChg
        '
        Me.ZyBtnChg.Location = New System.Drawing.Point(80, 152)
        Me.ZyBtnChg.Name = "ZyBtnChg"
        Me.ZyBtnChg.Size = New System.Drawing.Size(160, 23)
        Me.ZyBtnChg.TabIndex = 6
        Me.ZyBtnChg.Text = "修改该学生作业评价"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(8, 88)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(56, 24)
        Me.Label91.TabIndex = 19
        Me.Label91.Text = "作业评价"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZyTbName
        '
        Me.ZyTbName.Location = New System.Drawing.Point(64, 64)
        Me.ZyTbName.Name = "ZyTbName"
        Me.ZyTbName.ReadOnly = True
        Me.ZyTbName.Size = New System.Drawing.Size(128, 21)
        Me.ZyTbName.TabIndex = 35
        Me.ZyTbName.Text = ""
        '
        'ZyBtnDel
        '
        Me.ZyBtnDel.Location = New System.Drawing.Point(96, 200)
        Me.ZyBtnDel.Name = "ZyBtnDel"
        Me.ZyBtnDel.Size = New System.Drawing.Size(128, 23)
        Me.ZyBtnDel.TabIndex = 7
        Me.ZyBtnDel.Text = "删除该学生作业评价"
        '
        'TabPageDelZy
        '
        Me.TabPageDelZy.Controls.Add(Me.ZyBtnDelAll)
        Me.TabPageDelZy.Location = New System.Drawing.Point(4, 21)
        Me.TabPageDelZy.Name = "TabPageDelZy"
        Me.TabPageDelZy.Size = New System.Drawing.Size(320, 391)
        Me.TabPageDelZy.TabIndex = 2
        Me.TabPageDelZy.Text = "删除"
        Me.TabPageDelZy.Visible = False
        '
        'ZyBtnDelAll
        '
        Me.ZyBtnDelAll.Location = New System.Drawing.Point(48, 152)
        Me.ZyBtnDelAll.Name = "ZyBtnDelAll"
        Me.ZyBtnDelAll.Size = New System.Drawing.Size(232, 23)
        Me.ZyBtnDelAll.TabIndex = 0
        Me.ZyBtnDelAll.Text = "删除本次作业的所有这些评价"
        '
        'ButtonBackZy
        '
        Me.ButtonBackZy.Location = New System.Drawing.Point(96, 440)
        Me.ButtonBackZy.Name = "ButtonBackZy"
        Me.ButtonBackZy.Size = New System.Drawing.Size(128, 23)
        Me.ButtonBackZy.TabIndex = 1
        Me.ButtonBackZy.Text = "回到作业"
        '
        'ListViewZy
        '
        Me.ListViewZy.FullRowSelect = True
        Me.ListViewZy.Location = New System.Drawing.Point(16, 24)
        Me.ListViewZy.MultiSelect = False
        Me.ListViewZy.Name = "ListViewZy"
        Me.ListViewZy.Size = New System.Drawing.Size(272, 400)
        Me.ListViewZy.TabIndex = 2
        Me.ListViewZy.View = System.Windows.Forms.View.Details
        '
        'FormCourse
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(832, 517)
        Me.Controls.Add(Me.PanelCourse)
        Me.Controls.Add(Me.GroupBoxExam)
        Me.Controls.Add(Me.GroupBoxScore)
        Me.Controls.Add(Me.GroupBoxZy)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCourse"
        Me.Text = "FormCourse"
        Me.TabControlCou.ResumeLayout(False)
        Me.TabPageChg.ResumeLayout(False)
        Me.TabPageAdd.ResumeLayout(False)
        Me.TabPageOther.ResumeLayout(False)
        Me.PanelCourse.ResumeLayout(False)
        Me.GroupBoxExam.ResumeLayout(False)
        Me.TabControlExamAndZy.ResumeLayout(False)
        Me.TabPageExam.ResumeLayout(False)
        Me.TabControlExam.ResumeLayout(False)
        Me.TabPageChgExam.ResumeLayout(False)
        Me.TabPageAddExam.ResumeLayout(False)
        Me.TabPageExercise.ResumeLayout(False)
        Me.TabControlExercise.ResumeLayout(False)
        Me.TabPageChgExercise.ResumeLayout(False)
        Me.TabPageAddExercise.ResumeLayout(False)
        Me.TabPageSaved.ResumeLayout(False)
        Me.GroupBoxScore.ResumeLayout(False)
        Me.TabControlScore.ResumeLayout(False)
        Me.TabPageScore.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPageFb.ResumeLayout(False)
        Me.TabPageTj.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPageCopy.ResumeLayout(False)
        Me.TabPageDelAll.ResumeLayout(False)
        Me.TabPageZd.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBoxZy.ResumeLayout(False)
        Me.TabControlZy.ResumeLayout(False)
        Me.TabPageChgZy.ResumeLayout(False)
        Me.TabPageDelZy.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

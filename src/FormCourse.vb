Partial Public Class FormCourse
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Every control field is declared WithEvents, so a handler can bind to it with a Handles
    ''' clause. Assigning a different control to one of these fields moves those handlers to the new
    ''' instance and unhooks the old one. Friend access lets any code in the same assembly reach
    ''' them, not just this form.
    ''' </summary>
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabControlCou is one of four TabControl fields declared here, with TabControlExam,
    ''' TabControlScore and TabControlZy. A TabControl displays only the TabPage at its
    ''' SelectedIndex, and that index is -1 while it holds no pages, so code that reads the selected
    ''' page must allow for that case.
    ''' </summary>
    Friend WithEvents TabControlCou As System.Windows.Forms.TabControl
    ''' <summary>
    ''' ListViewCou is one of four ListView fields, with ListViewExam, ListViewScore and ListViewZy.
    ''' A ListView's SelectedItems collection can be empty even when Items is not, so reading
    ''' SelectedItems(0) without first checking Count throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ListViewCou As System.Windows.Forms.ListView
    ''' <summary>
    ''' Many fields here come in pairs that share a stem and a type and end in A and C, such as
    ''' CbXkA and CbXkC or TbJsA and TbJsC. A ComboBox reports SelectedIndex -1 when no entry is
    ''' chosen, and unless its DropDownStyle is DropDownList its Text can hold typed text that
    ''' matches no item.
    ''' </summary>
    Friend WithEvents CbXkA As System.Windows.Forms.ComboBox
    Friend WithEvents CbBxA As System.Windows.Forms.ComboBox
    Friend WithEvents CbZkA As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TextBox.Text is always a String, so reading a number from this or any other TextBox field
    ''' here needs a conversion that can fail when the text is not a number.
    ''' </summary>
    Friend WithEvents TbJsA As System.Windows.Forms.TextBox
    Friend WithEvents TbSmA As System.Windows.Forms.TextBox
    Friend WithEvents CbXkC As System.Windows.Forms.ComboBox
    Friend WithEvents CbBxC As System.Windows.Forms.ComboBox
    Friend WithEvents CbZkC As System.Windows.Forms.ComboBox
    Friend WithEvents TbJsC As System.Windows.Forms.TextBox
    Friend WithEvents TbSmC As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ButtonExam, like every Button field here, raises Click, which a Handles clause can bind to
    ''' because the field is WithEvents. Assigning Nothing to the field detaches each such handler
    ''' until a new instance is assigned.
    ''' </summary>
    Friend WithEvents ButtonExam As System.Windows.Forms.Button
    ''' <summary>
    ''' PanelCourse is the only Panel field declared here. Controls in a Panel's Controls collection
    ''' are hidden, disabled and moved together with it, so setting Visible or Enabled on it affects
    ''' all of its children at once.
    ''' </summary>
    Friend WithEvents PanelCourse As System.Windows.Forms.Panel
    Friend WithEvents ListViewExam As System.Windows.Forms.ListView
    ''' <summary>
    ''' GroupBoxExam is one of seven GroupBox fields here, with GroupBox1, GroupBox6, GroupBox7,
    ''' GroupBox8, GroupBoxScore and GroupBoxZy. Like a Panel, a GroupBox hides and disables its
    ''' child controls along with itself.
    ''' </summary>
    Friend WithEvents GroupBoxExam As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields with the Exam prefix form another family of A and C pairs, from ExamTbIdA and
    ''' ExamTbIdC through ExamTbJgA and ExamTbJgC, and each pair shares a TextBox or ComboBox type.
    ''' </summary>
    Friend WithEvents ExamTbIdA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ExamTbMcA As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbZfA As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ExamTbJpA As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ExamTbBpA As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ExamTbSpA As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ExamTbQpA As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ExamTbSmA As System.Windows.Forms.TextBox
    Friend WithEvents ExamCbNxA As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ExamBtnAdd As System.Windows.Forms.Button
    Friend WithEvents ExamCbNxC As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExamBtnDel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExamBtnChg As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ExamTbMcC As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' TbMcC is declared here while its counterpart TbMcA comes further down. Neither field has an
    ''' initializer, so the order of these declarations has no effect on behaviour.
    ''' </summary>
    Friend WithEvents TbMcC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbZfC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControlExam As System.Windows.Forms.TabControl
    ''' <summary>
    ''' TabPageChgExam is one of eleven TabPage fields declared here. A TabPage shows a tab only
    ''' while it sits in some TabControl's TabPages collection, and removing it from that collection
    ''' hides the tab without disposing the page, so it can be added back later.
    ''' </summary>
    Friend WithEvents TabPageChgExam As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAddExam As System.Windows.Forms.TabPage
    Friend WithEvents ExamTbIdC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbJpC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbBpC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbSpC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbQpC As System.Windows.Forms.TextBox
    Friend WithEvents ExamTbSmC As System.Windows.Forms.TextBox
    Friend WithEvents ButtonScore As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxScore As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonBackScore As System.Windows.Forms.Button
    Friend WithEvents ListViewScore As System.Windows.Forms.ListView
    Friend WithEvents TabPageScore As System.Windows.Forms.TabPage
    Friend WithEvents ScoreTbCj As System.Windows.Forms.TextBox
    Friend WithEvents ScoreBtnChg As System.Windows.Forms.Button
    Friend WithEvents TbMcA As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbBz As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbXm As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbXh As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbId As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Labelok As System.Windows.Forms.Label
    Friend WithEvents ScoreBtnDel As System.Windows.Forms.Button
    Friend WithEvents TabPageDelAll As System.Windows.Forms.TabPage
    Friend WithEvents ScoreBtnDelAll As System.Windows.Forms.Button
    Friend WithEvents ExamTbJgC As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ExamTbJgA As System.Windows.Forms.TextBox
    Friend WithEvents TabPageCopy As System.Windows.Forms.TabPage
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInput As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ButtonAddLot and ButtonAddLot2 are separate Button fields, so a Handles clause that names
    ''' one does not run for clicks on the other.
    ''' </summary>
    Friend WithEvents ButtonAddLot As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip derives from Component, not Control, so this field can never sit in a Controls
    ''' collection the way the other WithEvents fields here can.
    ''' </summary>
    Friend WithEvents ToolTipIn As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonAddLot2 As System.Windows.Forms.Button
    Friend WithEvents TabPageTj As System.Windows.Forms.TabPage
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' ScoreCbDj and ScoreCbDjfd are separate ComboBox fields despite the shared stem. Each keeps
    ''' its own Items list and its own selection.
    ''' </summary>
    Friend WithEvents ScoreCbDj As System.Windows.Forms.ComboBox
    Friend WithEvents TabPageZd As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TabControlScore As System.Windows.Forms.TabControl
    Friend WithEvents ScoreTbTnum As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbSnum As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbZhong As System.Windows.Forms.TextBox
    Friend WithEvents ScoreTbPing As System.Windows.Forms.TextBox
    Friend WithEvents ScoreBtnGrade As System.Windows.Forms.Button
    Friend WithEvents ButtonExer As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonPaper As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ZyCbPj As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TbJcA As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TbJcC As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ZyBtnDelAll As System.Windows.Forms.Button
    ''' <summary>
    ''' Among these declarations, CbXqC has no field with the same stem ending in A, unlike CbXkC,
    ''' CbBxC and CbZkC.
    ''' </summary>
    Friend WithEvents CbXqC As System.Windows.Forms.ComboBox
    Friend WithEvents ZyBtnDel As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ZyTbName As System.Windows.Forms.TextBox
    Friend WithEvents ZyBtnChg As System.Windows.Forms.Button
    Friend WithEvents ZyTbId As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ZyTbNum As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents LabelZy As System.Windows.Forms.Label
    Friend WithEvents ButtonChg As System.Windows.Forms.Button
    Friend WithEvents ListViewZy As System.Windows.Forms.ListView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonBackZy As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPageDelZy As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPageChgZy As System.Windows.Forms.TabPage
    Friend WithEvents TabControlZy As System.Windows.Forms.TabControl
    ''' <summary>
    ''' TbIdC and TbIdA, declared a few lines apart, form another A and C pair of TextBox fields.
    ''' </summary>
    Friend WithEvents TbIdC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxZy As System.Windows.Forms.GroupBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents ScoreBtnBzfClr As System.Windows.Forms.Button
    Friend WithEvents TbIdA As System.Windows.Forms.TextBox
    Friend WithEvents ScoreBtnBzf As System.Windows.Forms.Button
    Friend WithEvents TabPageChg As System.Windows.Forms.TabPage
    Friend WithEvents ScoreTbBzc As System.Windows.Forms.TextBox
    Friend WithEvents TabPageAdd As System.Windows.Forms.TabPage
    Friend WithEvents ScoreTbPjf As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBoxTerm does not follow the short prefix naming of the other ComboBox fields, but it is
    ''' declared the same way, as a Friend WithEvents field.
    ''' </summary>
    Friend WithEvents ComboBoxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents ScoreBtnGradeClr As System.Windows.Forms.Button
    Friend WithEvents ScoreCbDjfd As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPaste As System.Windows.Forms.Button
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    ''' <summary>
    ''' This container is typed only as IContainer and is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The fields from here on are Private and not WithEvents, so no Handles clause can attach to
    ''' them. Each object reference stays Nothing until assigned, so code that reads one before that
    ''' must allow for Nothing.
    ''' </summary>
    Private Thisclass As ClassClass
    ''' <summary>
    ''' SelCourse, SelExam, SelExamScores, SelStuExeres and SelExercise are instance fields of
    ''' distinct types, so each open FormCourse keeps its own set of references. They are Private,
    ''' unlike the Friend control fields, so only code inside FormCourse can reach them.
    ''' </summary>
    Private SelCourse As ClassCourse
    Private SelExam As ClassExam
    Private SelExamScores As ClassScoreCollection
    Private SelStuExeres As ClassStuExerciseCollection
    Private SelExercise As ClassExercise
    ''' <summary>
    ''' These Boolean fields start as False when the form instance is created. Nothing in their
    ''' declarations ties them to any control.
    ''' </summary>
    Private ChgChange As Boolean
    ''' <summary>
    ''' Each flag is independent, so setting ChgChangeExam leaves ChgChange and the others
    ''' untouched. Because they are instance fields, two FormCourse windows never share these
    ''' values.
    ''' </summary>
    Private ChgChangeExam As Boolean
    Private ChgChangeExercise As Boolean
    Private ChgChangeZy As Boolean
    Private ChgChangeScore As Boolean
    Private ChgChangePlan As Boolean
    ''' <summary>
    ''' This field has the same type as Thisclass but is a separate field, so assigning it leaves
    ''' Thisclass unchanged.
    ''' </summary>
    Private SelClaOth As ClassClass

#End Region

End Class

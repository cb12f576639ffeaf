' Declares a Windows Forms form's fields: tab pages, group boxes, text boxes, combo boxes, date
' pickers and labels. Every control is declared Friend WithEvents, so Handles clauses in this
' class can bind to its events, and other code in the same assembly can reach it. The
' constructor's only step is InitializeComponent. Dispose releases the components container before
' handing off to the base Form. The form also holds a ClassStudent reference and a Boolean flag
' that its methods can share.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Partial Public Class FormStuMsg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one. Replacing a
    ''' control at run time therefore keeps its event wiring, but events of the old control stop
    ''' reaching this form.
    ''' </summary>
    Friend WithEvents TbXgtz As System.Windows.Forms.TextBox
    Friend WithEvents TbAhtc As System.Windows.Forms.TextBox
    Friend WithEvents TabPageBy As System.Windows.Forms.TabPage
    Friend WithEvents TabPageRx As System.Windows.Forms.TabPage
    Friend WithEvents TabPageJk As System.Windows.Forms.TabPage
    Friend WithEvents TabPageJt As System.Windows.Forms.TabPage
    Friend WithEvents TabPageZx As System.Windows.Forms.TabPage
    Friend WithEvents TabPageJb As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TbKh As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TbJkzk As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TbGrbs As System.Windows.Forms.TextBox
    Friend WithEvents CbJs As System.Windows.Forms.ComboBox
    Friend WithEvents Cbsm As System.Windows.Forms.ComboBox
    Friend WithEvents CbXx As System.Windows.Forms.ComboBox
    Friend WithEvents TbSg As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TbTz As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TbDhZx As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TbGzzw As System.Windows.Forms.TextBox
    Friend WithEvents TbDhJt As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CbXbJt As System.Windows.Forms.ComboBox
    Friend WithEvents DtpCsrqJt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents CbWhcd As System.Windows.Forms.ComboBox
    Friend WithEvents CbMzJt As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CbZzmmJt As System.Windows.Forms.ComboBox
    Friend WithEvents TbXmJt As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents CbGx As System.Windows.Forms.ComboBox
    Friend WithEvents TbJgJt As System.Windows.Forms.TextBox
    Friend WithEvents TbGzdw As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents CbDszn As System.Windows.Forms.ComboBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents CbJytd As System.Windows.Forms.ComboBox
    Friend WithEvents TbJtdz As System.Windows.Forms.TextBox
    Friend WithEvents TbJtdh As System.Windows.Forms.TextBox
    Friend WithEvents TbJjzk As System.Windows.Forms.TextBox
    Friend WithEvents TbJthj As System.Windows.Forms.TextBox
    Friend WithEvents CbQzgx As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TbRxjd As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TbCscf As System.Windows.Forms.TextBox
    Friend WithEvents DtRx As System.Windows.Forms.DateTimePicker
    Friend WithEvents CbXl As System.Windows.Forms.ComboBox
    Friend WithEvents TbYxx As System.Windows.Forms.TextBox
    Friend WithEvents TbCj As System.Windows.Forms.TextBox
    Friend WithEvents TbCrZw As System.Windows.Forms.TextBox
    Friend WithEvents TbChjl As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TbByjd As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Has no initializer, so it is Nothing until code in the class assigns a ClassStudent. Any
    ''' member read through it before that assignment raises a NullReferenceException.
    ''' </summary>
    Private ThisStu As ClassStudent
    ''' <summary>
    ''' Boolean fields start as False, so the flag reads False on every new form until code in the
    ''' class sets it.
    ''' </summary>
    Private Chg As Boolean  '修改控制

    ''' <summary>
    ''' Calls only InitializeComponent, so setup that depends on the control fields has to run after
    ''' this call, such as in a Load handler or in extra statements added below it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when Dispose is called explicitly or the form is closed and disposed,
        ' and False when the finalizer runs. In the finalizer case, managed objects such as the
        ' components container must not be touched. The IsNot Nothing check covers a form whose
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, whether disposing is True or False, so the base Form always releases
        ' its window handle and its own resources after the container is handled.
        MyBase.Dispose(disposing)
    End Sub
End Class

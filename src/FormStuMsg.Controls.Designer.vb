Partial Class FormStuMsg
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "


    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TbBycj As System.Windows.Forms.TextBox
    Friend WithEvents CbLxfs As System.Windows.Forms.ComboBox
    Friend WithEvents CbQdxl As System.Windows.Forms.ComboBox
    Friend WithEvents DtBysj As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents CbBydj As System.Windows.Forms.ComboBox
    Friend WithEvents TbByqx As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
#End Region

End Class

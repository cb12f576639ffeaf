Partial Public Class FormStuMsg
    Inherits System.Windows.Forms.Form

End Class

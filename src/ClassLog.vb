''' <summary>
''' Holds one serializable log entry: a date stored exactly as given and a text capped at 500
''' characters.
''' </summary>
<Serializable()> _
Public Class ClassLog
    '日志日期
    Private _date As Date
    Public Property 日志日期() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
        End Set
    End Property
    '日志
    Private _log As String
    Public Property 日志() As String
        Get
            Return _log
        End Get
        Set(ByVal Value As String)
            ' Longer text warns once, then keeps only the first 500 characters.
            If Value.Length > 500 Then MessageBox.Show("字符串过长，过长部分将被忽略！") : Value = Value.Substring(0, 500)
            _log = Value
        End Set
    End Property
End Class

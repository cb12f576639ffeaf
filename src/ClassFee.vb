''' <summary>
''' Stores one serializable money entry: a Guid created per instance, a text summary, a Single
''' amount, a term id, a date and a Boolean flag. Only the 收支纪要 and 收支日期 setters check their input,
''' and they report problems through a MessageBox.
''' </summary>
<Serializable()> _
Public Class ClassFee
    '收支ID
    Private _id As Guid = Guid.NewGuid
    Public Property 收支ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    '收支纪要
    Private _content As String
    Public Property 收支纪要() As String
        Get
            Return _content
        End Get
        Set(ByVal Value As String)
            ' A value over 200 characters warns, then keeps only the first 200: a 250-character
            ' string stores characters 0 to 199.
            If Value.Length > 200 Then MessageBox.Show("字符串过长，过长部分将被忽略！") : Value = Value.Substring(0, 200)
            _content = Value
        End Set
    End Property
    '金额
    Private _money As Single
    Public Property 金额() As Single
        Get
            Return _money
        End Get
        Set(ByVal Value As Single)
            _money = Value
        End Set
    End Property
    Private _distinction As EnumDistinction
    'TermId 收支学期身份编号
    Private _termid As Int32
    Public Property 收支学期id() As Int32
        Get
            Return _termid
        End Get
        Set(ByVal Value As Int32)
            _termid = Value
        End Set
    End Property
    '收支日期
    Private _feedate As Date
    Public Property 收支日期() As Date
        Get
            Return _feedate
        End Get
        Set(ByVal Value As Date)
            ' A year outside 1900 to 2100 warns and returns early, so the previous date is kept.
            If Value.Year < 1900 Or Value.Year > 2100 Then MessageBox.Show("年份不合理!") : Return
            _feedate = Value
        End Set
    End Property
    '收支性质
    Private _feenot As Boolean
    Public Property 收或支() As Boolean
        Get
            Return _feenot
        End Get
        Set(ByVal Value As Boolean)
            _feenot = Value
        End Set
    End Property
End Class

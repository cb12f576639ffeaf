''' <summary>
''' Stores one serializable record: a Guid created per instance, a subject text capped at 100
''' characters, a content text capped at 500, an unchecked kind string, a term id and a date. The
''' two text setters truncate with a warning and the date setter rejects implausible years, so an
''' assignment can raise a MessageBox.
''' </summary>
<Serializable()> _
Public Class ClassRecord
    '记录ID
    Private _id As Guid = Guid.NewGuid
    Public Property 记录ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    '记录对象
    Private _who As String
    Public Property 记录对象() As String
        Get
            Return _who
        End Get
        Set(ByVal Value As String)
            ' A Nothing value throws here, because Length is read before any check. Over 100
            ' characters keeps only the first 100.
            If Value.Length > 100 Then MessageBox.Show("字符串过长，过长部分将被忽略！") : Value = Value.Substring(0, 100)
            _who = Value
        End Set
    End Property
    '记录内容
    Private _record As String
    Public Property 记录内容() As String
        Get
            Return _record
        End Get
        Set(ByVal Value As String)
            If Value.Length > 500 Then MessageBox.Show("字符串过长，过长部分将被忽略！") : Value = Value.Substring(0, 500)
            _record = Value
        End Set
    End Property
    '记录类别
    Private _recordkind As String
    Public Property 类型() As String
        Get
            Return _recordkind
        End Get
        Set(ByVal Value As String)
            _recordkind = Value
        End Set
    End Property
    'TermId 记录学期身份编号
    Private _termid As Int32
    Public Property 记录学期id() As Int32
        Get
            Return _termid
        End Get
        Set(ByVal Value As Int32)
            _termid = Value
        End Set
    End Property
    '记录日期
    Private _recorddate As Date
    Public Property 记录日期() As Date
        Get
            Return _recorddate
        End Get
        Set(ByVal Value As Date)
            ' A year such as 1899 warns and returns, so the old date stays; years 1900 through
            ' 2100 are stored.
            If Value.Year < 1900 Or Value.Year > 2100 Then MessageBox.Show("年份不合理!") : Return
            _recorddate = Value
        End Set
    End Property
End Class

' Holds one credit record: a course, a whole-number credit value, how it was obtained and a
' remark, with a fresh Guid as each record's identity. The string setters cut over-long input to a
' fixed maximum and tell the user with a message box, and the collection class gives a typed list
' of these records on top of CollectionBase.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections

<Serializable()> _
Public Class ClassCredit
    ''' <summary>
    ''' Each instance gets its own new Guid when it is created; the 学分ID setter can overwrite it,
    ''' for example with a stored value.
    ''' </summary>
    Private _id As Guid = Guid.NewGuid()
    Private _course As String = ""
    Private _credit As Integer
    Private _kind As String = ""
    Private _remark As String = ""


    ''' <summary>学分Id</summary><remarks></remarks>
    Public Property 学分ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property

    ''' <summary>课程</summary><remarks>最长为200个字符</remarks>
    Public Property 课程() As String
        Get
            Return _course
        End Get
        Set(ByVal Value As String)
            ' A Nothing value throws at Value.Length before anything is stored; a 250-character
            ' value shows the message and keeps its first 200 characters.
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _course = Value
        End Set
    End Property

    ''' <summary>学分</summary><remarks>重要信息,最基本</remarks>
    Public Property 学分() As Integer
        Get
            Return _credit
        End Get
        Set(ByVal Value As Integer)
            _credit = Value
        End Set
    End Property

    ''' <summary>取得方式</summary><remarks>最长为200个字符</remarks>
    Public Property 取得方式() As String
        Get
            Return _kind
        End Get
        Set(ByVal Value As String)
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _kind = Value
        End Set
    End Property

    ''' <summary>说明</summary><remarks>最长为400字符</remarks>
    Public Property 说明() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            If Value.Length > 400 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 400)
            End If
            _remark = Value
        End Set
    End Property

End Class

<Serializable()> _
Public Class ClassCreditCollection
    Inherits CollectionBase

    ''' <summary>
    ''' The untyped List entry is converted to ClassCredit on return; CollectionBase rejects Nothing
    ''' in Add, Insert and this setter with an ArgumentNullException.
    ''' </summary>
    Default Public Property Item(ByVal index As Integer) As ClassCredit
        Get
            Return List(index)
        End Get
        Set(ByVal Value As ClassCredit)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal value As ClassCredit) As Integer
        Return List.Add(Value)
    End Function

    ''' <summary>
    ''' CollectionBase raises an ArgumentException when the record is not in the list.
    ''' </summary>
    Public Sub Remove(ByVal Value As ClassCredit)
        List.Remove(Value)
    End Sub

    Public Function IndexOf(ByVal value As ClassCredit) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal Value As ClassCredit)
        List.Insert(index, Value)
    End Sub

    ''' <summary>
    ''' ClassCredit does not override Equals, so this and IndexOf match by reference: a separate
    ''' record with the same field values is not found.
    ''' </summary>
    Public Function Contains(ByVal value As ClassCredit) As Boolean
        Return List.Contains(value)
    End Function

End Class

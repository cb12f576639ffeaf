' Holds one rich-text document of a class, with a name, a type, a term number, the RTF text, a
' date and a remark, and a fresh Guid as its identity. It finds the class it belongs to by
' searching all classes, and a typed CollectionBase list stores these documents.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections

<Serializable()> _
Public Class ClassRtext

    Private _id As Guid = Guid.NewGuid()
    Private _name As String = ""
    Private _kind As String = ""
    ''' <summary>
    ''' Starts at 0 until the 学期id setter is used.
    ''' </summary>
    Private _termid As Integer
    ''' <summary>
    ''' Stores the RTF markup as a plain string with no length limit, unlike the name, type and
    ''' remark.
    ''' </summary>
    Private _rtext As String = ""
    ''' <summary>
    ''' Set to the creation day at midnight, since .Date drops the time.
    ''' </summary>
    Private _date As Date = Now.Date
    Private _remark As String = ""

    ''' <summary>班文本ID</summary><remarks></remarks>
    Public Property 班文本ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property

    ''' <summary>班文本名</summary><remarks>最长为200个字符</remarks>
    Public Property 班文本名() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _name = Value
        End Set
    End Property

    ''' <summary>文本类型，如：班级历史</summary><remarks></remarks>
    Public Property 文本类型() As String
        Get
            Return _kind
        End Get
        Set(ByVal Value As String)
            ' The type is limited to 100 characters; a 120-character value keeps its first 100 and
            ' shows the message.
            If Value.Length > 100 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 100)
            End If
            _kind = Value
        End Set
    End Property

    ''' <summary>使用的学期id!</summary><remarks></remarks>
    Public Property 学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property

    ''' <summary>Rtf文本</summary><remarks></remarks>
    Public Property Rtf文本() As String
        Get
            Return _rtext
        End Get
        Set(ByVal Value As String)
            _rtext = Value
        End Set
    End Property

    ''' <summary>日期</summary><remarks></remarks>
    Public Property 日期() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
        End Set
    End Property

    ''' <summary>备注</summary><remarks>最长为200字符</remarks>
    Public Property 备注() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _remark = Value
        End Set
    End Property

    ''' <summary>所属班级</summary><remarks></remarks>
    Public ReadOnly Property 所属班() As ClassClass
        Get
            ' Same lookup as in DataTablecla but through each class's 本班文本资料 list: the first class
            ' that contains this document is returned, and Nothing when no class does.
            Dim acls As ClassClass
            For Each Cls As ClassClass In Classes
                If Cls.本班文本资料.Contains(Me) Then
                    acls = Cls
                    Exit For
                End If
            Next
            Return acls
        End Get
    End Property

End Class

<Serializable()> _
Public Class ClassRtextCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ClassRtext
        Get
            Return List(index)
        End Get
        Set(ByVal Value As ClassRtext)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the index of the added document; CollectionBase refuses Nothing with an
    ''' ArgumentNullException.
    ''' </summary>
    Public Function Add(ByVal value As ClassRtext) As Integer
        Return List.Add(Value)
    End Function
    Public Sub Remove(ByVal Value As ClassRtext)
        List.Remove(Value)
    End Sub

    Public Function IndexOf(ByVal value As ClassRtext) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal Value As ClassRtext)
        List.Insert(index, Value)
    End Sub

    ''' <summary>
    ''' ClassRtext does not override Equals, so Contains, IndexOf and Remove match only the same
    ''' object, not a copy with equal fields.
    ''' </summary>
    Public Function Contains(ByVal value As ClassRtext) As Boolean
        Return List.Contains(value)
    End Function

End Class

' Holds one homework assignment, namely its title, type, the Guid of its course, its content and
' its requirements, with a fresh Guid as its own identity, plus a typed CollectionBase list of
' assignments. Setters with a length limit cut longer text and show a message box; ToString
' returns the title.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections

<Serializable()> _
Public Class ClassExercise
    Private _id As Guid = Guid.NewGuid()
    Private _title As String = ""
    Private _kind As String = ""
    ''' <summary>
    ''' Stays Guid.Empty until the 作业课程id setter links the assignment to a course.
    ''' </summary>
    Private _courseid As Guid
    ''' <summary>
    ''' Has no initial value, so 作业内容 returns Nothing until set, and its setter accepts text of any
    ''' length.
    ''' </summary>
    Private _exercise As String
    Private _remark As String = ""


    ''' <summary>作业ID</summary><remarks></remarks>
    Public Property 作业ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property

    ''' <summary>作业名称</summary><remarks>最长为200个字符</remarks>
    Public Property 作业名称() As String
        Get
            ' VB names are not case-sensitive, so _Title here is the same field as _title.
            Return _Title
        End Get
        Set(ByVal Value As String)
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _Title = Value
        End Set
    End Property

    ''' <summary>作业课程id</summary><remarks></remarks>
    Public Property 作业课程id() As Guid
        Get
            Return _courseid
        End Get
        Set(ByVal Value As Guid)
            _courseid = Value
        End Set
    End Property

    ''' <summary>作业类型</summary><remarks>最长为50个字符</remarks>
    Public Property 作业类型() As String
        Get
            Return _kind
        End Get
        Set(ByVal Value As String)
            ' The type allows at most 50 characters, a tighter limit than the title's 200; a
            ' 60-character value keeps its first 50.
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _kind = Value
        End Set
    End Property

    ''' <summary>作业内容</summary><remarks></remarks>
    Public Property 作业内容() As String
        Get
            Return _exercise
        End Get
        Set(ByVal Value As String)
            _exercise = Value
        End Set
    End Property

    ''' <summary>作业要求</summary><remarks>最长为400字符</remarks>
    Public Property 作业要求() As String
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

    ''' <summary>
    ''' Gives the title wherever the object is turned into text, such as when it is shown as a
    ''' ListBox item.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _title
    End Function

End Class

<Serializable()> _
Public Class ClassExerciseCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ClassExercise
        Get
            Return List(index)
        End Get
        Set(ByVal Value As ClassExercise)
            List(index) = Value

        End Set
    End Property

    ''' <summary>
    ''' Returns the new item's index; CollectionBase throws ArgumentNullException for Nothing.
    ''' Contains and IndexOf compare by reference, since ClassExercise does not override Equals.
    ''' </summary>
    Public Function Add(ByVal value As ClassExercise) As Integer
        Return List.Add(Value)
    End Function
    Public Sub Remove(ByVal Value As ClassExercise)
        List.Remove(Value)
    End Sub

    Public Function IndexOf(ByVal value As ClassExercise) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal Value As ClassExercise)
        List.Insert(index, Value)
    End Sub

    Public Function Contains(ByVal value As ClassExercise) As Boolean
        Return List.Contains(value)
    End Function


End Class

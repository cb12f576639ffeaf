' Records one student's evaluation of one homework assignment, linking the two by Guid and holding
' the evaluation text, and provides a typed CollectionBase list of such records.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections

<Serializable()> _
Public Class ClassStuExercise
    Private _id As Guid = Guid.NewGuid()
    ''' <summary>
    ''' Both link fields start as Guid.Empty until set; 作业id stores the assignment's Guid in
    ''' _examid.
    ''' </summary>
    Private _studentid As Guid
    Private _examid As Guid
    ''' <summary>
    ''' Has no initial value, so 作业评价 returns Nothing until set; the setter cuts text longer than
    ''' 100 characters to 100 and shows a message.
    ''' </summary>
    Private _score As String

    ''' <summary>作业评价ID</summary><remarks></remarks>
    Public Property 作业评价ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property

    ''' <summary>学生ID</summary><remarks></remarks>
    Public Property 学生id() As Guid
        Get
            Return _studentid
        End Get
        Set(ByVal Value As Guid)
            _studentid = Value
        End Set
    End Property

    ''' <summary>作业ID</summary><remarks></remarks>
    Public Property 作业id() As Guid
        Get
            Return _examid
        End Get
        Set(ByVal Value As Guid)
            _examid = Value
        End Set
    End Property

    ''' <summary>作业评价</summary><remarks></remarks>
    Public Property 作业评价() As String
        Get
            Return _score
        End Get
        Set(ByVal Value As String)
            If Value.Length > 100 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 100)
            End If
            _score = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' VB string + treats a Nothing _score as empty, so an unset evaluation gives just the
        ' prefix.
        Return "作业评价是：" + _score
    End Function

End Class

<Serializable()> _
Public Class ClassStuExerciseCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ClassStuExercise
        Get
            Return List(index)
        End Get
        Set(ByVal Value As ClassStuExercise)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' CollectionBase throws ArgumentNullException when Nothing is added.
    ''' </summary>
    Public Function Add(ByVal value As ClassStuExercise) As Integer
        Return List.Add(Value)
    End Function

    Public Sub Remove(ByVal Value As ClassStuExercise)
        List.Remove(Value)
    End Sub

    Public Function IndexOf(ByVal value As ClassStuExercise) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal Value As ClassStuExercise)
        List.Insert(index, Value)
    End Sub

    ''' <summary>
    ''' Matches by reference, since ClassStuExercise does not override Equals.
    ''' </summary>
    Public Function Contains(ByVal value As ClassStuExercise) As Boolean
        Return List.Contains(value)
    End Function


End Class

' Wraps a user-editable DataTable with a title, term number, date and remark, and can find the
' class whose table list contains it. The constructor gives every new instance a ready table with
' one text column and one blank row; the collection class is a typed CollectionBase list of these
' wrappers.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections
Imports System.Data

<Serializable()> _
Public Class DataTablecla
    Private _title As String
    Private _termid As Integer
    Private _date As Date
    Private _remark As String
    Private _table As New DataTable

    Public Sub New(ByVal Termid As Integer)
        ' A new Guid string gives each table its own name.
        _table.TableName = Guid.NewGuid.ToString
        Dim m_column As New DataColumn
        m_column.ColumnName = "第一列"
        m_column.DataType = System.Type.GetType("System.String")
        ' TableToExcel writes ColumnName, not Caption, as the header.
        m_column.Caption = "80"
        _table.Columns.Add(m_column)
        ' AcceptChanges runs before the blank row is added, so that row stays in the Added state
        ' until changes are accepted again.
        _table.AcceptChanges()

        Dim m_row As DataRow
        m_row = _table.NewRow()
        m_row(0) = ""
        _table.Rows.Add(m_row)

        _title = ""
        ' The term number comes from the caller, and the date is today with no time part.
        _termid = Termid
        _date = Now.Date
        _remark = ""
    End Sub


    ''' <summary>表格主题(标题)</summary><remarks></remarks>
    Public Property 主题() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _title = Value
        End Set
    End Property

    ''' <summary>使用的学期ID</summary><remarks></remarks>
    Public Property 学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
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

    ''' <summary>DataTable表格</summary>
    Public Property 表格() As DataTable
        Get
            Return _table
        End Get
        Set(ByVal Value As DataTable)
            ' Replacing the table skips the constructor's setup, so the new table may have any
            ' columns and rows, and its name is not changed here.
            _table = Value
        End Set
    End Property

    ''' <summary>所属班级</summary><remarks></remarks>
    Public ReadOnly Property 所属班() As ClassClass
        Get
            ' Searches the global Classes collection in order and returns the first class whose
            ' 本班表格资料 contains this object; if none does, acls is still Nothing and Nothing is
            ' returned. The search runs again on every read.
            Dim acls As ClassClass
            For Each Cls As ClassClass In Classes
                If Cls.本班表格资料.Contains(Me) Then
                    acls = Cls
                    Exit For
                End If
            Next
            Return acls
        End Get
    End Property


End Class

<Serializable()> _
Public Class DataTableclaCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As DataTablecla
        Get
            Return List(index)
        End Get
        Set(ByVal Value As DataTablecla)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal value As DataTablecla) As Integer
        Return List.Add(Value)
    End Function
    Public Sub Remove(ByVal Value As DataTablecla)
        List.Remove(Value)
    End Sub

    Public Function IndexOf(ByVal value As DataTablecla) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal Value As DataTablecla)
        List.Insert(index, Value)
    End Sub

    Public Function Contains(ByVal value As DataTablecla) As Boolean
        Return List.Contains(value)
    End Function

End Class

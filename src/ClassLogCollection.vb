''' <summary>
''' A serializable list of ClassLog entries on CollectionBase. Each member forwards to the protected
''' List and adds only the ClassLog type.
''' </summary>
<Serializable()> _
Public Class ClassLogCollection
    Inherits CollectionBase ' .NET预定义的基类

#Region "集合的Add，Remove，IndexOf，Insert，Contains"

    ' 默认属性：索引器
    Default Public Property Item(ByVal index As Integer) As ClassLog
        Get
            Return CType(List(index), ClassLog)
        End Get
        Set(ByVal Value As ClassLog)
            List(index) = Value
        End Set
    End Property

    '增加
    Public Function Add(ByVal value As ClassLog) As Integer
        Return (List.Add(value))
    End Function

    ' 删除
    Public Sub Remove(ByVal value As ClassLog)
        ' Matching uses Equals, which ClassLog leaves as reference identity, so only that same
        ' object is removed; an absent one makes CollectionBase throw.
        List.Remove(value)
    End Sub

    ' IndexOf
    Public Function IndexOf(ByVal value As ClassLog) As Integer
        Return (List.IndexOf(value))
    End Function

    ' 插入
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassLog)
        List.Insert(index, value)
    End Sub

    ' 是否包含
    Public Function Contains(ByVal value As ClassLog) As Boolean
        Return (List.Contains(value))
    End Function
#End Region
End Class

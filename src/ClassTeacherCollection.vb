' Wraps CollectionBase's inner list so that callers add, insert, find and read ClassTeacher items
' without casting.
Option Strict On
Option Explicit On 
Imports System

<Serializable()> Public Class ClassTeacherCollection
	Inherits System.Collections.CollectionBase

#Region " Implementation "

	Default Public Property Item(ByVal index As Integer) As ClassTeacher
		Get

			' Casts the stored object back to ClassTeacher. An index outside 0 to Count-1 throws
			' ArgumentOutOfRangeException.
			Return CType(List(index), ClassTeacher)
		End Get
		Set(ByVal Value As ClassTeacher)

			List(index) = Value
		End Set
	End Property

	Public Function Add(ByVal value As ClassTeacher) As Integer

		' Returns the position the item was added at, which is the old Count.
		Return List.Add(value)
	End Function

	Public Sub Remove(ByVal value As ClassTeacher)

		List.Remove(value)
	End Sub


	Public Function IndexOf(ByVal value As ClassTeacher) As Integer

		Return (List.IndexOf(value))
	End Function


	Public Sub Insert(ByVal index As Integer, ByVal value As ClassTeacher)

		List.Insert(index, value)
	End Sub


	Public Function Contains(ByVal value As ClassTeacher) As Boolean

		Return List.Contains(value)
	End Function

#End Region

End Class

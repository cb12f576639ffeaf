' Stand-in for Excel, a host program that can't be had here. It holds only the members that the
' program calls. It shows no window: setting Visible to True writes each sheet of each workbook as
' tab-separated text to a file in the temp folder named after the sheet, and prints that file's
' path on standard output.
Namespace Excel

    Public Class _Application
        Private ReadOnly _workbooks As New Workbooks()
        Private _visible As Boolean

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public Property Visible() As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal Value As Boolean)
                _visible = Value
                If Not Value Then Exit Property
                For Each book As Workbook In _workbooks.Items
                    For Each sheet As Worksheet In book.Worksheets.Items
                        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), sheet.Name & ".txt")
                        IO.File.WriteAllText(path, sheet.ToText(), Text.Encoding.UTF8)
                        Console.WriteLine(path)
                    Next
                Next
            End Set
        End Property

        ''' <summary>Closes every workbook without writing it.</summary>
        Public Sub Quit()
            _workbooks.Items.Clear()
        End Sub
    End Class

    Public Class Application : Inherits _Application
    End Class

    Public Class ApplicationClass : Inherits Application
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim book As New Workbook()
            Items.Add(book)
            Return book
        End Function
    End Class

    Public Class _Workbook
        Private ReadOnly _sheets As New Sheets()

        Public ReadOnly Property Worksheets() As Sheets
            Get
                Return _sheets
            End Get
        End Property
    End Class

    Public Class Workbook : Inherits _Workbook
    End Class

    ''' <summary>A new workbook's sheets, numbered from 1: one sheet, Sheet1.</summary>
    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet) From {New Worksheet With {.Name = "Sheet1"}}

        Default Public ReadOnly Property Item(ByVal index As Object) As Object
            Get
                Return Items(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class _Worksheet
        Private ReadOnly _cells As New Dictionary(Of Point, Object)
        Public Property Name As String

        ''' <summary>The value of a cell; rows and columns are numbered from 1.</summary>
        Public Property Cells(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Dim value As Object = Nothing
                _cells.TryGetValue(New Point(row, col), value)
                Return value
            End Get
            Set(ByVal Value As Object)
                _cells(New Point(row, col)) = Value
            End Set
        End Property

        ''' <summary>Rows 1 to the last used one, tab-separated, each line ending with a newline.</summary>
        Friend Function ToText() As String
            Dim rows, cols As Integer
            For Each key As Point In _cells.Keys
                rows = Math.Max(rows, key.Row)
                cols = Math.Max(cols, key.Col)
            Next
            Dim sb As New Text.StringBuilder()
            For r As Integer = 1 To rows
                Dim line(cols - 1) As String
                For c As Integer = 1 To cols
                    line(c - 1) = Convert.ToString(Cells(r, c))
                Next
                sb.Append(String.Join(vbTab, line)).Append(vbLf)
            Next
            Return sb.ToString()
        End Function

        Private Structure Point
            Public Row, Col As Integer
            Public Sub New(ByVal r As Integer, ByVal c As Integer)
                Row = r
                Col = c
            End Sub
        End Structure
    End Class

    Public Class Worksheet : Inherits _Worksheet
    End Class

End Namespace

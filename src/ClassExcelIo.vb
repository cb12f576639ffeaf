' Moves table data in and out: one method writes a DataTable into a new Excel workbook through COM
' interop, and two methods paste clipboard CSV into a DataTable or into the DataTable behind a
' DataGrid. Both paste methods run the same byte scanner, ending a field at an unquoted comma and
' a row at CR LF and handing every other run of bytes to ReadText, which updates the quoting state
' they pass by reference. Pasting starts at a given cell, drops fields past the right edge and
' stops after the table's last row.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Data

Public Class ClassExcelIO

    Public Sub New()

    End Sub
    '导datatable到execl
    Public Sub TableToExcel(ByVal FromTable As DataTable, ByVal SheetName As String)
        ' Starts a new Excel instance; on success it stays visible and open for the user, and only
        ' the Catch path calls Quit.
        Dim xlapp As Excel.Application = New Excel.ApplicationClass
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet

        Try
            xlBook = xlapp.Workbooks.Add()
            xlSheet = CType(xlBook.Worksheets(1), Excel.Worksheet)
            xlSheet.Name = SheetName
            Dim intRows, intColumns As Integer
            Dim i, j As Integer

            ' Rows deleted but not yet accepted are left out.
            Dim rows As DataRow() = FromTable.Select()
            intRows = rows.Length
            intColumns = FromTable.Columns.Count

            ' Excel cells are 1-based while DataTable columns and the rows array are 0-based,
            ' hence the -1 offsets; row 1 holds the column names, so data row i goes to sheet row
            ' i + 1. A 2-column table with 3 rows fills A1:B4.
            For i = 1 To intColumns
                xlSheet.Cells(1, i) = FromTable.Columns(i - 1).ColumnName
            Next
            For i = 1 To intRows
                For j = 1 To intColumns
                    xlSheet.Cells(i + 1, j) = rows(i - 1).Item(j - 1).ToString
                Next
            Next
            xlapp.Visible = True
        Catch ex As Exception
            xlapp.Quit()
            MessageBox.Show(ex.Message)
        End Try
        xlapp = Nothing
        xlBook = Nothing
        xlSheet = Nothing
    End Sub

    ''' <summary>
    ''' Pastes clipboard CSV into ToTable from column colB and row rowB, both 0-based, without
    ''' adding rows or columns. False also covers no CSV on the clipboard, a start outside the table
    ''' and any exception; cells already written keep their new values.
    ''' </summary>
    Public Function PasteTable(ByVal ToTable As DataTable, ByVal colB As Integer, ByVal rowB As Integer) As Boolean
        Dim col, row, n, m As Integer
        Dim inQuote As Boolean
        Dim str As Integer
        Dim strTemp As String
        Dim i As Integer

        col = ToTable.Columns.Count
        row = ToTable.Rows.Count

        '检查粘贴起始位置
        If colB < col And rowB < row Then
            Dim iData As IDataObject = Clipboard.GetDataObject
            If iData.GetDataPresent(DataFormats.CommaSeparatedValue) Then
                Try
                    Dim ms As System.IO.MemoryStream = iData.GetData(DataFormats.CommaSeparatedValue)
                    Dim bytes() As Byte = ms.ToArray()
                    ' A comma (44) outside quotes ends a field, and CR (13) followed by LF (10)
                    ' ends a row. ReadText takes everything else.
                    str = bytes.Length
                    ' n is the target column and m the target row; n goes back to colB after each
                    ' row end, so every pasted row starts in the same column.
                    n = colB
                    m = rowB
                    Do
                        ' The field just ended is written, then the column moves right. Example: a
                        ' 3-column table pasted at colB = 1 from the row a,b,c puts a in column 1
                        ' and b in column 2; the second comma makes n = 3 = col, so c is skipped
                        ' up to the CR LF.
                        If bytes(i) = 44 And Not inQuote Then
                            ToTable.Rows(m)(n) = strTemp
                            strTemp = ""
                            n += 1
                            i += 1
                            If n = col Then
                                Do
                                    If bytes(i) = 13 And bytes(i + 1) = 10 Then
                                        m += 1
                                        ' Once the last table row is filled, the result is
                                        ' False only if data is left over.
                                        If m = row Then Return i + 2 > str - 2
                                        n = colB
                                        i += 2
                                        Exit Do
                                    End If
                                    i += 1
                                Loop
                            End If
                        ElseIf bytes(i) = 13 And bytes(i + 1) = 10 Then
                            ToTable.Rows(m)(n) = strTemp
                            strTemp = ""
                            m = m + 1
                            ' i + 2 is where the next row would start, so the value is True
                            ' exactly when the Loop While condition would have stopped the scan
                            ' there anyway.
                            If m = row Then Return i + 2 > str - 2
                            n = colB
                            i += 2
                        Else
                            strTemp = strTemp + ReadText(bytes, i, inQuote)
                        End If
                    Loop While i <= str - 2
                    Return True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return False
                End Try
            Else
                MessageBox.Show("粘贴内容(剪贴板上数据)不是表格类型！无法粘贴。请重新复制需要粘贴的表格！")
                Return False
            End If

        Else
            MessageBox.Show("粘贴起始位置们于表格中之外，无法进行粘贴！")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Does the same paste as PasteTable into the DataTable bound to grid, starting at the grid's
    ''' current cell and writing through grid.Item. DataSource must be a DataTable; the cast runs
    ''' outside the Try, so any other source throws to the caller.
    ''' </summary>
    Public Function PasteGrid(ByVal grid As DataGrid) As Boolean
        Dim col, row, n, m, n0, m0 As Integer
        Dim inQuote As Boolean
        Dim str As Integer
        Dim strTemp As String
        Dim i As Integer

        'DataGrid中数据源为DataTable,
        'grid.CurrentCell.ColumnNumber为grid当前被选中单元格的列序号
        'grid.CurrentCell.RowNumber为grid当前被选中单元格的行序号
        '首先查看被选中单元格的列序号和行序号
        m = grid.CurrentCell.ColumnNumber
        n = grid.CurrentCell.RowNumber
        '查出grid中使用的DataTable
        Dim DT As DataTable = grid.DataSource
        '查出grid的行数和列数
        col = DT.Columns.Count
        row = DT.Rows.Count
        If m < col And n < row Then
            Dim iData As IDataObject = Clipboard.GetDataObject
            If iData.GetDataPresent(DataFormats.CommaSeparatedValue) Then
                Try
                    Dim ms As System.IO.MemoryStream = iData.GetData(DataFormats.CommaSeparatedValue)
                    Dim bytes() As Byte = ms.ToArray()
                    str = bytes.Length
                    '记录开始操作的列序号及行序号
                    n0 = m
                    m0 = n
                    grid.SuspendLayout() 'grid停止重绘
                    Do
                        '逐Byte读取出来，把值复制到grid中的单元格
                        If bytes(i) = 44 And Not inQuote Then
                            ' Errors from a single cell are swallowed, so a cell that rejects the
                            ' text keeps its old value and the paste goes on with the next field.
                            Try
                                grid.Item(m0, n0) = strTemp
                            Catch ex As Exception
                            End Try
                            strTemp = ""
                            n0 += 1
                            i += 1

                            '第一步赋值完毕后的走寻...是要分行的，所以行加1
                            If n0 = col Then
                                Do
                                    If bytes(i) = 13 And bytes(i + 1) = 10 Then
                                        m0 += 1
                                        '分行后，如果到grid最后一行则退出函数
                                        If m0 = row Then
                                            grid.ResumeLayout()
                                            Return i + 2 > str - 2
                                        End If
                                        n0 = m
                                        i += 2
                                        Exit Do
                                    End If
                                    i += 1
                                Loop
                            End If
                        ElseIf bytes(i) = 13 And bytes(i + 1) = 10 Then
                            Try
                                grid.Item(m0, n0) = strTemp
                            Catch ex As Exception
                            End Try
                            strTemp = ""
                            m0 = m0 + 1
                            If m0 = row Then
                                grid.ResumeLayout()
                                Return i + 2 > str - 2
                            End If
                            n0 = m
                            i += 2
                        Else
                            strTemp = strTemp + ReadText(bytes, i, inQuote)
                        End If
                    Loop While i <= str - 2
                    grid.ResumeLayout()

                    Return True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return False
                End Try
            Else
                MessageBox.Show("粘贴内容不是表格类型！无法粘贴。")
                Return False
            End If

        Else
            MessageBox.Show("粘贴起始位置们于表格中之外，无法进行粘贴！")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the text at bytes(i) for PasteTable and PasteGrid and moves i past it. A quote (34)
    ''' turns quoting on or off, and a doubled quote inside quotes stands for one. Other bytes are
    ''' decoded in runs up to the next quote, row end or unquoted comma, so characters of more
    ''' than one byte stay whole.
    ''' </summary>
    Private Shared Function ReadText(ByVal bytes() As Byte, ByRef i As Integer, ByRef inQuote As Boolean) As String
        If bytes(i) = 34 Then
            ' Example with inQuote False and the bytes "a""b": the first quote turns quoting on
            ' and returns an empty string, the run a is read, the doubled quote returns one quote,
            ' the run b is read and the last quote turns quoting off, giving a"b.
            If inQuote AndAlso bytes(i + 1) = 34 Then
                i += 2
                Return Chr(34)
            End If
            inQuote = Not inQuote
            i += 1
            Return ""
        End If
        Dim k As Integer = i
        ' The run stops before a quote, a CR LF (inside quotes too) or an unquoted comma. Callers
        ' call here only when bytes(i) is none of these, so i always moves at least one byte; k <=
        ' Length - 2 keeps bytes(k + 1) in range.
        Do While k <= bytes.Length - 2 AndAlso bytes(k) <> 34 AndAlso Not (bytes(k) = 13 AndAlso bytes(k + 1) = 10) AndAlso (inQuote OrElse bytes(k) <> 44)
            k += 1
        Loop
        ReadText = System.Text.Encoding.Default.GetString(bytes, i, k - i)
        i = k
    End Function

End Class

' Holds the serializable record types for a class-management program: comments, discipline
' records, attendance, awards, scores, courses and exams, each paired with a typed list built on
' CollectionBase, plus three ListViewItem comparers and a settings object. The record classes keep
' their values in private fields, and most string and date setters enforce limits by showing a
' message box and then truncating the value or ignoring it. ClassSetting builds a 100-entry table
' of term start dates in its constructor and picks the current term from the clock. It saves and
' restores itself as a binary file beside the executable, and it turns a date into a week label
' relative to a term's start.
Option Explicit On 

''' <summary>
''' A term comment record. The identifier is a fresh Guid per instance unless it is overwritten, and
''' the term is kept only as an integer id.
''' </summary>
<Serializable()> Public Class ClassCommment
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _commment As String = ""
    Private _termid As Integer
#End Region
#Region "属性"
    Public Property 评语ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 评语学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property
    Public Property 评语() As String
        Get
            Return _commment
        End Get
        Set(ByVal Value As String)
            ' Passing Nothing throws NullReferenceException here, because Length is read before
            ' any check. A 4500-character value shows the warning and stores only its first 4000
            ' characters, so the stored text never exceeds 4000.
            If Value.Length > 4000 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 4000)
            End If
            _commment = Value
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Typed wrapper over CollectionBase's inner list. The same pattern is repeated for every record
''' type in this file: the indexer casts back to the record type, and the other members forward to
''' List.
''' </summary>
<Serializable()> Public Class ClassCommmentCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassCommment
        Get
            Return CType(List.Item(index), ClassCommment)
        End Get
        Set(ByVal Value As ClassCommment)
            List.Item(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the zero-based index of the new entry. CollectionBase validation rejects Nothing
    ''' with ArgumentNullException, and the same record may be added more than once.
    ''' </summary>
    Public Function Add(ByVal value As ClassCommment) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassCommment)
        ' CollectionBase throws ArgumentException when the value is not in the list, so callers
        ' must remove only entries they know are present.
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassCommment) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassCommment)
        List.Insert(index, value)
    End Sub
    ''' <summary>
    ''' None of the record classes overrides Equals, so Contains and IndexOf match by reference, not
    ''' by field values.
    ''' </summary>
    Public Function Contains(ByVal value As ClassCommment) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' A discipline record: item, point deduction, term id, date, period and remark. 扣分 accepts any
''' integer, including negatives.
''' </summary>
<Serializable()> Public Class ClassOutofline
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _outofline As String = ""
    Private _outsco As Integer
    Private _termid As Integer
    Private _ooldate As Date
    Private _oolperiod As String = ""
    Private _remark As String = ""
#End Region
#Region "属性"
    Public Property 违纪ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 违纪项目() As String
        Get
            Return _outofline
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _outofline = Value
        End Set
    End Property
    Public Property 扣分() As Integer
        Get
            Return _outsco
        End Get
        Set(ByVal Value As Integer)
            _outsco = Value
        End Set
    End Property
    Public Property 违纪学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property
    Public Property 违纪日期() As Date
        Get
            Return _ooldate
        End Get
        Set(ByVal Value As Date)
            ' Years outside 1900 to 2100 are refused and the previous value is kept. Until a valid
            ' date is set, the field holds Date's default value of year 1.
            If Value.Year < 1900 Or Value.Year > 2100 Then
                MessageBox.Show("年份不合理!")
                Exit Property
            End If
            _ooldate = Value
        End Set
    End Property
    Public Property 违纪时段() As String
        Get
            Return _oolperiod
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _oolperiod = Value
        End Set
    End Property
    Public Property 违纪说明() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            If Value.Length > 100 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 100)
            End If
            _remark = Value
        End Set
    End Property
#End Region
#Region "overrides"
    ''' <summary>
    ''' Builds a comma-joined line: item, date without time in the current culture's format, period,
    ''' remark. Commas inside the fields are not escaped.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim result As String = 违纪项目
        result = result & "," & CStr(Me.违纪日期.Date)
        result = result & "," & 违纪时段
        result = result & "," & 违纪说明
        Return result
    End Function
#End Region
End Class
''' <summary>
''' Same typed-list pattern as ClassCommmentCollection, holding discipline records.
''' </summary>
<Serializable()> Public Class ClassOutoflineCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassOutofline
        Get
            Return CType(List.Item(index), ClassOutofline)
        End Get
        Set(ByVal Value As ClassOutofline)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassOutofline) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassOutofline)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassOutofline) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassOutofline)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassOutofline) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' An attendance record whose kind is an EnumAttendance value. Its date, period and remark follow
''' the same limits as the discipline record, except that the remark is capped at 50 characters
''' instead of 100.
''' </summary>
<Serializable()> Public Class ClassAttendance
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _attendance As EnumAttendance
    Private _termid As Integer
    Private _attdate As Date
    Private _attperiod As String = ""
    Private _remark As String = ""
#End Region
#Region "属性"
    Public Property 考勤ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 考勤项目() As EnumAttendance
        Get
            Return _attendance
        End Get
        Set(ByVal Value As EnumAttendance)
            _attendance = Value
        End Set
    End Property
    Public Property 考勤学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property
    Public Property 考勤日期() As Date
        Get
            Return _attdate
        End Get
        Set(ByVal Value As Date)
            If Value.Year < 1900 Or Value.Year > 2100 Then
                MessageBox.Show("年份不合理!")
                Exit Property
            End If
            _attdate = Value
        End Set
    End Property
    Public Property 考勤时段() As String
        Get
            Return _attperiod
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _attperiod = Value
        End Set
    End Property
    Public Property 考勤备注() As String
        Get
            Return _remark
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _remark = Value
        End Set
    End Property
#End Region
#Region "overrides"
    Public Overrides Function ToString() As String
        ' Enum.ToString("f") gives the member name of the attendance kind; a value that has no
        ' name is written as its number.
        Dim result As String = Me.考勤项目.ToString("f")
        result = result & "," & CStr(Me.考勤日期.Date)
        result = result & "," & 考勤时段
        result = result & "," & 考勤备注
        Return result
    End Function
#End Region
End Class
''' <summary>
''' Same typed-list pattern, holding attendance records.
''' </summary>
<Serializable()> Public Class ClassAttendanceCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassAttendance
        Get
            Return CType(List.Item(index), ClassAttendance)
        End Get
        Set(ByVal Value As ClassAttendance)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassAttendance) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassAttendance)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassAttendance) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassAttendance)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassAttendance) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' An award or penalty record. 奖惩 is a plain Boolean flag, and the code gives no meaning to True or
''' False.
''' </summary>
<Serializable()> Public Class ClassAward
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _content As String = ""
    Private _distinction As String = ""
    Private _termid As Integer
    Private _awarddate As Date
    Private _awardnot As Boolean
#End Region
#Region "属性"
    Public Property 奖惩ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 奖惩名称() As String
        Get
            Return _content
        End Get
        Set(ByVal Value As String)
            ' Name text is capped at 400 characters and level text at 40 characters, both
            ' truncated after a warning.
            If Value.Length > 400 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 400)
            End If
            _content = Value
        End Set
    End Property
    Public Property 奖惩级别() As String
        Get
            Return _distinction
        End Get
        Set(ByVal Value As String)
            If Value.Length > 40 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 40)
            End If
            _distinction = Value
        End Set
    End Property
    Public Property 奖惩学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property
    Public Property 奖惩日期() As Date
        Get
            Return _awarddate
        End Get
        Set(ByVal Value As Date)
            If Value.Year < 1900 Or Value.Year > 2100 Then
                MessageBox.Show("年份不合理!")
                Exit Property
            End If
            _awarddate = Value
        End Set
    End Property
    Public Property 奖惩() As Boolean
        Get
            Return _awardnot
        End Get
        Set(ByVal Value As Boolean)
            _awardnot = Value
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Same typed-list pattern, holding award records.
''' </summary>
<Serializable()> Public Class ClassAwardCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassAward
        Get
            Return CType(List.Item(index), ClassAward)
        End Get
        Set(ByVal Value As ClassAward)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassAward) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassAward)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassAward) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassAward)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassAward) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' Orders ListViewItems by the text of one sub-item column chosen at construction. Both arguments
''' must be ListViewItems with at least col+1 sub-items, or the cast or the index throws.
''' </summary>
Class ClassListAwardSorter
    Implements System.Collections.IComparer
    Private col As Integer
    Sub New(ByVal column As Integer)
        col = column
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' String.Compare is culture-sensitive, so "10" sorts before "9" here; use
        ' ClassListNumberSorter for numbers.
        Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
    End Function
End Class
''' <summary>
''' Column comparer that compares numerically when both cells parse as numbers and falls back to
''' text comparison otherwise.
''' </summary>
Class ClassListNumberSorter
    Implements System.Collections.IComparer
    Private col As Integer
    Sub New(ByVal column As Integer)
        col = column
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim xText As String = CType(x, ListViewItem).SubItems(col).Text
        Dim yText As String = CType(y, ListViewItem).SubItems(col).Text
        ' With "9" and "10", both texts are numeric, so 9 < 10 gives -1. With "9" and "n/a", the
        ' texts are compared as strings.
        If IsNumeric(xText) And IsNumeric(yText) Then
            ' CSng converts through Single, so values that differ only beyond about seven
            ' significant digits compare as equal.
            Dim na As Single = CSng(xText)
            Dim nb As Single = CSng(yText)
            If na > nb Then
                Return 1
            ElseIf na < nb Then
                Return -1
            Else
                Return 0
            End If
        Else
            Return (String.Compare(xText, yText))
        End If
    End Function
End Class
''' <summary>
''' Column comparer that parses both cells as dates and compares them by year, then month, then
''' calendar day.
''' </summary>
Class ClassListDateSorter
    Implements System.Collections.IComparer
    Private col As Integer
    Sub New(ByVal column As Integer)
        col = column
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim xText As String = CType(x, ListViewItem).SubItems(col).Text
        Dim yText As String = CType(y, ListViewItem).SubItems(col).Text
        Dim xDate As Date
        Dim yDate As Date
        ' If xText fails to parse, the exception skips yText as well and both stay at Date's
        ' default; if only yText fails, yDate alone stays at the default. A failed cell therefore
        ' sorts like the earliest possible date.
        Try
            xDate = CDate(xText)
            yDate = CDate(yText)
        Catch ex As Exception
        End Try
        If xDate.Year > yDate.Year Then
            Return 1
        ElseIf xDate.Year < yDate.Year Then
            Return -1
        End If
        If xDate.Month > yDate.Month Then
            Return 1
        ElseIf xDate.Month < yDate.Month Then
            Return -1
        End If
        ' Year and month are already equal at this point, so this compares the day. .Date drops
        ' the time, so two cells on the same day at different hours return 0.
        If xDate.Date > yDate.Date Then
            Return 1
        ElseIf xDate.Date < yDate.Date Then
            Return -1
        End If
        Return 0
    End Function
End Class
''' <summary>
''' Application settings: file paths, window and display options, the current term index and the
''' table of term start dates. ReadFile and WriteFile keep it in scstemp.scs in the startup folder.
''' </summary>
<Serializable()> Public Class ClassSetting
#Region "路径字段"
    ''' <summary>
    ''' CharToStr overwrites this field with the numeric string it builds; ReadFile replaces Nothing
    ''' with an empty string.
    ''' </summary>
    Private _schoolpath As String = "249358187354805419483597679645675762815"
    Private _classpath As String = ""
#End Region
#Region "字段"
    ''' <summary>
    ''' Defaults used for a fresh object: open mode 1, and the memo, status bar, help bar and
    ''' same-window options switched on.
    ''' </summary>
    Private _openkind As Integer = 1
    Private _displaykind As Integer
    Private _thisterm As Integer
    ''' <summary>
    ''' This holds 100 dates, indices 0 to 99, as many as TermsStr.
    ''' </summary>
    Private _terms(99) As Date
    Private _bwindex As Boolean = True
    Private _xpindex As Boolean
    Private _xhindex As Boolean
    Private _ztindex As Boolean = True
    Private _pzindex As Boolean = True
    Private _dkindex As Boolean = True
#End Region
#Region "构造"
    ''' <summary>
    ''' Fills the term table and chooses the current term from the system clock.
    ''' </summary>
    Public Sub New()
        Dim autumn As Boolean
        Dim term, i, nowMonth, offset, startYear As Integer
        Dim nowYear As Integer = Now.Year
        nowMonth = Now.Month
        ' Months 1 and 2 belong to the autumn term of the previous year, months 3 to 8 to the
        ' spring term, and months 9 to 12 to the new autumn term.
        If nowMonth < 3 Then
            offset = -1
        ElseIf nowMonth < 9 Then
            offset = 0
        Else
            offset = 1
        End If
        ' The index matches the loop's layout below. For year 2000+k, month 5 gives 2k-1, whose
        ' odd index holds March 1 of 2000+k. Month 10 gives 2k, which holds September 1 of 2000+k.
        ' Month 1 gives 2k-2, which holds September 1 of the previous year.
        term = (nowYear - 2000) * 2 + offset - 1
        ' A clock set before September of year 2000 gives a negative index, which falls back to
        ' entry 11. No upper clamp exists, so a clock late enough to give an index above 99 leaves
        ' 本学期日期 out of range.
        If term < 0 Then
            term = 11
        End If
        _thisterm = term
        autumn = True
        startYear = 2000
        ' This fills 100 start dates: index 0 is 2000-9-1, index 1 is 2001-3-1, index 2 is
        ' 2001-9-1, and so on up to index 99, which is 2050-3-1.
        For i = 0 To 99
            If autumn Then
                _terms(i) = CDate((startYear + i \ 2).ToString() & "-9-1")
            Else
                _terms(i) = CDate((startYear + 1 + i \ 2).ToString() & "-3-1")
            End If
            autumn = Not autumn
        Next
        ' Runs after the loop, so entry 11 keeps this value instead of the generated March 1
        ' start.
        _terms(11) = CDate("2006-2-13")
    End Sub
#End Region
#Region "属性"

    Public Property 学校文件path() As String
        Get
            Return _schoolpath
        End Get
        Set(ByVal Value As String)
            _schoolpath = Value
        End Set
    End Property
    Public Property 班文件path() As String
        Get
            Return _classpath
        End Get
        Set(ByVal Value As String)
            _classpath = Value
        End Set
    End Property
    Public Property 程序打开设置() As Integer
        Get
            Return _openkind
        End Get
        Set(ByVal Value As Integer)
            _openkind = Value
        End Set
    End Property
    Public Property 程序显示设置() As Integer
        Get
            Return _displaykind
        End Get
        Set(ByVal Value As Integer)
            _displaykind = Value
        End Set
    End Property
    Public Property 本学期() As Integer
        Get
            Return _thisterm
        End Get
        Set(ByVal Value As Integer)
            _thisterm = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the array object itself, so a caller that changes its elements changes
    ''' these settings directly. The setter swaps in a new array that 本学期日期 and WhatWeek then index.
    ''' </summary>
    Public Property 学期日期() As Date()
        Get
            Return _terms
        End Get
        Set(ByVal Value As Date())
            _terms = Value
        End Set
    End Property
    ''' <summary>
    ''' _thisterm must be a valid index into _terms; the setter of 本学期 does not check it.
    ''' </summary>
    Public ReadOnly Property 本学期日期() As Date
        Get
            Return _terms(_thisterm).Date
        End Get
    End Property
    Public Property 显示备忘() As Boolean
        Get
            Return _bwindex
        End Get
        Set(ByVal Value As Boolean)
            _bwindex = Value
        End Set
    End Property
    Public Property 显示学生相片() As Boolean
        Get
            Return _xpindex
        End Get
        Set(ByVal Value As Boolean)
            _xpindex = Value
        End Set
    End Property
    Public Property 显示姓名和学号() As Boolean
        Get
            Return _xhindex
        End Get
        Set(ByVal Value As Boolean)
            _xhindex = Value
        End Set
    End Property
    Public Property 显示状态栏() As Boolean
        Get
            Return _ztindex
        End Get
        Set(ByVal Value As Boolean)
            _ztindex = Value
        End Set
    End Property
    Public Property 显示帮助栏() As Boolean
        Get
            Return _pzindex
        End Get
        Set(ByVal Value As Boolean)
            _pzindex = Value
        End Set
    End Property
    Public Property 同窗打开() As Boolean
        Get
            Return _dkindex
        End Get
        Set(ByVal Value As Boolean)
            _dkindex = Value
        End Set
    End Property
#End Region
#Region "函数"
    '转换文件路径，由文字串到数字串！
    Public Function CharToStr(ByVal Cs() As Char) As String
        ' Encodes the characters as ASCII, where non-ASCII characters become the byte for '?', and
        ' writes a concatenation of per-byte numbers into _schoolpath. An empty array leaves
        ' _schoolpath as Nothing.
        Dim ASC As New System.Text.ASCIIEncoding()
        Dim Ss As Integer
        Dim Ss0 As String
        Dim bytes() As Byte = ASC.GetBytes(Cs)
        Dim i As Integer
        For i = 0 To bytes.Length - 1
            ' Each byte is weighted by its position. For "AB", A gives 65*6-105=285 and B gives
            ' 66*7-105=357, so the result is "285357", with no separator between the numbers.
            Ss = bytes(i) * (6 + i) - 105
            If i = 0 Then
                Ss0 = Ss
            Else
                Ss0 = Ss0 & Ss
            End If
        Next
        _schoolpath = Ss0
    End Function
    ''' <summary>
    ''' Loads saved settings into TempSave when the file exists, otherwise saves TempSave's current
    ''' values to create the file. Any exception outside the inner block is swallowed silently.
    ''' </summary>
    Public Sub ReadFile()
        Try
            Dim myFile As String = System.Windows.Forms.Application.StartupPath & "\scstemp.scs"
            If IO.File.Exists(myFile) Then '打开学校基本文件
                Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
                ' The binder lets only ClassSetting's full type name through; any other type name
                ' throws SerializationException, which the Catch below handles.
                bf.Binder = New SettingBinder()
                Dim sw As New IO.FileStream(myFile, IO.FileMode.Open)
                Try
                    TempSave = bf.Deserialize(sw)
                Catch
                    ' A corrupt or refused file leaves defaults in TempSave instead of failing;
                    ' the stored file is left as it is until the next WriteFile.
                    TempSave = New ClassSetting
                Finally
                    sw.Flush()
                    sw.Close()
                End Try
                ' Files written before a path was set can give Nothing, so both paths are
                ' normalised to empty strings before other code reads them.
                If IsNothing(TempSave.班文件path) Then TempSave.班文件path = ""
                If IsNothing(TempSave.学校文件path) Then
                    TempSave.学校文件path = ""
                    Exit Sub
                End If
            Else
                ' Writes TempSave, not Me, so this path depends on TempSave already holding an
                ' object.
                Call TempSave.WriteFile()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Serializes this object over scstemp.scs. FileMode.Create truncates any existing file, so a
    ''' failed Serialize can leave a partial or empty file behind.
    ''' </summary>
    Public Sub WriteFile()
        Try
            Dim bf As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim myFile As String = System.Windows.Forms.Application.StartupPath & "\scstemp.scs"
            bf = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim sw As New IO.FileStream(myFile, IO.FileMode.Create) '文件写入
            sw.Seek(0, IO.SeekOrigin.Begin)
            Try
                bf.Serialize(sw, Me)
            Catch ex As Exception
                ' Serialization errors are shown to the user, while errors opening the file fall
                ' to the outer Catch and are ignored.
                MessageBox.Show(ex.Message)
            Finally
                sw.Flush()
                sw.Close()
            End Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Gives the week label of a date within the current term. The number of Monday-based week
    ''' boundaries from the term start is counted and then formatted through EnumWeek.
    ''' </summary>
    Public Function WhatWeek(ByVal wdate As Date) As String
        ' With a term starting on a Wednesday, a date on the following Monday gives 1, and a date
        ' on the Friday of the same week gives 0.
        Dim w As EnumWeek = DateDiff(DateInterval.WeekOfYear, 本学期日期, wdate, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)
        ' Dates more than 27 weeks from the start in either direction get the "unknown week" text
        ' instead of a number.
        If w > 27 Or w < -27 Then Return "未知周次"
        If w >= 0 Then
            ' Shifts the count so that the week containing the term start is week 1; in the
            ' example above, the following Monday becomes week 2.
            w = w + 1
            Return w.ToString("f")
        Else
            ' A date before the term start becomes positive and is prefixed with the "before term"
            ' text, so one week earlier gives the prefix followed by 1.
            w = -w
            Return "学期前" & w.ToString("f")
        End If
    End Function
    ''' <summary>
    ''' Same as the overload above, but measured from the start of the term index passed in, which
    ''' must be 0 to 99.
    ''' </summary>
    Public Function WhatWeek(ByVal wdate As Date, ByVal Termid As Integer) As String
        Dim w As EnumWeek = DateDiff(DateInterval.WeekOfYear, _terms(Termid).Date, wdate, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)
        If w > 27 Or w < -27 Then Return "未知周次"
        If w >= 0 Then
            w = w + 1
            Return w.ToString("f")
        Else
            w = -w
            Return "学期前" & w.ToString("f")
        End If
    End Function
#End Region
#Region "序列化限制"
    '只允许设置类被还原
    Private Class SettingBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            ' The comparison uses only the type name, so assemblyName is ignored.
            If typeName = GetType(ClassSetting).FullName Then Return GetType(ClassSetting)
            Throw New System.Runtime.Serialization.SerializationException("不允许的类型：" & typeName)
        End Function
    End Class
#End Region
End Class
''' <summary>
''' One student's score in one exam, linked by the student and exam Guids. The standard score and
''' the grade are stored as given and are not computed here.
''' </summary>
<Serializable()> Public Class ClassScore
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _studentid As Guid
    Private _examid As Guid
    Private _score As Single
    Private _grade As String = ""
    Private _z As Single
    Private _scorename As String = ""
#End Region
#Region "属性"
    Public Property 成绩ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 学生id() As Guid
        Get
            Return _studentid
        End Get
        Set(ByVal Value As Guid)
            _studentid = Value
        End Set
    End Property
    Public Property 考试id() As Guid
        Get
            Return _examid
        End Get
        Set(ByVal Value As Guid)
            _examid = Value
        End Set
    End Property
    Public Property 考试成绩() As Single
        Get
            Return _score
        End Get
        Set(ByVal Value As Single)
            _score = Value
        End Set
    End Property
    Public Property 成绩等级() As String
        Get
            Return _grade
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _grade = Value
        End Set
    End Property
    Public Property 标准分() As Single
        Get
            Return _z
        End Get
        Set(ByVal Value As Single)
            _z = Value
        End Set
    End Property
    Public Property 成绩名称() As String
        Get
            Return _scorename
        End Get
        Set(ByVal Value As String)
            If Value.Length > 100 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 100)
            End If
            _scorename = Value
        End Set
    End Property
#End Region
#Region "overrides"
    Public Overrides Function ToString() As String
        ' The Single is joined through & in the current culture, so the decimal separator can vary
        ' between machines.
        Return "成绩是：" & _score
    End Function
#End Region
End Class
''' <summary>
''' Same typed-list pattern, holding score records.
''' </summary>
<Serializable()> Public Class ClassScoreCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassScore
        Get
            Return CType(List.Item(index), ClassScore)
        End Get
        Set(ByVal Value As ClassScore)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassScore) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassScore)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassScore) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassScore)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassScore) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' A course taught in one term to one class, owning its own exam and exercise lists. Each new
''' course starts with empty lists, and the setters below can replace them, including with Nothing.
''' </summary>
<Serializable()> Public Class ClassCourse
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _name As String = ""
    Private _changed As Boolean
    Private _termid As Integer
    Private _teacher As String = ""
    Private _coustu As String = ""
    Private _subject As String = ""
    Private _classid As Guid
    Private _mustornot As Boolean
    Private _mainornot As Boolean
    Private _Jian As String = ""
    Private _remark As String = ""
    '包括所有(已结束的)考试
    Private _exames As ClassExamCollection = New ClassExamCollection()
    '包括所有(已结束的)作业
    Private _exercises As ClassExerciseCollection = New ClassExerciseCollection()
#End Region
#Region "属性"
    Public Property 课程ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 课程名称() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _name = Value
        End Set
    End Property
    Public Property 课程简称() As String
        Get
            Return _Jian
        End Get
        Set(ByVal Value As String)
            If Value.Length > 10 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 10)
            End If
            _Jian = Value
        End Set
    End Property
    ''' <summary>
    ''' A plain flag; nothing in this class sets it when other properties change.
    ''' </summary>
    Public Property Changed() As Boolean
        Get
            Return _changed
        End Get
        Set(ByVal Value As Boolean)
            _changed = Value
        End Set
    End Property
    Public Property 教学学期id() As Integer
        Get
            Return _termid
        End Get
        Set(ByVal Value As Integer)
            _termid = Value
        End Set
    End Property
    Public Property 任课教师() As String
        Get
            Return _teacher
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _teacher = Value
        End Set
    End Property
    Public Property 课代表() As String
        Get
            Return _coustu
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _coustu = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other text properties, the subject has no length limit and accepts Nothing.
    ''' </summary>
    Public Property 学科() As String
        Get
            Return _subject
        End Get
        Set(ByVal Value As String)
            _subject = Value
        End Set
    End Property
    Public Property 上课班别id() As Guid
        Get
            Return _classid
        End Get
        Set(ByVal Value As Guid)
            _classid = Value
        End Set
    End Property
    Public Property 必修或选修() As Boolean
        Get
            Return _mustornot
        End Get
        Set(ByVal Value As Boolean)
            _mustornot = Value
        End Set
    End Property
    Public Property 主要或辅助() As Boolean
        Get
            Return _mainornot
        End Get
        Set(ByVal Value As Boolean)
            _mainornot = Value
        End Set
    End Property
    Public Property 课程说明() As String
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
    '仅包括已经结束的考试
    Public Property 本课程的各次考试() As ClassExamCollection
        Get
            Return _exames
        End Get
        Set(ByVal Value As ClassExamCollection)
            _exames = Value
        End Set
    End Property
    '仅包括已经结束的作业
    Public Property 本课程的各次作业() As ClassExerciseCollection
        Get
            Return _exercises
        End Get
        Set(ByVal Value As ClassExerciseCollection)
            _exercises = Value
        End Set
    End Property
#End Region
#Region "overrides"
    ''' <summary>
    ''' Built from the subject rather than the course name, so two courses in the same subject show
    ''' the same text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _subject & "的课程"
    End Function
#End Region
End Class
''' <summary>
''' Same typed-list pattern, holding courses.
''' </summary>
<Serializable()> Public Class ClassCourseCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassCourse
        Get
            Return CType(List.Item(index), ClassCourse)
        End Get
        Set(ByVal Value As ClassCourse)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassCourse) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassCourse)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassCourse) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassCourse)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassCourse) As Boolean
        Return (List.Contains(value))
    End Function
End Class
''' <summary>
''' An exam of one course: title, type, score mode, total and pass marks, class, school, district
''' and city averages, remark, paper, and two reference values for standard scores.
''' </summary>
<Serializable()> Public Class ClassExam
#Region "字段"
    Private _id As Guid = Guid.NewGuid
    Private _title As String = ""
    Private _kind As String = ""
    Private _fskind As Integer
    Private _courseid As Guid
    Private _examtotile As Integer
    Private _exampass As Integer
    Private _baverage As Single
    Private _xaverage As Single
    Private _qaverage As Single
    Private _saverage As Single
    Private _remark As String = ""
    ''' <summary>
    ''' Unlike the other string fields, this one has no initializer, so 试卷 returns Nothing until it
    ''' is set.
    ''' </summary>
    Private _paper As String
    Private _zping As Single
    Private _zBiao As Single
#End Region
#Region "属性"
    Public Property 考试ID() As Guid
        Get
            Return _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 考试名称() As String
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
    Public Property 考试课程id() As Guid
        Get
            Return _courseid
        End Get
        Set(ByVal Value As Guid)
            _courseid = Value
        End Set
    End Property
    Public Property 考试类型() As String
        Get
            Return _kind
        End Get
        Set(ByVal Value As String)
            _kind = Value
        End Set
    End Property
    Public Property 分数类型() As Integer
        Get
            Return _fskind
        End Get
        Set(ByVal Value As Integer)
            _fskind = Value
        End Set
    End Property
    Public Property 试卷总分() As Integer
        Get
            Return _examtotile
        End Get
        Set(ByVal Value As Integer)
            ' Negative totals are refused and the previous value is kept; nothing checks the pass
            ' mark against the total.
            If Value < 0 Then
                MessageBox.Show("试卷总分是不小于0的整数！")
                Exit Property
            End If
            _examtotile = Value
        End Set
    End Property
    Public Property 及格分数() As Integer
        Get
            Return _exampass
        End Get
        Set(ByVal Value As Integer)
            If Value < 0 Then
                MessageBox.Show("及格分数是不小于0的整数！")
                Exit Property
            End If
            _exampass = Value
        End Set
    End Property
    Public Property 班平均分() As Single
        Get
            Return _baverage
        End Get
        Set(ByVal Value As Single)
            ' The four average setters share this rule: a negative value is refused with a message
            ' and the stored average stays unchanged.
            If Value < 0 Then
                MessageBox.Show("平均分是不小于0的数字！")
                Exit Property
            End If
            _baverage = Value
        End Set
    End Property
    Public Property 校平均分() As Single
        Get
            Return _xaverage
        End Get
        Set(ByVal Value As Single)
            If Value < 0 Then
                MessageBox.Show("平均分是不小于0的数字！")
                Exit Property
            End If
            _xaverage = Value
        End Set
    End Property
    Public Property 区平均分() As Single
        Get
            Return _qaverage
        End Get
        Set(ByVal Value As Single)
            If Value < 0 Then
                MessageBox.Show("平均分是不小于0的数字！")
                Exit Property
            End If
            _qaverage = Value
        End Set
    End Property
    Public Property 市平均分() As Single
        Get
            Return _saverage
        End Get
        Set(ByVal Value As Single)
            If Value < 0 Then
                MessageBox.Show("平均分是不小于0的数字！")
                Exit Property
            End If
            _saverage = Value
        End Set
    End Property
    Public Property 考试说明() As String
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
    Public Property 试卷() As String
        Get
            Return _paper
        End Get
        Set(ByVal Value As String)
            _paper = Value
        End Set
    End Property
    ''' <summary>
    ''' The two reference values for standard scores accept any Single, including negatives and
    ''' zero.
    ''' </summary>
    Public Property Z参考平均分() As Single
        Get
            Return _zping
        End Get
        Set(ByVal Value As Single)
            _zping = Value
        End Set
    End Property
    Public Property Z参考标准差() As Single
        Get
            Return _zBiao
        End Get
        Set(ByVal Value As Single)
            _zBiao = Value
        End Set
    End Property
#End Region
#Region "overrides"
    Public Overrides Function ToString() As String
        Return _title
    End Function
#End Region
End Class
''' <summary>
''' Same typed-list pattern, holding exams; ClassCourse uses it for its list of finished exams.
''' </summary>
<Serializable()> Public Class ClassExamCollection
    Inherits CollectionBase
    Public Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As ClassExam
        Get
            Return CType(List.Item(index), ClassExam)
        End Get
        Set(ByVal Value As ClassExam)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassExam) As Integer
        Return (List.Add(value))
    End Function
    Public Sub Remove(ByVal value As ClassExam)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassExam) As Integer
        Return (List.IndexOf(value))
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassExam)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassExam) As Boolean
        Return (List.Contains(value))
    End Function
End Class

#Region "班"

''' <summary>
''' ClassClass holds one class's whole record: names and school text, the year range, seat layout, a
''' timetable DataSet and the collections of students, courses, scores, homework, logs, records and
''' fees. OpenFile and WriteFile move the whole object graph to and from a binary file.
''' </summary>
<Serializable()> Public Class ClassClass
    ''' <summary>
    ''' Years are stored as offsets from 2000, and before August a new class counts as formed in the
    ''' previous school year. Example: created in May 2006 gives _beginyear 2006-2001 = 5, created
    ''' in September 2006 gives 6, and _endyear is three more (8 or 9).
    ''' </summary>
    Public Sub New(ByVal Bname As String)
        MyBase.New()
        _id = System.Guid.NewGuid
        _name = Bname
        _pwd = ""
        _classman = ""
        _phase = EnumPhase.高中
        If Now.Month < 8 Then
            _beginyear = Now.Year - 2001
        Else
            _beginyear = Now.Year - 2000
        End If

        _endyear = _beginyear + 3
        _cbegint = Now.Date
        _saved = True
        _schoolname = ""
        _school = ""
        _grade = ""
        _bw = ""
        _saveaddress = ""
        ' A new class starts with a seat grid of 6 rows by 7 columns.
        _pmax = 6
        _lmax = 7
        ' CreateTbl adds to _grids, which already holds an empty DataSet from its field
        ' initializer by the time the constructor body runs.
        CreateTbl()
    End Sub

    ''' <summary>
    ''' This builds the "couplan" table with nine string columns: the period label, a time column
    ''' and Monday to Sunday. It then adds eight rows, labelled from the first to the eighth period,
    ''' with every other cell "". It is called only from the constructor, because a second table
    ''' named "couplan" in the same DataSet would be rejected.
    ''' </summary>
    Private Sub CreateTbl() '在建立新班时新建表格
        Dim dt As New DataTable("couplan")
        dt.Columns.Add("节次", Type.GetType("System.String"))
        dt.Columns.Add("时间", Type.GetType("System.String"))
        dt.Columns.Add("星期一", Type.GetType("System.String"))
        dt.Columns.Add("星期二", Type.GetType("System.String"))
        dt.Columns.Add("星期三", Type.GetType("System.String"))
        dt.Columns.Add("星期四", Type.GetType("System.String"))
        dt.Columns.Add("星期五", Type.GetType("System.String"))
        dt.Columns.Add("星期六", Type.GetType("System.String"))
        dt.Columns.Add("星期日", Type.GetType("System.String"))
        Dim dr As DataRow = dt.NewRow()
        dr(0) = "第一节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第二节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第三节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第四节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第五节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第六节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第七节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        dr = dt.NewRow()
        dr(0) = "第八节"
        dr(1) = ""
        dr(2) = ""
        dr(3) = ""
        dr(4) = ""
        dr(5) = ""
        dr(6) = ""
        dr(7) = ""
        dr(8) = ""
        dt.Rows.Add(dr)
        ' AcceptChanges marks the eight starting rows as Unchanged, so later edits are the only
        ' pending changes in the table.
        dt.AcceptChanges()
        _grids.Tables.Add(dt)
    End Sub

#Region "属性"
    ''' <summary>
    ''' A new class gets a fresh Guid. Deserialization restores the saved ID, because field
    ''' initializers and the constructor do not run then.
    ''' </summary>
    Private _id As Guid
    Private _class As Integer
    Private _pwd As String
    Private _classman As String
    Private _name As String
    Private _schoolname As String
    Private _school As String
    Private _grade As String
    Private _saved As Boolean
    Private _saveaddress As String
    Private _phase As EnumPhase '学生所处的学习阶段
    ''' <summary>
    ''' _beginyear and _endyear are offsets from 2000 (5 means 2005). 哪年级, 哪级 and 哪届 all add 2000 or
    ''' compare against Now.Year - 2000.
    ''' </summary>
    Private _beginyear As Integer '学生入学的年份
    Private _endyear As Integer '学生预计毕业的年份
    ''' <summary>
    ''' A value of 0 makes ToString show the current grade through 哪年级. Any other value shows the
    ''' cohort through 哪级.
    ''' </summary>
    Private _showkind As Integer
    Private _students As New ClassStudentCollection
    Private _courses As New ClassCourseCollection
    Private _allscores As New ClassScoreCollection
    Private _allexercise As New ClassStuExerciseCollection
    Private _Logs As New ClassLogCollection
    Private _records As New ClassRecordCollection
    Private _fees As New ClassFeeCollection
    Private _bw As String
    ''' <summary>
    ''' _ctotilet is the class's running usage total, increased by AddTimes. _copent is the time
    ''' mark taken when the file is opened; OpenFile sets it from Ttimes and a successful WriteFile
    ''' sets it to 0.
    ''' </summary>
    Private _ctotilet As Integer
    Private _cbegint As Date
    Private _copent As Integer
    Private _set As New ClassSet
    Private _seatTea As Boolean
    Private _seatdou As Boolean
    Private _pmax As Integer
    Private _lmax As Integer
    ''' <summary>
    ''' _cishi counts how often this class file has been opened. Only Addcis changes it, and only
    ''' OpenFile calls Addcis.
    ''' </summary>
    Private _cishi As Integer
    Private _grids As New DataSet
    Private _clagrids As New DataTableclaCollection
    Private _rtexts As New ClassRtextCollection

    Public Property 班别ID() As Guid
        Get
            班别ID = _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 学校简介() As String
        Get
            学校简介 = _school
        End Get
        Set(ByVal Value As String)
            ' Like the other limited text setters in this class, longer input is cut to the limit
            ' after a message box. A Nothing value throws on Value.Length instead.
            If Value.Length > 2000 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 2000)
            End If
            _school = Value
        End Set
    End Property
    Public Property 学校名称() As String
        Get
            学校名称 = _schoolname
        End Get
        Set(ByVal Value As String)
            If Value.Length > 50 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 50)
            End If
            _schoolname = Value
        End Set
    End Property
    Public Property 打开密码() As String
        Get
            打开密码 = _pwd
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _pwd = Value
        End Set
    End Property
    Public Property 班别() As Integer
        Get
            班别 = _class
        End Get
        Set(ByVal Value As Integer)
            _class = Value
        End Set
    End Property
    Public Property 班主任姓名() As String
        Get
            班主任姓名 = _classman
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _classman = Value
        End Set
    End Property
    Public Property 班名称() As String
        Get
            班名称 = _name
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _name = Value
        End Set
    End Property
    Public Property 所属级组() As String
        Get
            所属级组 = _grade
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _grade = Value
        End Set
    End Property
    Public Property Saved() As Boolean
        Get
            Saved = _saved
        End Get
        Set(ByVal Value As Boolean)
            _saved = Value
        End Set
    End Property
    ''' <summary>
    ''' A class number below 1, including the default 0, reads as unknown. Example: 3 gives "(3)班".
    ''' </summary>
    Public ReadOnly Property 班别Tostring() As String
        Get
            If _class < 1 Then
                班别Tostring = "未知班"
            Else
                班别Tostring = "(" & _class & ")班"
            End If
        End Get
    End Property
    ''' <summary>
    ''' The Integer is stored into the EnumPhase field with no range check, so values that match no
    ''' member are kept as plain numbers.
    ''' </summary>
    Public Property 阶段() As Integer
        Get
            阶段 = _phase
        End Get
        Set(ByVal Value As Integer)
            _phase = Value
        End Set
    End Property
    Public Property 组建年份() As Integer
        Get
            组建年份 = _beginyear
        End Get
        Set(ByVal Value As Integer)
            _beginyear = Value
        End Set
    End Property
    Public Property 毕业年份() As Integer
        Get
            毕业年份 = _endyear
        End Get
        Set(ByVal Value As Integer)
            _endyear = Value
        End Set
    End Property
    Public Property 显示方式() As Integer
        Get
            显示方式 = _showkind
        End Get
        Set(ByVal Value As Integer)
            _showkind = Value
        End Set
    End Property
    ''' <summary>
    ''' The grade is counted in school years that start in August, compared against the stored start
    ''' and end offsets. When a message box is shown instead, the property returns Nothing.
    ''' </summary>
    Public ReadOnly Property 哪年级() As String
        Get
            Dim begin As String = _beginyear.ToString
            Dim yeard As Integer = Date.Now.Year - 2000
            Dim yeard2 As Integer = Date.Now.Month
            ' A class is over from August of its end year onward. It is not yet formed before
            ' August of its start year.
            If (yeard > _endyear) Or ((yeard = _endyear) And (yeard2 >= 8)) Then
                MessageBox.Show("您现在的日期大于该班的已设定的毕业年份，该班已经解散！")
            ElseIf (yeard < _beginyear) Or ((yeard = _beginyear) And (yeard2 < 8)) Then
                MessageBox.Show("您现在的日期小于该班的已设定的组建年份，该班还未组建！")
            Else
                ' Example: with _beginyear 5 and _endyear 8, March 2007 gives 7-5 = 2, then 1
                ' because the month is before August. October 2007 gives 2.
                Dim YEARS As Integer = CInt((yeard - _beginyear))
                If Date.Now.Month < 8 Then
                    YEARS = YEARS - 1
                End If
                ' The school-year count is cast to EnumGrade and shown by member name, or as a
                ' number when no member has that value.
                Dim R2 As EnumGrade = CType(YEARS, EnumGrade)
                哪年级 = R2.ToString("f")
            End If
        End Get
    End Property
    ''' <summary>
    ''' Example: _beginyear 5 gives "2005" and then "05级". Substring(2, 2) needs a result of at
    ''' least four characters, or it throws.
    ''' </summary>
    Public ReadOnly Property 哪级() As String
        Get
            Dim P As String = CStr(_beginyear + 2000)
            哪级 = P.Substring(2, 2) & "级"
        End Get
    End Property
    ''' <summary>
    ''' Example: _endyear 8 gives "08届". A sum that is not four characters long shows a message, and
    ''' the property returns Nothing.
    ''' </summary>
    Public ReadOnly Property 哪届() As String
        Get
            Dim Z As String = CStr(_endyear + 2000)
            If Z.Length <> 4 Then
                MessageBox.Show("请输入适当的班解散年份！")
                Exit Property
            End If
            哪届 = Z.Substring(2, 2) & "届"
        End Get
    End Property
    ''' <summary>
    ''' The getter hands out the live collection, so changes made through it go straight into this
    ''' class and are saved with it. The setter replaces the whole collection.
    ''' </summary>
    Public Property 各学生() As ClassStudentCollection
        Get
            各学生 = _students
        End Get
        Set(ByVal Value As ClassStudentCollection)
            _students = Value
        End Set
    End Property
    Public Property 本班课程情况() As ClassCourseCollection
        Get
            本班课程情况 = _courses
        End Get
        Set(ByVal Value As ClassCourseCollection)
            _courses = Value
        End Set
    End Property
    Public Property 本班考试成绩() As ClassScoreCollection
        Get
            本班考试成绩 = _allscores
        End Get
        Set(ByVal Value As ClassScoreCollection)
            _allscores = Value
        End Set
    End Property
    Public Property 本班作业情况() As ClassStuExerciseCollection
        Get
            本班作业情况 = _allexercise
        End Get
        Set(ByVal Value As ClassStuExerciseCollection)
            _allexercise = Value
        End Set
    End Property
    Public Property 本班日志() As ClassLogCollection
        Get
            本班日志 = _Logs
        End Get
        Set(ByVal Value As ClassLogCollection)
            _Logs = Value
        End Set
    End Property
    Public Property 工作记录() As ClassRecordCollection
        Get
            工作记录 = _records
        End Get
        Set(ByVal Value As ClassRecordCollection)
            _records = Value
        End Set
    End Property
    Public Property 班费收支() As ClassFeeCollection
        Get
            班费收支 = _fees
        End Get
        Set(ByVal Value As ClassFeeCollection)
            _fees = Value
        End Set
    End Property
    Public Property 工作备忘() As String
        Get
            工作备忘 = _bw
        End Get
        Set(ByVal Value As String)
            If Value.Length > 1000 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 1000)
            End If
            _bw = Value
        End Set
    End Property
    Public Property 班建日期() As Date
        Get
            班建日期 = _cbegint
        End Get
        Set(ByVal Value As Date)
            _cbegint = Value
        End Set
    End Property
    Public Property 班设置() As ClassSet
        Get
            班设置 = _set
        End Get
        Set(ByVal Value As ClassSet)
            _set = Value
        End Set
    End Property
    Public Property 保存地址() As String
        Get
            保存地址 = _saveaddress
        End Get
        Set(ByVal Value As String)
            If Value.Length > 300 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 300)
            End If
            _saveaddress = Value
        End Set
    End Property
    Public Property 座位排数() As Integer
        Get
            座位排数 = _pmax
        End Get
        Set(ByVal Value As Integer)
            _pmax = Value
        End Set
    End Property
    Public Property 座位列数() As Integer
        Get
            座位列数 = _lmax
        End Get
        Set(ByVal Value As Integer)
            _lmax = Value
        End Set
    End Property
    ''' <summary>
    ''' This is read-only from outside; its value grows by one on each OpenFile call.
    ''' </summary>
    Public ReadOnly Property 开次数() As Integer
        Get
            开次数 = _cishi
        End Get
    End Property
    Public Property 座位查看角度() As Boolean
        Get
            座位查看角度 = _seatTea
        End Get
        Set(ByVal Value As Boolean)
            _seatTea = Value
        End Set
    End Property
    Public Property 座位单双显示() As Boolean
        Get
            座位单双显示 = _seatdou
        End Get
        Set(ByVal Value As Boolean)
            _seatdou = Value
        End Set
    End Property
    ''' <summary>
    ''' AddTimes adds each save's elapsed amount here and to every student's 班时长.
    ''' </summary>
    Public Property 使用总时长() As Integer
        Get
            使用总时长 = _ctotilet
        End Get
        Set(ByVal Value As Integer)
            _ctotilet = Value
        End Set
    End Property
    Public Property 开时长() As Integer
        Get
            开时长 = _copent
        End Get
        Set(ByVal Value As Integer)
            _copent = Value
        End Set
    End Property
    ''' <summary>
    ''' This DataSet holds the timetable table built by CreateTbl and is serialized together with
    ''' the class.
    ''' </summary>
    Public Property 本班表格() As DataSet
        Get
            本班表格 = _grids
        End Get
        Set(ByVal Value As DataSet)
            _grids = Value
        End Set
    End Property
    Public Property 本班表格资料() As DataTableclaCollection
        Get
            本班表格资料 = _clagrids
        End Get
        Set(ByVal Value As DataTableclaCollection)
            _clagrids = Value
        End Set
    End Property
    Public Property 本班文本资料() As ClassRtextCollection
        Get
            本班文本资料 = _rtexts
        End Get
        Set(ByVal Value As ClassRtextCollection)
            _rtexts = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The text is the phase name, then the grade or cohort chosen by 显示方式, then the class label.
    ''' Example: 高中, 显示方式 1, _beginyear 5 and class 3 give "高中05级(3)班". With 显示方式 0, ToString may
    ''' show message boxes, and a Nothing from 哪年级 joins as "".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim Z As String
        Z = _phase.ToString("f")
        If _showkind = 0 Then
            Z = Z & 哪年级()
        Else
            Z = Z & 哪级()
        End If
        Z = Z & 班别Tostring()
        Return Z
    End Function
    ''' <summary>
    ''' This is private, yet OpenFile calls it on the newly deserialized instance, which VB allows
    ''' within the same class.
    ''' </summary>
    Private Sub Addcis()
        _cishi = _cishi + 1
    End Sub
    ''' <summary>
    ''' OpenFile does not change Me. It returns a separate object read from Fstr, or Nothing when
    ''' reading or the open-count check fails. After reading, it records the path, clears Saved,
    ''' adds one to the open count, takes the Ttimes mark and clears every course's Changed flag, in
    ''' that order.
    ''' </summary>
    Public Function OpenFile(ByVal Fstr As String) As ClassClass
        Dim fs As System.IO.FileStream
        Dim B As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' The binder limits which types the stream may create. A rejected type throws inside
        ' Deserialize and ends in the Catch below.
        B.Binder = New ClassFileBinder
        Try
            ' FileMode.Open throws when the file does not exist, and that also lands in the Catch.
            fs = New IO.FileStream(Fstr, IO.FileMode.Open)
            OpenFile = B.Deserialize(fs)
            OpenFile.保存地址 = Fstr
            OpenFile.Saved = False
            OpenFile.Addcis()
            ' The Ttimes mark taken here is the K that WriteFile later passes to AddTimes to
            ' compute the elapsed amount.
            OpenFile.开时长 = Ttimes
            Dim c As ClassCourse
            For Each c In OpenFile.本班课程情况
                c.Changed = False
            Next
            ' The check runs only after the file has been opened more than 50 times, counting this
            ' open.
            If OpenFile.开次数 > 50 Then
                Dim ooo(49) As Boolean
                Dim bbb As Integer
                ' Int(48 * Rnd() + 1) is 1 to 48. Only that one slot of ooo receives the check
                ' result, and the other 49 slots stay False.
                bbb = Int(((48 * Rnd()) + 1))
                ooo(bbb) = OpenFile.isGoodUser(ReadPwds)
                ' Only the check decides: 打开班文件 sets OpenC to True before calling.
                OpenC = False
                ' ORing all 50 slots gives exactly the result stored in the chosen slot.
                For bbb = 0 To 49
                    OpenC = OpenC Or ooo(bbb)
                Next
                ' A failed check turns the result into Nothing, the same value a read error gives.
                If Not OpenC Then
                    OpenFile = Nothing
                End If
            End If
        Catch E As Exception
            MessageBox.Show(E.Message & vbCrLf & "加载班数据失败！ 请检查路径是否正确：" & Fstr)
            OpenFile = Nothing
            ' After a failed load the remembered class-file path in TempSave is cleared.
            TempSave.班文件path = ""
        Finally
            ' fs stays Nothing when the FileStream constructor threw, so Flush and Close are
            ' skipped then.
            If Not IsNothing(fs) Then
                fs.Flush()
                fs.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' AddTimes returns True to refuse a save. The elapsed amount u is |Ttimes - K|, and it is
    ''' added to the class total and to each student's 班时长 before the result is decided. N ends as
    ''' the largest of the class total and every student's time, all taken before adding u. Example:
    ''' Ttimes 500 and K 200 give u = 300.
    ''' </summary>
    Private Function AddTimes(ByVal K As Integer) As Boolean
        Dim u As Integer = Ttimes - K
        If u < 0 Then
            u = -u
        End If
        Dim N As Integer
        N = 使用总时长
        使用总时长 = 使用总时长 + u
        Dim s As ClassStudent
        For Each s In 各学生
            If N < s.班时长 Then
                N = s.班时长
            End If
            s.班时长 = s.班时长 + u
        Next
        ' At or below 6000 the save is always allowed. Above it, the save is allowed only when
        ' DuPwds has 13 characters and every character from Getpw3 equals DuPwds from index 9
        ' onward.
        If N > 6000 Then
            If DuPwds.Length = 13 Then
                Dim Y() As Char = Getpw3(TempSave.学校文件path)
                Dim c As Boolean = True
                Dim i As Integer
                ' The characters of Y are compared one by one with DuPwds(9), DuPwds(10) and so
                ' on. An empty Y leaves c True.
                For i = 0 To Y.Length - 1
                    c = c And (Y(i) = DuPwds(9 + i))
                Next
                If c Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The result is a message string, not an exception. It is either the not-registered text when
    ''' AddTimes refuses, the success text, or the exception message. The usage counters have
    ''' already grown in memory even when the save is refused.
    ''' </summary>
    Public Function WriteFile(ByVal Fstr As String) As String
        '为了加强稳定性，加参数.同时检测使用时间正确否！
        If AddTimes(开时长) Then
            WriteFile = "程序没有注册！无法保存班文件！" & vbCrLf & "请注册本程序，成为本程序的合法用户（参见注册菜单）！" & vbCrLf & vbCrLf
            WriteFile = WriteFile & "保存班文件失败！"
            Exit Function
        End If
        Dim fs As System.IO.FileStream
        Dim B As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Try
            ' FileMode.Create empties an existing file before the object graph is written.
            fs = New IO.FileStream(Fstr, IO.FileMode.Create)
            fs.Seek(0, System.IO.SeekOrigin.Begin)
            ' The whole class is written, including the timetable DataSet and all its collections.
            B.Serialize(fs, Me)
            保存地址 = Fstr
            Saved = False
            开时长 = 0
            WriteFile = "成功保存" & 班名称 & "数据到" & Fstr & "文件！"
        Catch E As Exception
            ' On failure 保存地址 and 开时长 keep their old values.
            WriteFile = E.Message
        Finally
            If Not IsNothing(fs) Then
                fs.Flush()
                fs.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' One entry from index 1 to 48 of rdpwds is picked at random and its characters are passed to
    ''' CheckPwd. rdpwds therefore needs at least 49 entries.
    ''' </summary>
    Public Function isGoodUser(ByVal rdpwds() As String) As Boolean
        Dim buh As Integer
        '注意这个算法要和key计算算法的吻合！
        buh = Int(((48 * Rnd()) + 1))
        isGoodUser = CheckPwd(rdpwds(buh).ToCharArray())
    End Function
    ''' <summary>
    ''' The result is a new collection holding the same score objects whose 考试id equals Examid. It
    ''' is empty when none match.
    ''' </summary>
    Public Function GetAExamScores(ByVal Examid As Guid) As ClassScoreCollection
        GetAExamScores = New ClassScoreCollection
        Dim o As ClassScore
        For Each o In 本班考试成绩
            If o.考试id.Equals(Examid) Then
                GetAExamScores.Add(o)
            End If
        Next
    End Function
    ''' <summary>
    ''' This filters 本班作业情况 by 作业id into a new collection, which is empty when none match.
    ''' </summary>
    Public Function GetAExercisePj(ByVal Exerid As Guid) As ClassStuExerciseCollection
        GetAExercisePj = New ClassStuExerciseCollection
        Dim o As ClassStuExercise
        For Each o In 本班作业情况
            If o.作业id.Equals(Exerid) Then
                GetAExercisePj.Add(o)
            End If
        Next

    End Function
    ''' <summary>
    ''' stuid is compared with the Guid's default ToString text, so it must use that same format.
    ''' The first match is returned, or Nothing when there is none.
    ''' </summary>
    Public Function GetStuFromID(ByVal stuid As String) As ClassStudent
        Dim o As ClassStudent
        For Each o In 各学生
            If o.学生ID.ToString = stuid Then
                Return o
            End If
        Next

    End Function
    ''' <summary>
    ''' The name must match exactly. With duplicate names, only the first student in list order is
    ''' returned, and Nothing is returned when none match.
    ''' </summary>
    Public Function GetStuFromName(ByVal Nam As String) As ClassStudent
        Dim o As ClassStudent
        For Each o In 各学生
            If o.基本情况.姓名 = Nam Then
                Return o
            End If
        Next

    End Function
#Region "序列化限制"
    '只允许班文件所用的类型被还原：本程序的类型，和下面几个框架类型
    Friend Class ClassFileBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' These framework types are the only ones outside this assembly that a class file may
        ''' contain.
        ''' </summary>
        Private Shared ReadOnly Allowed() As Type = {GetType(ArrayList), GetType(Guid), GetType(Version), GetType(DataSet), GetType(DataTable), GetType(Bitmap)}
        ''' <summary>
        ''' assemblyName is ignored. typeName is first looked up in this program's assembly and then
        ''' by full name among Allowed. Any other type throws SerializationException, which
        ''' OpenFile's Catch reports as a failed load.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim T As Type = GetType(ClassClass).Assembly.GetType(typeName)
            If IsNothing(T) Then T = Array.Find(Allowed, Function(A As Type) A.FullName = typeName)
            If Not IsNothing(T) Then Return T
            Throw New System.Runtime.Serialization.SerializationException("不允许的类型：" & typeName)
        End Function
    End Class
#End Region

End Class

#Region "旧"

''' <summary>
''' ClassClassCollection is a typed wrapper over CollectionBase. Contains, IndexOf and Remove find
''' items by instance, since ClassClass does not override Equals.
''' </summary>
<Serializable()> Public Class ClassClassCollection
    Inherits CollectionBase
    Default Public Property Item(ByVal index As Integer) As ClassClass
        Get
            Item = CType(List.Item(index), ClassClass)
        End Get
        Set(ByVal Value As ClassClass)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassClass) As Integer
        Add = List.Add(value)
    End Function
    Public Sub Remove(ByVal value As ClassClass)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassClass) As Integer
        IndexOf = List.IndexOf(value)
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassClass)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassClass) As Boolean
        Contains = List.Contains(value)
    End Function

    ''' <summary>
    ''' Every class is searched in list order, and the first student whose ID text matches is
    ''' returned. The result is Nothing when none match.
    ''' </summary>
    Public Function GetStuFromID(ByVal stuid As String) As ClassStudent
        Dim op As ClassClass
        Dim o As ClassStudent
        For Each op In Me.List
            For Each o In op.各学生
                If o.学生ID.ToString = stuid Then
                    GetStuFromID = o
                    Exit Function
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' A message box is shown only when no class matches, and the result then stays Nothing.
    ''' </summary>
    Public Function GetClassFromID(ByVal claid As String) As ClassClass
        GetClassFromID = Nothing
        Dim op As ClassClass
        For Each op In Me.List
            If op.班别ID.ToString = claid Then
                GetClassFromID = op
                Exit Function
            End If
        Next
        MessageBox.Show("该学生所在的班已被删除！")
    End Function

End Class
#End Region

#End Region

#Region "学生"
''' <summary>
''' ClassStudent holds one student's record, made up of detail objects and per-student collections.
''' Its 班时长 is increased by ClassClass.AddTimes on each save.
''' </summary>
<Serializable()> Public Class ClassStudent
    Public Sub New(ByVal Sname As String)
        MyBase.New()
        ' 基本情况 already holds a ClassBaseInf from its field initializer here, so the name can be
        ' set on it directly.
        _id = System.Guid.NewGuid
        基本情况.姓名 = Sname
    End Sub
#Region "属性"
    Private _id As Guid
    Private _baseinf As New ClassBaseInf
    Private _inschool As New ClassInschool
    Private _family As New ClassFamily
    Private _health As New ClassHealth
    Private _pregotoschool As New ClassPreGotoschool
    Private _outgotoschool As New ClassOutGotoschool
    Private _attendance As New ClassAttendanceCollection
    Private _outofline As New ClassOutoflineCollection
    Private _award As New ClassAwardCollection
    Private _comment As New ClassCommmentCollection
    Private _credit As New ClassCreditCollection
    Private _ctotilet As Integer
    Public Property 学生ID() As Guid
        Get
            学生ID = _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 基本情况() As ClassBaseInf
        Get
            基本情况 = _baseinf
        End Get
        Set(ByVal Value As ClassBaseInf)
            _baseinf = Value
        End Set
    End Property
    Public Property 在校情况() As ClassInschool
        Get
            在校情况 = _inschool
        End Get
        Set(ByVal Value As ClassInschool)
            _inschool = Value
        End Set
    End Property
    Public Property 家庭情况() As ClassFamily
        Get
            家庭情况 = _family
        End Get
        Set(ByVal Value As ClassFamily)
            _family = Value
        End Set
    End Property
    Public Property 健康情况() As ClassHealth
        Get
            健康情况 = _health
        End Get
        Set(ByVal Value As ClassHealth)
            _health = Value
        End Set
    End Property
    Public Property 入学资料() As ClassPreGotoschool
        Get
            入学资料 = _pregotoschool
        End Get
        Set(ByVal Value As ClassPreGotoschool)
            _pregotoschool = Value
        End Set
    End Property
    Public Property 离校资料() As ClassOutGotoschool
        Get
            离校资料 = _outgotoschool
        End Get
        Set(ByVal Value As ClassOutGotoschool)
            _outgotoschool = Value
        End Set
    End Property

    Public Property 考勤情况() As ClassAttendanceCollection
        Get
            考勤情况 = _attendance
        End Get
        Set(ByVal Value As ClassAttendanceCollection)
            _attendance = Value
        End Set
    End Property
    Public Property 违纪情况() As ClassOutoflineCollection
        Get
            违纪情况 = _outofline
        End Get
        Set(ByVal Value As ClassOutoflineCollection)
            _outofline = Value
        End Set
    End Property
    Public Property 奖惩情况() As ClassAwardCollection
        Get
            奖惩情况 = _award
        End Get
        Set(ByVal Value As ClassAwardCollection)
            _award = Value
        End Set
    End Property
    Public Property 期末评语() As ClassCommmentCollection
        Get
            期末评语 = _comment
        End Get
        Set(ByVal Value As ClassCommmentCollection)
            _comment = Value
        End Set
    End Property
    Public Property 取得学分() As ClassCreditCollection
        Get
            取得学分 = _credit
        End Get
        Set(ByVal Value As ClassCreditCollection)
            _credit = Value
        End Set
    End Property
    Public Property 班时长() As Integer
        Get
            班时长 = _ctotilet
        End Get
        Set(ByVal Value As Integer)
            _ctotilet = Value
        End Set
    End Property
    ''' <summary>
    ''' This scans the global Classes list for the first class whose 各学生 holds this very instance.
    ''' The match is by instance, and the result is Nothing when no class holds it.
    ''' </summary>
    Public ReadOnly Property 所在班() As ClassClass
        Get
            Dim c As ClassClass
            For Each c In Classes
                If c.各学生.Contains(Me) Then
                    所在班 = c
                    Exit Property
                End If
            Next

        End Get
    End Property
#End Region
End Class
''' <summary>
''' ClassStudentCollection matches by instance too, because ClassStudent does not override Equals.
''' 所在班 depends on this.
''' </summary>
<Serializable()> Public Class ClassStudentCollection
    Inherits CollectionBase
    Default Public Property Item(ByVal index As Integer) As ClassStudent
        Get
            Item = CType(List.Item(index), ClassStudent)
        End Get
        Set(ByVal Value As ClassStudent)
            List.Item(index) = Value
        End Set
    End Property
    Public Function Add(ByVal value As ClassStudent) As Integer
        Add = List.Add(value)
    End Function
    Public Sub Remove(ByVal value As ClassStudent)
        List.Remove(value)
    End Sub
    Public Function IndexOf(ByVal value As ClassStudent) As Integer
        IndexOf = List.IndexOf(value)
    End Function
    Public Sub Insert(ByVal index As Integer, ByVal value As ClassStudent)
        List.Insert(index, value)
    End Sub
    Public Function Contains(ByVal value As ClassStudent) As Boolean
        Contains = List.Contains(value)
    End Function
End Class
#End Region

#Region "教师"
''' <summary>
''' ClassTeacher adds school-staff fields to ClassPerson and gets a new Guid when constructed. Its
''' string fields have no initializers, so they stay Nothing until set.
''' </summary>
<Serializable()> Public Class ClassTeacher
    Inherits ClassPerson
    Public Sub New()
        MyBase.New()
        _id = System.Guid.NewGuid
    End Sub
    Private _id As Guid
    Private _kh As String
    Private _atwork As EnumTeacherAtwork
    Private _subject As String
    Private _grade As String
    Private _competence As String
    Private _hanyu As EnumHanyu
    Private _teacherornot As Boolean
    Private _ingoverment As Boolean
    Private _xzornot As Boolean
    Private _marry As EnumMarry
    Private _nowduty As String
    Private _oldduty As String
    Public Property 教师ID() As Guid
        Get
            教师ID = _id
        End Get
        Set(ByVal Value As Guid)
            _id = Value
        End Set
    End Property
    Public Property 代号() As String
        Get
            代号 = _kh
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _kh = Value
        End Set
    End Property
    Public Property 在职状态() As EnumTeacherAtwork
        Get
            在职状态 = _atwork
        End Get
        Set(ByVal Value As EnumTeacherAtwork)
            _atwork = Value
        End Set
    End Property
    ''' <summary>
    ''' 所属科组 and 所属级组 store any value, including Nothing, with no length limit.
    ''' </summary>
    Public Property 所属科组() As String
        Get
            所属科组 = _subject
        End Get
        Set(ByVal Value As String)
            _subject = Value
        End Set
    End Property
    Public Property 所属级组() As String
        Get
            所属级组 = _grade
        End Get
        Set(ByVal Value As String)
            _grade = Value
        End Set
    End Property
    Public Property 教师资格() As String
        Get
            教师资格 = _competence
        End Get
        Set(ByVal Value As String)
            If Value.Length > 30 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 30)
            End If
            _competence = Value
        End Set
    End Property
    Public Property 普通话等级() As EnumHanyu
        Get
            普通话等级 = _hanyu
        End Get
        Set(ByVal Value As EnumHanyu)
            _hanyu = Value
        End Set
    End Property
    Public Property 教师或教工() As Boolean
        Get
            教师或教工 = _teacherornot
        End Get
        Set(ByVal Value As Boolean)
            _teacherornot = Value
        End Set
    End Property
    Public Property 是否属行政() As Boolean
        Get
            是否属行政 = _xzornot
        End Get
        Set(ByVal Value As Boolean)
            _xzornot = Value
        End Set
    End Property
    Public Property 是否在编() As Boolean
        Get
            是否在编 = _ingoverment
        End Get
        Set(ByVal Value As Boolean)
            _ingoverment = Value
        End Set
    End Property
    Public Property 婚姻状况() As EnumMarry
        Get
            婚姻状况 = _marry
        End Get
        Set(ByVal Value As EnumMarry)
            _marry = Value
        End Set
    End Property
    Public Property 现任职() As String
        Get
            现任职 = _nowduty
        End Get
        Set(ByVal Value As String)
            If Value.Length > 100 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 100)
            End If
            _nowduty = Value
        End Set
    End Property
    Public Property 曾任职() As String
        Get
            曾任职 = _oldduty
        End Get
        Set(ByVal Value As String)
            ' 曾任职 is cut to 200 characters and 现任职 to 100, each after a message box.
            If Value.Length > 200 Then
                MessageBox.Show("字符串过长，过长部分将被忽略！")
                Value = Value.Substring(0, 200)
            End If
            _oldduty = Value
        End Set
    End Property

End Class

#End Region

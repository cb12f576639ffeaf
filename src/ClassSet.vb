' Holds a class's configurable option lists and its teachers collection. Most lists are single
' strings with entries separated by "|". When an instance is constructed, the field initializers
' fill them from the member names of several enums, each list taking a fixed range of numeric
' values, and fill the end-of-term comment list from fixed phrases. The properties read and
' replace each string whole.
Option Explicit On

Imports System

<Serializable()> _
Public Class ClassSet

    ''' <summary>
    ''' Starts as an empty collection, so 各教师 is not Nothing unless the setter is given Nothing.
    ''' </summary>
    Private _teachers As New ClassTeacherCollection
    ''' <summary>
    ''' Field initializers run for every new instance, so each ClassSet gets freshly built default
    ''' lists, while 宿舍, 小组 and 社团 start empty.
    ''' </summary>
    Private _bangan As String = GetEnumGg()
    Private _tuangan As String = GetEnumTg()
    Private _xushenghui As String = GetEnumXsh()
    Private _suse As String = ""
    Private _xiaozu As String = ""
    Private _xueke As String = GetEnumXk()
    Private _shetuan As String = ""
    Private _xsleixing As String = GetEnumXslx()
    Private _ksleixing As String = GetEnumKslx()
    Private _bxjilu As String = GetEnumBxjl()
    Private _gzjilu As String = GetEnumGzjl()
    Private _qmpingyu As String = GetStrQmpy()

#Region "各属性"

    ''' <summary>各科任课教师</summary><remarks></remarks>
    Public Property 各教师() As ClassTeacherCollection
        Get
            Return _teachers
        End Get
        Set(ByVal Value As ClassTeacherCollection)
            _teachers = Value
        End Set
    End Property

    ''' <summary>班干</summary><remarks></remarks>
    Public Property 班干() As String
        Get
            Return _bangan
        End Get
        Set(ByVal Value As String)
            _bangan = Value
        End Set
    End Property

    ''' <summary>团干</summary><remarks></remarks>
    Public Property 团干() As String
        Get
            Return _tuangan
        End Get
        Set(ByVal Value As String)
            _tuangan = Value
        End Set
    End Property

    ''' <summary>学生会</summary><remarks></remarks>
    Public Property 学生会() As String
        Get
            Return _xushenghui
        End Get
        Set(ByVal Value As String)
            _xushenghui = Value
        End Set
    End Property

    ''' <summary>宿舍</summary><remarks></remarks>
    Public Property 宿舍() As String
        Get
            Return _suse
        End Get
        Set(ByVal Value As String)
            _suse = Value
        End Set
    End Property

    ''' <summary>小组</summary><remarks></remarks>
    Public Property 小组() As String
        Get
            Return _xiaozu
        End Get
        Set(ByVal Value As String)
            _xiaozu = Value
        End Set
    End Property

    ''' <summary>学科</summary><remarks></remarks>
    Public Property 学科() As String
        Get
            Return _xueke
        End Get
        Set(ByVal Value As String)
            _xueke = Value
        End Set
    End Property

    ''' <summary>社团</summary><remarks></remarks>
    Public Property 社团() As String
        Get
            Return _shetuan
        End Get
        Set(ByVal Value As String)
            _shetuan = Value
        End Set
    End Property

    ''' <summary>学生学生类型</summary><remarks>采用枚举类型EnumStuKind</remarks>
    Public Property 学生类型() As String
        Get
            Return _xsleixing
        End Get
        Set(ByVal Value As String)
            _xsleixing = Value
        End Set
    End Property

    ''' <summary>考试记录类别</summary><remarks>采用枚举类型EnumExamKind</remarks>
    Public Property 考试类型() As String
        Get
            Return _ksleixing
        End Get
        Set(ByVal Value As String)
            _ksleixing = Value
        End Set
    End Property

    ''' <summary>表现记录类别</summary><remarks>采用枚举类型EnumOutofline</remarks>
    Public Property 表现记录() As String
        Get
            Return _bxjilu
        End Get
        Set(ByVal Value As String)
            _bxjilu = Value
        End Set
    End Property

    ''' <summary>工作记录类别</summary><remarks>采用枚举类型EnumRecordKind</remarks>
    Public Property 工作记录() As String
        Get
            Return _gzjilu
        End Get
        Set(ByVal Value As String)
            _gzjilu = Value
        End Set
    End Property

    ''' <summary>期末评语</summary><remarks></remarks>
    Public Property 期末评语() As String
        Get
            Return _qmpingyu
        End Get
        Set(ByVal Value As String)
            _qmpingyu = Value
        End Set
    End Property


#End Region

#Region "赋初值"

    ''' <summary>
    ''' Joins the names of EnumStuDuty values 1 to 8 in numeric order, with "|" between them and
    ''' none at either end; a value with no member name shows as its digits, as Enum.ToString does.
    ''' Each helper's array upper bound is its count minus one, so changing a range means changing
    ''' the array size and both loops together.
    ''' </summary>
    Private Function GetEnumGg() As String
        Dim i As Integer
        Dim str2(7) As String
        Dim VarTemp As EnumStuDuty
        For i = 1 To 8
            VarTemp = i
            str2(i - 1) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 7
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Takes EnumStuDuty values 9 to 11, so together with 1–8 for 班干 and 12–29 for 学生会 the three
    ''' lists split one enum without overlap; str2(i - 9) maps value 9 to index 0.
    ''' </summary>
    Private Function GetEnumTg() As String
        Dim i As Integer
        Dim str2(2) As String
        Dim VarTemp As EnumStuDuty
        For i = 9 To 11
            VarTemp = i
            str2(i - 9) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 2
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Eighteen values, 12 to 29, fill indices 0 to 17, and the join loop then appends the 17 names
    ''' after the first.
    ''' </summary>
    Private Function GetEnumXsh() As String
        Dim i As Integer
        Dim str2(17) As String
        Dim VarTemp As EnumStuDuty
        For i = 12 To 29
            VarTemp = i
            str2(i - 12) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 17
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Value 0 of EnumSubject is left out; the list runs from 1 to 19.
    ''' </summary>
    Private Function GetEnumXk() As String
        Dim i As Integer
        Dim str2(18) As String
        Dim VarTemp As EnumSubject
        For i = 1 To 19
            VarTemp = i
            str2(i - 1) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 18
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Unlike the duty and subject lists, this one starts at value 0 and uses i as both the enum
    ''' value and the array index.
    ''' </summary>
    Private Function GetEnumXslx() As String
        Dim i As Integer
        Dim str2(4) As String
        Dim VarTemp As EnumStuKind
        For i = 0 To 4
            VarTemp = i
            str2(i) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 4
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Builds the exam-type list from EnumExamKind values 1 to 14, leaving out 0.
    ''' </summary>
    Private Function GetEnumKslx() As String
        Dim i As Integer
        Dim str2(13) As String
        Dim VarTemp As EnumExamKind
        For i = 1 To 14
            VarTemp = i
            str2(i - 1) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 13
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Takes EnumOutofline values 0 to 28, twenty-nine names in all.
    ''' </summary>
    Private Function GetEnumBxjl() As String
        Dim i As Integer
        Dim str2(28) As String
        Dim VarTemp As EnumOutofline
        For i = 0 To 28
            VarTemp = i
            str2(i) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 28
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Same pattern with EnumRecordKind values 0 to 8, nine names.
    ''' </summary>
    Private Function GetEnumGzjl() As String
        Dim i As Integer
        Dim str2(8) As String
        Dim VarTemp As EnumRecordKind
        For i = 0 To 8
            VarTemp = i
            str2(i) = VarTemp.ToString
        Next
        Dim str1 As String = str2(0)
        For i = 1 To 8
            str1 = str1 + "|" + str2(i)
        Next
        Return str1
    End Function

    ''' <summary>
    ''' Builds the default 期末评语 list from fixed phrases. Every appended chunk ends with "|" so
    ''' phrases from adjacent chunks do not run together, and the last chunk has none, so splitting
    ''' on "|" gives no empty entry at the end.
    ''' </summary>
    Private Function GetStrQmpy() As String
        Dim str1 As String
        str1 = "能严格遵守学校纪律，有较强的集体荣誉感|学习目的明确，态度端正，成绩一直保持优秀|为人正直诚恳，尊敬老师，团结同学，关心班集体，待人有礼|"
        str1 += "能认真听从老师的教导，自觉遵守学校的各项规章制度|作认真负责，计划性较强，有始有终，令人放心|心地善良，脾气温柔，活泼可爱，为人坦诚|尊敬老师、团结同学、热爱劳动、关心集体|"
        str1 += "能歌善舞，是班级中的文娱积极分子|平时能积极参加体育锻炼和有益的文娱活动|懂礼貌、明事理，虽然不爱言语，对事物却有自己独到的见解|你头脑聪明，但你没有充分利用，你的精力较分散，花在学习上的精力不多|"
        str1 += "学习方法有待改进，掌握知识不够牢固|学习成绩不容乐观，需努力提高学习成绩|有时上课不够留心，还有些小动作，你能想办法控制自己吗|老师相信你一定能克服贪玩和作业马马虎虎的习惯|"
        str1 += "加油啊！老师知道，还有很多已经教过的生字你不认识|希望你能成为一个德、智、体全面发展的好学生|能够理解老师对你的帮助，还能虚心接受老师和家长的批评|知错能改，上进心强是老师最为欣赏的地方|"
        str1 += "活泼可爱、尊师守纪，学习上自觉刻苦，成绩优良|不够自觉，贪玩，不爱动脑筋，所以成绩进步不大|能积极开动脑筋，大胆回答问题|"
        str1 += "有较强的工作能力，是一位出色的小干部|你的作业本总是那么干干净净，整整齐齐|你是个平凡而又朴实，美丽而又善良的女孩|学习成绩优良，但从不骄傲自满；处处遵守纪律，但依旧天真活泼|能歌善舞、兴趣广泛、知识全面、思维敏捷"
        Return str1
    End Function

#End Region

End Class

' Holds a student's in-school record: codes that tie the student to a class, seat and dormitory
' bed, plus group, society, major, cadre posts and free-text assessments. Numeric setters other
' than 学号 store values as given. Text setters cap length with a message box and truncation, and
' only 代号 and 考号 are trimmed first. Two read-only properties combine the seat row and column, and
' the room and bed, into display strings. The constructor starts all twelve text fields as empty
' strings, so the getters and combining properties begin from text rather than Nothing.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassInschool
	'------------在校信息
	'--必填项
	Private _symbol As String	'代号
	Private _classid As Guid	'所在班别编号
	Private _number As Integer	'学号
	Private _examnum As String	'考号
	Private _seatp As Integer   '座位排
	Private _seatl As Integer   '座位列
	Private _house As String	'住宿房
	Private _bednum As Integer	'住宿床号
	Private _group As String	'所属小组
	Private _assn As String		'参加社团
	Private _specialty As String	'现学专业
	'--非必填项
	Private _studyaim As String		'学习目标
	Private _studyattitude As Integer	'学习态度
	Private _nowduty As String		'现任干部
	Private _nowduty1 As String		'任职二
	Private _nowduty2 As String		'任职三
	Private _dutyed As String		'曾任干部及任期
	Private _behave As String		'在校表现

#Region "-----------------属性部分"

	Public Property 代号() As String
		Get
			Return _symbol
		End Get

		Set(ByVal Value As String)
			' Trimming comes before the length test, so surrounding spaces neither count towards
			' the 50-character cap nor get stored.
			Value = Value.Trim
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_symbol = Value
		End Set
	End Property

	Public Property 所在班别id() As Guid
		Get
			Return _classid
		End Get

		Set(ByVal Value As Guid)
			_classid = Value
		End Set
	End Property
	'---必填项
	Public Property 学号() As Integer
		Get
			Return _number
		End Get

		Set(ByVal Value As Integer)
			' A negative number shows the message and keeps the earlier 学号.
			If Value < 0 Then
				MessageBox.Show("学号取大于0的整数！")
				Exit Property
			End If
			_number = Value
		End Set
	End Property

	Public Property 考号() As String
		Get
			Return _examnum
		End Get

		Set(ByVal Value As String)
			Value = Value.Trim
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_examnum = Value
		End Set
	End Property
	'排列座次
	Public Property 座位排() As Integer
		Get
			Return _seatp
		End Get

		Set(ByVal Value As Integer)
			_seatp = Value
		End Set
	End Property
	Public Property 座位列() As Integer
		Get
			Return _seatl
		End Get

		Set(ByVal Value As Integer)
			_seatl = Value
		End Set
	End Property
	Public ReadOnly Property 座位号() As String
		Get
			Dim x As String
			' Both parts at 0 means no seat was assigned and gives an empty string. Otherwise row
			' 3, column 5 reads "3排5列", and a single zero part is still printed, as in "0排4列".
			If _seatp = 0 And _seatl = 0 Then
				Return ""
			Else
				x = CType(_seatp, String) & "排" & CType(_seatl, String) & "列"
				Return x
			End If
		End Get
	End Property

	Public Property 住宿房() As String
		Get
			Return _house
		End Get

		Set(ByVal Value As String)
			' Unlike the other text setters, the room is stored untrimmed and uncapped.
			_house = Value
		End Set

	End Property

	Public Property 住宿床号() As Integer
		Get
			Return _bednum
		End Get

		Set(ByVal Value As Integer)
			_bednum = Value
		End Set

	End Property

	Public ReadOnly Property 住宿号() As String
		Get
			Dim x As String
			' Blank only when the room is empty and the bed is 0. Room "201" with bed 3 reads
			' "201房3床", and a room with bed 0 still shows "0床".
			If _house = "" And _bednum = 0 Then
				Return ""
			End If
			x = _house & "房" & CType(_bednum, String) & "床"
			Return x
		End Get
	End Property

	Public Property 所属小组() As String
		Get
			Return _group
		End Get

		Set(ByVal Value As String)
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_group = Value
		End Set

	End Property

	Public Property 参加社团() As String
		Get
			Return _assn
		End Get

		Set(ByVal Value As String)
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_assn = Value
		End Set

	End Property

	Public Property 现学专业() As String
		Get
			Return _specialty
		End Get

		Set(ByVal Value As String)
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_specialty = Value
		End Set

	End Property
	'--非必填项
	Public Property 学习目标() As String
		Get
			Return _studyaim
		End Get

		Set(ByVal Value As String)
			If Value.Length > 300 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 300)
			End If
			_studyaim = Value
		End Set

	End Property

	Public Property 学习态度() As Integer
		Get
			Return _studyattitude
		End Get

		Set(ByVal Value As Integer)
			_studyattitude = Value
		End Set

	End Property
	Public ReadOnly Property 学习态度Tostring() As String
		Get
			Dim c As EnumRate
			' Cast to EnumRate, so the default 0 reads 很好 rather than blank.
			c = CType(_studyattitude, EnumRate)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	Public Property 现任干部() As String
		Get
			Return _nowduty
		End Get

		Set(ByVal Value As String)
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_nowduty = Value
		End Set

	End Property

	Public Property 兼任干部1() As String
		Get
			Return _nowduty1
		End Get

		Set(ByVal Value As String)
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_nowduty1 = Value
		End Set

	End Property

	Public Property 兼任干部2() As String
		Get
			Return _nowduty2
		End Get

		Set(ByVal Value As String)
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_nowduty2 = Value
		End Set

	End Property

	Public Property 曾任干部及任期() As String
		Get
			Return _dutyed
		End Get

		Set(ByVal Value As String)
			If Value.Length > 400 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 400)
			End If
			_dutyed = Value
		End Set

	End Property

	Public Property 在校表现() As String
		Get
			Return _behave
		End Get

		Set(ByVal Value As String)
			' The 2000-character cap is the largest in this class; longer text is cut after the
			' message.
			If Value.Length > 2000 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 2000)
			End If
			_behave = Value
		End Set

	End Property
#End Region

	Public Sub New()
		_symbol = ""
		_examnum = ""
		_house = ""
		_group = ""
		_assn = ""
		_specialty = ""
		_studyaim = ""
		_nowduty = ""
		_nowduty1 = ""
		_nowduty2 = ""
		_dutyed = ""
		_behave = ""
	End Sub
End Class

' Holds what is known about a student before enrolment: former school, enrolment date, former
' posts, entry results, awards, penalties, prior qualification and an assessment. Text setters cap
' length with a message box and truncation, and the date setter refuses years outside 1950–2100.
' The constructor gives all six text fields an empty string and gives the enrolment date a parsed
' default.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassPreGotoschool
	'入学前信息
	'--必填项
	Private _oldschool As String	    '原毕业学校
	Private _startdate As Date			'入学时间
	'--非必填项
	Private _oldduty As String			'曾任职务
	Private _oldscore As String			'入学成绩
	Private _oldaward As String			'曾获奖励
	Private _oldpunish As String		'曾受处罚
	Private _oldlevel As Integer		'入学学历
	Private _oldjudge As String			'鉴定

#Region "-------------属性部分"

	Public Property 原毕业学校() As String
		Get
			Return _oldschool
		End Get

		Set(ByVal Value As String)
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_oldschool = Value
		End Set

	End Property

	Public Property 入学时间() As Date
		Get
			' The getter strips any time of day, so callers always receive midnight of the stored
			' date.
			Return _startdate.Date
		End Get

		Set(ByVal Value As Date)
			' A refused year keeps the earlier date; 1950 and 2100 themselves are accepted.
			If Value.Year < 1950 Or Value.Year > 2100 Then
				MessageBox.Show("入学时间的年份不合理！")
				Exit Property
			Else
				_startdate = Value
			End If
		End Set

	End Property

	Public Property 曾任职务() As String
		Get
			Return _oldduty
		End Get

		Set(ByVal Value As String)
			If Value.Length > 200 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 200)
			End If
			_oldduty = Value
		End Set

	End Property

	Public Property 入学成绩() As String
		Get
			Return _oldscore
		End Get

		Set(ByVal Value As String)
			If Value.Length > 300 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 300)
			End If
			_oldscore = Value
		End Set

	End Property

	Public Property 曾获奖励() As String
		Get
			Return _oldaward
		End Get

		Set(ByVal Value As String)
			' Awards and penalties share a 500-character cap, so a 600-character entry keeps its
			' first 500 characters.
			If Value.Length > 500 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 500)
			End If
			_oldaward = Value
		End Set

	End Property

	Public Property 曾受处罚() As String
		Get
			Return _oldpunish
		End Get

		Set(ByVal Value As String)
			If Value.Length > 500 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 500)
			End If
			_oldpunish = Value
		End Set

	End Property

	Public Property 入学学历() As Integer
		Get
			Return _oldlevel
		End Get

		Set(ByVal Value As Integer)
			_oldlevel = Value
		End Set

	End Property

	Public ReadOnly Property 入学学历Tostring() As String
		Get
			Dim c As EnumLevel
			' EnumLevel's 0 member 未知学历 is what an unset 入学学历 shows.
			c = CType(_oldlevel, EnumLevel)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	Public Property 入学鉴定() As String
		Get
			Return _oldjudge
		End Get

		Set(ByVal Value As String)
			If Value.Length > 2000 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 2000)
			End If
			_oldjudge = Value
		End Set

	End Property
#End Region

	Sub New()
		Me._oldschool = ""
		' CType parses this text under the current culture each time an instance is built.
		Me._startdate = CType("2005-9-1", Date)
		Me._oldduty = ""
		Me._oldscore = ""
		Me._oldaward = ""
		Me._oldpunish = ""
		Me._oldjudge = ""
	End Sub

End Class

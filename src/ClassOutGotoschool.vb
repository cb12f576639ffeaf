' Holds how and where a student left school: a leaving-method code, destination, leaving date,
' results, qualification and grade codes, and a final assessment. Text setters cap length with a
' message box and truncation. The date setter refuses years outside 1950–2100. Three Tostring
' properties turn the three codes into display text.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassOutGotoschool
	'------------离校信息
	'--必填项
	Private _outkind As Integer		'离校方式
	'--非必填项
	Private _outplace As String		'毕业去向
	Private _outdate As Date		'毕业时间
	Private _outscore As String		'毕业成绩
	Private _outlevel As Integer	'取得学历
	Private _outrank As Integer		'毕业等级
	Private _outjudge As String		'毕业鉴定

#Region "属性部分-----------------------"

	Public Property 离校方式() As Integer
		Get
			Return _outkind
		End Get

		Set(ByVal Value As Integer)
			_outkind = Value
		End Set

	End Property
	Public ReadOnly Property 离校方式Tostring() As String
		Get
			' The items of the 离校方式 combo: 1 reads normal graduation, 2 non-normal leaving,
			' and the default 0 or anything else reads empty.
			If _outkind = 1 Then
				Return "正常毕业离校"
			ElseIf _outkind = 2 Then
				Return "非正常毕业离校"
			Else
				Return ""
			End If
		End Get
	End Property

	Public Property 毕业去向() As String
		Get
			Return _outplace
		End Get

		Set(ByVal Value As String)
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_outplace = Value
		End Set

	End Property

	Public Property 毕业时间() As Date
		Get
			Return _outdate
		End Get

		Set(ByVal Value As Date)
			' The range is inclusive. A refused year keeps the earlier date, which starts as the
			' constructor's parsed default.
			If Value.Year < 1950 Or Value.Year > 2100 Then
				MessageBox.Show("离校时间的年份不合理！")
				Exit Property
			Else
				_outdate = Value
			End If
		End Set

	End Property

	Public Property 毕业成绩() As String
		Get
			Return _outscore
		End Get

		Set(ByVal Value As String)
			If Value.Length > 300 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 300)
			End If
			_outscore = Value
		End Set

	End Property

	Public Property 取得学历() As Integer
		Get
			Return _outlevel
		End Get

		Set(ByVal Value As Integer)
			_outlevel = Value
		End Set

	End Property
	Public ReadOnly Property 取得学历Tostring() As String
		Get
			Dim c As EnumLevel
			' EnumLevel begins with 未知学历, so the default 0 reads as that name rather than blank.
			c = CType(_outlevel, EnumLevel)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	Public Property 毕业等级() As Integer
		Get
			Return _outrank
		End Get

		Set(ByVal Value As Integer)
			_outrank = Value
		End Set

	End Property
	Public ReadOnly Property 毕业等级Tostring() As String
		Get
			' 0 marks an unset grade and shows blank. Other codes are one above their EnumRank
			' position, so 1 reads 优秀 and 4 reads 不合格.
			If _outrank = 0 Then
				Return ""
			End If
			Dim c As EnumRank
			c = CType(_outrank - 1, EnumRank)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	Public Property 毕业鉴定() As String
		Get
			Return _outjudge
		End Get

		Set(ByVal Value As String)
			If Value.Length > 2000 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 2000)
			End If
			_outjudge = Value
		End Set

	End Property
#End Region

	Sub New()
		' The text is converted with CType at run time, which parses it under the current culture.
		Me._outdate = CType("2008-6-30", Date)
		'毕业时间
		Me._outplace = ""
		Me._outscore = ""
		Me._outjudge = ""
	End Sub

End Class

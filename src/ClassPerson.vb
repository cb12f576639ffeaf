' Holds a person's basic details: name, sex, birth date, political status and join date,
' nationality, and optional contact and residence text. Integer codes are turned into text through
' the enums or fixed strings, and the age is worked out from the birth date against the current
' clock. ToString returns the name, so anything that displays the object through ToString shows
' the name. No constructor is declared, so the text fields stay Nothing and the dates stay at
' their minimum value until set.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassPerson
	'基础类，不建立实例，供其他分类实例对象继承
	'----------基础信息部分
	'--必填项
	Private _name As String		'姓名
	Private _sex As Integer		'性别
	Private _bDate As Date		'出生日期
	Private _age As Integer		'年龄
	Private _party As Integer		'政治面貌
	Private _partyadddate As Date	'入党团时间
	Private _nationality As Integer	'民族
	'--非必填项
	Private _native As String		'籍贯
	Private _residence As String	'户口所在地
	Private _identynum As String	'身份证号码
	Private _phone As String		'电话
	Private _address As String	'住址
	Private _email As String		'Email

#Region "------------------属性部分"

	'---------------基础信息部分-------------

	'-----必填项

	Public Property 姓名() As String
		Get
			Return _name
		End Get
		Set(ByVal Value As String)
			' Trimming first means the 30-character cap counts only the visible name.
			Value = Value.Trim
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_name = Value
		End Set

	End Property
	Public Overrides Function ToString() As String
		' Returns Nothing while no name has been set.
		Return Me._name
	End Function

	Public Property 性别() As Integer
		'1为男，2为女
		Get
			Return _sex
		End Get

		Set(ByVal Value As Integer)
			_sex = Value
		End Set

	End Property
	Public ReadOnly Property 性别ToString() As String
		'将bit类型转成字符型
		Get
			If _sex = 1 Then
				Return "男"
			ElseIf _sex = 2 Then
				Return "女"
			Else
				Return ""
			End If
		End Get
	End Property
	Public Property 出生日期() As Date
		Get
			' Returning .Date drops any time of day that was stored with the birth date.
			Return _bDate.Date
		End Get

		Set(ByVal Value As Date)
			If Value.Year < 1900 Or Value.Year > 2100 Then
				MessageBox.Show("出生日期的年份不合理！")
				Exit Property
			Else
				_bDate = Value
			End If
		End Set

	End Property

	Public ReadOnly Property 年龄() As Integer
		Get
			' An unset birth date is year 1 and fails this test, so -1 signals that no valid date
			' is present.
			If _bDate.Year < 1900 Or _bDate.Year > 2100 Then
				Return -1
			Else
				' DateDiff with DateInterval.Year counts year boundaries crossed, not full years.
				' Someone born in December and checked the next January gets 1.
				Return CType(DateDiff(DateInterval.Year, _bDate, Now), Integer)
			End If
		End Get
	End Property

	Public Property 政治面貌() As Integer
		Get
			Return _party
		End Get

		Set(ByVal Value As Integer)
			_party = Value
		End Set

	End Property

	Public ReadOnly Property 政治面貌Tostring() As String
		Get
			Dim c As EnumParty
			' EnumParty's 0 member is 群众, so an unset status reads as that name.
			c = CType(_party, EnumParty)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	Public Property 入党团时间() As Date
		Get
			Return _partyadddate.Date
		End Get

		Set(ByVal Value As Date)
			If Value.Year < 1900 Or Value.Year > 2100 Then
				MessageBox.Show("输入的年份不合理!")
				Exit Property
			Else
				_partyadddate = Value
			End If
		End Set

	End Property

	Public Property 民族() As Integer
		Get
			Return _nationality
		End Get

		Set(ByVal Value As Integer)
			_nationality = Value
		End Set

	End Property

	Public ReadOnly Property 民族Tostring() As String
		Get
			Dim c As EnumNationality
			' EnumNationality's 0 member is 汉族, which is also what an unset code shows.
			c = CType(_nationality, EnumNationality)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	'----非必填项
	Public Property 籍贯() As String
		Get
			Return _native
		End Get

		Set(ByVal Value As String)
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_native = Value
		End Set

	End Property

	Public Property 户口所在地() As String
		Get
			Return _residence
		End Get

		Set(ByVal Value As String)
			If Value.Length > 100 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 100)
			End If
			_residence = Value
		End Set

	End Property

	Public Property 身份证号码() As String
		Get
			Return _identynum
		End Get

		Set(ByVal Value As String)
			' Only 18, 15 or 0 characters are accepted, and empty clears the number. Any other
			' length shows the message without storing or cutting the value.
			If Value.Length = 18 Or Value.Length = 15 Or Value.Length = 0 Then
				_identynum = Value
			Else
				MessageBox.Show("身份证号码的位数是18位或15位！")
			End If
		End Set

	End Property

	Public Property 电话() As String
		Get
			Return _phone
		End Get

		Set(ByVal Value As String)
			If Value.Length > 50 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 50)
			End If
			_phone = Value
		End Set

	End Property

	Public Property 住址() As String
		Get
			Return _address
		End Get

		Set(ByVal Value As String)
			If Value.Length > 200 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 200)
			End If
			_address = Value
		End Set

	End Property

	Public Property Email() As String
		Get
			Return _email
		End Get

		Set(ByVal Value As String)
			If Value.Length > 100 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 100)
			End If
			_email = Value
		End Set

	End Property
#End Region

End Class

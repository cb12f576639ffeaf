' Holds a student's family record: a guardian object, three integer codes and four free-text
' fields, with Tostring properties that turn the codes into display text. Text setters cap length
' by showing a message box and keeping only the leading characters. The constructor fills the
' guardian and all four text fields, so getters start with an object and empty strings rather than
' Nothing.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassFamily
	'------------家庭成员
	'---------成员所在住处，养父母，监护人
	'--必填项
	Private _guardian As ClassGuardian	'监护人情况
	Private _singlebaby As Integer		'是否独生子女
	Private _relation As Integer		'亲子关系
	Private _attitude As Integer		'教育态度
	'--非必填项
	Private _address As String		'家庭地址
	Private _phone As String		'家庭电话
	Private _money As String		'经济状况
	Private _situation As String	'家庭境况

#Region "------------------属性部分"


	Public Property 监护人情况() As ClassGuardian
		Get
			Return _guardian
		End Get

		Set(ByVal Value As ClassGuardian)
			_guardian = Value
		End Set

	End Property

	'--必填项
	Public Property 是否独生子女() As Integer
		Get
			Return _singlebaby
		End Get

		Set(ByVal Value As Integer)
			_singlebaby = Value
		End Set

	End Property

	Public ReadOnly Property 是否独生子女Tostring() As String
		Get
			' Only 1 and 2 have text; the default 0 and any other code read as an empty string.
			If _singlebaby = 1 Then
				Return "是"
			ElseIf _singlebaby = 2 Then
				Return "否"
			Else
				Return ""
			End If
		End Get
	End Property

	Public Property 亲子关系() As Integer
		Get
			Return _relation
		End Get

		Set(ByVal Value As Integer)
			_relation = Value
		End Set

	End Property

	Public ReadOnly Property 亲子关系Tostring() As String
		Get
			Dim c As EnumRate
			' The stored number is read as an EnumRate member and that member's name is shown, so
			' 0 reads 很好. A number with no member, such as 9, comes back as the digits "9".
			c = CType(_relation, EnumRate)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	Public Property 教育态度() As Integer
		Get
			Return _attitude
		End Get

		Set(ByVal Value As Integer)
			_attitude = Value
		End Set

	End Property

	Public ReadOnly Property 教育态度Tostring() As String
		Get
			Dim c As EnumEduAttitude
			' Same cast as for 亲子关系, but against EnumEduAttitude, whose 0 member 未知教育态度 is what an
			' unset attitude shows.
			c = CType(_attitude, EnumEduAttitude)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	'--非必填项
	Public Property 家庭地址() As String
		Get
			Return _address
		End Get

		Set(ByVal Value As String)
			' A Nothing value throws on Length. A 250-character address is stored as its first 200
			' characters after the message.
			If Value.Length > 200 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 200)
			End If
			_address = Value
		End Set

	End Property

	Public Property 家庭电话() As String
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

	Public Property 经济状况() As String
		Get
			Return _money
		End Get

		Set(ByVal Value As String)
			If Value.Length > 100 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 100)
			End If
			_money = Value
		End Set

	End Property

	Public Property 家庭环境() As String
		Get
			Return _situation
		End Get

		Set(ByVal Value As String)
			If Value.Length > 200 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 200)
			End If
			_situation = Value
		End Set

	End Property
#End Region

	Sub New()
		_guardian = New ClassGuardian
		_address = ""
		_phone = ""
		_money = ""
		_situation = ""
	End Sub

End Class

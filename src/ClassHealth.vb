' Holds one student's health card: height and weight checked against fixed ranges, integer codes
' for myopia, colour blindness and blood type, and two capped text fields. Out-of-range numbers
' are refused with a message box and the earlier value is kept, while over-long text is cut to its
' limit.
Option Explicit On 
Option Strict On
Imports System

<Serializable()> Public Class ClassHealth
	'15个健康指标：
	'1.身高
	'2.体重
	'3.是否近视（单选）
	'4.是否色盲（单选）
	'5.血型（单选）
	'6~14.个人病史（多选）
	'15.健康状况
	'体检数据见体检类
	Private _height As Single				'1身高
	Private _weight As Single				'2体重
	Private _myopia As Integer				'3是否近视（单选）
	Private _coloblind As Integer			'4是否色盲（单选）
	Private _bloodtype As Integer			'5血型（单选）
	Private _familyill As String			'6~14.个人病史（多选）
	Private _health As String				'15.健康状况

#Region "----属性部分"
	Public Property 身高() As Single
		Get
			Return _height
		End Get

		Set(ByVal Value As Single)
			' Bounds are inclusive, so 50 and 250 are stored. A value of 45 shows the message and
			' leaves the height as it was, which is 0 before any accepted value.
			If Value < 50.0F Or Value > 250.0F Then
				MessageBox.Show("请输入合理的身高数据(50厘米-250厘米)！")
				Exit Property
			End If
			_height = Value
		End Set

	End Property

	Public Property 体重() As Single
		Get
			Return _weight
		End Get

		Set(ByVal Value As Single)
			If Value < 10.0F Or Value > 300.0F Then
				MessageBox.Show("请输入合理的体重数据(10公斤-300公斤)！")
				Exit Property
			End If
			_weight = Value
		End Set

	End Property

	Public Property 是否近视() As Integer
		Get
			Return _myopia
		End Get
		Set(ByVal Value As Integer)
			_myopia = Value
		End Set
	End Property

	Public Property 是否色盲() As Integer
		Get
			Return _coloblind
		End Get

		Set(ByVal Value As Integer)
			_coloblind = Value
		End Set
	End Property

	Public Property 血型() As Integer
		Get
			Return _bloodtype
		End Get

		Set(ByVal Value As Integer)
			_bloodtype = Value
		End Set
	End Property

	Public ReadOnly Property 血型Tostring() As String
		Get
			Dim c As EnumBloodType
			' EnumBloodType starts at 未知, so the default 0 shows 未知, and 1 through 4 show A型, B型,
			' AB型 and O型.
			c = CType(_bloodtype, EnumBloodType)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	Public Property 个人病史() As String
		Get
			Return _familyill
		End Get

		Set(ByVal Value As String)
			If Value.Length > 400 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 400)
			End If
			_familyill = Value
		End Set
	End Property

	Public Property 健康状况() As String
		Get
			Return _health
		End Get

		Set(ByVal Value As String)
			If Value.Length > 1000 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 1000)
			End If
			_health = Value
		End Set
	End Property
#End Region

	'______________________初始赋值部分____________

	Sub New()
		' Only the two text fields are initialised here; the numeric fields start at 0.
		_familyill = ""
		_health = ""
	End Sub
End Class

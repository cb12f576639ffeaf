Option Explicit On 
Option Strict On
Imports System

''' <summary>
''' Guardian record, reusing the ClassPerson fields and adding relation, education and job.
''' </summary>
<Serializable()> Public Class ClassGuardian : Inherits ClassPerson
	'--必填项
	Private _relation As Integer	'与被监护人的关系
	''' <summary>
	''' Numeric code, shown as an EnumLevel member name through 文化程度Tostring.
	''' </summary>
	Private _studygua As Integer	'文化程度
	'--非必填项
	Private _workplace As String	'工作单位
	Private _workduty As String		'工作职务

#Region "属性部分-----------------------"

	'------------亲友信息
	'--必填项
	Public Property 与被监护人的关系() As Integer
		Get
			Return _relation
		End Get

		Set(ByVal Value As Integer)
			_relation = Value
		End Set

	End Property

	''' <summary>
	''' The cast does not check range, so a number outside EnumGuardianRla comes back as its digits
	''' rather than a name.
	''' </summary>
	Public ReadOnly Property 与被监护人的关系Tostring() As String
		Get
			Dim c As EnumGuardianRla
			' 0 is 未知, so an unset relation reads as unknown.
			c = CType(_relation, EnumGuardianRla)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property

	Public Property 文化程度() As Integer
		Get
			Return _studygua
		End Get

		Set(ByVal Value As Integer)
			_studygua = Value
		End Set

	End Property

	Public ReadOnly Property 文化程度Tostring() As String
		Get
			Dim c As EnumLevel
			' Same unchecked cast as the relation text, here over EnumLevel.
			c = CType(_studygua, EnumLevel)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	'--非必填项
	Public Property 工作单位() As String
		Get
			Return _workplace
		End Get

		Set(ByVal Value As String)
			' Value must not be Nothing; past 100 characters the user is warned and the text is
			' cut to its first 100.
			If Value.Length > 100 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 100)
			End If
			_workplace = Value
		End Set

	End Property

	Public Property 工作职务() As String
		Get
			Return _workduty
		End Get

		Set(ByVal Value As String)
			' The job title has a tighter cap: 35 characters become the first 30, after a warning.
			If Value.Length > 30 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 30)
			End If
			_workduty = Value
		End Set

	End Property
#End Region

	''' <summary>
	''' Unlike ClassBaseInf, 姓名 is also set to empty here; _relation and _studygua stay 0 until
	''' assigned.
	''' </summary>
	Sub New()
		Me._workplace = ""
		Me._workduty = ""
		姓名 = ""
		籍贯 = ""
		户口所在地 = ""
		身份证号码 = ""
		电话 = ""
		住址 = ""
		Email = ""
		出生日期 = CType("1965-1-1", Date)
		入党团时间 = CType("1995-1-1", Date)
	End Sub

End Class

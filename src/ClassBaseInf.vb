Option Explicit On 
Option Strict On
Imports System

''' <summary>
''' Student record: ClassPerson details plus student type, status, hobbies, character and photo.
''' </summary>
<Serializable()> Public Class ClassBaseInf : Inherits ClassPerson
	'----------基础信息部分
	'--必填项
	Private _stukind As String		'学生类型
	''' <summary>
	''' Stored as a number; 在学状态Tostring turns it into an EnumStuState member name for display.
	''' </summary>
	Private _stustate As Integer		'在学状态
	'--非必填项
	Private _like As String		'爱好特长
	Private _character As String	'性格特征
	'--由管理制度决定
	Private _image As Bitmap		'相片

#Region "-------------属性部分"

	'---------------基础信息部分-------------

	'-----必填项

	Public Property 学生类型() As String
		Get
			Return _stukind
		End Get

		Set(ByVal Value As String)
			_stukind = Value
		End Set

	End Property

	Public Property 在学状态() As Integer
		Get
			Return _stustate
		End Get

		Set(ByVal Value As Integer)
			_stustate = Value
		End Set

	End Property

	Public ReadOnly Property 在学状态Tostring() As String
		Get
			Dim c As EnumStuState
			' The cast does not check range, so a number that matches no EnumStuState member comes
			' back as plain digits, e.g. 7 gives "7".
			c = CType(_stustate, EnumStuState)
			Dim x As String
			x = c.ToString
			Return x
		End Get
	End Property
	'--非必填项
	Public Property 爱好特长() As String
		Get
			Return _like
		End Get

		Set(ByVal Value As String)
			' Value must not be Nothing, since its Length is read first; past 400 characters the
			' user is warned and only the first 400 are kept, so 450 characters become 400.
			If Value.Length > 400 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 400)
			End If
			_like = Value
		End Set

	End Property

	Public Property 性格特征() As String
		Get
			Return _character
		End Get

		Set(ByVal Value As String)
			' Same 400-character cap and warning as 爱好特长.
			If Value.Length > 400 Then
				MessageBox.Show("字符串过长，过长部分将被忽略！")
				Value = Value.Substring(0, 400)
			End If
			_character = Value
		End Set

	End Property
	'--由管理制度决定
	Public Property 相片() As Bitmap
		Get
			Return _image
		End Get

		Set(ByVal Value As Bitmap)
			_image = Value
		End Set

	End Property
#End Region

	Public Enum Genders
		''' <summary>
		''' Numbering starts at 1, so 0 matches no member.
		''' </summary>
		Male = 1
		FeMale = 2
	End Enum

	''' <summary>
	''' Strings start empty so the getters return "" rather than Nothing before any assignment;
	''' _stustate stays 0 and the photo stays Nothing until set. The default dates are converted
	''' from text by CType.
	''' </summary>
	Public Sub New()
		Me._stukind = ""
		Me._like = ""
		Me._character = ""
		籍贯 = ""
		户口所在地 = ""
		身份证号码 = ""
		电话 = ""
		住址 = ""
		Email = ""
		出生日期 = CType("1990-1-1", Date)
		入党团时间 = CType("2000-1-1", Date)
	End Sub

End Class

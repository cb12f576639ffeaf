' Declares the code sets behind the integer fields of the record classes. No member has an
' explicit value, so each enum counts from 0 in the order written. The Tostring properties show
' the member name for a stored number, so reordering or inserting members changes how saved
' numbers read.
Option Explicit On 
Option Strict On
Imports System

'------------------------标志实体对象属性的枚举数据类型---------------------------------

Public Enum EnumPhase
	研究生
	大学
	中专
	职中
	高中
	初中
	小学
	' 义务教育包括小学加初中
	义务教育
End Enum

Public Enum EnumGrade
	一年级
	二年级
	三年级
	四年级
	五年级
	六年级
	七年级
	八年级
	九年级
	十年级
	十一年级
	十二年级
End Enum

Public Enum EnumDepartment
	未知处室
	校长室
	副校长室
	教导处
	教务处
	政教处
	秘书处
	总务处
	团委室
	图书室
	广播室
	体育室

	音乐室
	美术室
	油印室
	校医室
	心理辅导室
	电脑室
	物理实验室
	化学实验室
	生物实验室
End Enum

''' <summary>
''' Read directly by 取得学历Tostring and 入学学历Tostring, so 0 (未知学历) doubles as the unset value.
''' </summary>
Public Enum EnumLevel
	未知学历
	博士后
	博士
	研究生
	大学本科
	大学专科
	中等专科
	高中
	初中
	小学
	无学历
End Enum

Public Enum EnumParty
	群众
	共产党员
	共青团员
	少先队员
	民主党派党员
End Enum

Public Enum EnumNationality
	汉族
	蒙古族
	回族
	藏族
	维吾尔族
	苗族
	彝族
	壮族
	布依族
	朝鲜族
	满族
	侗族
	瑶族
	白族
	土家族
	哈尼族
	哈萨克族
	傣族
	黎族
	傈僳族
	佤族
	畲族
	高山族
	拉祜族
	水族
	东乡族
	纳西族
	景颇族
	柯尔克孜族
	土族
	达斡尔族
	仫佬族
	羌族
	布朗族
	撒拉族
	毛南族
	仡佬族
	锡伯族
	阿昌族
	普米族
	塔吉克族
	怒族
	乌孜别克族
	俄罗斯族
	鄂温克族
	德昂族
	保安族
	裕固族
	京族
	塔塔尔族
	独龙族
	鄂伦春族
	赫哲族
	门巴族
	珞巴族
	基诺族
End Enum

Public Enum EnumGuardianRla
	未知
	父
	母
	爷
	奶
	哥
	姐
	叔
	姑
	舅
	姨
	养父
	养母
	其他
End Enum

'------------------------在校信息


Public Enum EnumRate
	很好
	良好
	一般
	较差
	很差
End Enum

''' <summary>
''' Read by 教育态度Tostring, where an unset 0 lands on the unknown member.
''' </summary>
Public Enum EnumEduAttitude
	未知教育态度
	民主的
	专横的
	不关心的
	拒绝的
	娇宠的
	干涉的
	支配的
End Enum

Public Enum EnumDay
	星期日
	星期一
	星期二
	星期三
	星期四
	星期五
	星期六
End Enum

''' <summary>
''' 毕业等级Tostring subtracts 1 before casting, so a stored 1 maps here to 优秀 and a stored 0 never
''' reaches this enum.
''' </summary>
Public Enum EnumRank
	优秀
	良好
	合格
	不合格
End Enum
'---------------------健康卡数据
'是否近视，是否色盲，血型
Public Enum EnumBloodType
	未知
	A型
	B型
	AB型
	O型
End Enum

'---------------------行为规范类
Public Enum EnumOutofline
	认真学习
	有礼貌
	搞好卫生
	拾金不昧
	认真值日
	见义勇为
	帮助他人
	迟到
	早退
	旷课
	不交作业
	考试作弊
	上课睡觉
	上课开小差
	自习课吵闹
	宿舍熄灯后吵闹
	不尊重老师
	欺侮同学
	看不健康的书刊音像制品
	随地吐痰
	乱扔废弃物
	乱写乱画
	损坏公物
	抽烟
	喝酒
	打架
	赌博
	偷盗
	抢劫
End Enum

'---------------------获奖处罚类
Public Enum EnumDistinction
	未知级
	国家级
	省级
	市级
	区县级
	镇级
	校级
	级级
	班级
End Enum
'-----------------------作息时间
Public Enum EnumAttendance
	迟到
	早退
	旷课
	事假
	病假
End Enum

'-------------------------考试信息
Public Enum EnumExamKind
	未知考试类型
	单元测试
	综合测试
	期中考试
	期末考试
	课程终结考试
	学分认定考试
	毕业考试
	会考
	高考
	随堂测试
	月考
	模拟考
	统考
	抽测
End Enum

'-----------------------汉语等级测试
Public Enum EnumHanyu
	未知
	一甲
	一乙
	二甲
	二乙
	三甲
	三乙
End Enum

'-----------------
Public Enum EnumMarry
	未知
	未婚
	已婚
	离异
End Enum

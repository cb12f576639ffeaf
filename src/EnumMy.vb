''' <summary>
''' Integer-coded enums for subjects, record kinds, student and teacher status and duty, lesson
''' periods and weeks, each member given an explicit value so its number stays fixed if members are
''' reordered. Every enum except EnumSex and EnumShifou has a 0 member, which is what an unset
''' variable of that type holds.
''' </summary>
Public Enum EnumSubject
    未知学科 = 0
    政治 = 1
    语文 = 2
    数学 = 3
    英语 = 4
    物理 = 5
    化学 = 6
    历史 = 7
    地理 = 8
    生物 = 9
    音乐 = 10
    体育 = 11
    美术 = 12
    理综 = 13
    文综 = 14
    大综合 = 15
    信息技术 = 16
    通用技术 = 17
    科学 = 18
    社会 = 19
End Enum

''' <summary>
''' Zero is 个别教育记录, so an unset EnumRecordKind reads as that kind rather than 其它记录 (8).
''' </summary>
Public Enum EnumRecordKind
    个别教育记录 = 0
    家长联系记录 = 1
    任课教师联系记录 = 2
    班务综合记录 = 3
    班级活动记录 = 4
    家长会记录 = 5
    主题班会记录 = 6
    会议学习记录 = 7
    其它记录 = 8
End Enum


Public Enum EnumStuState
    在学 = 0
    毕业 = 1
    结业 = 2
    休学 = 3
    退学 = 4
    缀学 = 5
End Enum


Public Enum EnumStuKind
    正常生 = 0
    计外生 = 1
    复读生 = 2
    旁听生 = 3
    复学生 = 4
End Enum


''' <summary>
''' Values run 0 to 29 in sequence rather than as bit flags, so duties cannot be combined: 班长 (1) Or
''' 副班长 (2) gives 3, which is 学习委员.
''' </summary>
Public Enum EnumStuDuty
    无 = 0
    班长 = 1
    副班长 = 2
    学习委员 = 3
    劳动委员 = 4
    纪律委员 = 5
    生活委员 = 6
    体育委员 = 7
    文娱委员 = 8
    团支书 = 9
    组织委员 = 10
    宣传委员 = 11
    校团委组织委员 = 12
    校团委宣传委员 = 13
    学生会主席 = 14
    学生会副主席 = 15
    学习部部长 = 16
    学习部副部长 = 17
    生活部部长 = 18
    生活部副部长 = 19
    文化部部长 = 20
    文化部副部长 = 21
    宣传部部长 = 22
    宣传部副部长 = 23
    体育部部长 = 24
    体育部副部长 = 25
    勤工俭学部部长 = 26
    勤工俭学部副部长 = 27
    社团部部长 = 28
    社团部副部长 = 29
End Enum


Public Enum EnumTeacherDuty
    未知职位 = 0
    校长 = 1
    副校长 = 2
    主任 = 3
    副主任 = 4
    干事 = 5
    人事秘书 = 6
    校长助理 = 7
    财务 = 8
    党委书记 = 9
    党委副书记 = 10
    团委书记 = 11
    团委副书记 = 12
    少先队辅导员 = 13
    级组长 = 14
    科组长 = 15
    班主任 = 16
    副班主任 = 17
End Enum

Public Enum EnumTeacherAtwork
    在职 = 0
    退休 = 1
    病休 = 2
    产假 = 3
    试用 = 4
    借调 = 5
    临时 = 6
End Enum


''' <summary>
''' Stored as 性别: 1 is 男 and 2 is 女; an unset variable holds 0, which is neither.
''' </summary>
Public Enum EnumSex
    男 = 1
    女 = 2
End Enum

''' <summary>
''' Stored as 是否独生子女 and 是否近视: 1 is 是 and 2 is 否; 0 is unset.
''' </summary>
Public Enum EnumShifou
    是 = 1
    否 = 2
End Enum

''' <summary>
''' The numeric order does not follow the clock: 1 to 13 are numbered lessons, 14 to 18 are parts of
''' the day, and 19 to 23 are named activities, so 早读 (19) sorts after 全天 (18).
''' </summary>
Public Enum Enumperiod
    未知时段 = 0
    第一节 = 1
    第二节 = 2
    第三节 = 3
    第四节 = 4
    第五节 = 5
    第六节 = 6
    第七节 = 7
    第八节 = 8
    第九节 = 9
    第十节 = 10
    晚修第一节 = 11
    晚修第二节 = 12
    晚修第三节 = 13
    上午 = 14
    中午 = 15
    下午 = 16
    晚上 = 17
    全天 = 18
    早读 = 19
    午读 = 20
    早操 = 21
    课间操 = 22
    眼保健操 = 23
End Enum

''' <summary>
''' Each member's value equals its week number, so CType(5, EnumWeek) gives 第五周; values above 30
''' have no named member.
''' </summary>
Public Enum EnumWeek
    未知周次 = 0
    第一周 = 1
    第二周 = 2
    第三周 = 3
    第四周 = 4
    第五周 = 5
    第六周 = 6
    第七周 = 7
    第八周 = 8
    第九周 = 9
    第十周 = 10
    第十一周 = 11
    第十二周 = 12
    第十三周 = 13
    第十四周 = 14
    第十五周 = 15
    第十六周 = 16
    第十七周 = 17
    第十八周 = 18
    第十九周 = 19
    第二十周 = 20
    第二十一周 = 21
    第二十二周 = 22
    第二十三周 = 23
    第二十四周 = 24
    第二十五周 = 25
    第二十六周 = 26
    第二十七周 = 27
    第二十八周 = 28
    第二十九周 = 29
    第三十周 = 30
End Enum

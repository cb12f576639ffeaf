' Fills the student detail form's combo boxes and binds its controls to the parts of the selected
' student, so edits write straight back to that student. On load the form copies SelStudent into
' ThisStu, runs every SetCtrl method to fill item lists, then every SetBind method to attach
' Binding objects, then shows the photo and picks the opening tab. Item lists must exist before
' binding, because many bindings map a property to SelectedIndex, and the stored number is just a
' position in a list. Every binding except the age box routes its Parse event to ThisStuSavedTrue,
' which sets Saved on the student's class.
Partial Public Class FormStuMsg
    Inherits System.Windows.Forms.Form

    Private Sub FormStuMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '窗体载入
        ThisStu = SelStudent
        ' Lists are filled before any SetBind call because a SelectedIndex binding pushes the
        ' stored number into the combo at once, and an index past the items already present is out
        ' of range for the list.
        SetCtrlJb() '设置基本界面
        SetCtrlZx()  '设置在校界面
        SetCtrlJt() '设置家庭信息界面
        SetCtrlJk() 'set health control 
        SetCtrlRx() '设置入学信息界面
        SetCtrlBy()
        '绑定基本信息控件数据
        SetBindJb()  'bind basic control data
        SetBindZx()
        SetBindJt()
        SetBindJk()
        SetBindRx()
        SetBindBy()
        ' The photo is assigned directly rather than bound, so a later change to PtBStu.Image does
        ' not write back to 相片.
        PtBStu.Image = ThisStu.基本情况.相片 '设置相片控件
        ' ShowStuMsgIndex chooses which tab is open when the form appears.
        TabControlStuMsg.SelectedIndex = ShowStuMsgIndex
        ' Chg is set only after bindings, photo and tab selection are done, so it keeps its
        ' earlier value during the whole setup.
        Chg = True
    End Sub
#Region "基本信息"
    ''' <summary>
    ''' Requires ThisStu.所在班, its 班设置 and the 学生类型 string to be non-null, since they are
    ''' dereferenced here without a check.
    ''' </summary>
    Public Sub SetCtrlJb()
        Dim I As Integer
        For I = 0 To 5
            ' Six states, 0 to 5, are added in enum order, so an item's position equals the enum
            ' value that the SelectedIndex binding stores in 在学状态.
            CbZxZt.Items.Add(CType(I, EnumStuState).ToString)
        Next
        Dim StrXsnx() As String
        If ThisStu.所在班.班设置.学生类型.Length > 0 Then
            '如果已添加了学生类型，添加到控件中 'if already added student type,add it to control
            StrXsnx = ThisStu.所在班.班设置.学生类型.Split("|"c)
            CbXsnx.Items.AddRange(StrXsnx)
        Else
            '否则添加默认的
            For I = 0 To 4
                CbXsnx.Items.Add(CType(I, EnumStuKind).ToString)
            Next
        End If
        ' The blank at position 0 lets 性别 = 0 mean no choice, while 1 and 2 are the two listed
        ' values.
        CbXb.Items.Add("")
        CbXb.Items.Add("男")
        CbXb.Items.Add("女")
        For I = 0 To 4
            CbZzmm.Items.Add(CType(I, EnumParty).ToString)
        Next
        For I = 0 To 55
            CbMz.Items.Add(CType(I, EnumNationality).ToString)
        Next
        PlRtsj.Visible = False
    End Sub
    ''' <summary>
    ''' Combos with a fixed list bind SelectedIndex (a number), text boxes and combos filled from
    ''' class settings bind Text, and date pickers bind Value, each against a property of
    ''' ThisStu.基本情况.
    ''' </summary>
    Public Sub SetBindJb()
        Dim bdgZxzt As New Binding("SelectedIndex", ThisStu.基本情况, "在学状态")

        ' Parse runs when the control's value is written back to the property. The handler leaves
        ' the value untouched and only sets the class flag.
        AddHandler bdgZxzt.Parse, AddressOf ThisStuSavedTrue
        CbZxZt.DataBindings.Add(bdgZxzt)
        Dim bdgXsnx As New Binding("Text", ThisStu.基本情况, "学生类型")
        AddHandler bdgXsnx.Parse, AddressOf ThisStuSavedTrue
        CbXsnx.DataBindings.Add(bdgXsnx)
        Dim bdgXm As New Binding("Text", ThisStu.基本情况, "姓名")
        AddHandler bdgXm.Parse, AddressOf ThisStuSavedTrue
        TbXm.DataBindings.Add(bdgXm)
        Dim bdgXb As New Binding("SelectedIndex", ThisStu.基本情况, "性别")
        AddHandler bdgXb.Parse, AddressOf ThisStuSavedTrue
        CbXb.DataBindings.Add(bdgXb)
        Dim bdgCsrq As New Binding("Value", ThisStu.基本情况, "出生日期")
        AddHandler bdgCsrq.Parse, AddressOf ThisStuSavedTrue
        DtCsrq.DataBindings.Add(bdgCsrq)
        ' Age has no Parse handler, so a value written back from TbNl does not set the Saved flag.
        Dim bdgNl As New Binding("Text", ThisStu.基本情况, "年龄")
        TbNl.DataBindings.Add(bdgNl)
        Dim bdgZzmm As New Binding("SelectedIndex", ThisStu.基本情况, "政治面貌")
        AddHandler bdgZzmm.Parse, AddressOf ThisStuSavedTrue
        CbZzmm.DataBindings.Add(bdgZzmm)
        Dim bdgRtsj As New Binding("Value", ThisStu.基本情况, "入党团时间")
        AddHandler bdgRtsj.Parse, AddressOf ThisStuSavedTrue
        DtRtsj.DataBindings.Add(bdgRtsj)
        Dim bdgMz As New Binding("SelectedIndex", ThisStu.基本情况, "民族")
        AddHandler bdgMz.Parse, AddressOf ThisStuSavedTrue
        CbMz.DataBindings.Add(bdgMz)
        Dim bdgJg As New Binding("Text", ThisStu.基本情况, "籍贯")
        AddHandler bdgJg.Parse, AddressOf ThisStuSavedTrue
        TbJg.DataBindings.Add(bdgJg)
        Dim bdgHkszd As New Binding("Text", ThisStu.基本情况, "户口所在地")
        AddHandler bdgHkszd.Parse, AddressOf ThisStuSavedTrue
        TbHkszd.DataBindings.Add(bdgHkszd)
        Dim bdgSfzhm As New Binding("Text", ThisStu.基本情况, "身份证号码")
        AddHandler bdgSfzhm.Parse, AddressOf ThisStuSavedTrue
        TbSfzhm.DataBindings.Add(bdgSfzhm)
        Dim bdgXgtz As New Binding("Text", ThisStu.基本情况, "性格特征")
        AddHandler bdgXgtz.Parse, AddressOf ThisStuSavedTrue
        TbXgtz.DataBindings.Add(bdgXgtz)
        Dim bdgAhtc As New Binding("Text", ThisStu.基本情况, "爱好特长")
        AddHandler bdgAhtc.Parse, AddressOf ThisStuSavedTrue
        TbAhtc.DataBindings.Add(bdgAhtc)
        Dim bdgZz As New Binding("Text", ThisStu.基本情况, "住址")
        AddHandler bdgZz.Parse, AddressOf ThisStuSavedTrue
        TbZz.DataBindings.Add(bdgZz)
        Dim bdgDh As New Binding("Text", ThisStu.基本情况, "电话")
        AddHandler bdgDh.Parse, AddressOf ThisStuSavedTrue
        TbDh.DataBindings.Add(bdgDh)
        Dim bdgEmail As New Binding("Text", ThisStu.基本情况, "Email")
        AddHandler bdgEmail.Parse, AddressOf ThisStuSavedTrue
        TbEmail.DataBindings.Add(bdgEmail)
    End Sub
#End Region
#Region "在校信息"
    Public Sub SetCtrlZx()
        '添加在校信息界面中的信息
        Dim StrWz(40) As String
        Dim I As Integer
        StrWz(0) = ""
        CbXh.Items.Add("")
        ' CbXh ends with 100 items, a blank and then 1 to 99, so a 学号 stored as SelectedIndex 37
        ' displays 37.
        For I = 1 To 40
            CbXh.Items.Add(I)
            StrWz(I) = I
        Next
        For I = 41 To 99
            CbXh.Items.Add(I)
        Next
        CbZwX.Items.AddRange(StrWz)
        CbZwY.Items.AddRange(StrWz)

        If ThisStu.所在班.班设置.宿舍.Length > 0 Then
            Dim StrSs() As String = ThisStu.所在班.班设置.宿舍.Split("|"c)
            ' The blank house entry is only added when the class has houses. With none, the combo
            ' gets no items.
            CbbHouse.Items.Add("")
            CbbHouse.Items.AddRange(StrSs)
        End If
        CbbBed.Items.AddRange(StrWz)
        '添加学习态度
        For I = 0 To 4
            CbXxtd.Items.Add(CType(I, EnumRate).ToString)
        Next

        Dim strGB() As String
        ' If any of the three cadre lists is set, all three are joined into one array in order,
        ' and an empty list still splits into one blank string. Example: 班干 "A|B", 团干 "" and 学生会
        ' "C" give lengths 2, 1 and 1, L = 3, and strGB = A, B, blank, C.
        If ThisStu.所在班.班设置.班干.Length > 0 Or ThisStu.所在班.班设置.团干.Length > 0 Or ThisStu.所在班.班设置.学生会.Length > 0 Then
            Dim StrBG(), StrTG(), StrXSH() As String
            StrBG = ThisStu.所在班.班设置.班干.Split("|"c)
            StrTG = ThisStu.所在班.班设置.团干.Split("|"c)
            StrXSH = ThisStu.所在班.班设置.学生会.Split("|"c)
            Dim GBLon As Integer = StrBG.Length
            Dim TGLon As Integer = StrTG.Length
            Dim XSHLon As Integer = StrXSH.Length
            ' L is the last index, one below the total count, because ReDim takes an upper bound
            ' rather than a length.
            Dim L As Integer = GBLon + TGLon + XSHLon - 1
            ReDim strGB(L)
            StrBG.CopyTo(strGB, 0)
            StrTG.CopyTo(strGB, GBLon)
            StrXSH.CopyTo(strGB, GBLon + TGLon)
        Else
            ' Fallback list of 30 entries: a blank at 0, then EnumStuDuty 1 to 29.
            ReDim strGB(29)
            strGB(0) = ""
            For I = 1 To 29
                strGB(I) = CType(I, EnumStuDuty).ToString
            Next
        End If

        ' The same list feeds the current-post combo and both extra-post combos. Each combo keeps
        ' its own item collection.
        CbXrgb.Items.AddRange(strGB)
        CbXrgb1.Items.AddRange(strGB)
        CbXrgb2.Items.AddRange(strGB)

        ' Group and association lists get no blank item and stay empty when the setting is empty.
        If ThisStu.所在班.班设置.小组.Length > 0 Then
            Dim StrXz() As String = ThisStu.所在班.班设置.小组.Split("|"c)
            CbbGroup.Items.AddRange(StrXz)
        End If
        If ThisStu.所在班.班设置.社团.Length > 0 Then
            Dim Strst() As String = ThisStu.所在班.班设置.社团.Split("|"c)
            CbbAssn.Items.AddRange(Strst)
        End If
        If ThisStu.所在班.班设置.学科.Length > 0 Then
            Dim StrZy() As String = ThisStu.所在班.班设置.学科.Split("|"c)
            TbXxZy.Items.AddRange(StrZy)
        Else
            ' Fallback subjects are EnumSubject 1 to 12 followed by two literal entries, 14 items
            ' in all. Since 现学专业 binds by Text, the stored value is the displayed string.
            For I = 1 To 12
                TbXxZy.Items.Add(CType(I, EnumSubject).ToString)
            Next
            TbXxZy.Items.Add("理科")
            TbXxZy.Items.Add("文科")
        End If
    End Sub
    ''' <summary>
    ''' Seat row, seat column, bed and 学号 bind by position into the numeric lists built in
    ''' SetCtrlZx. House, group, association, posts and major bind by the displayed string.
    ''' </summary>
    Public Sub SetBindZx()
        Dim bdgXh As New Binding("SelectedIndex", ThisStu.在校情况, "学号")
        AddHandler bdgXh.Parse, AddressOf ThisStuSavedTrue
        CbXh.DataBindings.Add(bdgXh)
        Dim bdgDh As New Binding("Text", ThisStu.在校情况, "代号")
        AddHandler bdgDh.Parse, AddressOf ThisStuSavedTrue
        TbDhZx.DataBindings.Add(bdgDh)
        Dim bdgKh As New Binding("Text", ThisStu.在校情况, "考号")
        AddHandler bdgKh.Parse, AddressOf ThisStuSavedTrue
        TbKh.DataBindings.Add(bdgKh)
        Dim bdgZwx As New Binding("SelectedIndex", ThisStu.在校情况, "座位排")
        AddHandler bdgZwx.Parse, AddressOf ThisStuSavedTrue
        CbZwX.DataBindings.Add(bdgZwx)
        Dim bdgZwY As New Binding("SelectedIndex", ThisStu.在校情况, "座位列")
        AddHandler bdgZwY.Parse, AddressOf ThisStuSavedTrue
        CbZwY.DataBindings.Add(bdgZwY)
        Dim bdgSush As New Binding("Text", ThisStu.在校情况, "住宿房")
        AddHandler bdgSush.Parse, AddressOf ThisStuSavedTrue
        CbbHouse.DataBindings.Add(bdgSush)
        Dim bdgSucHao As New Binding("SelectedIndex", ThisStu.在校情况, "住宿床号")
        AddHandler bdgSucHao.Parse, AddressOf ThisStuSavedTrue
        CbbBed.DataBindings.Add(bdgSucHao)
        Dim bdgGroup As New Binding("Text", ThisStu.在校情况, "所属小组")
        AddHandler bdgGroup.Parse, AddressOf ThisStuSavedTrue
        CbbGroup.DataBindings.Add(bdgGroup)
        Dim bdgAssn As New Binding("Text", ThisStu.在校情况, "参加社团")
        AddHandler bdgAssn.Parse, AddressOf ThisStuSavedTrue
        CbbAssn.DataBindings.Add(bdgAssn)
        Dim bdgGb As New Binding("Text", ThisStu.在校情况, "现任干部")
        AddHandler bdgGb.Parse, AddressOf ThisStuSavedTrue
        CbXrgb.DataBindings.Add(bdgGb)
        Dim bdgGb1 As New Binding("Text", ThisStu.在校情况, "兼任干部1")
        AddHandler bdgGb1.Parse, AddressOf ThisStuSavedTrue
        CbXrgb1.DataBindings.Add(bdgGb1)
        Dim bdgGb2 As New Binding("Text", ThisStu.在校情况, "兼任干部2")
        AddHandler bdgGb2.Parse, AddressOf ThisStuSavedTrue
        CbXrgb2.DataBindings.Add(bdgGb2)
        Dim bdgCrgb As New Binding("Text", ThisStu.在校情况, "曾任干部及任期")
        AddHandler bdgCrgb.Parse, AddressOf ThisStuSavedTrue
        TbCrgb.DataBindings.Add(bdgCrgb)
        Dim bdgXxzy As New Binding("Text", ThisStu.在校情况, "现学专业")
        AddHandler bdgXxzy.Parse, AddressOf ThisStuSavedTrue
        TbXxZy.DataBindings.Add(bdgXxzy)
        Dim bdgXxtd As New Binding("SelectedIndex", ThisStu.在校情况, "学习态度")
        AddHandler bdgXxtd.Parse, AddressOf ThisStuSavedTrue
        CbXxtd.DataBindings.Add(bdgXxtd)
        Dim bdgXxmb As New Binding("Text", ThisStu.在校情况, "学习目标")
        AddHandler bdgXxmb.Parse, AddressOf ThisStuSavedTrue
        TbXxmb.DataBindings.Add(bdgXxmb)
    End Sub
#End Region
#Region "家庭情况"
    Public Sub SetCtrlJt()
        ' The 是否独生子女 combo holds blank, 是 and 否, so its stored index is 0 for unset and 1 or 2 for
        ' the answers. The lists that follow use enum order from 0: 5 rates, 8 attitudes, 14
        ' relations, 11 levels, 5 party values and 56 nationalities.
        CbDszn.Items.Add("")
        CbDszn.Items.Add("是")
        CbDszn.Items.Add("否")
        Dim I As Integer
        For I = 0 To 4
            CbQzgx.Items.Add(CType(I, EnumRate).ToString)
        Next
        For I = 0 To 7
            CbJytd.Items.Add(CType(I, EnumEduAttitude).ToString)
        Next
        For I = 0 To 13
            CbGx.Items.Add(CType(I, EnumGuardianRla).ToString)
        Next
        CbXbJt.Items.Add("")
        CbXbJt.Items.Add("男")
        CbXbJt.Items.Add("女")
        For I = 0 To 10
            CbWhcd.Items.Add(CType(I, EnumLevel).ToString)
        Next
        For I = 0 To 4
            CbZzmmJt.Items.Add(CType(I, EnumParty).ToString)
        Next
        For I = 0 To 55
            CbMzJt.Items.Add(CType(I, EnumNationality).ToString)
        Next
    End Sub
    Public Sub SetBindJt()
        Dim bdgDsznxm As New Binding("SelectedIndex", ThisStu.家庭情况, "是否独生子女")
        AddHandler bdgDsznxm.Parse, AddressOf ThisStuSavedTrue
        CbDszn.DataBindings.Add(bdgDsznxm)
        Dim bdgQzgx As New Binding("SelectedIndex", ThisStu.家庭情况, "亲子关系")
        AddHandler bdgQzgx.Parse, AddressOf ThisStuSavedTrue
        CbQzgx.DataBindings.Add(bdgQzgx)
        Dim bdgJytd As New Binding("SelectedIndex", ThisStu.家庭情况, "教育态度")
        AddHandler bdgJytd.Parse, AddressOf ThisStuSavedTrue
        CbJytd.DataBindings.Add(bdgJytd)
        Dim bdgJtdz As New Binding("Text", ThisStu.家庭情况, "家庭地址")
        AddHandler bdgJtdz.Parse, AddressOf ThisStuSavedTrue
        TbJtdz.DataBindings.Add(bdgJtdz)
        Dim bdgJtdh As New Binding("Text", ThisStu.家庭情况, "家庭电话")
        AddHandler bdgJtdh.Parse, AddressOf ThisStuSavedTrue
        TbJtdh.DataBindings.Add(bdgJtdh)
        Dim bdgJthj As New Binding("Text", ThisStu.家庭情况, "家庭环境")
        AddHandler bdgJthj.Parse, AddressOf ThisStuSavedTrue
        TbJthj.DataBindings.Add(bdgJthj)
        Dim bdgJjzk As New Binding("Text", ThisStu.家庭情况, "经济状况")
        AddHandler bdgJjzk.Parse, AddressOf ThisStuSavedTrue
        TbJjzk.DataBindings.Add(bdgJjzk)
        ' The bindings below hold the guardian object read here. If another object is later
        ' assigned to 监护人情况, these controls keep showing the old one.
        Dim Guardian As ClassGuardian = ThisStu.家庭情况.监护人情况
        Dim bdgGx As New Binding("SelectedIndex", Guardian, "与被监护人的关系")
        AddHandler bdgGx.Parse, AddressOf ThisStuSavedTrue
        CbGx.DataBindings.Add(bdgGx)
        Dim bdgXm As New Binding("Text", Guardian, "姓名")
        AddHandler bdgXm.Parse, AddressOf ThisStuSavedTrue
        TbXmJt.DataBindings.Add(bdgXm)
        Dim bdgXb As New Binding("SelectedIndex", Guardian, "性别")
        AddHandler bdgXb.Parse, AddressOf ThisStuSavedTrue
        CbXbJt.DataBindings.Add(bdgXb)
        Dim bdgCsrq As New Binding("Value", Guardian, "出生日期")
        AddHandler bdgCsrq.Parse, AddressOf ThisStuSavedTrue
        DtpCsrqJt.DataBindings.Add(bdgCsrq)
        Dim bdgWhcd As New Binding("SelectedIndex", Guardian, "文化程度")
        AddHandler bdgWhcd.Parse, AddressOf ThisStuSavedTrue
        CbWhcd.DataBindings.Add(bdgWhcd)
        Dim bdgZzmmJt As New Binding("SelectedIndex", Guardian, "政治面貌")
        AddHandler bdgZzmmJt.Parse, AddressOf ThisStuSavedTrue
        CbZzmmJt.DataBindings.Add(bdgZzmmJt)
        Dim bdgMz As New Binding("SelectedIndex", Guardian, "民族")
        AddHandler bdgMz.Parse, AddressOf ThisStuSavedTrue
        CbMzJt.DataBindings.Add(bdgMz)
        Dim bdgJg As New Binding("Text", Guardian, "籍贯")
        AddHandler bdgJg.Parse, AddressOf ThisStuSavedTrue
        TbJgJt.DataBindings.Add(bdgJg)
        Dim bdgGzdw As New Binding("Text", Guardian, "工作单位")
        AddHandler bdgGzdw.Parse, AddressOf ThisStuSavedTrue
        TbGzdw.DataBindings.Add(bdgGzdw)
        Dim bdggzzw As New Binding("Text", Guardian, "工作职务")
        AddHandler bdggzzw.Parse, AddressOf ThisStuSavedTrue
        TbGzzw.DataBindings.Add(bdggzzw)
        Dim bdgDh As New Binding("Text", Guardian, "电话")
        AddHandler bdgDh.Parse, AddressOf ThisStuSavedTrue
        TbDhJt.DataBindings.Add(bdgDh)
    End Sub

#End Region
#Region "健康信息"
    Public Sub SetCtrlJk()
        ' Myopia and colour blindness use blank, 是 and 否 by position. Blood type starts at
        ' EnumBloodType 0 with no blank, so index 0 is the first type rather than unset.
        CbJs.Items.Add("")
        CbJs.Items.Add("是")
        CbJs.Items.Add("否")
        Cbsm.Items.Add("")
        Cbsm.Items.Add("是")
        Cbsm.Items.Add("否")
        Dim I As Integer
        For I = 0 To 4
            CbXx.Items.Add(CType(I, EnumBloodType).ToString)
        Next
    End Sub
    Public Sub SetBindJk()
        Dim bdgJs As New Binding("SelectedIndex", ThisStu.健康情况, "是否近视")
        AddHandler bdgJs.Parse, AddressOf ThisStuSavedTrue
        CbJs.DataBindings.Add(bdgJs)
        Dim bdgSm As New Binding("SelectedIndex", ThisStu.健康情况, "是否色盲")
        AddHandler bdgSm.Parse, AddressOf ThisStuSavedTrue
        Cbsm.DataBindings.Add(bdgSm)
        ' Height and weight bind Text on text boxes, and the Binding converts between the typed
        ' text and the property's type.
        Dim bdgSg As New Binding("Text", ThisStu.健康情况, "身高")
        AddHandler bdgSg.Parse, AddressOf ThisStuSavedTrue
        TbSg.DataBindings.Add(bdgSg)
        Dim bdgTz As New Binding("Text", ThisStu.健康情况, "体重")
        AddHandler bdgTz.Parse, AddressOf ThisStuSavedTrue
        TbTz.DataBindings.Add(bdgTz)
        Dim BdgXx As New Binding("SelectedIndex", ThisStu.健康情况, "血型")
        AddHandler BdgXx.Parse, AddressOf ThisStuSavedTrue
        CbXx.DataBindings.Add(BdgXx)
        Dim bdgGrbs As New Binding("Text", ThisStu.健康情况, "个人病史")
        AddHandler bdgGrbs.Parse, AddressOf ThisStuSavedTrue
        TbGrbs.DataBindings.Add(bdgGrbs)
        Dim bdgJkzk As New Binding("Text", ThisStu.健康情况, "健康状况")
        AddHandler bdgJkzk.Parse, AddressOf ThisStuSavedTrue
        TbJkzk.DataBindings.Add(bdgJkzk)
    End Sub
#End Region
#Region "入学信息"
    Public Sub SetCtrlRx()
        Dim i As Integer
        ' This is the same 11-entry EnumLevel list used for the guardian's 文化程度 and for 取得学历, so a
        ' given index means the same level in all three.
        For i = 0 To 10
            CbXl.Items.Add(CType(i, EnumLevel).ToString)
        Next
    End Sub
    Public Sub SetBindRx()
        Dim bdgYxx As New Binding("Text", ThisStu.入学资料, "原毕业学校")
        AddHandler bdgYxx.Parse, AddressOf ThisStuSavedTrue
        TbYxx.DataBindings.Add(bdgYxx)
        Dim bdgRxsj As New Binding("Value", ThisStu.入学资料, "入学时间")
        AddHandler bdgRxsj.Parse, AddressOf ThisStuSavedTrue
        DtRx.DataBindings.Add(bdgRxsj)
        Dim bdgXl As New Binding("SelectedIndex", ThisStu.入学资料, "入学学历")
        AddHandler bdgXl.Parse, AddressOf ThisStuSavedTrue
        CbXl.DataBindings.Add(bdgXl)
        Dim bdgRxcj As New Binding("Text", ThisStu.入学资料, "入学成绩")
        AddHandler bdgRxcj.Parse, AddressOf ThisStuSavedTrue
        TbCj.DataBindings.Add(bdgRxcj)
        Dim bdgCrZw As New Binding("Text", ThisStu.入学资料, "曾任职务")
        AddHandler bdgCrZw.Parse, AddressOf ThisStuSavedTrue
        TbCrZw.DataBindings.Add(bdgCrZw)
        Dim bdgChjl As New Binding("Text", ThisStu.入学资料, "曾获奖励")
        AddHandler bdgChjl.Parse, AddressOf ThisStuSavedTrue
        TbChjl.DataBindings.Add(bdgChjl)
        Dim bdgCscf As New Binding("Text", ThisStu.入学资料, "曾受处罚")
        AddHandler bdgCscf.Parse, AddressOf ThisStuSavedTrue
        TbCscf.DataBindings.Add(bdgCscf)
        Dim bdgRxjd As New Binding("Text", ThisStu.入学资料, "入学鉴定")
        AddHandler bdgRxjd.Parse, AddressOf ThisStuSavedTrue
        TbRxjd.DataBindings.Add(bdgRxjd)
    End Sub
#End Region
#Region "离校资料"
    Public Sub SetCtrlBy()
        CbLxfs.Items.Add("")
        CbLxfs.Items.Add("正常毕业离校")
        CbLxfs.Items.Add("非正常毕业离校")
        Dim I As Integer
        For I = 0 To 10
            CbQdxl.Items.Add(CType(I, EnumLevel).ToString)
        Next
        ' The blank shifts EnumRank by one: a stored 毕业等级 of 2 shows EnumRank 1, and 0 shows
        ' blank. CbQdxl has no blank, so its index equals the EnumLevel value.
        CbBydj.Items.Add("")
        For I = 0 To 3
            CbBydj.Items.Add(CType(I, EnumRank).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Dates bind Value on the picker, and the three combos bind by position into the lists built
    ''' in SetCtrlBy.
    ''' </summary>
    Public Sub SetBindBy()
        Dim bdglxfs As New Binding("SelectedIndex", ThisStu.离校资料, "离校方式")
        AddHandler bdglxfs.Parse, AddressOf ThisStuSavedTrue
        CbLxfs.DataBindings.Add(bdglxfs)
        Dim bdgBysj As New Binding("Value", ThisStu.离校资料, "毕业时间")
        AddHandler bdgBysj.Parse, AddressOf ThisStuSavedTrue
        DtBysj.DataBindings.Add(bdgBysj)
        Dim bdgByqx As New Binding("Text", ThisStu.离校资料, "毕业去向")
        AddHandler bdgByqx.Parse, AddressOf ThisStuSavedTrue
        TbByqx.DataBindings.Add(bdgByqx)
        Dim bdgQdxl As New Binding("SelectedIndex", ThisStu.离校资料, "取得学历")
        AddHandler bdgQdxl.Parse, AddressOf ThisStuSavedTrue
        CbQdxl.DataBindings.Add(bdgQdxl)
        Dim bdgBycj As New Binding("Text", ThisStu.离校资料, "毕业成绩")
        AddHandler bdgBycj.Parse, AddressOf ThisStuSavedTrue
        TbBycj.DataBindings.Add(bdgBycj)
        Dim bdgBydj As New Binding("SelectedIndex", ThisStu.离校资料, "毕业等级")
        AddHandler bdgBydj.Parse, AddressOf ThisStuSavedTrue
        CbBydj.DataBindings.Add(bdgBydj)
        Dim bdgByjd As New Binding("Text", ThisStu.离校资料, "毕业鉴定")
        AddHandler bdgByjd.Parse, AddressOf ThisStuSavedTrue
        TbByjd.DataBindings.Add(bdgByjd)
    End Sub

#End Region

    ''' <summary>
    ''' This is the shared Parse handler for every binding that registers it, and it ignores both
    ''' arguments. It sets Saved on ThisStu's class and does nothing when the student has no class.
    ''' The bound property is updated either way.
    ''' </summary>
    Public Sub ThisStuSavedTrue(ByVal sender As Object, ByVal cevent As ConvertEventArgs)
        If IsNothing(ThisStu.所在班) = False Then
            ThisStu.所在班.Saved = True
        End If

    End Sub

End Class

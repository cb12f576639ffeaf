Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Module ModuleMain
    Public TempSave As New ClassSetting
    Public ShowStuMsgIndex As Integer
    Public GoodUser As Boolean
    Public OpenC As Boolean
    Public Const TempSaveFile As String = "\scstemp.scs"
    Public DataPath As String
    Public SelClass As ClassClass
    Public SelStudent As ClassStudent
    Public OpenMM As String
    Public Classes As New ClassClassCollection
    Public Ttimes As Integer
    Public TermsStr(99) As String
    Public SelClaRtext As ClassRtext
    Public SelClaTable As DataTablecla
    Public DuPwds() As Char
    Public RtFrmArrst As New ArrayList
    Public DtFrmArrst As New ArrayList
    ''' <summary>
    ''' Eight-byte initialization vector shared by every DES and TripleDES transform in this module,
    ''' so data written with it can only be read back by a transform built with the same bytes and
    ''' key.
    ''' </summary>
    Private desIV() As Byte = {146, 132, 35, 228, 168, 181, 209, 60}


    ''' <summary>
    ''' Maps a lowercase form key such as "formmain" to that form's array of help sentences;
    ''' SetHelpStr fills it.
    ''' </summary>
    Public HelpHsh As New Hashtable

    ''' <summary>
    ''' Must run only once per process, because Hashtable.Add throws ArgumentException when a key is
    ''' already present.
    ''' </summary>
    Public Sub SetHelpStr()
        Dim tstr1(5) As String
        tstr1(0) = "这里是动态帮助栏。您可以在""工具—界面设置""中隐藏或显示它。"
        tstr1(1) = "关闭一个班或结束本程序前，建议先关闭所有的打开的窗口。"
        tstr1(2) = "选择某班或某学生，才能对其进行操作。"
        tstr1(3) = "要为一个班添加学生，请选择该班，在菜单""班—添加学生""中进行添加。"
        tstr1(4) = "在菜单""班—输入学生资料""中可以同时为多名学生添加某一项资料。"
        tstr1(5) = "本程序可同时打开操作多个班文件。"
        HelpHsh.Add("formmain", tstr1)
        Dim tstr2(2) As String
        tstr2(0) = "设置该班课程表。"
        tstr2(1) = "选择整行，单击""Del""键可删除选择的行；在""*""行处编辑，可添加新行。"
        tstr2(2) = "当课程有简称时，课程简称可选；否则课程名称可选。"
        HelpHsh.Add("formcouplan", tstr2)
        Dim tstr3(2) As String
        tstr3(0) = "该学生某一学期所有考试成绩（不可在此修改）。"
        tstr3(1) = "选择列表头可对表进行排序。"
        tstr3(2) = """备注""栏有文本：表示该班不存在该成绩的考试，文本显示该成绩创建时的课程及其考试的名称。"
        HelpHsh.Add("formscore", tstr3)
        Dim tstr(3) As String
        tstr(0) = "该班属性。在此可为班文件设置打开密码。"
        tstr(1) = """组建年份""表示班组建的年份，程序以此计算该班的年级。"
        tstr(2) = """显示方式""表示显示班的方式，如形式""一年级""或形式""06级""。"
        tstr(3) = "为班文件设置打开密码。如果密码为空，则表示没有打开密码。"
        HelpHsh.Add("formclass", tstr)
        Dim tstr7(3) As String
        tstr7(0) = "班主任日志。列表显示已建日志的日期。"
        tstr7(1) = "当选择的日期不存在日志时，请添加新日志。"
        tstr7(2) = "选择日志时，同时按下""Shift""键或""Ctrl""键，可以进行连续或不连续多选。"
        tstr7(3) = "将选择的多个日志进行复制，粘贴到其他地方以便保存或使用。"
        HelpHsh.Add("formlog", tstr7)
        Dim tstr4(6) As String
        tstr4(0) = "该班各课程。每个课程包括各次考试和作业。在每次考试登记学生考试分数，在每次作业中登记学生作业评价。"
        tstr4(1) = "将其他班的一个或几个课程复制到该班中。此操作只复制课程及其考试和作业，不包括考试分数和作业评价。"
        tstr4(2) = "该次考试的及格分数将在统计中用于计算此次考试的及格人数和及格率。"
        tstr4(3) = "对于期末考试和期中考试这两种考试类型，在""班成绩表""中可进行快速查看全班成绩。"
        tstr4(4) = "单独保存对该课程的编辑。此操作特别适用于任课教师在操作一个共享的班文件时，不要求影响其他数据的情况。"
        tstr4(5) = "标准分数：某分数与平均分的差距跟标准差的比值。用它来跟踪学生成绩更具科学性。"
        tstr4(6) = "成绩等级和标准分数都可以根据学生的成绩转化而来。具体操作请参照""评价项""。"
        HelpHsh.Add("formcourse", tstr4)
        Dim tstr5(2) As String
        tstr5(0) = "该班安排。显示和调整学生座位情况、住宿情况、学生干部任职情况。"
        tstr5(1) = "拖动功能：当座位显示学生姓名时，可以拖动学生来调整座位。"
        tstr5(2) = "学生干部称谓可以在""班—设置""中进行设置。"
        HelpHsh.Add("formclamsg", tstr5)
    End Sub

    ''' <summary>
    ''' Rnd() lies in [0, 1), so 48 * Rnd() + 1 lies in [1, 49) and Int truncates it to an index
    ''' from 1 to 48; pstr therefore needs at least 49 elements, and element 0 is never chosen. For
    ''' example, Rnd() = 0.5 gives index 25.
    ''' </summary>
    Public Sub SetDuPwds(ByVal pstr() As String)
        Dim ti As Integer = Int((48 * Rnd()) + 1)
        DuPwds = pstr(ti).ToCharArray
    End Sub

#Region "加密解密程序"

    ''' <summary>
    ''' Derives a dotted triple of integers from three disk identifiers: each identifier is cut into
    ''' thirds, the thirds are swapped between identifiers, each result gets a fixed suffix and is
    ''' hashed, and each hash is cut to five characters; GetHash in ModuleReg runs the same steps
    ''' but joins with "-".
    ''' </summary>
    Public Function Destus() As String
        Dim m1 As String = GetHddXh()
        Dim m2 As String = GetHdd()
        Dim m3 As String = GetHdd1()
        ' When none of the three sources returns anything, the message is shown and End stops the
        ' whole process.
        If (m1 & m2 & m3).Trim() = "" Then
            MessageBox.Show("由于本程序的安全性问题，程序停止执行！")
            End
        End If
        Dim bx1(2) As String
        Dim bx2(2) As String
        Dim bx3(2) As String
        Dim len1 As Integer
        ' An identifier of two characters or fewer leaves its three pieces as Nothing, which
        ' concatenate as empty text below. For a 10-character identifier, len1 = 3 and the pieces
        ' are characters 0–2, 3–5 and 6–9, with the last piece taking the remainder.
        If m1.Length > 2 Then
            len1 = m1.Length \ 3
            bx1(0) = m1.Substring(0, len1)
            bx1(1) = m1.Substring(len1, len1)
            bx1(2) = m1.Substring(2 * len1, m1.Length - 2 * len1)
        End If
        If m2.Length > 2 Then
            len1 = m2.Length \ 3
            bx2(0) = m2.Substring(0, len1)
            bx2(1) = m2.Substring(len1, len1)
            bx2(2) = m2.Substring(2 * len1, m2.Length - 2 * len1)
        End If
        If m3.Length > 2 Then
            len1 = m3.Length \ 3
            bx3(0) = m3.Substring(0, len1)
            bx3(1) = m3.Substring(len1, len1)
            bx3(2) = m3.Substring(2 * len1, m3.Length - 2 * len1)
        End If
        ' Each new string takes one piece from each identifier, with the piece position rotated,
        ' so all three identifiers feed every part of the result.
        m1 = bx1(0) & bx2(1) & bx3(2)
        m2 = bx1(1) & bx2(2) & bx3(0)
        m3 = bx1(2) & bx2(0) & bx3(1)
        m1 &= "eidk855dskfsdf"
        m2 &= "dielkd56jsd"
        m3 &= "38edkeiodls"
        Dim x1 As Integer
        Dim x2 As Integer
        Dim x3 As Integer
        x1 = m1.GetHashCode()
        m1 = CStr(x1)
        ' Only the last five characters of the decimal hash are kept: -123456789 becomes "56789"
        ' and loses its sign, while a five-character value such as "-1234" is kept whole.
        If m1.Length > 4 Then
            m1 = m1.Substring(m1.Length - 5)
        End If
        x2 = m2.GetHashCode()
        m2 = CStr(x2)
        If m2.Length > 4 Then
            m2 = m2.Substring(m2.Length - 5)
        End If
        x3 = m3.GetHashCode()
        m3 = CStr(x3)
        If m3.Length > 4 Then
            m3 = m3.Substring(m3.Length - 5)
        End If
        ' CInt drops leading zeros, so "00123" becomes 123 and a part can be shorter than five
        ' digits.
        x1 = CInt(m1)
        x2 = CInt(m2)
        x3 = CInt(m3)

        Return CStr(x1) & "." & CStr(x2) & "." & CStr(x3)
    End Function

    ''' <summary>
    ''' Returns the 16-byte MD5 digest of the key's ASCII bytes; ASCIIEncoding replaces characters
    ''' outside ASCII with '?', so such keys hash as if they held that character.
    ''' </summary>
    Public Function CreateHsh(ByVal strKey As String) As Byte()
        Dim ascKey As Byte()
        Dim buffer As New ASCIIEncoding
        Dim MediaSize As Integer = buffer.GetByteCount(strKey)
        ReDim ascKey(MediaSize - 1)
        Call buffer.GetBytes(strKey, 0, strKey.Length, ascKey, 0)
        Dim md5Obj As New MD5CryptoServiceProvider
        Dim hashKey As Byte()
        hashKey = md5Obj.ComputeHash(ascKey)
        Dim desKey(hashKey.Length - 1) As Byte
        Dim i As Integer
        For i = 0 To hashKey.Length - 1
            desKey(i) = hashKey(i)
        Next
        Return desKey
    End Function

    ''' <summary>
    ''' Copies inName into outName through a DES encryptor in 4096-byte chunks; any exception is
    ''' swallowed with no message.
    ''' </summary>
    Public Sub Encrypt(ByVal inName As String, ByVal outName As String, ByVal TheKey() As Byte)
        Dim outFile As FileStream
        Try
            Dim desKey(4096) As Byte
            Dim TheBytes As Int64 = 8
            Dim inFile As FileStream = New FileStream(inName, FileMode.Open, FileAccess.Read)
            outFile = New FileStream(outName, FileMode.OpenOrCreate, FileAccess.Write)
            ' OpenOrCreate does not truncate an existing file, so without this, bytes from a
            ' longer earlier file would remain after the new data.
            outFile.SetLength(0)
            Dim Length As Int64 = inFile.Length
            Dim myRijndael As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            Dim desencrypt As ICryptoTransform = myRijndael.CreateEncryptor(TheKey, desIV)
            Dim encstream As CryptoStream = New CryptoStream(outFile, desencrypt, CryptoStreamMode.Write)
            Dim bread As Integer
            While TheBytes < Length
                bread = inFile.Read(desKey, 0, 4096)
                encstream.Write(desKey, 0, bread)
                ' The / operator divides as Double, so dividing by BlockSize and multiplying back
                ' gives bread again, and the counter advances by the number of bytes just read.
                TheBytes = CType(TheBytes + ((bread / myRijndael.BlockSize) * myRijndael.BlockSize), Integer)
            End While
            ' Closing the CryptoStream writes the final padded block and also closes outFile.
            encstream.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the 16-byte MD5 of the Destus value, TripleDES-encrypted under desKey and desIV, to
    ''' tofile; with the default PKCS7 padding, 16 plaintext bytes gain a full 8-byte pad block,
    ''' giving a 24-byte file.
    ''' </summary>
    Public Sub EncryptData(ByVal tofile As String, ByVal desKey() As Byte)
        Try
            Dim outFile As New FileStream(tofile, FileMode.OpenOrCreate, FileAccess.Write)
            outFile.SetLength(0)
            Dim myRijndael As New TripleDESCryptoServiceProvider
            Dim desencrypt As ICryptoTransform = myRijndael.CreateEncryptor(desKey, desIV)
            Dim encstream As New CryptoStream(outFile, desencrypt, CryptoStreamMode.Write)
            Dim hashKey() As Byte = CreateHsh(Destus)
            Dim i As Integer = hashKey.Length
            encstream.Write(hashKey, 0, i)
            encstream.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The key and the stored content are both derived from the same Destus value, so only the same
    ''' machine values can produce or read matching data.
    ''' </summary>
    Public Sub Jiami()
        EncryptData("I:\d.clm", CreateHsh(Destus))
    End Sub
    ''' <summary>
    ''' Truncates outName and builds a DES decryptor over it from desKey and desIV.
    ''' </summary>
    Public Sub DecryptData(ByVal inName As String, ByVal outName As String, ByVal desKey() As Byte)
        Try
            Dim inFile As New FileStream(inName, FileMode.Open, FileAccess.Read)
            Dim outFile As New FileStream(outName, FileMode.OpenOrCreate, FileAccess.Write)
            outFile.SetLength(0)
            Dim byteIn(4096) As Byte
            Dim Length As Long = 0
            Dim srcLength As Long = inFile.Length
            Dim myRijndael As New DESCryptoServiceProvider
            Dim decryptor As ICryptoTransform = myRijndael.CreateDecryptor(desKey, desIV)
            Dim decstream As New CryptoStream(outFile, decryptor, CryptoStreamMode.Write)
            decstream.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' TripleDES-decrypts infile into the fixed 16-byte byteReturn array, which matches the 16-byte
    ''' digest that EncryptData writes. A MemoryStream built on an existing array cannot grow, so
    ''' more plaintext raises an exception, which is shown in a message; the function then returns
    ''' Nothing.
    ''' </summary>
    Public Function jData(ByVal infile As String, ByVal desKeys() As Byte) As Byte()
        Try
            Dim bread As Integer
            Dim byteReturn(15) As Byte
            Dim encstream As CryptoStream
            Dim inStream As New FileStream(infile, FileMode.Open, FileAccess.Read)
            Dim outFile As New MemoryStream(byteReturn)
            outFile.SetLength(0)
            Dim byteIn(4096) As Byte
            Dim Length As Long = 0
            Dim srcLength As Long = inStream.Length
            Dim myRijndael As New TripleDESCryptoServiceProvider
            Dim decryptor As ICryptoTransform = myRijndael.CreateDecryptor(desKeys, desIV)
            encstream = New CryptoStream(outFile, decryptor, CryptoStreamMode.Write)
            While Length < srcLength
                bread = inStream.Read(byteIn, 0, 16)
                encstream.Write(byteIn, 0, bread)
                Length = CType(Length + ((bread / myRijndael.BlockSize) * myRijndael.BlockSize), Integer)
            End While


            encstream.Close()
            Return byteReturn
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the decrypted bytes as one run of decimal values with no separators, so bytes 12 and 5
    ''' appear as "125", after a "|".
    ''' </summary>
    Public Sub Jiemi()
        Dim tr As Byte
        Dim s1 As String
        Dim s2 As String
        Dim ti As Integer
        Dim desByte(15) As Byte
        desByte = jData("I:\d.clm", CreateHsh(Destus))

        For ti = 0 To desByte.Length - 1
            tr = desByte(ti)
            s2 += CStr(tr)

        Next

        MsgBox(s1 & "|" & s2)
    End Sub

#End Region

#Region "获取使用密码"


    ''' <summary>
    ''' Builds a character code from Tpstr and the machine value: the first 27 characters of Tpstr
    ''' are joined to the three Destus numbers, the second and third divided by 5 and 7, then hashed
    ''' with MD5. The 16 digest bytes are summed (0–4080) and that sum's digits are returned.
    ''' </summary>
    Public Function Getpw3(ByVal Tpstr As String) As Char()
        Dim pchars1 As String = Destus()
        Dim thash() As Byte
        Dim tpstr1 As String
        Dim strs1 As String
        Dim strs2 As String
        Dim strs3 As String
        Dim qstrs As String()
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim qret(0) As Char
        qret(0) = "."
        qstrs = pchars1.Split(qret)
        strs1 = qstrs(0)
        strs2 = qstrs(1)
        strs3 = qstrs(2)
        i1 = CInt(strs1)
        i2 = CInt(strs2)
        i3 = CInt(strs3)
        If Tpstr.Length > 26 Then
            tpstr1 = Tpstr.Substring(0, 27)
        Else
            tpstr1 = Tpstr
        End If
        ' \ is integer division: with parts 123, 45678 and 901, the appended text is "123" &
        ' "9135" & "128".
        Dim ttstr As String = tpstr1 & i1.ToString() & (i2 \ 5).ToString() & (i3 \ 7).ToString()
        thash = CreateHsh(ttstr)
        Dim ti As Integer
        Dim count As Integer
        For count = 0 To thash.Length - 1
            ti += CDbl(thash(count).ToString())
        Next
        Return ti.ToString().ToCharArray()
    End Function

#End Region

End Module

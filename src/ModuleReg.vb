Imports System.Management
Imports Microsoft.Win32
Imports System.IO

Module ModuleReg
#Region "机器码"
    ''' <summary>
    ''' CheckPwd passes this to Getpwd, so it must hold three integers joined by "-", the form
    ''' GetHash returns.
    ''' </summary>
    Public SerNum As String
    ''' <summary>
    ''' GetHdd1 uses only the volume serial number output of this call.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias _
    "GetVolumeInformationA" (ByVal lpRootPathName As String, _
    ByVal lpVolumeNameBuffer As String, _
    ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Long, _
    ByVal lpMaximumComponentLength As Integer, ByVal lpFileSystemFlags As _
    Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer

    Public ReadPwds(49) As String
    ''' <summary>
    ''' Stores the same string in all 50 slots of ReadPwds, indexes 0 to 49.
    ''' </summary>
    Public Sub SetrdPwd(ByVal pstr As String)
        Dim tindex As Integer
        Dim strs As String = pstr
        For tindex = 0 To 49
            ReadPwds(tindex) = strs
        Next
    End Sub

    ''' <summary>
    ''' Returns the trimmed first line of SerNumP.txt in the startup folder. It returns "" when the
    ''' file is empty or cannot be read, and also when the file is missing, in which case an empty
    ''' file is created.
    ''' </summary>
    Public Function ReadPwd() As String
        Dim apath As String = Application.StartupPath & "\SerNumP.txt"
        Dim fstr As String
        Try
            If IO.File.Exists(apath) Then
                Dim sr As StreamReader = New StreamReader(apath)
                fstr = sr.ReadLine()
                sr.Close()
            Else
                File.Create(apath).Close()
            End If
        Catch ex As Exception

        End Try
        If fstr Is Nothing Then fstr = ""
        fstr = fstr.Trim()
        Return fstr
    End Function

    Public Sub WritePwd(ByVal Snum As String, ByVal tpwd As String)
        Dim apath As String = Application.StartupPath & "\SerNumP.txt"
        If Not IO.File.Exists(apath) Then
            File.Create(apath).Close()
        End If
        ' StreamWriter replaces any earlier content. The password goes on the first line, which is
        ' the only line ReadPwd reads back; Snum goes on the second.
        Dim sw As StreamWriter = New StreamWriter(apath)
        sw.WriteLine(tpwd)
        sw.WriteLine(Snum)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Returns the volume serial number of drive C: as decimal text, or "" if the call throws.
    ''' </summary>
    Public Function GetHdd1() As String
        Dim HDD_SN As Long
        Dim unused1 As Integer
        Dim unused2 As Integer
        Try
            Dim I1 As String = New String(vbNullChar, 255)
            Dim S1 As String = New String(vbNullChar, 255)
            GetVolumeInformation("C:\", I1, 256, HDD_SN, unused1, unused2, S1, 256)
            Return CStr(HDD_SN)
        Catch ex As Exception
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Runs a WMI query over the physical disks and keeps the signature of the last disk
    ''' enumerated, so on a multi-disk machine the last disk wins; with no disks it returns "0", and
    ''' on any exception it returns "".
    ''' </summary>
    Public Function GetHdd() As String
        Dim disk As ManagementObjectSearcher
        Dim signature As UInteger
        Try
            disk = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            For Each disks As ManagementObject In disk.Get()
                signature = DirectCast(disks.Item("signature"), UInteger)
            Next
            Return signature.ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Walks HKLM\HARDWARE\DEVICEMAP\Scsi\Scsi port 0\Scsi bus 0\Target Id 0\Logical unit id 0 and
    ''' returns its Identifier value. A missing key makes OpenSubKey return Nothing, so the next
    ''' OpenSubKey call throws and the Catch returns "".
    ''' </summary>
    Public Function GetHddXh() As String
        Dim g1 As RegistryKey
        Dim g2 As RegistryKey
        Dim g3 As RegistryKey
        Dim g4 As RegistryKey
        Dim g5 As RegistryKey
        Try
            g1 = Registry.LocalMachine
            g2 = g1.OpenSubKey("HARDWARE")
            g3 = g2.OpenSubKey("DEVICEMAP")
            Dim g4zh As RegistryKey = g3.OpenSubKey("Scsi")
            g4 = g4zh.OpenSubKey("Scsi port 0")
            g3 = g4.OpenSubKey("Scsi bus 0")
            g4 = g3.OpenSubKey("Target Id 0")
            g5 = g4.OpenSubKey("Logical unit id 0")
            Return g5.GetValue("Identifier")
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Performs the same derivation as Destus in ModuleMain over the same three sources, so both
    ''' return the same three numbers, here joined by "-" into the form that Getpwd splits.
    ''' </summary>
    Public Function GetHash() As String
        Dim m1 As String = GetHddXh()
        Dim m2 As String = GetHdd()
        Dim m3 As String = GetHdd1()
        If (m1 & m2 & m3).Trim() = "" Then
            MessageBox.Show("由于本程序的安全性问题，程序停止执行！")
            End
        End If
        Dim bx1(2) As String
        Dim bx2(2) As String
        Dim bx3(2) As String
        Dim len1 As Integer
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
        x1 = CInt(m1)
        x2 = CInt(m2)
        x3 = CInt(m3)

        Return CStr(x1) & "-" & CStr(x2) & "-" & CStr(x3)

    End Function

    ''' <summary>
    ''' Turns an "a-b-c" string into a six-character code. Each pair of numbers is summed and
    ''' scaled, the pairwise text joins are hashed, each hash is cut to four digits, the 12-digit
    ''' result is hashed and scaled again, and the first six characters are taken.
    ''' </summary>
    Public Function Getpwd(ByVal axlh As String) As Char()
        Dim Mhash As Long
        Dim MStr As String
        Dim Mint1 As Integer
        Dim Mint2 As Integer
        Dim Mint3 As Integer

        Dim parry As String()
        Dim tsu As Long
        Dim rstr As String
        Dim rstr2 As String
        Dim rstr3 As String
        Dim q3 As String
        Dim retC(0) As Char
        retC(0) = "-"
        parry = axlh.Split(retC)

        Mint1 = CInt(parry(0))
        Mint2 = CInt(parry(1))
        Mint3 = CInt(parry(2))

        ' CLng rounds to nearest: with a = 123 and b = 45678, (45801) * 4.9 = 224424.9 becomes
        ' 224425.
        Mhash = CLng((Mint1 + Mint2) * 4.9)
        rstr = CStr(Mhash)

        Mhash = CLng((Mint2 + Mint3) * 5.8)
        rstr2 = CStr(Mhash)

        Mhash = CLng((Mint3 + Mint1) * 6.7)
        rstr3 = CStr(Mhash)


        Mint1 = (rstr & rstr2).GetHashCode()
        ' Negating Integer.MinValue raises OverflowException, since its positive value does not
        ' fit in Integer.
        If Mint1 < 0 Then Mint1 = -Mint1
        Mint2 = (rstr2 & rstr3).GetHashCode()
        If Mint2 < 0 Then Mint2 = -Mint2
        Mint3 = (rstr3 & rstr).GetHashCode()
        If Mint3 < 0 Then Mint3 = -Mint3
        q3 = CStr(Mint1)
        ' A hash shorter than four digits gets a fixed prefix before its last four characters are
        ' taken: 56 becomes "123456" and then "3456".
        If q3.Length < 4 Then
            q3 = "1234" & q3
        End If
        MStr = q3.Substring(q3.Length - 4)
        q3 = CStr(Mint2)
        If q3.Length < 4 Then
            q3 = "4567" & q3
        End If
        MStr &= q3.Substring(q3.Length - 4)
        q3 = CStr(Mint3)
        If q3.Length < 4 Then
            q3 = "7890" & q3
        End If
        MStr &= q3.Substring(q3.Length - 4)


        tsu = CLng(MStr.GetHashCode * 3.74)
        If (tsu < 0) Then tsu = -tsu
        ' ToCharArray(0, 6) needs at least six digits in tsu; a shorter value raises
        ' ArgumentOutOfRangeException.
        Return tsu.ToString().ToCharArray(0, 6)
    End Function

    ''' <summary>
    ''' Only the first six characters are compared, so "123456789" matches a code of "123456"; input
    ''' shorter than six characters returns False without computing the code.
    ''' </summary>
    Public Function CheckPwd(ByVal apwd As Char()) As Boolean
        If apwd.Length < 6 Then
            Return False
        End If
        Dim tpwd(5) As Char
        Array.Copy(apwd, tpwd, 6)
        Dim s1 As String = New String(tpwd)
        Dim s2 As String = New String(Getpwd(SerNum))
        If s1 = s2 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region


End Module

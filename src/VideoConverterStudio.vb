' Checks and stores the program's registration by rebuilding a 25-digit code from an email through
' a chain of MD5 hashes and comparing it with the code entered. 检查程序是否已经注册 reads the saved pair
' from the registration file and sets the shared 软件是否注册 flag. 生成注册码 saves a matching pair through
' 保存 unless it is asked only to check. 清除注册信息 blanks the saved pair and resets the flag.
' Exceptions in these steps end as False or as "not registered" instead of propagating.
Option Explicit On


Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Module VideoConverterStudio
    ''' <summary>
    ''' This is set to the email whenever a code matches, including during a check-only call.
    ''' </summary>
    Public 用户的邮件 As String
    ''' <summary>
    ''' It starts False and is changed only by 检查程序是否已经注册 and 清除注册信息 in this module.
    ''' </summary>
    Public 软件是否注册 As Boolean = False
    Private 注册码长度 As Integer = 25

    '检查注册码是否正确
    Public Function 生成注册码(ByVal 邮件 As String, ByVal 输入的注册码 As String, Optional ByVal onlyCheck As Boolean = False) As Boolean
        Try
            Dim 生成的注册码 As String
            Dim 临时字母 As String
            Dim 临时字母2 As String
            Dim 临时生成的注册码 As String
            Dim 第一次MD5生成 As String
            Dim 最终的MD5 As String
            Dim STEP3minusABit As String
            Dim 第一个字符 As String
            Dim 第二个字符 As String
            '定义一个变量取第i位字符串
            Dim i As Integer
            ' Both key texts embed the email many times inside fixed text. The characters taken at
            ' positions 8 and 24 fall in the fixed text before the first embedded email, so they
            ' are the same for every email.
            Dim 用户的Key As String
            Dim 用户的第二个Key As String


            用户的Key = "Zenvitor YouTube Do most video sites like YouTube, Google, Myspace,The program is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" + 邮件 + "nverter, an professional" + 邮件 + " DVD video MP4 converter, can convert alm" + 邮件 + "ost all popular vo easily andideo formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Animated GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV video" + 邮件 + ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, Msdfaff, RAdvanced con" + 邮件 + "verting settings allow you to" + 邮件 + " adjust the quality of the video, and yo" + 邮件 + "u can disable video or audio of the video yasdfaffasfonvert.ne Video, 3G" + 邮件 + "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" + 邮件 + "C and AC3. " + 邮件 + "etc. ne MP4o easily and video easily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert" + 邮件 + " downloaded videos for iPod, iPhone, PSP, Cell Phone, Windows Media, Xvid and MP3.Note: fro" + 邮件 + "m time to time Yo" + 邮件 + "uTube c hangeo easily ands " + 邮件 + "their video fil" + 邮件 + "es hosting r" + 邮件 + "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
            用户的第二个Key = "Video Converter is a powerful, versatile video conversion software , which" + 邮件 + " can Convert video between almost any form" + 邮件 + "ats:converteo Converter for " + 邮件 + "Mac is a powerful Mac" + 邮件 + " video converter which can convert video files from one format to another format andCrop Video:Let you crop propropre video to remove black video sides. Trim " + 邮件 + "Movie:Allow you to trim yo" + 邮件 + "ur video files" + 邮件 + " to capture yo" + 邮件 + "ur favorite clips. Update your to Update Mod" + 邮件 + "ule. Although YouTube changes their video files ho" + 邮件 + "sting routine anonverd YouTube download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. contains no " + 邮件 + "spyware or adware. It'nver" + 邮件 + "t video to audio " + 邮件 + "for Mac OS X users" + 邮件 + ". It supports all video popular formats indcluding flv, MPEG1, MPEG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for Mac can also c" + 邮件 + "onvert video to audio formats including WA" + 邮件 + "V, OGG, 3GP,onver Mp3 and M4A.I (DivX, XviD, etc.), DV AVI, MP4 (inc. Sony PSP and Apple iPod), WMV, 3" + 邮件 + "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" + 邮件 + "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, Real Video (RM, onverRMVB), DVR-MS, MKV, OGM, FLV."

            '由于MD5生成的结果包含0-9a-f，所以去掉其中的0
            第一个字符 = 用户的Key.Substring(8, 1)
            第二个字符 = 用户的Key.Substring(24, 1)
            临时字母 = 我的新加密方式(第一个字符).Replace("0", "")
            临时字母2 = 我的新加密方式(第二个字符, 32).Replace("0", "")
            'MD5之后取得的结果串联使用
            Dim 第二次MD5生成 As String = 用户的Key + 临时字母 + 用户的Key + 临时字母2 + 用户的Key
            第一次MD5生成 = 我的新加密方式(用户的第二个Key, 32).Replace("0", "")
            临时生成的注册码 = 我的新加密方式(第二次MD5生成, 32).Replace("0", "")
            最终的MD5 = 我的新加密方式(第一次MD5生成 + 临时生成的注册码, 32).Replace("0", "")

            ' This keeps 18 characters from index 2 plus the last 8, giving 26 characters in all.
            ' A hash string shorter than 20 characters after its zeros are removed throws here,
            ' and the Catch then returns False.
            STEP3minusABit = 最终的MD5.Substring(2, 18) + 最终的MD5.Substring(最终的MD5.Length - 8)

            '步骤结束 得到了一个无零的序列
            Dim 强制数组类型的结果 As String = ""
            ' Each character becomes its decimal character code: digits 1 to 9 give 49 to 57, and
            ' a to f give 97 to 102. So 26 characters yield between 52 and 78 digits, which is
            ' always enough for the 25 taken next.
            For i = 0 To (STEP3minusABit.Length - 1)
                强制数组类型的结果 = 强制数组类型的结果 & Asc(STEP3minusABit.Substring(i, 1))
            Next

            '取的最后的值是25位的
            生成的注册码 = 强制数组类型的结果.Substring(2, 25)

            ' The entered code must exactly match the 25 digits built above.
            If 输入的注册码 = 生成的注册码 Then
                用户的邮件 = 邮件
                ' onlyCheck lets 检查程序是否已经注册 validate the stored pair without writing it back to
                ' the registration file.
                If onlyCheck = False Then
                    ' This returns whatever 保存 reports, so a matching code still yields False if
                    ' the file cannot be written.
                    If 保存(邮件, 输入的注册码) = True Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If

            Else
                Return False
            End If

        Catch
            Return False
        End Try
    End Function

    '为新的加密算法单独定义一个函数
    Public Function 我的新加密方式(ByVal strSource As String, Optional ByVal Code As Short = 32) As String
        ' ASCIIEncoding turns characters outside ASCII into '?', so such input hashes as if those
        ' characters were question marks.
        Dim byteSource() As Byte '原文的二进制字节索引
        Dim byteResult() As Byte '密文的二进制字节索引
        Dim strResult As String = "" '返回值

        '初始化加密服务提供程序
        Dim Algorithm As HashAlgorithm = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm)
        '将原文的字符串转换为二进制字节
        byteSource = New ASCIIEncoding().GetBytes(strSource)
        '计算源数据的HASH值
        byteResult = Algorithm.ComputeHash(byteSource)
        Dim i As Integer
        '转换为16进制
        For i = 0 To 15
            ' Hex adds no leading zero, so a byte of 5 becomes "5" rather than "05"; the result is
            ' therefore 16 to 32 characters long, not a fixed 32.
            strResult &= Hex(byteResult(i)).ToLower
        Next
        Return strResult
    End Function

    ''' <summary>从注册文件里面清除掉用户的注册信息</summary>
    Public Sub 清除注册信息()
        Try
            ' Clearing happens only while the flag says registered; otherwise the file is left
            ' untouched.
            If 软件是否注册 = True Then
                ini.WriteINI("Reg", "UserName", "", Func.Reg_FileName)
                ini.WriteINI("Reg", "License", "", Func.Reg_FileName)
                软件是否注册 = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>保存注册用户名和注册码</summary>
    Private Function 保存(ByVal username As String, ByVal license As String) As Boolean
        Try
            ini.WriteINI("Reg", "UserName", username, Func.Reg_FileName)
            ini.WriteINI("Reg", "License", license, Func.Reg_FileName)
            ' The file is marked hidden only after both values are written, and SetAttributes
            ' replaces any attributes the file had before.
            IO.File.SetAttributes(Func.Reg_FileName, IO.FileAttributes.Hidden)
            Return True
        Catch ex As Exception
            ' Any failure in writing the values or setting the attribute gives False, and 生成注册码
            ' passes that result on.
            Return False
        End Try
    End Function

    ''' <summary>检查用户是否已经注册了</summary>
    Public Sub 检查程序是否已经注册()
        Try
            ' The empty default means a missing key reads as an empty string, which the next test
            ' treats as unregistered without hashing anything.
            Dim username As String = ini.GetINI("Reg", "UserName", "", Func.Reg_FileName)
            Dim license As String = ini.GetINI("Reg", "License", "", Func.Reg_FileName)
            If username = "" Or license = "" Then
                软件是否注册 = False
                Return
            End If
            '检查注册信息
            If 生成注册码(username, license, True) = True Then
                软件是否注册 = True
                Return
            Else
                软件是否注册 = False
            End If
        Catch ex As Exception
            软件是否注册 = False
        End Try
    End Sub
End Module

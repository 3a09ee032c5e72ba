Imports System.IO
Imports System.Reflection

''' <summary>
''' xUnit runs the classes of one named collection one after another, never in parallel. That
''' matters here because these tests read and change shared statics such as FuncConvert.mySetting
''' and the VideoConvertModule fields.
''' </summary>
<Collection("App")>
Public Class ConvertRuleTests
    <Fact>
    Public Sub AmvQualityAndTrim()
        ' The old bit rate is saved here and put back in Finally, so later tests that build
        ' profile 0 lines see it even when an assertion fails.
        Dim amv As ConvertSetting = FuncConvert.mySetting(0)
        Dim quality As String = amv.Setting_VideoBitRate
        Try
            amv.Setting_VideoBitRate = "Medium"
            Dim line As String = Ui.CommandLine(0, length:=30)
            ' Each quality word gives one fixed quantiser, with qmin equal to qmax: Best 3, Medium
            ' 4, Low 5. In ffmpeg a lower q means higher quality.
            Assert.Contains(" -qmin 4 -qmax 4 ", line)
            Assert.Contains("  -ar 22050 -ac 1 ", line)
            Assert.Contains(" -ss 00:00:10 -t 30 ", line)
            amv.Setting_VideoBitRate = "Low"
            Assert.Contains(" -qmin 5 -qmax 5 ", Ui.CommandLine(0))
            amv.Setting_VideoBitRate = "Best"
            line = Ui.CommandLine(0)
            Assert.Contains(" -qmin 3 -qmax 3 ", line)
            Assert.DoesNotContain(" -ss ", line)
            ' MTV is encoded under the output name plus ".amv".
            Assert.EndsWith("rule.out.amv""", Ui.CommandLine(1))
        Finally
            amv.Setting_VideoBitRate = quality
        End Try
    End Sub

    <Fact>
    Public Sub CropIsScaledFromThePreviewAndMadeEven()
        Dim line As String = Ui.CommandLine(2, crop:=10)
        ' 10 of 240 at height 350 is 14.58, rounded to 15 and made even; 10 of 320 at width 640 is 20.
        Assert.Contains(" -croptop 16 -cropbottom 16 -cropleft 20 -cropright 20", line)
        Assert.Contains(" -vcodec libxvid -s 640x480  -r 25  -b 800k ", line)
        Assert.Contains(" -aspect 4:3 ", line)
        ' In ffmpeg -vol 256 leaves the volume as it is, so 512 doubles it. Video input gets
        ' libmp3lame here, unlike the audio-only case below.
        Assert.Contains("-acodec libmp3lame -ab 128000 -ar 44100 -ac 2 -vol 512 ", line)
    End Sub

    <Fact>
    Public Sub EachOutputKindGetsItsOptions()
        ' Profile indexes map to fixed output kinds: 3 gives H.264, 5 to 8 use ffmpeg targets for
        ' VCD, DVD and DV in PAL and NTSC, 9 drops video with -vn, 18 writes SWF and 20 forces the
        ' mpeg format.
        Assert.Contains(" -vcodec libx264 -s 640x480 ", Ui.CommandLine(3))
        Assert.Contains(" -target vcd ", Ui.CommandLine(5))
        Assert.Contains(" -target dvd ", Ui.CommandLine(6))
        Assert.Contains(" -target pal-dv ", Ui.CommandLine(7))
        Assert.Contains(" -target ntsc-dv ", Ui.CommandLine(8))
        Assert.Contains(" -vn ", Ui.CommandLine(9))
        Assert.Contains(" -f swf ", Ui.CommandLine(18))
        Assert.Contains(" -f mpeg ", Ui.CommandLine(20))
    End Sub

    <Fact>
    Public Sub AudioOnlyInputKeepsTheEncoderName()
        Dim line As String = Ui.CommandLine(9, isAudio:=True)
        Assert.Contains(" -acodec mp3 -ab 128000  -ar 44100 -ac 2", line)
        ' For audio input the line names the mp3 encoder and adds no -vol, unlike the video line
        ' in the crop test.
        Assert.DoesNotContain("-vol", line)
        Dim mp3 As ConvertSetting = FuncConvert.mySetting(9)
        Dim rate As String = mp3.Setting_AudioBitRate
        Try
            mp3.Setting_AudioBitRate = "Auto"
            Assert.Contains(" -acodec mp3  -ar 44100 -ac 2", Ui.CommandLine(9, isAudio:=True))
        Finally
            mp3.Setting_AudioBitRate = rate
        End Try
        ' The row's own name decides, whatever its case.
        Assert.True(FuncConvert.isAudio("LOUD.MP3"))
    End Sub

    <Fact>
    Public Sub ProgressIsTheTimeOverTheTrimmedLength()
        Dim bar As New MG.Controls.BarLib.iBar
        VideoConvertModule.Convert_ProgressBar = bar
        VideoConvertModule.Convert_TrimmedLength = 30
        VideoConvertModule.Convert_TotalDuration = 100
        ' ShowProgress is a private Shared method reached by reflection; if it is renamed,
        ' GetMethod returns Nothing and the Invoke below throws.
        Dim show As MethodInfo = GetType(VideoConvertModule).GetMethod("ShowProgress", BindingFlags.NonPublic Or BindingFlags.Static)
        ' time=4.80 is divided by the trimmed length 30, not by the total 100: 4.8 / 30 × 100 = 16
        ' %, where the total would give 4.8 %.
        show.Invoke(Nothing, {"frame=  120 fps=0.0 q=3.0 size=     251kB time=4.80 bitrate= 409.9kbits/s"})
        Assert.Equal(16.0F, bar.BarFillProcent)
        show.Invoke(Nothing, {"video:194kB audio:39kB"})
        Assert.Equal(0.0F, bar.BarFillProcent)
    End Sub

    <Fact>
    Public Sub MediaInfoReadsTheEncoderReport()
        Dim info As MetaData = New MediaInfo(Ui.MakeClip("info, 1.avi", 6, "352x288", "-c:v mpeg4")).GetMediaInfo
        Assert.Equal(6, info.Duration)
        Assert.Equal(352, info.Width)
        Assert.Equal(288, info.Height)
        Assert.False(info.IsAudio)
        Assert.Equal("avi", info.MediaType)
        info = New MediaInfo(Ui.MakeClip("info.mp3", 5, "")).GetMediaInfo
        Assert.Equal(5, info.Duration)
        Assert.True(info.IsAudio)
    End Sub

    <Fact>
    Public Sub AmvHeaderSizesAreZeroed()
        Dim file As String = Path.Combine(AppFixture.Media, "header.amv")
        IO.File.WriteAllBytes(file, Enumerable.Repeat(CByte(&HFF), 24).ToArray)
        Update_AMV_Header.UpdateHeader(file)
        Dim bytes As Byte() = IO.File.ReadAllBytes(file)
        Assert.Equal(24, bytes.Length)
        For i As Integer = 0 To 23
            ' Only bytes 4 to 7 and 16 to 19, two four-byte fields, are zeroed; every other byte
            ' stays 255 and the file keeps its 24 bytes.
            Assert.Equal(If((i >= 4 And i < 8) Or (i >= 16 And i < 20), 0, 255), CInt(bytes(i)))
        Next
    End Sub

    <Fact>
    Public Sub SizesAndTimesAreFormatted()
        Assert.Equal("512B", Func.FormatSize(512))
        ' Sizes step by 1024: 1536 / 1024 = 1.5 KiB, and 1048576 = 1024 × 1024 gives 1 MiB with no
        ' decimals. The expected 1.5 is formatted with the current culture, so the decimal sign
        ' matches.
        Assert.Equal((1.5).ToString & "KiB", Func.FormatSize(1536))
        Assert.Equal("1MiB", Func.FormatSize(1048576))
        Assert.Equal("00:00:06", Func.FormartTime(6))
        Assert.Equal("01:02:05", Func.FormartTime(3725))
    End Sub

    <Fact>
    Public Sub TrialConvertsThirtyPercentUpToSixtySeconds()
        Dim main As frmMain = AppFixture.Main
        Ui.NewBatch()
        Dim clip As String = Ui.MakeClip("trial.avi", 2, "320x240", "-c:v mpeg4")
        main.AddFiles(clip)
        main.AddFiles(clip)
        Dim first As ConvertParm = FuncConvert.myConvertParm(CInt(main.ListView_Convert.Items(0).Tag))
        ' Only the first row is given a 250 s length: 30 % of it is 75 s, which the trial limit
        ' cuts to 60.
        first.Video_PlayTime_Sec = 250
        first.Video_TrimmedLength = 250
        ' _StartConvert1 sets Convert_TrimmedLength for the row at the given list position, so the
        ' static is read right after each call.
        main._StartConvert1(0)
        Assert.Equal(60, VideoConvertModule.Convert_TrimmedLength)
        main._StartConvert1(1)
        Assert.Equal(2, VideoConvertModule.Convert_TrimmedLength)
    End Sub
End Class

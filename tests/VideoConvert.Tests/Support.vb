Imports System.IO
Imports System.Reflection

''' <summary>
''' Starts the program's main window once for all tests, the way My.Application does, and answers
''' the registration dialog that an unregistered start shows.
''' </summary>
Public Class AppFixture
    Public Shared ReadOnly Media As String = Path.Combine(Path.GetTempPath(), "vc-tests-" & Process.GetCurrentProcess.Id)

    Public Sub New()
        Directory.CreateDirectory(Media)
        File.Copy("config.ini", Func.Config_FileName, True)
        ' The program runs its bundled encoders from its start-up folder, here the test host's.
        For Each encoder As String In {"ZenvitorConverter.dll", "ZenvitorAMV.dll"}
            File.Copy(encoder, Path.Combine(Application.StartupPath, encoder), True)
            Ui.Run("chmod", "+x """ & Path.Combine(Application.StartupPath, encoder) & """")
        Next
        Dim registration As Boolean = False
        Ui.Answer(Of frmReg)(Sub(f)
                                 registration = True
                                 Ui.Click(f.稍后注册)
                             End Sub)
        Main.Show()
        Ui.PumpUntil(Function() registration, 10)
        Started = {Main.MyProfileShow1.Title, Main.MyProfileShow1.Format.ToString, Main.txtOutPath.Text}
    End Sub

    ''' <summary>The profile title, category and output folder that the main window showed at start.</summary>
    Public Shared Started As String()

    Public Shared ReadOnly Property Main As frmMain
        Get
            Return VideoConvert.My.MyProject.Forms.frmMain
        End Get
    End Property
End Class

<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

Public Module Ui
    ''' <summary>Clicks a control as the mouse does: its Click event, which the UC buttons turn into MyClick.</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a left-button mouse event, e.g. (line, "MouseMove", 7, 0).</summary>
    Public Sub Mouse(ByVal c As Control, ByVal name As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Runs the action on the next visible form of type T, such as a modal dialog that the code under test opens.</summary>
    Public Sub Answer(Of T As Form)(ByVal action As Action(Of T))
        Answer(Of T)(Function(f) True, action)
    End Sub

    Public Sub Answer(Of T As Form)(ByVal match As Func(Of T, Boolean), ByVal action As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim found As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                                   If found Is Nothing Then Exit Sub
                                   timer.Stop()
                                   action(found)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next OK-only message and returns a function giving its text.</summary>
    Public Function AnswerMessage() As Func(Of String)
        Dim text As String = Nothing
        Answer(Of frmConfirmationOKonly)(Sub(f)
                                             text = f.lbl_Prompt.Text
                                             Click(f.btnOK)
                                         End Sub)
        Return Function() text
    End Function

    Public Sub PumpUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Integer)
        Dim limit As Date = Now.AddSeconds(seconds)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>Makes a clip with ffmpeg's test sources, e.g. ("a.avi", 6, "320x240", "-c:v mpeg4").</summary>
    Public Function MakeClip(ByVal name As String, ByVal seconds As Integer, ByVal size As String, Optional ByVal codecs As String = "") As String
        Dim file As String = Path.Combine(AppFixture.Media, name)
        Dim source As String = If(size = "", "", "-f lavfi -i testsrc=size=" & size & ":rate=25 ")
        Run("ffmpeg", "-nostdin -v error -y " & source & "-f lavfi -i sine=sample_rate=44100 -t " & seconds & " " & codecs & " """ & file & """")
        Return file
    End Function

    Public Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim p As New Process
        p.StartInfo = New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim output As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
        Return output
    End Function

    ''' <summary>ffprobe's value of one entry, e.g. ("format=duration", file).</summary>
    Public Function Probe(ByVal entry As String, ByVal file As String) As String
        Return Run("ffprobe", "-v error -show_entries " & entry & " -of default=noprint_wrappers=1:nokey=1 """ & file & """").Trim
    End Function

    ''' <summary>Chooses a profile as the profile chooser does: every row takes its extension.</summary>
    Public Sub ChooseProfile(ByVal index As Integer)
        AppFixture.Main.MyProfileShow1.Index = index
        AppFixture.Main.ChangeExtNames()
    End Sub

    ''' <summary>Clicks Convert, answers the trial note and waits for the batch to end; the output folder is not opened.</summary>
    Public Sub ConvertAll(Optional ByVal seconds As Integer = 120)
        Func.Config_ConvertOpenFolder = False
        Answer(Of frmConvertNote)(Sub(f) Click(f.btnLater))
        Click(AppFixture.Main.btnConvert)
        PumpUntil(Function() Not AppFixture.Main.isConverting, seconds)
    End Sub

    ''' <summary>Empties the queue and sets the output folder, as a user does before a new batch.</summary>
    Public Function NewBatch() As String
        Dim main As frmMain = AppFixture.Main
        main._clear()
        Dim output As String = Path.Combine(AppFixture.Media, "out" & Now.Ticks)
        main.txtOutPath.Text = output
        Return output
    End Function
    ''' <summary>
    ''' Builds the command line of one job as _StartConvert1 prepares it. The input does not exist,
    ''' so the encoder ends at once.
    ''' </summary>
    Public Function CommandLine(ByVal profile As Integer, Optional ByVal isAudio As Boolean = False, Optional ByVal length As Integer = 100,
                                 Optional ByVal crop As Short = 0, Optional ByVal height As Integer = 350) As String
        ' The job takes the next free ID, as AddFiles would give it.
        Dim job As Integer = FuncConvert.ConvertID
        If FuncConvert.myConvertParm.Length <= job Then ReDim Preserve FuncConvert.myConvertParm(job)
        FuncConvert.myConvertParm(job) = New ConvertParm
        VideoConvertModule.Convert_myConvertParmID = job
        VideoConvertModule.Convert_StatusPic = New PictureBox
        VideoConvertModule.Convert_ProgressBar = New MG.Controls.BarLib.iBar
        VideoConvertModule.Convert_OutputInfomation = New Label
        VideoConvertModule.Convert_Parm_ID = profile
        VideoConvertModule.Convert_InputFile = Path.Combine(AppFixture.Media, "missing.avi")
        VideoConvertModule.Convert_OutputFile = Path.Combine(AppFixture.Media, "rule.out")
        VideoConvertModule.Convert_IsAudio = isAudio
        VideoConvertModule.Convert_TotalDuration = 100
        VideoConvertModule.Convert_TrimmedLength = length
        VideoConvertModule.Convert_TrimmedStartTime = "00:00:10"
        VideoConvertModule.Convert_CropTop = crop
        VideoConvertModule.Convert_CropBottom = crop
        VideoConvertModule.Convert_CropLeft = crop
        VideoConvertModule.Convert_CropRight = crop
        VideoConvertModule.Convert_Video_Height = height
        VideoConvertModule.Convert_Video_Width = 640
        VideoConvertModule.StartConvert()
        Return VideoConvertModule.Convert_Parm_Str
    End Function

End Module

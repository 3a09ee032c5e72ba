Imports System.IO

<Collection("App")>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsProfilesAndConfig()
        Dim main As frmMain = AppFixture.Main
        Assert.True(main.Visible)
        ' 21 conversion profiles are loaded, the first using the amv extension.
        Assert.Equal(21, FuncConvert.mySetting.Length)
        Assert.Equal("amv", FuncConvert.mySetting(0).Setting_ExtName)
        Dim output As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\My Videos\Convert"
        Assert.Equal({"Advance Media Video (.amv)", "AMV", output}, AppFixture.Started)
        Assert.Equal(1060, Func.AppID)
        Assert.Equal(8, main.ListView_Convert.Columns.Count)
        Assert.False(VideoConverterStudio.软件是否注册)
    End Sub

    <Fact>
    Public Sub IniReadsDefaultsAndWritesInPlace()
        Dim file As String = Path.Combine(AppFixture.Media, "rules.ini")
        ' A missing file or key returns the default passed in.
        Assert.Equal("none", ini.GetINI("A", "k", "none", file))
        ini.WriteINI("A", "k", "1", file)
        ini.WriteINI("B", "k", "2", file)
        ini.WriteINI("A", "j", "3", file)
        ini.WriteINI("A", "k", "4", file)
        ' Sections keep the order they were first written in, a new key is added to the end of its
        ' section, and rewriting a key replaces its line in place.
        Assert.Equal({"[A]", "k=4", "j=3", "[B]", "k=2"}, IO.File.ReadAllLines(file))
        ' Section and key lookups ignore case, and a key is found only in its own section.
        Assert.Equal("4", ini.GetINI("a", "K", "none", file))
        Assert.Equal("none", ini.GetINI("B", "j", "none", file))
        Assert.Equal("none", ini.GetINI("C", "k", "none", file))
    End Sub

    <Fact>
    Public Sub RegistrationRefusesWrongKey()
        ' A 25-character key that does not match the address is refused.
        Assert.False(VideoConverterStudio.生成注册码("user@example.org", "1234567890123456789012345", True))
        Dim reg As New frmReg
        reg.Show()
        reg.邮件地址.Text = ""
        Dim message = Ui.AnswerMessage()
        Ui.Click(reg.注册)
        ' An empty address is refused with lblRegInfo1, whose '#' marks become line breaks.
        Assert.Equal(Lang.lblRegInfo1.Replace("#", vbNewLine).Trim, message())
        reg.邮件地址.Text = "user@example.org"
        reg.输入序列号.Text = "1234567890123456789012345"
        message = Ui.AnswerMessage()
        Ui.Click(reg.注册)
        Assert.Equal(Lang.lblRegInfo2.Trim, message())
        ' After a wrong key, both boxes are emptied and the program stays unregistered.
        Assert.Equal("", reg.邮件地址.Text & reg.输入序列号.Text)
        Assert.False(VideoConverterStudio.软件是否注册)
        reg.Close()
    End Sub
End Class

Imports System.Reflection
Imports System.Xml

''' <summary>
''' The "App" collection shares one AppFixture, and so one main window, with the other test classes;
''' xUnit runs the tests of one collection one after another, never in parallel.
''' </summary>
<Collection("App")>
Public Class LanguageTests
    Private ReadOnly main As frmMain = AppFixture.Main

    ''' <summary>Every attribute value of the embedded language file.</summary>
    Private Function Texts(ByVal language As String) As HashSet(Of String)
        Dim doc As New XmlDocument
        doc.Load(GetType(frmMain).Assembly.GetManifestResourceStream("VideoConvert." & language & ".xml"))
        Return New HashSet(Of String)(doc.DocumentElement.ChildNodes.OfType(Of XmlElement).SelectMany(Function(e) e.Attributes.OfType(Of XmlAttribute)).Select(Function(a) a.Value.Trim))
    End Function

    ''' <summary>
    ''' Returns the current values of the public static String fields of Lang; after a language
    ''' switch these are what the program shows, so they are compared with the language file's
    ''' texts.
    ''' </summary>
    Private Function LangValues() As HashSet(Of String)
        Dim module_ As Type = GetType(frmMain).Assembly.GetType("VideoConvert.Lang")
        Return New HashSet(Of String)(module_.GetFields(BindingFlags.Public Or BindingFlags.Static).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(Nothing))))
    End Function

    ''' <summary>
    ''' First throws if no menu item's Text equals the name exactly, so the names must match the
    ''' menu's captions.
    ''' </summary>
    Private Sub Choose(ByVal language As String)
        main.LanguageToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = language).PerformClick()
    End Sub

    <Fact>
    Public Sub EachLanguageLoadsAllItsTextsAndIsKept()
        Dim languages As String() = {"English", "French", "German", "Italian"}
        Try
            ' Starting with a language other than English means every pass switches away from a
            ' different language, and the last pass ends on English.
            For Each language As String In {"French", "German", "Italian", "English"}
                Choose(language)
                Dim own As HashSet(Of String) = Texts(language)
                Dim values As HashSet(Of String) = LangValues()
                ' Every text of the chosen file must have reached some Lang field.
                Assert.Empty(own.Where(Function(t) Not values.Contains(t)))
                For Each other As String In languages.Where(Function(l) l <> language)
                    ' A text found only in another file but still present among the Lang values is
                    ' left over from an earlier language; texts that both files share are skipped
                    ' by the own.Contains check.
                    Dim foreign As String = Texts(other).FirstOrDefault(Function(t) Not own.Contains(t) AndAlso values.Contains(t))
                    Assert.True(foreign Is Nothing, language & " kept " & other & " text: " & foreign)
                Next
                ' The choice is written to the config file under section Main, key Language.
                Assert.Equal(language, ini.GetINI("Main", "Language", "", Func.Config_FileName))
                Assert.Equal({language}, main.LanguageToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i.Checked).Select(Function(i) i.Text).ToArray)
            Next
            Choose("German")
            Assert.Equal("Hinzufügen", main.btnToolAdd.Title)
            ' The next start reads the language back.
            Func.Config_AppLanguage = "English"
            ' Overwriting the value in memory first means the next assertion passes only if
            ' Read_Config reloads it from the config file.
            Func.Read_Config()
            Assert.Equal("German", Func.Config_AppLanguage)
        Finally
            ' Other tests compare English literals, such as the refusal messages in PlayerTests,
            ' so English is restored even when an assertion fails.
            Choose("English")
        End Try
    End Sub
End Class

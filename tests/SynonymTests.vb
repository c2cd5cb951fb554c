''' <summary>
''' Job 11 (synonyms): the synonym window's own lookup (GetPageToDisplay) against the thesaurus
''' stand-in at the address in tests/App.config. Under Mono the window's browser has no document,
''' so the lookup is called directly on the window the library opened.
''' </summary>
Public Class SynonymTests

    ''' <summary>
    ''' Mono's settings provider reads application settings from the config beside the entry
    ''' assembly, which the test domain lacks, so the address is taken from this project's config.
    ''' </summary>
    Public Sub New()
        Dim section As Configuration.ClientSettingsSection = Configuration.ConfigurationManager.GetSection("applicationSettings/StoryPlannerMethods.My.MySettings")
        Global.StoryPlannerMethods.My.MySettings.Default("ThesaurusAddress") = section.Settings.Get("ThesaurusAddress").Value.ValueXml.InnerText
    End Sub

    ''' <summary>Opens the synonym window through the library, looks the word up on its thread, closes it.</summary>
    Private Function Lookup(word As String) As String
        Dim library As New StoryPlannerLibrary()
        library.FindSynonyms()
        Dim window As Form = OpenedForm(library, "mfrmSynonym")
        Dim page As String = Nothing
        ' Mono's browser is busy until a page finishes loading, which with no engine never
        ' happens; mark it idle so the lookup's wait for it ends.
        Dim browser As WebBrowser = Control(window, "wbSyn")
        GetType(WebBrowserBase).GetField("documentReady", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(browser, True)
        Try
            OnUi(window, Sub() page = window.GetType().GetMethod("GetPageToDisplay", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(window, {word}))
        Finally
            library.WordClosing()
            WaitFor(Function() Field(library, "mfrmSynonym") Is Nothing)
        End Try
        Return page
    End Function

    <Fact>
    Public Sub FindSynonymsRebuildsTheWordsPage()
        Dim page As String = Lookup("Happy ")
        Assert.StartsWith("<h1>happy</h1>", page)
        Assert.Contains("<a href=""/browse/cheerful"">cheerful</a>", page)
        Assert.Contains("<h2>synonyms for happy</h2><br /><ul>", page)
        Assert.Contains("joyful", page)
        Assert.Contains("<h2>Antonyms for happy</h2><br /><ul>", page)
        Assert.Contains("miserable", page)
        Assert.Contains("<h3>in good spirits</h3><br /><ul>", page)
        Assert.Contains("<h3>lucky</h3>", page)
    End Sub

    <Fact>
    Public Sub AWordWithTwoPagesGetsTheGroupsOfBoth()
        Dim page As String = Lookup("fast")
        Assert.Matches("(?s)<h3>firmly fixed</h3>.*<h3>without food</h3>.*<h3>in haste</h3>.*<h3>loyal</h3>", page)
    End Sub

    <Fact>
    Public Sub AnUnknownWordEndsInTheNotFoundError()
        Dim thrown As Exception = Assert.ThrowsAny(Of Exception)(Sub() Lookup("zzzq")).GetBaseException()
        Assert.IsType(Of Net.WebException)(thrown)
        Assert.Contains("(404)", thrown.Message)
    End Sub
End Class

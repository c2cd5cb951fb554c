' Holds fixed word lists and launches writing-tool windows that work against a Word application
' object. The constructors set up data files and read questions and plots, and the parameterless
' one also builds the mental-disorder and plot-key data. The Parse, Footnote and Plot launchers
' store the application object in a field, then either start a new single-threaded-apartment
' thread that builds and shows its form modally, or bring the already open form to the front. Each
' worker thread clears its form field when the dialog closes, and a Nothing field is what lets the
' next launch start a fresh thread. WordClosing passes the exit notice to whichever Synonym, Plot,
' Parse and Footnote forms are still live.
Imports System.Threading
Imports System.Windows.Forms.Form

Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Drawing

Partial Public Class StoryPlannerLibrary
    Inherits System.Windows.Forms.Form

#Region "Global Definitions for variables"

    Private mstrHelpKey As String
    Private mstrQuests As String
    Private mstrUserNotes As String
    Private mstrTextAnalNotes As String
    ''' <summary>
    ''' Reset to False by applInit when the form is built with a help key and questions.
    ''' </summary>
    Private mblnModified As Boolean

    Public arrEmotions As String() = New String() _
        {"Anger", "Anxiety", "Apathy", "Confusion", "Contentment", "Curiosity", "Desire", "Despair",
    "Excitement", "Fear", "Fondness", "Forgiveness", "Gratitude", "Grief", "Guilt", "Happiness",
    "Hate", "Hope", "Hostility", "Irritation", "Jealousy", "Loneliness", "Longing", "Love (Parent/Child)",
    "Love (Romantic)", "Passion", "Resignation", "Restlessness", "Revenge",
    "Sadness", "Shame", "Surprise", "Suspicion", "Sympathy", "Tenderness",
    "Worry"}

    Public arrBodyLanguage As String() = New String() _
         {"Amused", "Angry/Aggressive", "Annoyed", "Anxious",
        "Attentive", "Awed", "Bored", "Confident",
        "Confused", "Contempt/Superiority", "Cynical/Sarcastic/Bitter", "Deceptive",
        "Defensive", "Desiring", "Disbelieving", "Disgusted",
        "Displeased", "Distressed", "Dominating", "Eager",
        "Earnest/Passionate", "Embarrassment", "Excited/Anticipation", "Fatigued",
        "Flirty", "Frustrated", "Grieving", "Happy",
        "Hateful", "Honest", "Impatient", "Jealous",
        "Love", "Lying", "Overwhelmed", "Passionate",
        "Playful/Friendly", "Pleasure", "Possessive", "Proud/Dominant",
        "Relieved", "Reluctance/Resistance", "Sad/Upset", "Scared",
        "Secretive", "Sexual Interest", "Shame", "Shocked",
        "Shy", "Smug", "Surprised", "Suspicious/Skeptical/Disbelief",
        "Thoughtfulness/Thinking", "Threatening", "Tired", "Triumphant"}
    ''' <summary>
    ''' Declared without a value, unlike the fixed lists around it.
    ''' </summary>
    Public arrMentalDisorders As String()

    Public arrCharacters As String() = New String() _
        {"Protagonist", "Antagonist", "Sidekick", "Nemesis", "Reason", "Emotion", "Skeptic", "Guardian"}
    Public arrDramaticEls As String() = New String() _
        {"StoryAndPlot", "Passion", "Theme", "Premise", "Inner Conflict", "MoreConsiderations"}

    ''' <summary>
    ''' Assigned from gGetPlotKeys only in the parameterless constructor, after gReadPlots has run.
    ''' </summary>
    Public arrPlots As String()

#End Region

#Region "Global Variables and Form Variables"
    ''' <summary>
    ''' Every tool thread started below is handed to trackThreads on this object right after it
    ''' starts.
    ''' </summary>
    Private mobjThread As New SPThreadRoutines

    ''' <summary>
    ''' Set by each Parse, Footnote and Plot launch before the worker thread starts, because the
    ''' form constructors on those threads read it from this field rather than from a parameter.
    ''' </summary>
    Private mobjApplication As Microsoft.Office.Interop.Word.Application

    Private mfrmParse As ParseForm
    Private mfrmFootnote As FootNoteForm
    Private mfrmSynonym As SynonymForm

    Private mfrmPlot As PlotForm
    ''' <summary>
    ''' Both filled by DisplayPlotOverview before showPlotForm runs on its own thread and copies
    ''' them into the new form.
    ''' </summary>
    Private mstrPlotOverview As String
    Private mstrPlot As String

    Private mfrmEmotion As ShowHelp
    Private mstrEmotion As String

    Private mfrmBodyLanguage As ShowHelp
    Private mstrBodyLanguage As String

    Private mfrmMentalDisorder As ShowHelp
    Private mstrMentalDisorder As String

    Private mstrCharacter As String
    Private mfrmCharacter As ShowHelp

    Private mfrmDE As ShowHelp
    Private mstrDramaticEl As String
#End Region

#Region "Initialization routine"
    ''' <summary>
    ''' gReadPlots runs before gGetPlotKeys so the key list is taken after the plot read.
    ''' </summary>
    Sub New()
        MyBase.New()

        BuildAppDataIfNeeded()

        setEmotionsFile()

        setBodyLanguagesFile()

        setMentalDisorderFile()
        buildMentalDisorderArray()

        gReadQuestionFile()

        gReadPlots()
        arrPlots = gGetPlotKeys()

    End Sub

    ''' <summary>
    ''' Does the same file setup as the parameterless constructor except the mental-disorder array
    ''' and plot keys, which it does not build, then records the help key and questions through
    ''' applInit.
    ''' </summary>
    Sub New(ByVal pstrHelpKey As String, ByVal pstrQuests As String)
        MyBase.New()

        BuildAppDataIfNeeded()

        setEmotionsFile()

        setMentalDisorderFile()

        setBodyLanguagesFile()

        gReadQuestionFile()

        gReadPlots()

        applInit(pstrHelpKey, pstrQuests)

    End Sub

    ''' <summary>
    ''' Passes straight through to gstrCustomerCode; this form keeps no copy of its own.
    ''' </summary>
    Public Property PurchasedCustomerCode() As String
        Get
            Return gstrCustomerCode
        End Get

        Set(ByVal Value As String)
            gstrCustomerCode = Value
        End Set
    End Property

    Private Sub applInit(ByVal pstrHelpKey As String, ByVal pstrQuests As String)

        mstrQuests = pstrQuests

        mstrHelpKey = pstrHelpKey

        mblnModified = False

    End Sub

    ''' <summary>
    ''' Only forms whose field is still set get the notice; each worker thread clears its field when
    ''' its dialog closes, so closed tools are skipped.
    ''' </summary>
    Public Sub WordClosing()
        If Not mfrmSynonym Is Nothing Then
            mfrmSynonym.SetWordExiting()
        End If
        If Not mfrmPlot Is Nothing Then
            mfrmPlot.SetWordExiting()
        End If
        If Not mfrmParse Is Nothing Then
            mfrmParse.SetWordExiting()
        End If
        If Not mfrmFootnote Is Nothing Then
            mfrmFootnote.SetWordExiting()
        End If

    End Sub

#End Region

    Public Sub ParseDoc(ByRef applicationObject As Object)
        Try
            mobjApplication = applicationObject

            ' A new thread starts when none was ever made or when the last form has closed and
            ' DoParse cleared its field; otherwise the open form takes focus. Example: the first
            ' call starts a thread, a second call while the dialog is open focuses it, a third
            ' after closing starts another thread.
            If gthdParse Is Nothing Then
                gthdParse = New Thread(AddressOf DoParse)
                ' Windows Forms dialogs need a single-threaded apartment and a new Thread defaults
                ' to MTA, so this must be set before Start.
                gthdParse.SetApartmentState(ApartmentState.STA)
                gthdParse.Start()
                mobjThread.trackThreads(gthdParse)
            ElseIf mfrmParse Is Nothing Then
                gthdParse = New Thread(AddressOf DoParse)
                gthdParse.SetApartmentState(ApartmentState.STA)
                gthdParse.Start()
                mobjThread.trackThreads(gthdParse)
            Else
                mfrmParse.SetParseFormFocus()
            End If

        Catch exp As Exception
            MsgBox("Problem displaying Parse Form: " & exp.Message() & vbNewLine & exp.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so the form is created, shown and released on that thread.
    ''' </summary>
    Private Sub DoParse()
        Try
            mfrmParse = New ParseForm(mobjApplication)
        Catch exp As Exception
            MsgBox("Problem displaying Parse Form: " & exp.Message() & vbNewLine & exp.StackTrace)
            mfrmParse = Nothing
        End Try
        If Not mfrmParse Is Nothing Then
            Try
                ' ShowDialog blocks this thread until the user closes the form; clearing the field
                ' afterwards makes the next ParseDoc call start a new thread instead of focusing a
                ' closed form.
                mfrmParse.ShowDialog()
                mfrmParse.CloseForm = True
                mfrmParse = Nothing
            Catch exp As Exception
                MsgBox("Problem displaying Parse Form: " & exp.Message() & vbNewLine & exp.StackTrace)
            End Try
            ' Covers the case where ShowDialog or the CloseForm assignment threw and left the
            ' field set; errors here are ignored and the field is cleared regardless.
            Try
                If Not mfrmParse Is Nothing Then
                    mfrmParse.CloseForm = True
                End If
            Catch
            End Try
            mfrmParse = Nothing
        End If
    End Sub

    Public Sub CreateFootnote(ByRef applicationObject As Object)
        Try
            mobjApplication = applicationObject

            If gthdFootnote Is Nothing Then
                gthdFootnote = New Thread(AddressOf DoFootnote)
                gthdFootnote.SetApartmentState(ApartmentState.STA)
                gthdFootnote.Start()
                mobjThread.trackThreads(gthdFootnote)
            ElseIf mfrmFootnote Is Nothing Then
                ' Unlike ParseDoc, the finished thread is aborted and polled every 500 ms until it
                ' is no longer alive before a replacement starts, so the old and new threads do
                ' not run at once.
                gthdFootnote.Abort()
                Do While gthdFootnote.IsAlive
                    Thread.Sleep(500)
                Loop
                gthdFootnote = Nothing
                Thread.Sleep(100)
                gthdFootnote = New Thread(AddressOf DoFootnote)
                gthdFootnote.SetApartmentState(ApartmentState.STA)
                gthdFootnote.Start()
                mobjThread.trackThreads(gthdFootnote)
            Else
                mfrmFootnote.SetFootnoteFormFocus()
            End If

        Catch exp As Exception
            MsgBox("Problem displaying Parse Form: " & exp.Message() & vbNewLine & exp.StackTrace)
        End Try
    End Sub

    Private Sub DoFootnote()
        Try
            mfrmFootnote = New FootNoteForm(mobjApplication)
        Catch exp As Exception
            MsgBox("Problem displaying Footnote Form: " & exp.Message() & vbNewLine & exp.StackTrace)
            mfrmFootnote = Nothing
        End Try
        If Not mfrmFootnote Is Nothing Then
            Try
                ' Same close sequence as DoParse: the cleared field is how CreateFootnote tells a
                ' closed form from an open one.
                mfrmFootnote.ShowDialog()
                mfrmFootnote.CloseForm = True
                mfrmFootnote = Nothing
            Catch exp As Exception
                MsgBox("Problem displaying Parse Form: " & exp.Message() & vbNewLine & exp.StackTrace)
            End Try
            Try
                If Not mfrmFootnote Is Nothing Then
                    mfrmFootnote.CloseForm = True
                End If
            Catch
            End Try
            mfrmFootnote = Nothing
        End If
    End Sub

#Region "Synonym Form"

    Public Sub FindSynonyms()
        Try
            ' The first call starts the synonym thread; later calls while the form is open bring
            ' it to the front.
            If gthdSynonyms Is Nothing Then
                gthdSynonyms = New Thread(AddressOf showSynonymForm)
                gthdSynonyms.SetApartmentState(ApartmentState.STA)
                gthdSynonyms.Start()
                mobjThread.trackThreads(gthdSynonyms)
            ElseIf Not mfrmSynonym Is Nothing Then
                mfrmSynonym.SetSynFormFocus()
            End If
        Catch exp As Exception
            MsgBox("Problem displaying Synonyms Form: " & exp.Message() & vbNewLine & exp.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' SynonymForm takes no application object, so FindSynonyms leaves mobjApplication alone. On
    ''' any exception the form is closed if it was created, and the field is cleared.
    ''' </summary>
    Private Sub showSynonymForm()
        Try
            mfrmSynonym = New SynonymForm
            mfrmSynonym.ShowDialog()
            mfrmSynonym = Nothing
        Catch
            If Not mfrmSynonym Is Nothing Then mfrmSynonym.Close()
            mfrmSynonym = Nothing
        End Try
    End Sub

#End Region

#Region "Plot Form"

    Public Sub DisplayPlotOverview(ByRef applicationObject As Object, ByVal pstrPlot As String)
        mobjApplication = applicationObject
        mstrPlot = pstrPlot
        ' All three fields are written before the thread starts because showPlotForm reads them
        ' from the worker thread; when a plot form is already open only focus changes, and its
        ' shown text stays as it was.
        mstrPlotOverview = gGetPlotOverview(pstrPlot)

        Try
            If gthdPlot Is Nothing Then
                gthdPlot = New Thread(AddressOf showPlotForm)
                gthdPlot.SetApartmentState(ApartmentState.STA)
                gthdPlot.Start()
                mobjThread.trackThreads(gthdPlot)
            ElseIf mfrmPlot Is Nothing Then
                gthdPlot = New Thread(AddressOf showPlotForm)
                gthdPlot.SetApartmentState(ApartmentState.STA)
                gthdPlot.Start()
                mobjThread.trackThreads(gthdPlot)
            Else
                mfrmPlot.SetPlotFormFocus()
            End If
        Catch exp As Exception
            MsgBox("Problem displaying Synonyms Form: " & exp.Message() & vbNewLine & exp.StackTrace)
        End Try
    End Sub

    Private Sub showPlotForm()

        Try
            mfrmPlot = New PlotForm(mobjApplication)
            ' Description and plot name are filled from the fields before ShowDialog, which blocks
            ' until the form closes.
            mfrmPlot.tbPlotDescription.Text = mstrPlotOverview
            mfrmPlot.PlotName = mstrPlot
            mfrmPlot.ShowDialog()
            mfrmPlot = Nothing
        Catch
            If Not mfrmPlot Is Nothing Then mfrmPlot.Close()
            mfrmPlot = Nothing
        End Try

    End Sub

#End Region

#Region "Help files"

    Public Sub help()
        ' The help path is AppFolder() followed by helpfiles\StoryPlannerTools.chm, with this form
        ' as the parent window.
        System.Windows.Forms.Help.ShowHelp(Me, AppFolder() & "helpfiles\StoryPlannerTools.chm")

    End Sub

#End Region

End Class

''' <summary>
''' Holds the parse form's shared state: the Word application and its editor wrapper, the progress
''' bar, the thread tracker, the worker threads, and the cancel and close flags that the check loops
''' read, together with delegates for marshalling calls onto the UI thread and a scene record
''' structure. The constructor stores the Word application, builds the designer controls, wraps the
''' progress bar and then calls applInit, in that order.
''' </summary>
Public Class ParseForm
    Inherits System.Windows.Forms.Form

    ' Contains variables applicable to a scene or other application parts
    Public Delegate Sub delParseFormFocus()
    ''' <summary>
    ''' Delegate signatures for SetDoneLable, SetWordExiting and SetParseFormFocus, which re-invoke
    ''' themselves through these types when called from a worker thread.
    ''' </summary>
    Public Delegate Sub delSetDoneLable(ByVal strText As String)
    Public Delegate Sub delWordExiting()
    ''' <summary>
    ''' Per-scene record holding a name, text, user notes, a numeric ID and flags for story elements
    ''' and character roles; the constructor sets the name and ID, empties both strings and clears
    ''' every flag.
    ''' </summary>
    Structure SceneDef
        Public strName As String
        Public strText As String
        Public strUserNotes As String
        Public intID As Integer
        Public blnPassion As Boolean
        Public blnTheme As Boolean
        Public blnPremise As Boolean
        Public blnStory As Boolean
        Public blnPlot As Boolean
        Public blnBeginning As Boolean
        Public blnMiddle As Boolean
        Public blnEnd As Boolean
        Public blnCharProtag As Boolean
        Public blnCharAntag As Boolean
        Public blnCharSidekick As Boolean
        Public blnCharContag As Boolean
        Public blnCharReason As Boolean
        Public blnCharEmotion As Boolean
        Public blnCharSkeptic As Boolean
        Public blnCharGuardian As Boolean
        Public blnCharOther As Boolean
        Public Sub New(ByVal pstrName As String, ByVal pintID As Integer)
            strName = pstrName
            strText = ""
            strUserNotes = ""
            intID = pintID
            blnPassion = False
            blnTheme = False
            blnPremise = False
            blnStory = False
            blnPlot = False
            blnBeginning = False
            blnMiddle = False
            blnEnd = False
            blnCharProtag = False
            blnCharAntag = False
            blnCharSidekick = False
            blnCharContag = False
            blnCharReason = False
            blnCharEmotion = False
            blnCharSkeptic = False
            blnCharGuardian = False
            blnCharOther = False
        End Sub
    End Structure

    Private mstrHelpKey As String
    Private mstrUserNotes As String
    Private mstrTextAnalNotes As String
    ''' <summary>
    ''' Set to True when a repetition check or a user-defined button finishes its search.
    ''' </summary>
    Private mblnModified As Boolean
    Private mintSelectionStart As Integer
    Private mintSelectionEnd As Integer
    ''' <summary>
    ''' Editor wrapper created in applInit around maoWord and pbarParse; the checks read and color
    ''' the text through it.
    ''' </summary>
    Private rtbEdit As wrdAppl.rtbWord
    Private maoWord As Microsoft.Office.Interop.Word.Application
    Private pbarParse As wrdAppl.myProgressBar
    ''' <summary>
    ''' Keeps the threads passed to trackThreads so that terminate can abort them.
    ''' </summary>
    Private mobjThread As New SPThreadRoutines
    Private mblnCloseForm As Boolean = False
    Private frmBtnChange As System.Windows.Forms.Form
    Private mthdSentence As System.Threading.Thread
    ''' <summary>
    ''' Polled by the check loops, set by Cancel, Exit and form closing, and cleared when a check
    ''' starts.
    ''' </summary>
    Private mblnCancel As Boolean = False
    Private mthdRep As System.Threading.Thread
    Private mthdWasing As System.Threading.Thread

    ''' <summary>
    ''' maoWord is stored before InitializeComponent, and applInit later passes it to the editor
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByRef aoWord As Microsoft.Office.Interop.Word.Application)
        ' This call is required by the Windows Form Designer.
        maoWord = aoWord
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        pbarParse = New wrdAppl.myProgressBar
        ' pbarParse must wrap the designer's progress bar before applInit runs, because applInit
        ' hands it to the editor and hides it.
        pbarParse.setPbar(sptProgressBar)

        applInit("Parse Text")

    End Sub

End Class

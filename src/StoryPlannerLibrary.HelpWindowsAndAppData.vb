' Looks up reference text for mental disorders, character roles and dramatic elements, and shows
' each in a ShowHelp window on its own background thread. It also manages story-structure files
' that are inserted into, saved from or deleted beside a Word application passed in as a
' late-bound Object. Each Display method stores the requested name in a module field, stops any
' earlier thread of the same kind, and then starts a thread whose show routine reads that field,
' so the field must be set before the thread starts. Mental disorder lookup needs
' buildMentalDisorderArray to have run first, because the name array and the text array are
' matched by position. The app-data routines copy the installation's SPTFilesBU and Structures
' folders into the per-user data folder without overwriting files already there, and Option Strict
' Off is what lets the Word calls bind at run time.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Threading
Imports System.Security.AccessControl
Imports Microsoft.Office.Interop.Word

Partial Public Class StoryPlannerLibrary
    Inherits System.Windows.Forms.Form
    'MentalDisorders
    'Characters
    'Dramatic Elements

    '============
    ' Utility 
    '============

    Private Sub buildMentalDisorderArray()
        'Builds the list of Mental Disorder names from the first line of each text
        Dim i As Integer
        Dim iUpper As Integer
        Dim strTemp As String
        Dim iCRLFNdx As Integer
        ' Walks every stored text. Each name is the text up to its first CRLF, or the whole text
        ' when it has no line break, and a Nothing entry gives an empty name.
        iUpper = gstrMentalDisorder.Length - 1
        For i = 0 To iUpper
            strTemp = ""
            If gstrMentalDisorder(i) = Nothing Then
                strTemp = ""
            Else
                iCRLFNdx = gstrMentalDisorder(i).IndexOf(vbCrLf)
                If iCRLFNdx < 0 Then iCRLFNdx = gstrMentalDisorder(i).Length
                strTemp = gstrMentalDisorder(i).Substring(0, iCRLFNdx)
            End If
            ' Resizing to upper bound i + 1 keeps earlier names but gives i + 2 slots. With three
            ' texts the name array ends with four slots and the last one left Nothing, while
            ' positions 0 to 2 line up with the text array. With no texts the loop never runs and
            ' the array is left as it was.
            ReDim Preserve arrMentalDisorders(i + 1)
            arrMentalDisorders(i) = strTemp
        Next i
    End Sub

    '=====================
    ' ShowMentalDisorders
    ' * Per MentalDisorder
    '=====================
    Public Sub DisplayMentalDisorder(strMentalDisorder As String)
        'Save Mental Disorder name,if invoked for later use
        mstrMentalDisorder = strMentalDisorder
        'display it
        Try
            ' When an earlier thread exists, its window is hidden and the thread is aborted if
            ' still running. The loop below then waits in half-second steps until that thread has
            ' ended, so the new thread never overlaps the old one.
            If Not gthdMentalDisorders Is Nothing Then
                If Not mfrmMentalDisorder Is Nothing Then
                    mfrmMentalDisorder.HideMe()
                End If
                If gthdMentalDisorders.IsAlive Then
                    ' Abort raises a ThreadAbortException inside showMentalDisorders. Its catch
                    ' disposes the form and clears the field, so the next window starts from
                    ' Nothing.
                    gthdMentalDisorders.Abort()
                End If
                While gthdMentalDisorders.IsAlive
                    Thread.Sleep(500)
                End While
            End If
            ' The new thread reads mstrMentalDisorder, which was set above, so the name must be
            ' stored before Start.
            gthdMentalDisorders = New Thread(AddressOf showMentalDisorders)
            gthdMentalDisorders.Start()
            'Track the Thread
            mobjThread.trackThreads(gthdMentalDisorders)
        Catch ex As Exception
            ' A failure anywhere above, including in the wait loop, is shown with its stack trace.
            ' If it happens before trackThreads, the new thread is never tracked.
            MessageBox.Show("Problem displaying MentalDisorder Form: " & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. ShowDialog blocks it until the user closes the window, and then
    ''' the form is disposed and the field cleared so the next Display call finds no open window.
    ''' The catch does the same cleanup when the thread is aborted or the lookup fails.
    ''' </summary>
    Private Sub showMentalDisorders()
        'for each concept
        Dim i As Integer
        Dim strText As String
        Try
            'find the Concept of interest in the array
            i = getMentalDisorderNdx(mstrMentalDisorder)
            strText = getMentalDisorderText(i)
            'Open the form to display the text
            mfrmMentalDisorder = New ShowHelp(False, "MentalDisorder: " & mstrMentalDisorder, strText)
            mfrmMentalDisorder.ShowDialog()
            mfrmMentalDisorder.Dispose()
            mfrmMentalDisorder = Nothing
        Catch ex As Exception
            If Not mfrmMentalDisorder Is Nothing Then mfrmMentalDisorder.Dispose()
            mfrmMentalDisorder = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Index -1 from getMentalDisorderNdx gives a prompt instead of a text. Any other index reads
    ''' gstrMentalDisorder at the position the name had in arrMentalDisorders. Either result gets a
    ''' blank line and a source note appended.
    ''' </summary>
    Private Function getMentalDisorderText(pintIndex As Integer) As String
        Dim strText As String
        '
        If pintIndex >= 0 Then
            strText = gstrMentalDisorder(pintIndex)
        Else
            strText = "DEFINE MentalDisorder FIRST!"
        End If
        getMentalDisorderText = strText & vbCrLf & vbCrLf & "Found online."
    End Function

    ''' <summary>
    ''' Linear search that ignores letter case and returns the first matching position, or -1 when
    ''' nothing matches. An input that differs from a stored name only in case still matches. A
    ''' trailing slot holding Nothing never matches a non-empty name.
    ''' </summary>
    Private Function getMentalDisorderNdx(strMentalDisorder As String) As Integer
        'Strategy: Find the Mental Disorder name, case insensitive, in the array
        Dim i As Integer
        'search array until we find the name
        getMentalDisorderNdx = -1
        For i = 0 To arrMentalDisorders.Length - 1
            If String.Compare(strMentalDisorder, arrMentalDisorders(i), True) = 0 Then
                'set current Mental Disorder to this one
                Return i
            End If
        Next
    End Function

    '============
    ' Characters
    '============

    '====================
    'Show Character form
    '====================
    Public Sub DisplayCharacter(strCharacter As String)
        'Save Character name,if invoked for later use
        mstrCharacter = strCharacter
        'display it
        Try
            ' Same handover as DisplayMentalDisorder, except that Abort is called without first
            ' checking IsAlive, and the loop then waits until the old thread has finished.
            If Not gthdCharacter Is Nothing Then
                If Not mfrmCharacter Is Nothing Then
                    mfrmCharacter.HideMe()
                End If
                gthdCharacter.Abort()
                While gthdCharacter.IsAlive
                    Thread.Sleep(500)
                End While
            End If
            gthdCharacter = New Thread(AddressOf showCharacters)
            gthdCharacter.Start()
            'Track the Thread
            mobjThread.trackThreads(gthdCharacter)
        Catch ex As Exception
            MessageBox.Show("Problem displaying Character Form: " & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Worker-thread body. An unknown role reaches getCharacterText as -1 and so opens a window
    ''' with an empty body.
    ''' </summary>
    Private Sub showCharacters()
        'for each concept
        Dim i As Integer
        Dim strText As String
        Try
            'find the Concept of interest in the array
            i = getCharacterNdx(mstrCharacter)
            strText = getCharacterText(i)
            'Open the form to display the text
            mfrmCharacter = New ShowHelp(False, "Character: " & mstrCharacter, strText)
            mfrmCharacter.ShowDialog()
            mfrmCharacter.Dispose()
            mfrmCharacter = Nothing
        Catch ex As Exception
            If Not mfrmCharacter Is Nothing Then mfrmCharacter.Dispose()
            mfrmCharacter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the quest text at the role's fixed position, or an empty string for -1.
    ''' </summary>
    Private Function getCharacterText(pintIndex As Integer) As String
        Dim strText As String
        '
        strText = ""
        If pintIndex >= 0 Then
            strText = gstrCharacterQuests(pintIndex)
        End If
        getCharacterText = strText
    End Function

    ''' <summary>
    ''' Maps the eight role names, ignoring case, to fixed positions 0 to 7 in gstrCharacterQuests.
    ''' For example, "sidekick" gives 2, and any name not listed, such as "Mentor", stays -1. Adding
    ''' a role needs both a branch here and a text at the matching position.
    ''' </summary>
    Private Function getCharacterNdx(strCharacter As String) As Integer
        getCharacterNdx = -1
        If String.Compare(strCharacter, "Protagonist", True) = 0 Then
            getCharacterNdx = 0
        ElseIf String.Compare(strCharacter, "Antagonist", True) = 0 Then
            getCharacterNdx = 1
        ElseIf String.Compare(strCharacter, "Sidekick", True) = 0 Then
            getCharacterNdx = 2
        ElseIf String.Compare(strCharacter, "Nemesis", True) = 0 Then
            getCharacterNdx = 3
        ElseIf String.Compare(strCharacter, "Reason", True) = 0 Then
            getCharacterNdx = 4
        ElseIf String.Compare(strCharacter, "Emotion", True) = 0 Then
            getCharacterNdx = 5
        ElseIf String.Compare(strCharacter, "Skeptic", True) = 0 Then
            getCharacterNdx = 6
        ElseIf String.Compare(strCharacter, "Guardian", True) = 0 Then
            getCharacterNdx = 7
        End If
    End Function


    '=================
    ' Dramatic Elements
    '=================
    Public Sub DisplayDramaticEls(strDramaticEl As String)
        'Save Dramatic Element name,if invoked for later use
        mstrDramaticEl = strDramaticEl
        'display it
        Try
            ' Same pattern as the other Display methods: hide the old window, abort its thread,
            ' wait until it has ended, then start a fresh thread that reads mstrDramaticEl.
            If Not gthdDramaticEls Is Nothing Then
                If Not mfrmDE Is Nothing Then
                    mfrmDE.HideMe()
                End If
                gthdDramaticEls.Abort()
                While gthdDramaticEls.IsAlive
                    Thread.Sleep(500)
                End While
            End If
            gthdDramaticEls = New Thread(AddressOf showDramaticEls)
            gthdDramaticEls.Start()
            'Track the Thread
            mobjThread.trackThreads(gthdDramaticEls)
        Catch ex As Exception
            MsgBox("Problem displaying Dramatic Elements Form: " & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' There is no index step here. The element name is mapped straight to its text, and an unknown
    ''' name opens a window with an empty body.
    ''' </summary>
    Private Sub showDramaticEls()
        'for each concept
        Try
            mfrmDE = New ShowHelp(False, "Dramatic Element: " & mstrDramaticEl, getDramaticElText(mstrDramaticEl))
            mfrmDE.ShowDialog()
            mfrmDE.Dispose()
            mfrmDE = Nothing
        Catch ex As Exception
            If Not mfrmDE Is Nothing Then mfrmDE.Dispose()
            mfrmDE = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Matches six element names, ignoring case, each to its own global text. "Inner Conflict"
    ''' includes a space while the other names don't, so callers must pass that exact spelling apart
    ''' from case. Any other name gives an empty string.
    ''' </summary>
    Private Function getDramaticElText(strDramaticEl As String) As String
        getDramaticElText = ""
        If String.Compare(strDramaticEl, "StoryAndPlot", True) = 0 Then
            getDramaticElText = gstrStoryAndPlotQuests
        ElseIf String.Compare(strDramaticEl, "Passion", True) = 0 Then
            getDramaticElText = gstrPassionQuests
        ElseIf String.Compare(strDramaticEl, "Theme", True) = 0 Then
            getDramaticElText = gstrThemeQuests
        ElseIf String.Compare(strDramaticEl, "Premise", True) = 0 Then
            getDramaticElText = gstrPremiseQuests
        ElseIf String.Compare(strDramaticEl, "Inner Conflict", True) = 0 Then
            getDramaticElText = gstrConflictQuests
        ElseIf String.Compare(strDramaticEl, "MoreConsiderations", True) = 0 Then
            getDramaticElText = gstrGeneralQuests
        End If
    End Function


    '===================
    ' For Story Structure
    '===================
    Public Function StructuresPath() As String
        ' Built on gGetApplDataPath by plain concatenation, so that path needs its trailing
        ' separator for the result to name the subfolder.
        StructuresPath = gGetApplDataPath() & "Structures\"
    End Function

    ''' <summary>
    ''' Adds a backslash only when one is missing, then the lower-case "structures\" subfolder. For
    ''' example, "Tools" and "Tools\" both give "Tools\structures\".
    ''' </summary>
    Public Function InstallationPath(pstrInstallPath As String) As String
        Dim strPath As String
        strPath = pstrInstallPath
        If Microsoft.VisualBasic.Right(strPath, 1) <> "\" Then
            strPath = strPath & "\"
        End If
        strPath = strPath & "structures\"
        InstallationPath = strPath
    End Function

    Public Sub CreateStoryStructure(ByRef applicationObject As Object, strStructure As String, pstrFileType As String)
        'Create a new project file with this structure
        Dim strFile As String
        Try
            ' The file name is the structure name plus the given extension. For example,
            ' "ThreeAct" with "dotx" gives Structures\ThreeAct.dotx under the data folder.
            strFile = gGetApplDataPath() & "Structures\" & strStructure & "." & pstrFileType
            'Create the project template
            mobjApplication = applicationObject
            ' A blank document is added first so that InsertFile copies the structure's content
            ' into it, leaving the structure file itself unedited. The empty range and the False
            ' flags insert the whole file with no conversion prompt, no link and no attachment.
            With mobjApplication
                'insert the file
                .Documents.Add()
                .Application.Selection.InsertFile(strFile, "", False, False, False)
            End With
        Catch ex As Exception
            ' A missing or unreadable structure file ends up here. The message covers a structure
            ' that was deleted while its name is still listed.
            MsgBox("Could not open structure file. If you deleted it, you must restart Word for it to be removed from the dropdownlist." & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Public Sub SaveStructureAs(ByRef applicationObject As Object, pstrFileType As String)
        'Saves a user defined structure (template) for later use
        Dim strMsg As String
        strMsg = ""
        Try
            ' Asks for a name and saves the active document under Structures with that name plus
            ' the file type. A file that already has that name is never overwritten.
            Dim frmGetName As New DialogBox("Structure name", "Name of Your Story Structure", "chr")
            frmGetName.ShowDialog()
            If frmGetName.DialogResult = DialogResult.OK Then
                Dim strStruct As String = frmGetName.returnedValue
                Dim strFile As Object
                strFile = gGetApplDataPath() & "Structures\" & strStruct & "." & pstrFileType
                If Not System.IO.File.Exists(strFile) Then
                    mobjApplication = applicationObject
                    With mobjApplication.ActiveDocument
                        .SaveAs(strFile)
                    End With
                    strMsg = "Story Structure Created. Run a new instance of Word to see the new template in the structure list."
                Else
                    strMsg = "Story Structure already exists. If you don't see it in the dropdown list, try running a new instance of Word?"
                End If
            Else
                strMsg = "Save Canceled."
            End If
        Catch ex As Exception
            strMsg = ex.Message & vbCrLf & ex.StackTrace
        End Try
        ' Every outcome (saved, already existing, canceled or failed) ends in exactly one message
        ' box.
        MsgBox(strMsg)
    End Sub

    Public Sub DeleteStructure(ByRef applicationObject As Object, pstrFileType As String)
        'deletes user defined structure files
        Dim strMsg As String
        Dim strPath As String
        Dim strFiles() As String
        Dim strUserFiles() As String
        Dim i As Integer
        strMsg = ""
        Try
            'obtain list of structures built into app.  Exclude the standard templates
            strPath = gGetApplDataPath() & "Structures\"
            ' Lists only files directly in the Structures folder that carry the given extension.
            ' Names are compared case-sensitively, so files named exactly Mythic, sptNormal,
            ' RollerCoaster or ThreeAct are never offered for deletion.
            strFiles = System.IO.Directory.GetFiles(strPath, "*." & pstrFileType)
            i = 0
            'save all files that are not standard templates
            For j As Integer = 0 To strFiles.Length - 1
                'extract names from longer file paths
                strFiles(j) = System.IO.Path.GetFileNameWithoutExtension(strFiles(j))
                'save for deletion only those files that are not those standard templates
                If (strFiles(j) <> "Mythic") And (strFiles(j) <> "sptNormal") And (strFiles(j) <> "RollerCoaster") And (strFiles(j) <> "ThreeAct") Then
                    ' Grows the array by one slot for each kept name. With no kept names
                    ' strUserFiles stays Nothing, which the check below reports as nothing to
                    ' delete.
                    ReDim Preserve strUserFiles(i)
                    strUserFiles(i) = strFiles(j)
                    i = i + 1
                End If
            Next
            'obtain list of structures user created as template
            If Not strUserFiles Is Nothing Then
                ' Once the array exists its length is at least one, because it is only created
                ' inside the loop.
                If strUserFiles.Length > 0 Then
                    Dim frmDelete As New DeleteStructureDialog(strUserFiles)
                    frmDelete.ShowDialog()
                    If frmDelete.DialogResult = DialogResult.OK Then
                        Dim strFileList() As String = frmDelete.ListToDelete
                        If strFileList.Length > 0 Then
                            For k As Integer = 0 To strFileList.Length - 1
                                ' Rebuilds each full path from the folder, the chosen name and the
                                ' extension. The first failed delete jumps to the catch and leaves
                                ' the later names undeleted.
                                System.IO.File.Delete(strPath & strFileList(k) & "." & pstrFileType)
                            Next
                        End If
                        strMsg = "Done."
                    Else
                        strMsg = "Canceled."
                    End If
                End If
            Else
                strMsg = "No structures exist that can be deleted. If in the dropdown list you see one you deleted, try restarting Word."
            End If
        Catch ex As Exception
            ' The message covers both a file removed since the list was built and other delete
            ' errors.
            strMsg = "Error deleting a Story Structure. If you tried to delete one that you just deleted, you must restart word for the structure to be removed from the dropdown list." & vbCrLf & ex.Message & vbCrLf & ex.StackTrace
        End Try
        MsgBox(strMsg)
    End Sub

#Region "========== APP DATA IMPLEMENTATION"
    'NOTE--These functions result in the app data folder being created with all needed files.
    Private Function AppFolder() As String
        ' Converts the assembly's CodeBase URI to a local path and returns its folder with a
        ' trailing backslash. The installation copies of SPTFilesBU and Structures are looked for
        ' there.
        Dim myAssem As System.Reflection.Assembly
        myAssem = System.Reflection.Assembly.GetExecutingAssembly()
        Dim AssemUri As New Uri(myAssem.CodeBase)
        Dim strFolder As String = Path.GetDirectoryName(AssemUri.LocalPath.ToString)
        If Microsoft.VisualBasic.Right(strFolder, 1) <> "\" Then
            strFolder = strFolder & "\"
        End If
        Return strFolder
    End Function

    Public Sub BuildAppDataIfNeeded()
        'The app is not inside the structures folder.  We use install location Structures folder
        Dim strFolderPath As String = ""
        Dim strDataFolderPath As String = ""
        Try
            ' Can run on every start. The data folder is created only when absent, and CopyAppDir
            ' skips files already present, so user changes and saved structures survive.
            strFolderPath = AppFolder()
            strDataFolderPath = gGetApplDataPath()
            If Not Directory.Exists(strDataFolderPath) Then
                Directory.CreateDirectory(strDataFolderPath)
            End If
            'copy files from installation location folder into Structures folder
            Dim strSrcConfDir As String = strFolderPath & "SPTFilesBU\"
            Dim strSrcStructDir As String = strFolderPath & "Structures\"
            ' The backup folder SPTFilesBU fills SPTFiles, and the installation Structures folder
            ' fills Structures.
            CopyAppDir(strSrcConfDir, strDataFolderPath & "SPTFiles\")
            CopyAppDir(strSrcStructDir, strDataFolderPath & "Structures\")
        Catch ex As Exception
            MsgBox("Could not create Application Data folder " & strDataFolderPath & " from " & strFolderPath)
        End Try
    End Sub
    Public Sub DeleteAppData()
        ' Builds the StoryPlannerTools folder path under the roaming ApplicationData folder and
        ' deletes it with everything in it. A missing folder makes DeleteDirectory throw to the
        ' caller.
        Dim strFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Microsoft.VisualBasic.Right(strFolder, 1) <> "\" Then
            strFolder = strFolder & "\"
        End If
        strFolder = strFolder & "StoryPlannerTools\"
        My.Computer.FileSystem.DeleteDirectory(strFolder, DeleteDirectoryOption.DeleteAllContents)
    End Sub
    Public Sub ResetAppData()
        'deletes and rebuilds application data.
        ' This removes the whole data folder, user-saved structures included, before rebuilding it
        ' from the installation copies. If the folder does not exist, Directory.Delete throws to
        ' the caller and nothing is rebuilt.
        System.IO.Directory.Delete(AppDataPath(), True)
        BuildAppDataIfNeeded()
    End Sub

    Private Sub CopyAppDir(ByVal pstrSrcDir As String, ByVal pstrTgtDir As String)
        'Copy source files to path
        Try
            'create directory if needed; source attributes are carried over with CopyFile
            If Not System.IO.Directory.Exists(pstrTgtDir) Then
                System.IO.Directory.CreateDirectory(pstrTgtDir)
            End If
            ' Copies only the files directly in the source folder, not its subfolders, and leaves
            ' any file already in the target as it is. An error such as a missing source folder
            ' stops the remaining copies and is shown with the target path.
            Dim strFiles() As String = System.IO.Directory.GetFiles(pstrSrcDir)
            For i As Integer = 0 To strFiles.Length - 1
                Dim strTmp As String = pstrTgtDir & System.IO.Path.GetFileName(strFiles(i))
                'copy, unless already exists
                If Not System.IO.File.Exists(strTmp) Then
                    System.IO.File.Copy(strFiles(i), strTmp)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Problem copying the Story Planner Tools files to " & pstrTgtDir & ": " & ex.Message)
        End Try
    End Sub
    Public Function AppDataPath() As String
        AppDataPath = gGetApplDataPath()
    End Function
    Public Sub CreateDefaults()
        ' Passes gGetApplDataFolder, not gGetApplDataPath, to gCreateDefFile.
        gCreateDefFile(gGetApplDataFolder())
    End Sub
#End Region
    ' ===================
    ' END OF APP DATA
    ' ===================


    '===================
    ' Insert Microsoft Word Comment
    '===================
    Public Sub InsertNote()

    End Sub

    Public Sub CreateNotesFromFile()

    End Sub

End Class

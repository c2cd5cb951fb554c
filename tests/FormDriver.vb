''' <summary>Reaches the windows the library opens on its own threads, as a user's clicks would.</summary>
Public Module FormDriver

    ''' <summary>Waits until the condition holds, failing the test after the time given.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>A private field of an object, such as the form a library call opened.</summary>
    Public Function Field(owner As Object, name As String) As Object
        Dim info As Reflection.FieldInfo = Nothing
        Dim type As Type = owner.GetType()
        Do While info Is Nothing AndAlso type IsNot Nothing
            info = type.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            type = type.BaseType
        Loop
        Return info.GetValue(owner)
    End Function

    ''' <summary>
    ''' Waits for the library to open a window (kept in one of its fields), for the window to know
    ''' its thread and for its message loop: under Mono a dialog shows before either, and a click
    ''' then runs on the wrong thread or is lost.
    ''' </summary>
    Public Function OpenedForm(owner As Object, fieldName As String) As Form
        Dim opened As Form = Nothing
        WaitFor(Function()
                    opened = TryCast(Field(owner, fieldName), Form)
                    Return opened IsNot Nothing AndAlso opened.IsHandleCreated AndAlso opened.Visible AndAlso opened.InvokeRequired
                End Function)
        WaitFor(Function() opened.Invoke(New Func(Of Boolean)(Function() System.Windows.Forms.Application.MessageLoop)))
        Return opened
    End Function

    ''' <summary>Runs an action on the window's own thread and waits for it.</summary>
    Public Sub OnUi(form As Form, action As Action)
        form.Invoke(action)
    End Sub

    ''' <summary>A control of a window found by name, anywhere in it.</summary>
    Public Function Control(form As Form, name As String) As Control
        Return form.Controls.Find(name, True).First()
    End Function

    ''' <summary>Clicks a button of the window on its own thread.</summary>
    Public Sub Click(form As Form, buttonName As String)
        OnUi(form, Sub() DirectCast(Control(form, buttonName), Button).PerformClick())
    End Sub

    ''' <summary>Waits for one of the library's message boxes, closes it and returns its text.</summary>
    Public Function CloseMessageBox() As String
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToArray().
                        FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                    Return box IsNot Nothing
                End Function)
        Dim text As String = CStr(Field(box, "msgbox_text"))
        OnUi(box, Sub() box.Close())
        Return text
    End Function

    ''' <summary>A Word stand-in holding a new document with these paragraphs.</summary>
    Public Function WordWith(ParamArray paragraphs As String()) As Microsoft.Office.Interop.Word.Application
        Dim word As New Microsoft.Office.Interop.Word.Application()
        word.Documents.Add()
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, paragraphs)
        word.Selection.InsertFile(file)
        IO.File.Delete(file)
        Return word
    End Function
End Module

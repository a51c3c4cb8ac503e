' Drives the program's forms from a test: raises their private handlers as their Handles clauses
' do, and answers the modal boxes and dialogs that a handler opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Drive

    ''' <summary>
    ''' The flags that find a private instance member by its name.
    ''' </summary>
    Friend Const NonPublicInstance As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    ''' <summary>
    ''' Calls a private event handler of a form, with the form as the sender.
    ''' </summary>
    Sub Raise(ByVal target As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, NonPublicInstance).Invoke(target, New Object() {target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Types an answer into the box and presses Enter.
    ''' </summary>
    Sub Answer(ByVal form As Form1, ByVal text As String)
        form.TextBox1.Text = text
        Raise(form, "TextBox1_KeyPress", New KeyPressEventArgs(Chr(13)))
    End Sub

    ''' <summary>
    ''' Points the form's folder for Readme.txt and DATE001.txt at a new empty folder.
    ''' </summary>
    Function NewFolder(ByVal form As Form1) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        GetType(Form1).GetField("executableFolder", NonPublicInstance).SetValue(form, folder)
        Return folder
    End Function

    ''' <summary>
    ''' While the returned timer runs, every form of the named type that is shown modally is handed
    ''' to the action, which must close it. The shown forms' captions are added to the list.
    ''' </summary>
    Function Answering(ByVal typeName As String, ByVal action As Action(Of Form), Optional ByVal captions As List(Of String) = Nothing) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim answered As Form = Nothing
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = typeName AndAlso f.Visible AndAlso f IsNot answered Then
                                       ' A dialog shown again is the same form: it is answered again once it has been hidden.
                                       answered = f
                                       AddHandler f.VisibleChanged, Sub() answered = Nothing
                                       If captions IsNot Nothing Then captions.Add(f.Text)
                                       action(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Answers every message box with OK.
    ''' </summary>
    Function ClosingBoxes(ByVal captions As List(Of String)) As Timer
        Return Answering("MessageBoxForm", Sub(f) f.DialogResult = DialogResult.OK, captions)
    End Function
End Module

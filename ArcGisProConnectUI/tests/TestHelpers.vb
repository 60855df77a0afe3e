' The tests share the display, the registry and ApplicationData, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestHelpers
    ''' <summary>
    ''' Points ApplicationData (XDG_CONFIG_HOME under Mono) at a new folder, so no test touches the
    ''' user's own settings or log.
    ''' </summary>
    Function UseNewApplicationData() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs action once from this thread's message loop, inside whatever modal dialog is open by then.
    ''' </summary>
    Sub RunSoon(action As Action)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   action()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The dialog opened last.
    ''' </summary>
    Function TopForm() As Form
        Return Application.OpenForms(Application.OpenForms.Count - 1)
    End Function

    Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = text Then Return child
            Dim found As Button = FindButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Closes the open message box and gives back its text, which Mono's message box keeps in msgbox_text.
    ''' </summary>
    Function CloseMessageBox() As String
        Dim box As Form = TopForm()
        Dim text As String = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
        box.Close()
        Return text
    End Function
End Module

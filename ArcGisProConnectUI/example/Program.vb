''' <summary>
''' Does the add-in's part for each dialog: example settings VERSION | feedback | terms FILE.rtf | progress N
''' </summary>
Module Program
    ''' <summary>
    ''' Main expects at least one argument, and settings and terms also read args(1); a missing one
    ''' throws IndexOutOfRangeException before any dialog opens.
    ''' </summary>
    Sub Main(args As String())
        ' A first argument that matches no case falls through, and nothing is shown.
        Select Case args(0)
            Case "settings"
                ShowSettings(New Version(args(1)))
            Case "feedback"
                Dim feedback As New FeedbackForm
                feedback.ShowDialog()
            Case "terms"
                Dim terms As IJallenexTermsForm = New JallenexTermsForm With {.TermsAndConditionsFile = args(1)}
                terms.ShowDialog()
                Console.WriteLine("DialogResult: " & terms.DialogResult.ToString())
            Case "progress"
                Dim progress As New ProgressBarForm
                ' The progress value is set before the form has a message loop; Application.Run
                ' then shows the form and blocks until it is closed.
                progress.ShowProgress(CInt(args(1)))
                Application.Run(progress)
        End Select
    End Sub

    ''' <summary>
    ''' The update check is the caller's: latestVersion stands for what a download site would report.
    ''' </summary>
    Private Sub ShowSettings(latestVersion As Version)
        Dim settings As ISettingsForm = New SettingsForm
        AddHandler settings.SettingsChanged, Sub(sender, e) Console.WriteLine("SettingsChanged" & If(e Is Nothing, " (cancelled)", ""))
        ' MapToImageSettingsChanged is raised on the class rather than the instance, so this
        ' handler attaches to SettingsForm itself.
        AddHandler SettingsForm.MapToImageSettingsChanged, Sub(sender, e) Console.WriteLine("MapToImageSettingsChanged")
        AddHandler settings.CheckForUpdatesEvent,
            Sub(sender, e)
                Console.WriteLine("CheckForUpdatesEvent")
                If latestVersion > GetType(SettingsForm).Assembly.GetName().Version Then
                    settings.SetNewVersionAvailableResponse(latestVersion.ToString())
                Else
                    settings.SetCheckForUpdatesResponse("You have the latest version.")
                End If
            End Sub
        settings.ShowDialog()
    End Sub
End Module

''' <summary>
''' Abstracts a settings window that loads and saves Pict settings, logs messages, shows
''' update-check responses, and raises events when settings change or an update check is requested.
''' </summary>
Public Interface ISettingsForm


    Sub LoadPictSettings()
    Sub SavePictSettings()
    Sub LogMsg(ByVal msg As String)

    Property Visible As Boolean

    Sub Activate()
    Sub ShowDialog()

    Sub BringToFront()
    Sub SetCheckForUpdatesResponse(ByVal text As String)
    Sub SetNewVersionAvailableResponse(ByVal text As String)
    Event SettingsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Event CheckForUpdatesEvent(ByVal sender As Object, ByVal e As System.EventArgs)


End Interface

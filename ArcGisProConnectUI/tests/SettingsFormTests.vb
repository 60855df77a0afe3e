''' <summary>
''' Checks that SettingsForm shows what SettingsManager stored, saves back on OK, saves nothing on
''' Cancel, and raises its events. Each test instance points ApplicationData at a new folder before
''' store is built, so stored settings and logs never carry over between tests or from the user's
''' own files. A test writes settings through store, opens the form non-modally with Show, acts on
''' its controls, and reads the result back with LoadSettings.
''' </summary>
Public Class SettingsFormTests
    ''' <summary>
    ''' This is declared before store so its initializer runs first; xUnit builds a new instance per
    ''' test, so each test gets its own folder.
    ''' </summary>
    Private ReadOnly applicationData As String = UseNewApplicationData()
    Private ReadOnly store As New SettingsManager

    Private Function OpenSettings() As SettingsForm
        Dim form As New SettingsForm
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub OpensShowingTheStoredSettings()
        ' Units 0 is expected to show as meters. RotateMap alone selects sync index 1, and the
        ' unreadable MinorColor falls back to black.
        store.SaveSettings(New Settings With {.Units = 0, .DisplayCompass = False, .RotateMap = True, .MajorColor = "#0A00FF", .MinorColor = "not a colour"})

        Using form As SettingsForm = OpenSettings()
            Assert.True(form.MetersRbtn.Checked)
            Assert.Equal("meters", form.MajorUnitLabel.Text)
            Assert.Equal("meters", form.MinorUnitLabel.Text)
            Assert.False(form.DisplayCompassCkBx.Checked)
            Assert.Equal(1, form.SyncDropDown.SelectedIndex)
            ' ARGB values are compared because Color equality also compares names; #0A00FF is red
            ' 10, green 0, blue 255.
            Assert.Equal(Color.FromArgb(10, 0, 255).ToArgb(), form.MajorColorBtn.BackColor.ToArgb())
            Assert.Equal(Color.Black.ToArgb(), form.MinorColorBtn.BackColor.ToArgb())
            ' No CoordConvert.dll stands in the system folder here.
            Assert.False(form.ExternalCoordConvrCkbx.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OkSavesThenRaisesSettingsChanged()
        store.SaveSettings(New Settings With {.MajorColor = "#0A00FF", .MinorColor = "not a colour"})
        Dim form As SettingsForm = OpenSettings()
        Dim raisedWith As EventArgs = Nothing
        ' The store is read at the moment the event fires, so raisedWith is set only if the save
        ' already happened before the event was raised.
        AddHandler form.SettingsChanged, Sub(sender, e) raisedWith = If(store.LoadSettings().DisplayFootprint, e, Nothing)
        form.DisplayFootprintCkBx.Checked = True

        form.OkBtn.PerformClick()

        Assert.NotNull(raisedWith)
        Dim saved As Settings = store.LoadSettings()
        Assert.Equal("#0A00FF", saved.MajorColor)
        ' The unreadable minor colour loaded as black, and OK wrote that black back as #000000.
        Assert.Equal("#000000", saved.MinorColor)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CancelSavesNothingAndRaisesSettingsChangedWithNothing()
        Dim form As SettingsForm = OpenSettings()
        Dim raised As Boolean = False
        AddHandler form.SettingsChanged, Sub(sender, e) raised = e Is Nothing
        form.DisplayFootprintCkBx.Checked = True

        form.CancelBtn.PerformClick()

        Assert.True(raised)
        ' No Jallenex folder under the new ApplicationData shows that Cancel wrote nothing at all.
        Assert.False(IO.Directory.Exists(IO.Path.Combine(applicationData, "Jallenex")))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SyncDropDownAndTheFourSyncFlagsMapBothWays()
        ' Index: RotateMap, ZoomToPolygon, SyncImageToMap, SyncMapToImage
        Dim flagsByIndex As Boolean()() = {
            New Boolean() {False, False, False, False},
            New Boolean() {True, False, False, False},
            New Boolean() {False, True, False, False},
            New Boolean() {False, False, True, False},
            New Boolean() {False, False, False, True},
            New Boolean() {False, False, True, True}}
        ' For each index, OK must save exactly that row's flags, and a fresh form must select the
        ' same index from them again.
        For index As Integer = 0 To 5
            Dim form As SettingsForm = OpenSettings()
            form.SyncDropDown.SelectedIndex = index
            form.OkBtn.PerformClick()
            Dim saved As Settings = store.LoadSettings()
            Assert.Equal(flagsByIndex(index), {saved.RotateMap, saved.ZoomToPolygon, saved.SyncImageToMap, saved.SyncMapToImage})
            Using reopened As SettingsForm = OpenSettings()
                Assert.Equal(index, reopened.SyncDropDown.SelectedIndex)
            End Using
        Next
        ' The last matching flag wins.
        store.SaveSettings(New Settings With {.RotateMap = True, .ZoomToPolygon = True, .SyncImageToMap = True})
        ' With RotateMap, ZoomToPolygon and SyncImageToMap all set, index 3 for SyncImageToMap is
        ' chosen over 1 and 2.
        Using form As SettingsForm = OpenSettings()
            Assert.Equal(3, form.SyncDropDown.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ColourButtonsStoreThePickedColourAsHex()
        Dim form As SettingsForm = OpenSettings()
        ' The colours are preset so that pressing OK in each picker returns them. 255, 200, 5 is
        ' expected as #FFC805.
        form.ColorDialog1.Color = Color.FromArgb(10, 0, 255)
        form.ColorDialog2.Color = Color.FromArgb(255, 200, 5)
        ' The colour buttons must be on the shown tab for their clicks to act.
        form.TabControl1.SelectedTab = form.OptionsPage

        For Each button As Button In {form.MajorColorBtn, form.MinorColorBtn}
            ' Queued before each click because the colour dialog blocks the click; the dialog's OK
            ' button is found by its text.
            RunSoon(Sub() FindButton(TopForm(), "OK").PerformClick())
            button.PerformClick()
        Next
        form.OkBtn.PerformClick()

        Dim saved As Settings = store.LoadSettings()
        Assert.Equal("#0A00FF", saved.MajorColor)
        Assert.Equal("#FFC805", saved.MinorColor)
    End Sub

    <Fact>
    Public Sub UnitButtonsSwitchBothLabels()
        Using form As SettingsForm = OpenSettings()
            form.MetersRbtn.Checked = True
            Assert.Equal({"meters", "meters"}, {form.MajorUnitLabel.Text, form.MinorUnitLabel.Text})
            form.FeetRbtn.Checked = True
            Assert.Equal({"feet", "feet"}, {form.MajorUnitLabel.Text, form.MinorUnitLabel.Text})
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckerRaisesItsEventAndShowsTheCallersAnswer()
        Using form As SettingsForm = OpenSettings()
            Dim checkRequested As Boolean = False
            AddHandler form.CheckForUpdatesEvent, Sub(sender, e) checkRequested = True
            form.TabControl1.SelectedTab = form.UpdateCheckerPage

            form.UpdateCheckerBtn.PerformClick()
            Assert.True(checkRequested)

            form.SetCheckForUpdatesResponse("You have the latest version.")
            Assert.Equal("You have the latest version.", form.ResponseTx.Text)
            ' A plain response keeps the download button hidden, while a new-version response
            ' shows it.
            Assert.False(form.UpdateDownloadBtn.Visible)

            form.SetNewVersionAvailableResponse("2.0")
            Assert.Equal("A new version is available: 2.0", form.ResponseTx.Text)
            Assert.True(form.UpdateDownloadBtn.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LogMsgAppendsOnlyWhenEnableLogIsSet()
        Dim log As String = IO.Path.Combine(applicationData, "Jallenex", "PictImgNavViewerlog.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(log))
        Using form As New SettingsForm
            Try
                ' Before EnableLog exists this line writes nothing; the final check expects only
                ' first and second in the file.
                form.LogMsg("not logged")
                ' This writes under LocalMachine, so the test needs write access there. The
                ' Finally removes the whole subtree, and False keeps a missing key from throwing.
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Jallenex\ArcMapToolBarImgNav")
                    key.SetValue("EnableLog", "True")
                End Using
                form.LogMsg("first")
                form.LogMsg("second")
            Finally
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\Jallenex", False)
            End Try
        End Using

        Assert.Equal({"first", "second"}, IO.File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub MapToImageSettingsChangedIsRaisedByTheImageToMapCheckBox()
        Dim raised As Integer = 0
        ' The handler is held in a variable so RemoveHandler detaches exactly it; left on the
        ' class, it would count raises in later tests.
        Dim handler As SettingsForm.MapToImageSettingsChangedEventHandler = Sub(sender, e) raised += 1
        AddHandler SettingsForm.MapToImageSettingsChanged, handler
        Try
            Using form As SettingsForm = OpenSettings()
                form.SyncImageToMapCkBx.Checked = True
            End Using
        Finally
            RemoveHandler SettingsForm.MapToImageSettingsChanged, handler
        End Try

        ' Opening with defaults raises nothing, and checking the box once raises exactly once.
        Assert.Equal(1, raised)
    End Sub
End Class

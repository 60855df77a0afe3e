' Shows, loads and saves the add-in's user settings through ArcGISProCommon.SettingsManager, and
' exposes the form through ISettingsForm so other code can drive it. On the form's Load event,
' LoadPictSettings reads a Settings object into the controls and the shared fields. OK then calls
' SavePictSettings, which copies the controls back into that same object before saving it. Both OK
' and Cancel close the form and raise SettingsChanged. Four stored flags are shown as one
' drop-down index and rebuilt from it on save, and colours pass between controls and storage as
' "#RRGGBB" strings.
Imports System.Security.Permissions
Imports Microsoft.Win32

Public Class SettingsForm
    Implements ISettingsForm

    ''' <summary>
    ''' Shared fields are filled from the loaded settings on every LoadPictSettings call, so every
    ''' instance and any outside reader sees the latest values.
    ''' </summary>
    Public Shared RememberMe As String = "TRUE"
    Dim Warehousepath As String = "https://imagery.vendor.example/service/"
    ''' <summary>
    ''' Holds the major colour as an upper-case "#RRGGBB" string built by HexaValue_Color. It is set
    ''' on load and on each colour pick, and is written back unchanged on save.
    ''' </summary>
    Private MajorColor As String = "#000000"
    Private MinorColor As String = "#000000"
    Private MajorDistance As Integer = 0
    Private MinorDistance As Integer = 0
    Public Shared UserID As String
    Public Shared UserPassword As String
    Public Shared ShowCompass As Boolean
    Public Shared SettingsLoaded As Boolean
    ''' <summary>
    ''' Set only by LoadPictSettings. SavePictSettings writes into this same instance, so it must
    ''' already be loaded before saving.
    ''' </summary>
    Private Settings As ArcGISProCommon.Settings
    Public Event SettingsChanged As ISettingsForm.SettingsChangedEventHandler Implements ISettingsForm.SettingsChanged
    Public Event CheckForUpdatesEvent As ISettingsForm.CheckForUpdatesEventEventHandler Implements ISettingsForm.CheckForUpdatesEvent

    ''' <summary>
    ''' Shared, so handlers see changes raised by any instance of the form, including check changes
    ''' made while settings load.
    ''' </summary>
    Public Shared Event MapToImageSettingsChanged(ByVal sender As Object, ByVal e As EventArgs)

    <FileIOPermission(SecurityAction.LinkDemand)>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Cancel discards control edits but still notifies listeners, passing Nothing rather than the
    ''' click arguments that OK passes.
    ''' </summary>
    Private Sub CancelBtn_Click(sender As System.Object, e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()

        RaiseEvent SettingsChanged(Me, Nothing)

    End Sub

    <FileIOPermission(SecurityAction.LinkDemand)>
    Public Sub LoadPictSettings() Implements ISettingsForm.LoadPictSettings

        Dim settingsManager As New ArcGISProCommon.SettingsManager
        Settings = settingsManager.LoadSettings
        ' Setting the Checked values below can fire CheckedChanged handlers, such as the unit
        ' label update and the shared sync event.
        Warehousepath = Settings.ChimpUrl
        DisplayCompassCkBx.Checked = Settings.DisplayCompass
        ' Units 0 means meters, and any other value is shown as feet, matching the 0/1 written by
        ' SavePictSettings.
        If Settings.Units = 0 Then
            MetersRbtn.Checked = True
            MajorUnitLabel.Text = "meters"
            MinorUnitLabel.Text = "meters"
            FeetRbtn.Checked = False
        Else
            MetersRbtn.Checked = False
            MajorUnitLabel.Text = "feet"
            MinorUnitLabel.Text = "feet"
            FeetRbtn.Checked = True
        End If
        DisplayFootprintCkBx.Checked = Settings.DisplayFootprint
        DisplayLocationCkBx.Checked = Settings.DisplayLocation
        RotateToCkBx.Checked = Settings.RotateMap
        ZoomToFootprintCkBx.Checked = Settings.ZoomToPolygon
        DisplayViewCkBx.Checked = Settings.DisplayViewRegion
        OverlaySelectedCkBx.Checked = Settings.OverlaySelected
        OverlayAllCkBx.Checked = Settings.OverlayAll
        OverlayNoneCkBx.Checked = Settings.OverlayNone
        OverlayOpacityCBx.Checked = Settings.OverlayOpacity
        ' Sets whether the external-conversion checkbox is visible before its stored value is
        ' applied.
        Call isExternalDllPresent()
        ExternalCoordConvrCkbx.Checked = Settings.ExternalCoordConvr
        ' SelectedIndex and the NumericUpDown value below throw if the stored number is outside
        ' the control's range.
        FileTypeCbBx.SelectedIndex = Settings.ExtractType
        RemoveCompassCkBx.Checked = Settings.RemoveExtractedCompass
        RemoveOverlaysCkBx.Checked = Settings.RemoveExtractedOverlays
        RemoveShotDateCkBx.Checked = Settings.RemoveExtractedShotDate
        NumericUpDown1.Value = Settings.PointCountLimit
        EnableUpdateChecker.Checked = Settings.CheckUpdates
        DisplayContourLinesCheckBox.Checked = Settings.DisplayCountourLines

        MajorDistanceTxtBx.Text = Settings.MajorDistance
        MinorDistanceTxtBx.Text = Settings.MinorDistance
        ' An unparsable stored colour becomes black. The string is then rebuilt from the button
        ' colour, so the fields always hold a normalised "#RRGGBB".
        MajorColorBtn.BackColor = HtmlColorToColor(Settings.MajorColor)
        MinorColorBtn.BackColor = HtmlColorToColor(Settings.MinorColor)
        MajorColor = HexaValue_Color(MajorColorBtn.BackColor)
        MinorColor = HexaValue_Color(MinorColorBtn.BackColor)

        SyncMapToImageCkBx.Checked = Settings.SyncMapToImage
        SyncImageToMapCkBx.Checked = Settings.SyncImageToMap
        RememberMe = Settings.RememberMe
        UserID = Settings.UserName
        UserPassword = Settings.Password
        SettingsLoaded = True
        ' Later checks override earlier ones. For example, RotateMap and SyncMapToImage both true
        ' gives index 4, and both sync flags true give index 5.
        SyncDropDown.SelectedIndex = 0
        If RotateToCkBx.Checked Then
            SyncDropDown.SelectedIndex = 1
        End If
        If ZoomToFootprintCkBx.Checked Then
            SyncDropDown.SelectedIndex = 2
        End If
        If SyncImageToMapCkBx.Checked Then
            SyncDropDown.SelectedIndex = 3
        End If
        If SyncMapToImageCkBx.Checked Then
            SyncDropDown.SelectedIndex = 4
        End If
        If SyncMapToImageCkBx.Checked And SyncImageToMapCkBx.Checked Then
            SyncDropDown.SelectedIndex = 5
        End If
    End Sub

    ''' <summary>
    ''' Falls back to black for any string ColorTranslator cannot parse, so a corrupt setting never
    ''' stops the form from loading.
    ''' </summary>
    Private Shared Function HtmlColorToColor(htmlColor As String) As Color
        Try
            Return ColorTranslator.FromHtml(htmlColor)
        Catch ex As Exception
            Return Color.Black
        End Try
    End Function

    <FileIOPermission(SecurityAction.LinkDemand)>
    Public Sub SavePictSettings() Implements ISettingsForm.SavePictSettings
        ' All four flags are cleared first, so the drop-down index alone decides them. Index 0
        ' leaves all four false.
        Settings.RotateMap = False
        Settings.ZoomToPolygon = False
        Settings.SyncImageToMap = False
        Settings.SyncMapToImage = False
        If SyncDropDown.SelectedIndex = 1 Then
            Settings.RotateMap = True
        End If
        If SyncDropDown.SelectedIndex = 2 Then
            Settings.ZoomToPolygon = True
        End If
        If SyncDropDown.SelectedIndex = 3 Then
            Settings.SyncImageToMap = True
        End If
        If SyncDropDown.SelectedIndex = 4 Then
            Settings.SyncMapToImage = True
        End If
        If SyncDropDown.SelectedIndex = 5 Then
            Settings.SyncImageToMap = True
            Settings.SyncMapToImage = True
        End If
        Settings.DisplayCompass = DisplayCompassCkBx.Checked
        If MetersRbtn.Checked Then
            Settings.Units = 0
        Else
            Settings.Units = 1
        End If


        Settings.DisplayFootprint = DisplayFootprintCkBx.Checked
        Settings.DisplayLocation = DisplayLocationCkBx.Checked
        Settings.DisplayViewRegion = DisplayViewCkBx.Checked
        Settings.OverlaySelected = OverlaySelectedCkBx.Checked
        Settings.OverlayAll = OverlayAllCkBx.Checked
        Settings.OverlayNone = OverlayNoneCkBx.Checked
        Settings.OverlayOpacity = OverlayOpacityCBx.Checked
        Settings.ExternalCoordConvr = ExternalCoordConvrCkbx.Checked
        ' These two values are fixed on every save, whatever was loaded.
        Settings.DisplayViewOptimized = False
        Settings.ExtractType = FileTypeCbBx.SelectedIndex
        Settings.ExtractFileName = "Extract Tool"
        Settings.RemoveExtractedCompass = RemoveCompassCkBx.Checked
        Settings.RemoveExtractedOverlays = RemoveOverlaysCkBx.Checked
        Settings.RemoveExtractedShotDate = RemoveShotDateCkBx.Checked
        ' Convert.ToInt32 rounds the Decimal value to the nearest whole number, with halves going
        ' to the even neighbour.
        Settings.PointCountLimit = Convert.ToInt32(NumericUpDown1.Value)
        Settings.CheckUpdates = EnableUpdateChecker.Checked
        Settings.DisplayCountourLines = DisplayContourLinesCheckBox.Checked
        Settings.MajorDistance = MajorDistanceTxtBx.Text
        Settings.MajorColor = MajorColor
        Settings.MinorDistance = MinorDistanceTxtBx.Text
        Settings.MinorColor = MinorColor

        Dim settingsManager As New ArcGISProCommon.SettingsManager()
        settingsManager.SaveSettings(Settings)
    End Sub

#Region "Coordinate conversion using external DLL"
    ''' <summary>
    ''' check for installation of CoordConvert.dll in the system32 directory
    ''' if present, then an option to enable coord conversion using the dll
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub isExternalDllPresent()
        Try
            ' The checkbox is shown only when CoordConvert.dll exists in the system folder. If the
            ' check throws, visibility stays as the designer set it.
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\CoordConvert.dll") Then
                LogMsg(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "~~~~~~ External Coordinate Conversion DLL is present")
                ExternalCoordConvrCkbx.Visible = True
            Else
                LogMsg(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System) & " ~ NOT using external Coordinate Conversion")
                ExternalCoordConvrCkbx.Visible = False
            End If
        Catch ex As Exception
            LogMsg(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System) & " Exception ~ NOT using external Coordinate Conversion")
        End Try
    End Sub
#End Region

    <FileIOPermission(SecurityAction.LinkDemand)>
    Public Sub LogMsg(ByVal msg As String) Implements ISettingsForm.LogMsg
        ' Logging is off unless the registry value EnableLog under the local-machine key reads as
        ' true. A missing key leaves it false.
        Dim logValue As Boolean = False
        Try
            Const regPath As String = "Software\Jallenex\ArcMapToolBarImgNav\"
            Dim regKey As RegistryKey
            regKey = Registry.LocalMachine.OpenSubKey(regPath, False)
            If regKey IsNot Nothing Then
                logValue = regKey.GetValue("EnableLog")
                regKey.Close()
            End If

            If logValue Then
                ' Appends one line per call to a text file under the roaming application-data
                ' folder, using file number 2 opened and closed on each call.
                FileOpen(2, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Jallenex\PictImgNavViewerlog.txt", OpenMode.Append)
                PrintLine(2, msg)
                FileClose(2)
            End If
        Catch ex As Exception
            FileClose(2)
        End Try
    End Sub

    ''' <summary>
    ''' Saving comes before closing and notifying, so listeners that reload settings read the new
    ''' values.
    ''' </summary>
    Private Sub OkBtn_Click(sender As System.Object, e As System.EventArgs) Handles OkBtn.Click
        SavePictSettings()
        Me.Close()

        RaiseEvent SettingsChanged(Me, e)

    End Sub
    Private Sub RemoveOverlaysCkBx_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RemoveOverlaysCkBx.CheckedChanged

    End Sub
    Private Sub UpdateCheckerBtn_Click(sender As Object, e As EventArgs) Handles UpdateCheckerBtn.Click
        RaiseEvent CheckForUpdatesEvent(Me, Nothing)
    End Sub

    Public Sub SetCheckForUpdatesResponse(text As String) Implements ISettingsForm.SetCheckForUpdatesResponse
        ResponseTx.Text = text
    End Sub

    Public Sub SetNewVersionAvailableResponse(text As String) Implements ISettingsForm.SetNewVersionAvailableResponse
        ' Prefixes the text with the resource message and reveals the download button, which stays
        ' hidden until a newer version is reported.
        ResponseTx.Text = My.Resources.NewVersionAvailableString & text
        UpdateDownloadBtn.Visible = True
    End Sub

    ''' <summary>
    ''' These Shadows members only forward to the Form base class so the form can satisfy the
    ''' matching ISettingsForm members.
    ''' </summary>
    Public Shadows Property Visible As Boolean Implements ISettingsForm.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Shadows Sub Activate() Implements ISettingsForm.Activate
        MyBase.Activate()
    End Sub

    Public Shadows Sub ShowDialog() Implements ISettingsForm.ShowDialog
        MyBase.ShowDialog()
    End Sub

    Public Shadows Sub BringToFront() Implements ISettingsForm.BringToFront
        MyBase.BringToFront()
    End Sub

    ''' <summary>
    ''' Any failure to open the download page in the default browser is ignored silently.
    ''' </summary>
    Private Sub UpdateDownloadBtn_Click(sender As Object, e As EventArgs) Handles UpdateDownloadBtn.Click
        Try
            Process.Start("http://downloads.vendor.example/index.php?type=arcgispro")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MajorColorBtn_Click(sender As System.Object, e As System.EventArgs) Handles MajorColorBtn.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Dim TempColor As System.Drawing.Color
            TempColor = ColorDialog1.Color
            MajorColorBtn.BackColor = TempColor
            MajorColor = HexaValue_Color(TempColor)
        End If
    End Sub

    Private Sub MinorColorBtn_Click(sender As System.Object, e As System.EventArgs) Handles MinorColorBtn.Click
        If ColorDialog2.ShowDialog() = DialogResult.OK Then
            Dim TempColor As System.Drawing.Color
            TempColor = ColorDialog2.Color
            MinorColorBtn.BackColor = TempColor
            MinorColor = HexaValue_Color(TempColor)
        End If
    End Sub


    ''' <summary>
    ''' Hex gives no leading zero, so one-digit parts are padded. For example, R=10, G=255, B=0
    ''' gives "A", "FF", "0", which becomes "#0AFF00".
    ''' </summary>
    Private Function HexaValue_Color(ByVal TempColor As System.Drawing.Color) As String
        Dim Red As String = Hex(TempColor.R)
        Dim Green As String = Hex(TempColor.G)
        Dim Blue As String = Hex(TempColor.B)
        ' The integer 0 is concatenated as the text "0", giving two characters.
        If Red.Length = 1 Then Red = 0 & Red
        If Green.Length = 1 Then Green = 0 & Green
        If Blue.Length = 1 Then Blue = 0 & Blue
        Return "#" & Red & Green & Blue
    End Function

    ''' <summary>
    ''' Keeps both unit labels in step with the radio buttons after load, matching what
    ''' LoadPictSettings sets directly.
    ''' </summary>
    Private Sub MetersRbtn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles MetersRbtn.CheckedChanged
        If MetersRbtn.Checked Then
            MajorUnitLabel.Text = "meters"
            MinorUnitLabel.Text = "meters"
        Else
            MajorUnitLabel.Text = "feet"
            MinorUnitLabel.Text = "feet"
        End If
    End Sub

    Private Sub SyncImageToMapCkBx_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SyncImageToMapCkBx.CheckedChanged
        RaiseEvent MapToImageSettingsChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Loading happens here, so the controls and the Settings object are filled before the user can
    ''' press OK.
    ''' </summary>
    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadPictSettings()
    End Sub
End Class

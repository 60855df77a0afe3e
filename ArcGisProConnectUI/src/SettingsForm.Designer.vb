<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.OkBtn = New System.Windows.Forms.Button()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.UpdateCheckerPage = New System.Windows.Forms.TabPage()
        Me.UpdateCheckerGB = New System.Windows.Forms.GroupBox()
        Me.EnableUpdateChecker = New System.Windows.Forms.CheckBox()
        Me.ResponseTx = New System.Windows.Forms.TextBox()
        Me.UpdateCheckerBtn = New System.Windows.Forms.Button()
        Me.UpdateDownloadBtn = New System.Windows.Forms.Button()
        Me.OptionsPage = New System.Windows.Forms.TabPage()
        Me.JallenexLayersGB = New System.Windows.Forms.GroupBox()
        Me.MinorColorBtn = New System.Windows.Forms.Button()
        Me.MajorColorBtn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MinorUnitLabel = New System.Windows.Forms.Label()
        Me.MajorUnitLabel = New System.Windows.Forms.Label()
        Me.MinorDistanceTxtBx = New System.Windows.Forms.TextBox()
        Me.MajorDistanceTxtBx = New System.Windows.Forms.TextBox()
        Me.DisplayContourLinesCheckBox = New System.Windows.Forms.CheckBox()
        Me.ImgExtractGBox = New System.Windows.Forms.GroupBox()
        Me.RemoveShotDateCkBx = New System.Windows.Forms.CheckBox()
        Me.RemoveCompassCkBx = New System.Windows.Forms.CheckBox()
        Me.RemoveOverlaysCkBx = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FileTypeCbBx = New System.Windows.Forms.ComboBox()
        Me.ExternalCoordConvrCkbx = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FeetRbtn = New System.Windows.Forms.RadioButton()
        Me.MetersRbtn = New System.Windows.Forms.RadioButton()
        Me.DisplayPage = New System.Windows.Forms.TabPage()
        Me.ZoomToFootprintCkBx = New System.Windows.Forms.CheckBox()
        Me.SyncMapToImageCkBx = New System.Windows.Forms.CheckBox()
        Me.SyncImageToMapCkBx = New System.Windows.Forms.CheckBox()
        Me.RotateToCkBx = New System.Windows.Forms.CheckBox()
        Me.DisplayGB = New System.Windows.Forms.GroupBox()
        Me.SynchronizationLbl = New System.Windows.Forms.Label()
        Me.SyncDropDown = New System.Windows.Forms.ComboBox()
        Me.DisplayCompassCkBx = New System.Windows.Forms.CheckBox()
        Me.DisplayFootprintCkBx = New System.Windows.Forms.CheckBox()
        Me.DisplayLocationCkBx = New System.Windows.Forms.CheckBox()
        Me.DisplayViewCkBx = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OverlayOpacityCBx = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OverlayNoneCkBx = New System.Windows.Forms.RadioButton()
        Me.OverlaySelectedCkBx = New System.Windows.Forms.RadioButton()
        Me.OverlayAllCkBx = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.UpdateCheckerPage.SuspendLayout()
        Me.UpdateCheckerGB.SuspendLayout()
        Me.OptionsPage.SuspendLayout()
        Me.JallenexLayersGB.SuspendLayout()
        Me.ImgExtractGBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.DisplayPage.SuspendLayout()
        Me.DisplayGB.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(511, 387)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(120, 32)
        Me.CancelBtn.TabIndex = 0
        Me.CancelBtn.Text = "Cancel"
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(385, 387)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(120, 32)
        Me.OkBtn.TabIndex = 0
        Me.OkBtn.Text = "Ok"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'UpdateCheckerPage
        '
        Me.UpdateCheckerPage.Controls.Add(Me.UpdateCheckerGB)
        Me.UpdateCheckerPage.Location = New System.Drawing.Point(4, 22)
        Me.UpdateCheckerPage.Name = "UpdateCheckerPage"
        Me.UpdateCheckerPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UpdateCheckerPage.Size = New System.Drawing.Size(611, 335)
        Me.UpdateCheckerPage.TabIndex = 3
        Me.UpdateCheckerPage.Text = "Update Checker"
        Me.UpdateCheckerPage.UseVisualStyleBackColor = True
        '
        'UpdateCheckerGB
        '
        Me.UpdateCheckerGB.Controls.Add(Me.EnableUpdateChecker)
        Me.UpdateCheckerGB.Controls.Add(Me.ResponseTx)
        Me.UpdateCheckerGB.Controls.Add(Me.UpdateCheckerBtn)
        Me.UpdateCheckerGB.Controls.Add(Me.UpdateDownloadBtn)
        Me.UpdateCheckerGB.Location = New System.Drawing.Point(15, 21)
        Me.UpdateCheckerGB.Name = "UpdateCheckerGB"
        Me.UpdateCheckerGB.Size = New System.Drawing.Size(577, 260)
        Me.UpdateCheckerGB.TabIndex = 0
        Me.UpdateCheckerGB.TabStop = False
        Me.UpdateCheckerGB.Text = "Update Checker Settings"
        '
        'EnableUpdateChecker
        '
        Me.EnableUpdateChecker.AutoSize = True
        Me.EnableUpdateChecker.Location = New System.Drawing.Point(6, 31)
        Me.EnableUpdateChecker.Name = "EnableUpdateChecker"
        Me.EnableUpdateChecker.Size = New System.Drawing.Size(198, 17)
        Me.EnableUpdateChecker.TabIndex = 4
        Me.EnableUpdateChecker.Text = "Always check for updates on startup"
        Me.EnableUpdateChecker.UseVisualStyleBackColor = True
        '
        'ResponseTx
        '
        Me.ResponseTx.Location = New System.Drawing.Point(192, 71)
        Me.ResponseTx.Name = "ResponseTx"
        Me.ResponseTx.ReadOnly = True
        Me.ResponseTx.Size = New System.Drawing.Size(358, 20)
        Me.ResponseTx.TabIndex = 3
        '
        'UpdateCheckerBtn
        '
        Me.UpdateCheckerBtn.Location = New System.Drawing.Point(6, 64)
        Me.UpdateCheckerBtn.Name = "UpdateCheckerBtn"
        Me.UpdateCheckerBtn.Size = New System.Drawing.Size(162, 32)
        Me.UpdateCheckerBtn.TabIndex = 2
        Me.UpdateCheckerBtn.Text = "Check for updates now"
        Me.UpdateCheckerBtn.UseVisualStyleBackColor = True
        '
        'UpdateDownloadBtn
        '
        Me.UpdateDownloadBtn.Location = New System.Drawing.Point(200, 107)
        Me.UpdateDownloadBtn.Name = "UpdateDownloadBtn"
        Me.UpdateDownloadBtn.Size = New System.Drawing.Size(177, 32)
        Me.UpdateDownloadBtn.TabIndex = 2
        Me.UpdateDownloadBtn.Text = "Get the latest version"
        Me.UpdateDownloadBtn.UseVisualStyleBackColor = True
        Me.UpdateDownloadBtn.Visible = False
        '
        'OptionsPage
        '
        Me.OptionsPage.Controls.Add(Me.JallenexLayersGB)
        Me.OptionsPage.Controls.Add(Me.ImgExtractGBox)
        Me.OptionsPage.Controls.Add(Me.ExternalCoordConvrCkbx)
        Me.OptionsPage.Controls.Add(Me.GroupBox1)
        Me.OptionsPage.Location = New System.Drawing.Point(4, 22)
        Me.OptionsPage.Name = "OptionsPage"
        Me.OptionsPage.Padding = New System.Windows.Forms.Padding(3)
        Me.OptionsPage.Size = New System.Drawing.Size(611, 335)
        Me.OptionsPage.TabIndex = 2
        Me.OptionsPage.Text = "Options"
        Me.OptionsPage.UseVisualStyleBackColor = True
        '
        'JallenexLayersGB
        '
        Me.JallenexLayersGB.Controls.Add(Me.MinorColorBtn)
        Me.JallenexLayersGB.Controls.Add(Me.MajorColorBtn)
        Me.JallenexLayersGB.Controls.Add(Me.Label5)
        Me.JallenexLayersGB.Controls.Add(Me.Label4)
        Me.JallenexLayersGB.Controls.Add(Me.MinorUnitLabel)
        Me.JallenexLayersGB.Controls.Add(Me.MajorUnitLabel)
        Me.JallenexLayersGB.Controls.Add(Me.MinorDistanceTxtBx)
        Me.JallenexLayersGB.Controls.Add(Me.MajorDistanceTxtBx)
        Me.JallenexLayersGB.Controls.Add(Me.DisplayContourLinesCheckBox)
        Me.JallenexLayersGB.Location = New System.Drawing.Point(15, 178)
        Me.JallenexLayersGB.Name = "JallenexLayersGB"
        Me.JallenexLayersGB.Size = New System.Drawing.Size(577, 125)
        Me.JallenexLayersGB.TabIndex = 64
        Me.JallenexLayersGB.TabStop = False
        Me.JallenexLayersGB.Text = "Jallenex Layers"
        '
        'MinorColorBtn
        '
        Me.MinorColorBtn.BackColor = System.Drawing.Color.Yellow
        Me.MinorColorBtn.Location = New System.Drawing.Point(172, 74)
        Me.MinorColorBtn.Name = "MinorColorBtn"
        Me.MinorColorBtn.Size = New System.Drawing.Size(32, 23)
        Me.MinorColorBtn.TabIndex = 11
        Me.MinorColorBtn.UseVisualStyleBackColor = False
        '
        'MajorColorBtn
        '
        Me.MajorColorBtn.BackColor = System.Drawing.Color.Red
        Me.MajorColorBtn.Location = New System.Drawing.Point(172, 48)
        Me.MajorColorBtn.Name = "MajorColorBtn"
        Me.MajorColorBtn.Size = New System.Drawing.Size(32, 23)
        Me.MajorColorBtn.TabIndex = 10
        Me.MajorColorBtn.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Minor:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Major:"
        '
        'MinorUnitLabel
        '
        Me.MinorUnitLabel.AutoSize = True
        Me.MinorUnitLabel.Location = New System.Drawing.Point(132, 79)
        Me.MinorUnitLabel.Name = "MinorUnitLabel"
        Me.MinorUnitLabel.Size = New System.Drawing.Size(38, 13)
        Me.MinorUnitLabel.TabIndex = 7
        Me.MinorUnitLabel.Text = "meters"
        '
        'MajorUnitLabel
        '
        Me.MajorUnitLabel.AutoSize = True
        Me.MajorUnitLabel.Location = New System.Drawing.Point(132, 53)
        Me.MajorUnitLabel.Name = "MajorUnitLabel"
        Me.MajorUnitLabel.Size = New System.Drawing.Size(25, 13)
        Me.MajorUnitLabel.TabIndex = 6
        Me.MajorUnitLabel.Text = "feet"
        '
        'MinorDistanceTxtBx
        '
        Me.MinorDistanceTxtBx.Location = New System.Drawing.Point(86, 75)
        Me.MinorDistanceTxtBx.Name = "MinorDistanceTxtBx"
        Me.MinorDistanceTxtBx.Size = New System.Drawing.Size(40, 20)
        Me.MinorDistanceTxtBx.TabIndex = 3
        '
        'MajorDistanceTxtBx
        '
        Me.MajorDistanceTxtBx.Location = New System.Drawing.Point(86, 49)
        Me.MajorDistanceTxtBx.Name = "MajorDistanceTxtBx"
        Me.MajorDistanceTxtBx.Size = New System.Drawing.Size(40, 20)
        Me.MajorDistanceTxtBx.TabIndex = 2
        '
        'DisplayContourLinesCheckBox
        '
        Me.DisplayContourLinesCheckBox.AutoSize = True
        Me.DisplayContourLinesCheckBox.Location = New System.Drawing.Point(19, 29)
        Me.DisplayContourLinesCheckBox.Name = "DisplayContourLinesCheckBox"
        Me.DisplayContourLinesCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.DisplayContourLinesCheckBox.TabIndex = 0
        Me.DisplayContourLinesCheckBox.Text = "Display Contour Lines"
        Me.DisplayContourLinesCheckBox.UseVisualStyleBackColor = True
        '
        'ImgExtractGBox
        '
        Me.ImgExtractGBox.Controls.Add(Me.RemoveShotDateCkBx)
        Me.ImgExtractGBox.Controls.Add(Me.RemoveCompassCkBx)
        Me.ImgExtractGBox.Controls.Add(Me.RemoveOverlaysCkBx)
        Me.ImgExtractGBox.Controls.Add(Me.Label2)
        Me.ImgExtractGBox.Controls.Add(Me.FileTypeCbBx)
        Me.ImgExtractGBox.Location = New System.Drawing.Point(15, 16)
        Me.ImgExtractGBox.Name = "ImgExtractGBox"
        Me.ImgExtractGBox.Size = New System.Drawing.Size(396, 156)
        Me.ImgExtractGBox.TabIndex = 63
        Me.ImgExtractGBox.TabStop = False
        Me.ImgExtractGBox.Text = "Extract Image"
        '
        'RemoveShotDateCkBx
        '
        Me.RemoveShotDateCkBx.Location = New System.Drawing.Point(20, 124)
        Me.RemoveShotDateCkBx.Name = "RemoveShotDateCkBx"
        Me.RemoveShotDateCkBx.Size = New System.Drawing.Size(128, 16)
        Me.RemoveShotDateCkBx.TabIndex = 12
        Me.RemoveShotDateCkBx.Text = "Remove ShotDate"
        '
        'RemoveCompassCkBx
        '
        Me.RemoveCompassCkBx.Location = New System.Drawing.Point(20, 81)
        Me.RemoveCompassCkBx.Name = "RemoveCompassCkBx"
        Me.RemoveCompassCkBx.Size = New System.Drawing.Size(128, 23)
        Me.RemoveCompassCkBx.TabIndex = 1
        Me.RemoveCompassCkBx.Text = "Remove Compass"
        '
        'RemoveOverlaysCkBx
        '
        Me.RemoveOverlaysCkBx.Location = New System.Drawing.Point(20, 104)
        Me.RemoveOverlaysCkBx.Name = "RemoveOverlaysCkBx"
        Me.RemoveOverlaysCkBx.Size = New System.Drawing.Size(128, 16)
        Me.RemoveOverlaysCkBx.TabIndex = 0
        Me.RemoveOverlaysCkBx.Text = "Remove Overlays"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "File Type"
        '
        'FileTypeCbBx
        '
        Me.FileTypeCbBx.Items.AddRange(New Object() {"JPEG", "GIF", "PNG"})
        Me.FileTypeCbBx.Location = New System.Drawing.Point(86, 43)
        Me.FileTypeCbBx.Name = "FileTypeCbBx"
        Me.FileTypeCbBx.Size = New System.Drawing.Size(222, 21)
        Me.FileTypeCbBx.TabIndex = 4
        '
        'ExternalCoordConvrCkbx
        '
        Me.ExternalCoordConvrCkbx.Location = New System.Drawing.Point(15, 352)
        Me.ExternalCoordConvrCkbx.Name = "ExternalCoordConvrCkbx"
        Me.ExternalCoordConvrCkbx.Size = New System.Drawing.Size(319, 24)
        Me.ExternalCoordConvrCkbx.TabIndex = 8
        Me.ExternalCoordConvrCkbx.TabStop = False
        Me.ExternalCoordConvrCkbx.Text = "Enable External Coordinate conversion"
        Me.ExternalCoordConvrCkbx.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FeetRbtn)
        Me.GroupBox1.Controls.Add(Me.MetersRbtn)
        Me.GroupBox1.Location = New System.Drawing.Point(426, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 156)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Units"
        '
        'FeetRbtn
        '
        Me.FeetRbtn.Checked = True
        Me.FeetRbtn.Location = New System.Drawing.Point(16, 58)
        Me.FeetRbtn.Name = "FeetRbtn"
        Me.FeetRbtn.Size = New System.Drawing.Size(104, 16)
        Me.FeetRbtn.TabIndex = 1
        Me.FeetRbtn.TabStop = True
        Me.FeetRbtn.Text = "Feet"
        '
        'MetersRbtn
        '
        Me.MetersRbtn.Location = New System.Drawing.Point(16, 26)
        Me.MetersRbtn.Name = "MetersRbtn"
        Me.MetersRbtn.Size = New System.Drawing.Size(104, 16)
        Me.MetersRbtn.TabIndex = 0
        Me.MetersRbtn.Text = "Meters"
        '
        'DisplayPage
        '
        Me.DisplayPage.Controls.Add(Me.ZoomToFootprintCkBx)
        Me.DisplayPage.Controls.Add(Me.SyncMapToImageCkBx)
        Me.DisplayPage.Controls.Add(Me.SyncImageToMapCkBx)
        Me.DisplayPage.Controls.Add(Me.RotateToCkBx)
        Me.DisplayPage.Controls.Add(Me.DisplayGB)
        Me.DisplayPage.Controls.Add(Me.GroupBox2)
        Me.DisplayPage.Location = New System.Drawing.Point(4, 22)
        Me.DisplayPage.Name = "DisplayPage"
        Me.DisplayPage.Padding = New System.Windows.Forms.Padding(3)
        Me.DisplayPage.Size = New System.Drawing.Size(611, 335)
        Me.DisplayPage.TabIndex = 1
        Me.DisplayPage.Text = "Display"
        Me.DisplayPage.UseVisualStyleBackColor = True
        '
        'ZoomToFootprintCkBx
        '
        Me.ZoomToFootprintCkBx.AutoSize = True
        Me.ZoomToFootprintCkBx.Location = New System.Drawing.Point(190, 378)
        Me.ZoomToFootprintCkBx.Name = "ZoomToFootprintCkBx"
        Me.ZoomToFootprintCkBx.Size = New System.Drawing.Size(133, 17)
        Me.ZoomToFootprintCkBx.TabIndex = 6
        Me.ZoomToFootprintCkBx.TabStop = False
        Me.ZoomToFootprintCkBx.Text = "Zoom Map to Footprint"
        Me.ZoomToFootprintCkBx.Visible = False
        '
        'SyncMapToImageCkBx
        '
        Me.SyncMapToImageCkBx.AutoSize = True
        Me.SyncMapToImageCkBx.Location = New System.Drawing.Point(23, 402)
        Me.SyncMapToImageCkBx.Name = "SyncMapToImageCkBx"
        Me.SyncMapToImageCkBx.Size = New System.Drawing.Size(233, 17)
        Me.SyncMapToImageCkBx.TabIndex = 4
        Me.SyncMapToImageCkBx.TabStop = False
        Me.SyncMapToImageCkBx.Text = "Synchronize Map to Current Image Location"
        Me.SyncMapToImageCkBx.UseVisualStyleBackColor = True
        Me.SyncMapToImageCkBx.Visible = False
        '
        'SyncImageToMapCkBx
        '
        Me.SyncImageToMapCkBx.AutoSize = True
        Me.SyncImageToMapCkBx.Location = New System.Drawing.Point(23, 429)
        Me.SyncImageToMapCkBx.Name = "SyncImageToMapCkBx"
        Me.SyncImageToMapCkBx.Size = New System.Drawing.Size(233, 17)
        Me.SyncImageToMapCkBx.TabIndex = 5
        Me.SyncImageToMapCkBx.TabStop = False
        Me.SyncImageToMapCkBx.Text = "Synchronize Image to Current Map Location"
        Me.SyncImageToMapCkBx.UseVisualStyleBackColor = True
        Me.SyncImageToMapCkBx.Visible = False
        '
        'RotateToCkBx
        '
        Me.RotateToCkBx.AutoSize = True
        Me.RotateToCkBx.Location = New System.Drawing.Point(23, 378)
        Me.RotateToCkBx.Name = "RotateToCkBx"
        Me.RotateToCkBx.Size = New System.Drawing.Size(138, 17)
        Me.RotateToCkBx.TabIndex = 4
        Me.RotateToCkBx.TabStop = False
        Me.RotateToCkBx.Text = "Rotate Map to Footprint"
        Me.RotateToCkBx.Visible = False
        '
        'DisplayGB
        '
        Me.DisplayGB.Controls.Add(Me.SynchronizationLbl)
        Me.DisplayGB.Controls.Add(Me.SyncDropDown)
        Me.DisplayGB.Controls.Add(Me.DisplayCompassCkBx)
        Me.DisplayGB.Controls.Add(Me.DisplayFootprintCkBx)
        Me.DisplayGB.Controls.Add(Me.DisplayLocationCkBx)
        Me.DisplayGB.Controls.Add(Me.DisplayViewCkBx)
        Me.DisplayGB.Location = New System.Drawing.Point(16, 6)
        Me.DisplayGB.Name = "DisplayGB"
        Me.DisplayGB.Size = New System.Drawing.Size(578, 197)
        Me.DisplayGB.TabIndex = 0
        Me.DisplayGB.TabStop = False
        Me.DisplayGB.Text = "Display Settings"
        '
        'SynchronizationLbl
        '
        Me.SynchronizationLbl.AutoSize = True
        Me.SynchronizationLbl.Location = New System.Drawing.Point(6, 134)
        Me.SynchronizationLbl.Name = "SynchronizationLbl"
        Me.SynchronizationLbl.Size = New System.Drawing.Size(85, 13)
        Me.SynchronizationLbl.TabIndex = 4
        Me.SynchronizationLbl.Text = "Synchronization:"
        '
        'SyncDropDown
        '
        Me.SyncDropDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SyncDropDown.FormattingEnabled = True
        Me.SyncDropDown.Items.AddRange(New Object() {"None - No synchronization", "Rotate Map to Image Footprint", "Zoom Map to Image Footprint", "Synchronize Image to the Current Map Location", "Synchronize Map to the Current Image", "Synchronize Map and Image to one another"})
        Me.SyncDropDown.Location = New System.Drawing.Point(6, 153)
        Me.SyncDropDown.Name = "SyncDropDown"
        Me.SyncDropDown.Size = New System.Drawing.Size(293, 21)
        Me.SyncDropDown.TabIndex = 5
        '
        'DisplayCompassCkBx
        '
        Me.DisplayCompassCkBx.AutoSize = True
        Me.DisplayCompassCkBx.Checked = True
        Me.DisplayCompassCkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DisplayCompassCkBx.Location = New System.Drawing.Point(7, 25)
        Me.DisplayCompassCkBx.Name = "DisplayCompassCkBx"
        Me.DisplayCompassCkBx.Size = New System.Drawing.Size(202, 17)
        Me.DisplayCompassCkBx.TabIndex = 0
        Me.DisplayCompassCkBx.Text = "Display Navigation Controls on Image"
        Me.DisplayCompassCkBx.UseVisualStyleBackColor = True
        '
        'DisplayFootprintCkBx
        '
        Me.DisplayFootprintCkBx.Location = New System.Drawing.Point(7, 50)
        Me.DisplayFootprintCkBx.Name = "DisplayFootprintCkBx"
        Me.DisplayFootprintCkBx.Size = New System.Drawing.Size(200, 17)
        Me.DisplayFootprintCkBx.TabIndex = 1
        Me.DisplayFootprintCkBx.Text = "Display Image Footprint on Map"
        '
        'DisplayLocationCkBx
        '
        Me.DisplayLocationCkBx.Location = New System.Drawing.Point(7, 75)
        Me.DisplayLocationCkBx.Name = "DisplayLocationCkBx"
        Me.DisplayLocationCkBx.Size = New System.Drawing.Size(200, 17)
        Me.DisplayLocationCkBx.TabIndex = 2
        Me.DisplayLocationCkBx.Text = "Display Location on Map"
        '
        'DisplayViewCkBx
        '
        Me.DisplayViewCkBx.Location = New System.Drawing.Point(7, 100)
        Me.DisplayViewCkBx.Name = "DisplayViewCkBx"
        Me.DisplayViewCkBx.Size = New System.Drawing.Size(200, 17)
        Me.DisplayViewCkBx.TabIndex = 3
        Me.DisplayViewCkBx.Text = "Display View Region"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OverlayOpacityCBx)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.OverlayNoneCkBx)
        Me.GroupBox2.Controls.Add(Me.OverlaySelectedCkBx)
        Me.GroupBox2.Controls.Add(Me.OverlayAllCkBx)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 209)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(578, 117)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Vector overlays on Image"
        '
        'OverlayOpacityCBx
        '
        Me.OverlayOpacityCBx.AutoSize = True
        Me.OverlayOpacityCBx.Location = New System.Drawing.Point(235, 59)
        Me.OverlayOpacityCBx.Name = "OverlayOpacityCBx"
        Me.OverlayOpacityCBx.Size = New System.Drawing.Size(115, 17)
        Me.OverlayOpacityCBx.TabIndex = 2
        Me.OverlayOpacityCBx.Text = "Apply layer fill color"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(502, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "points"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(418, 35)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(77, 20)
        Me.NumericUpDown1.TabIndex = 4
        Me.NumericUpDown1.ThousandsSeparator = True
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(232, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ignore features containing more than:"
        '
        'OverlayNoneCkBx
        '
        Me.OverlayNoneCkBx.Checked = True
        Me.OverlayNoneCkBx.Location = New System.Drawing.Point(6, 31)
        Me.OverlayNoneCkBx.Name = "OverlayNoneCkBx"
        Me.OverlayNoneCkBx.Size = New System.Drawing.Size(200, 24)
        Me.OverlayNoneCkBx.TabIndex = 0
        Me.OverlayNoneCkBx.TabStop = True
        Me.OverlayNoneCkBx.Text = "Do Not Display Overlays"
        '
        'OverlaySelectedCkBx
        '
        Me.OverlaySelectedCkBx.Location = New System.Drawing.Point(6, 79)
        Me.OverlaySelectedCkBx.Name = "OverlaySelectedCkBx"
        Me.OverlaySelectedCkBx.Size = New System.Drawing.Size(208, 24)
        Me.OverlaySelectedCkBx.TabIndex = 2
        Me.OverlaySelectedCkBx.Text = "Overlay Selected Elements"
        '
        'OverlayAllCkBx
        '
        Me.OverlayAllCkBx.Location = New System.Drawing.Point(6, 55)
        Me.OverlayAllCkBx.Name = "OverlayAllCkBx"
        Me.OverlayAllCkBx.Size = New System.Drawing.Size(192, 24)
        Me.OverlayAllCkBx.TabIndex = 1
        Me.OverlayAllCkBx.Text = "Overlay all Elements"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.DisplayPage)
        Me.TabControl1.Controls.Add(Me.OptionsPage)
        Me.TabControl1.Controls.Add(Me.UpdateCheckerPage)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(619, 361)
        Me.TabControl1.TabIndex = 0
        '
        'SettingsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(645, 429)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsForm"
        Me.Text = "Jallenex for ArcGIS Pro Settings"
        Me.UpdateCheckerPage.ResumeLayout(False)
        Me.UpdateCheckerGB.ResumeLayout(False)
        Me.UpdateCheckerGB.PerformLayout()
        Me.OptionsPage.ResumeLayout(False)
        Me.JallenexLayersGB.ResumeLayout(False)
        Me.JallenexLayersGB.PerformLayout()
        Me.ImgExtractGBox.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.DisplayPage.ResumeLayout(False)
        Me.DisplayPage.PerformLayout()
        Me.DisplayGB.ResumeLayout(False)
        Me.DisplayGB.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UpdateCheckerPage As TabPage
    Friend WithEvents UpdateCheckerGB As GroupBox
    Friend WithEvents ResponseTx As TextBox
    Friend WithEvents UpdateDownloadBtn As Button
    Friend WithEvents UpdateCheckerBtn As Button
    Friend WithEvents OptionsPage As TabPage
    Friend WithEvents JallenexLayersGB As GroupBox
    Friend WithEvents MinorColorBtn As Button
    Friend WithEvents MajorColorBtn As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents MinorUnitLabel As Label
    Friend WithEvents MajorUnitLabel As Label
    Friend WithEvents MinorDistanceTxtBx As TextBox
    Friend WithEvents MajorDistanceTxtBx As TextBox
    Friend WithEvents DisplayContourLinesCheckBox As CheckBox
    Friend WithEvents ImgExtractGBox As GroupBox
    Friend WithEvents RemoveShotDateCkBx As CheckBox
    Friend WithEvents RemoveCompassCkBx As CheckBox
    Friend WithEvents RemoveOverlaysCkBx As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents FileTypeCbBx As ComboBox
    Friend WithEvents ExternalCoordConvrCkbx As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents FeetRbtn As RadioButton
    Friend WithEvents MetersRbtn As RadioButton
    Friend WithEvents DisplayPage As TabPage
    Friend WithEvents ZoomToFootprintCkBx As CheckBox
    Friend WithEvents SyncMapToImageCkBx As CheckBox
    Friend WithEvents SyncImageToMapCkBx As CheckBox
    Friend WithEvents RotateToCkBx As CheckBox
    Friend WithEvents DisplayGB As GroupBox
    Friend WithEvents SynchronizationLbl As Label
    Friend WithEvents SyncDropDown As ComboBox
    Friend WithEvents DisplayCompassCkBx As CheckBox
    Friend WithEvents DisplayFootprintCkBx As CheckBox
    Friend WithEvents DisplayLocationCkBx As CheckBox
    Friend WithEvents DisplayViewCkBx As CheckBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents OverlayOpacityCBx As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents OverlayNoneCkBx As RadioButton
    Friend WithEvents OverlaySelectedCkBx As RadioButton
    Friend WithEvents OverlayAllCkBx As RadioButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents EnableUpdateChecker As CheckBox
End Class

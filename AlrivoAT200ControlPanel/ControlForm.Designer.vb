Partial Class ControlForm
  Inherits Alrivo.Controls.DialogForm

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlForm))
    Me.mcImageList = New System.Windows.Forms.ImageList(Me.components)
    Me.mcTabControl = New System.Windows.Forms.TabControl()
    Me.mcScreen = New System.Windows.Forms.TabPage()
    Me.mcSearchButton = New System.Windows.Forms.Button()
    Me.mcIDLabel = New System.Windows.Forms.Label()
    Me.mcDistanceUnitsLabel = New System.Windows.Forms.Label()
    Me.mcCalibrateButton = New System.Windows.Forms.Button()
    Me.mcDistanceLabel = New System.Windows.Forms.Label()
    Me.mcDistanceUpDown = New Alrivo.Controls.FloatUpDown()
    Me.mcUnitsLabel = New System.Windows.Forms.Label()
    Me.mcUnitsPanel = New System.Windows.Forms.Panel()
    Me.mcMetricButton = New System.Windows.Forms.RadioButton()
    Me.mcImperialButton = New System.Windows.Forms.RadioButton()
    Me.mcModeLabel = New System.Windows.Forms.Label()
    Me.mcModePanel = New System.Windows.Forms.Panel()
    Me.mcDirectButton = New System.Windows.Forms.RadioButton()
    Me.mcMirrorButton = New System.Windows.Forms.RadioButton()
    Me.mcHideOnStartupCheck = New System.Windows.Forms.CheckBox()
    Me.mcHandheldLabel = New System.Windows.Forms.Label()
    Me.mcCharts = New System.Windows.Forms.TabPage()
    Me.mcChartControl = New Alrivo.AT200.ControlPanel.ChartControl()
    Me.mcTargets = New System.Windows.Forms.TabPage()
    Me.mcFixationChartControl = New Alrivo.AT200.ControlPanel.FixationChartControl()
    Me.mcSettings = New System.Windows.Forms.TabPage()
    Me.mcDuoGroup = New System.Windows.Forms.GroupBox()
    Me.mcDuoRightPicker = New Alrivo.Controls.ColorPicker()
    Me.mcDuoRightLabel = New System.Windows.Forms.Label()
    Me.mcDuoLeftPicker = New Alrivo.Controls.ColorPicker()
    Me.mcDuoLeftLabel = New System.Windows.Forms.Label()
    Me.mcLicense = New System.Windows.Forms.TabPage()
    Me.mcLicenseLabel = New System.Windows.Forms.Label()
    Me.mcLicenseInfoLabel = New Alrivo.Controls.Label()
    Me.mcActivationStatusLabel = New System.Windows.Forms.Label()
    Me.mcLicenseStatusText = New System.Windows.Forms.TextBox()
    Me.mcInstallButton = New System.Windows.Forms.Button()
    Me.mcAbout = New System.Windows.Forms.TabPage()
    Me.mcForumLinkLabel = New System.Windows.Forms.LinkLabel()
    Me.mcForumLabel = New System.Windows.Forms.Label()
    Me.mcHomePageLinkLabel = New System.Windows.Forms.LinkLabel()
    Me.mcCELogo = New System.Windows.Forms.PictureBox()
    Me.mcAddress = New System.Windows.Forms.Label()
    Me.mcCopyrightLabel = New System.Windows.Forms.Label()
    Me.mcVersionLabel = New System.Windows.Forms.Label()
    Me.mcFreetypeLabel = New System.Windows.Forms.Label()
    Me.mcProductLabel = New System.Windows.Forms.Label()
    Me.mcAT200IconBox = New System.Windows.Forms.PictureBox()
    Me.mcDisclaimerSeperator = New System.Windows.Forms.GroupBox()
    Me.mcDisclaimerLabel = New System.Windows.Forms.Label()
    Me.mcHelpButton = New System.Windows.Forms.Button()
    Me.mcHideDisplayButton = New System.Windows.Forms.Button()
    Me.mcTerminateButton = New System.Windows.Forms.Button()
    Me.mcDialogButtonPanel.SuspendLayout()
    Me.mcTabControl.SuspendLayout()
    Me.mcScreen.SuspendLayout()
    Me.mcUnitsPanel.SuspendLayout()
    Me.mcModePanel.SuspendLayout()
    Me.mcCharts.SuspendLayout()
    Me.mcTargets.SuspendLayout()
    Me.mcSettings.SuspendLayout()
    Me.mcDuoGroup.SuspendLayout()
    Me.mcLicense.SuspendLayout()
    Me.mcAbout.SuspendLayout()
    CType(Me.mcCELogo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mcAT200IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'mcApplyButton
    '
    resources.ApplyResources(Me.mcApplyButton, "mcApplyButton")
    '
    'mcOKButton
    '
    resources.ApplyResources(Me.mcOKButton, "mcOKButton")
    '
    'mcCancelButton
    '
    resources.ApplyResources(Me.mcCancelButton, "mcCancelButton")
    '
    'mcDialogButtonPanel
    '
    Me.mcDialogButtonPanel.Controls.Add(Me.mcHelpButton)
    Me.mcDialogButtonPanel.Controls.Add(Me.mcHideDisplayButton)
    Me.mcDialogButtonPanel.Controls.Add(Me.mcTerminateButton)
    resources.ApplyResources(Me.mcDialogButtonPanel, "mcDialogButtonPanel")
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcOKButton, 0)
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcApplyButton, 0)
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcCancelButton, 0)
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcTerminateButton, 0)
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcHideDisplayButton, 0)
    Me.mcDialogButtonPanel.Controls.SetChildIndex(Me.mcHelpButton, 0)
    '
    'mcImageList
    '
    Me.mcImageList.ImageStream = CType(resources.GetObject("mcImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.mcImageList.TransparentColor = System.Drawing.Color.Magenta
    Me.mcImageList.Images.SetKeyName(0, "")
    Me.mcImageList.Images.SetKeyName(1, "")
    Me.mcImageList.Images.SetKeyName(2, "")
    Me.mcImageList.Images.SetKeyName(3, "")
    Me.mcImageList.Images.SetKeyName(4, "")
    Me.mcImageList.Images.SetKeyName(5, "")
    '
    'mcTabControl
    '
    Me.mcTabControl.Controls.Add(Me.mcScreen)
    Me.mcTabControl.Controls.Add(Me.mcCharts)
    Me.mcTabControl.Controls.Add(Me.mcTargets)
    Me.mcTabControl.Controls.Add(Me.mcSettings)
    Me.mcTabControl.Controls.Add(Me.mcLicense)
    Me.mcTabControl.Controls.Add(Me.mcAbout)
    resources.ApplyResources(Me.mcTabControl, "mcTabControl")
    Me.mcTabControl.ImageList = Me.mcImageList
    Me.mcTabControl.Multiline = True
    Me.mcTabControl.Name = "mcTabControl"
    Me.mcTabControl.SelectedIndex = 0
    '
    'mcScreen
    '
    Me.mcScreen.Controls.Add(Me.mcSearchButton)
    Me.mcScreen.Controls.Add(Me.mcIDLabel)
    Me.mcScreen.Controls.Add(Me.mcDistanceUnitsLabel)
    Me.mcScreen.Controls.Add(Me.mcCalibrateButton)
    Me.mcScreen.Controls.Add(Me.mcDistanceLabel)
    Me.mcScreen.Controls.Add(Me.mcDistanceUpDown)
    Me.mcScreen.Controls.Add(Me.mcUnitsLabel)
    Me.mcScreen.Controls.Add(Me.mcUnitsPanel)
    Me.mcScreen.Controls.Add(Me.mcModeLabel)
    Me.mcScreen.Controls.Add(Me.mcModePanel)
    Me.mcScreen.Controls.Add(Me.mcHideOnStartupCheck)
    Me.mcScreen.Controls.Add(Me.mcHandheldLabel)
    resources.ApplyResources(Me.mcScreen, "mcScreen")
    Me.mcScreen.Name = "mcScreen"
    Me.mcScreen.UseVisualStyleBackColor = True
    '
    'mcSearchButton
    '
    resources.ApplyResources(Me.mcSearchButton, "mcSearchButton")
    Me.mcSearchButton.Name = "mcSearchButton"
    '
    'mcIDLabel
    '
    Me.mcIDLabel.BackColor = System.Drawing.Color.White
    Me.mcIDLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    resources.ApplyResources(Me.mcIDLabel, "mcIDLabel")
    Me.mcIDLabel.Name = "mcIDLabel"
    '
    'mcDistanceUnitsLabel
    '
    resources.ApplyResources(Me.mcDistanceUnitsLabel, "mcDistanceUnitsLabel")
    Me.mcDistanceUnitsLabel.Name = "mcDistanceUnitsLabel"
    '
    'mcCalibrateButton
    '
    Me.mcCalibrateButton.BackColor = System.Drawing.SystemColors.ControlLight
    resources.ApplyResources(Me.mcCalibrateButton, "mcCalibrateButton")
    Me.mcCalibrateButton.ForeColor = System.Drawing.Color.Black
    Me.mcCalibrateButton.Name = "mcCalibrateButton"
    Me.mcCalibrateButton.UseVisualStyleBackColor = False
    '
    'mcDistanceLabel
    '
    resources.ApplyResources(Me.mcDistanceLabel, "mcDistanceLabel")
    Me.mcDistanceLabel.Name = "mcDistanceLabel"
    '
    'mcDistanceUpDown
    '
    Me.mcDistanceUpDown.AllowDecimal = True
    Me.mcDistanceUpDown.Circular = False
    Me.mcDistanceUpDown.Editable = True
    Me.mcDistanceUpDown.ForceToStepIncrement = False
    Me.mcDistanceUpDown.ForceValueWithinBounds = False
    Me.mcDistanceUpDown.Format = "0.00"
    resources.ApplyResources(Me.mcDistanceUpDown, "mcDistanceUpDown")
    Me.mcDistanceUpDown.LongStep = 10
    Me.mcDistanceUpDown.Maximum = 12
    Me.mcDistanceUpDown.Minimum = 1
    Me.mcDistanceUpDown.Name = "mcDistanceUpDown"
    Me.mcDistanceUpDown.RoundingBase = 0
    Me.mcDistanceUpDown.ShortStep = 1
    Me.mcDistanceUpDown.Value = 1
    '
    'mcUnitsLabel
    '
    resources.ApplyResources(Me.mcUnitsLabel, "mcUnitsLabel")
    Me.mcUnitsLabel.Name = "mcUnitsLabel"
    '
    'mcUnitsPanel
    '
    Me.mcUnitsPanel.Controls.Add(Me.mcMetricButton)
    Me.mcUnitsPanel.Controls.Add(Me.mcImperialButton)
    resources.ApplyResources(Me.mcUnitsPanel, "mcUnitsPanel")
    Me.mcUnitsPanel.Name = "mcUnitsPanel"
    '
    'mcMetricButton
    '
    Me.mcMetricButton.Checked = True
    resources.ApplyResources(Me.mcMetricButton, "mcMetricButton")
    Me.mcMetricButton.Name = "mcMetricButton"
    Me.mcMetricButton.TabStop = True
    '
    'mcImperialButton
    '
    resources.ApplyResources(Me.mcImperialButton, "mcImperialButton")
    Me.mcImperialButton.Name = "mcImperialButton"
    '
    'mcModeLabel
    '
    resources.ApplyResources(Me.mcModeLabel, "mcModeLabel")
    Me.mcModeLabel.Name = "mcModeLabel"
    '
    'mcModePanel
    '
    Me.mcModePanel.Controls.Add(Me.mcDirectButton)
    Me.mcModePanel.Controls.Add(Me.mcMirrorButton)
    resources.ApplyResources(Me.mcModePanel, "mcModePanel")
    Me.mcModePanel.Name = "mcModePanel"
    '
    'mcDirectButton
    '
    Me.mcDirectButton.Checked = True
    resources.ApplyResources(Me.mcDirectButton, "mcDirectButton")
    Me.mcDirectButton.Name = "mcDirectButton"
    Me.mcDirectButton.TabStop = True
    '
    'mcMirrorButton
    '
    resources.ApplyResources(Me.mcMirrorButton, "mcMirrorButton")
    Me.mcMirrorButton.Name = "mcMirrorButton"
    '
    'mcHideOnStartupCheck
    '
    resources.ApplyResources(Me.mcHideOnStartupCheck, "mcHideOnStartupCheck")
    Me.mcHideOnStartupCheck.Name = "mcHideOnStartupCheck"
    '
    'mcHandheldLabel
    '
    resources.ApplyResources(Me.mcHandheldLabel, "mcHandheldLabel")
    Me.mcHandheldLabel.Name = "mcHandheldLabel"
    '
    'mcCharts
    '
    Me.mcCharts.Controls.Add(Me.mcChartControl)
    resources.ApplyResources(Me.mcCharts, "mcCharts")
    Me.mcCharts.Name = "mcCharts"
    Me.mcCharts.UseVisualStyleBackColor = True
    '
    'mcChartControl
    '
    Me.mcChartControl.Charts = Nothing
    resources.ApplyResources(Me.mcChartControl, "mcChartControl")
    Me.mcChartControl.Name = "mcChartControl"
    '
    'mcTargets
    '
    Me.mcTargets.Controls.Add(Me.mcFixationChartControl)
    resources.ApplyResources(Me.mcTargets, "mcTargets")
    Me.mcTargets.Name = "mcTargets"
    Me.mcTargets.UseVisualStyleBackColor = True
    '
    'mcFixationChartControl
    '
    Me.mcFixationChartControl.Charts = Nothing
    resources.ApplyResources(Me.mcFixationChartControl, "mcFixationChartControl")
    Me.mcFixationChartControl.Name = "mcFixationChartControl"
    '
    'mcSettings
    '
    Me.mcSettings.Controls.Add(Me.mcDuoGroup)
    resources.ApplyResources(Me.mcSettings, "mcSettings")
    Me.mcSettings.Name = "mcSettings"
    Me.mcSettings.UseVisualStyleBackColor = True
    '
    'mcDuoGroup
    '
    Me.mcDuoGroup.Controls.Add(Me.mcDuoRightPicker)
    Me.mcDuoGroup.Controls.Add(Me.mcDuoRightLabel)
    Me.mcDuoGroup.Controls.Add(Me.mcDuoLeftPicker)
    Me.mcDuoGroup.Controls.Add(Me.mcDuoLeftLabel)
    resources.ApplyResources(Me.mcDuoGroup, "mcDuoGroup")
    Me.mcDuoGroup.Name = "mcDuoGroup"
    Me.mcDuoGroup.TabStop = False
    '
    'mcDuoRightPicker
    '
    Me.mcDuoRightPicker.Color = System.Drawing.Color.Blue
    resources.ApplyResources(Me.mcDuoRightPicker, "mcDuoRightPicker")
    Me.mcDuoRightPicker.Name = "mcDuoRightPicker"
    '
    'mcDuoRightLabel
    '
    resources.ApplyResources(Me.mcDuoRightLabel, "mcDuoRightLabel")
    Me.mcDuoRightLabel.Name = "mcDuoRightLabel"
    '
    'mcDuoLeftPicker
    '
    Me.mcDuoLeftPicker.Color = System.Drawing.Color.Blue
    resources.ApplyResources(Me.mcDuoLeftPicker, "mcDuoLeftPicker")
    Me.mcDuoLeftPicker.Name = "mcDuoLeftPicker"
    '
    'mcDuoLeftLabel
    '
    resources.ApplyResources(Me.mcDuoLeftLabel, "mcDuoLeftLabel")
    Me.mcDuoLeftLabel.Name = "mcDuoLeftLabel"
    '
    'mcLicense
    '
    Me.mcLicense.Controls.Add(Me.mcLicenseLabel)
    Me.mcLicense.Controls.Add(Me.mcLicenseInfoLabel)
    Me.mcLicense.Controls.Add(Me.mcActivationStatusLabel)
    Me.mcLicense.Controls.Add(Me.mcLicenseStatusText)
    Me.mcLicense.Controls.Add(Me.mcInstallButton)
    resources.ApplyResources(Me.mcLicense, "mcLicense")
    Me.mcLicense.Name = "mcLicense"
    Me.mcLicense.UseVisualStyleBackColor = True
    '
    'mcLicenseLabel
    '
    resources.ApplyResources(Me.mcLicenseLabel, "mcLicenseLabel")
    Me.mcLicenseLabel.Name = "mcLicenseLabel"
    '
    'mcLicenseInfoLabel
    '
    resources.ApplyResources(Me.mcLicenseInfoLabel, "mcLicenseInfoLabel")
    Me.mcLicenseInfoLabel.Name = "mcLicenseInfoLabel"
    '
    'mcActivationStatusLabel
    '
    resources.ApplyResources(Me.mcActivationStatusLabel, "mcActivationStatusLabel")
    Me.mcActivationStatusLabel.Name = "mcActivationStatusLabel"
    '
    'mcLicenseStatusText
    '
    resources.ApplyResources(Me.mcLicenseStatusText, "mcLicenseStatusText")
    Me.mcLicenseStatusText.Name = "mcLicenseStatusText"
    Me.mcLicenseStatusText.ReadOnly = True
    '
    'mcInstallButton
    '
    resources.ApplyResources(Me.mcInstallButton, "mcInstallButton")
    Me.mcInstallButton.Name = "mcInstallButton"
    '
    'mcAbout
    '
    Me.mcAbout.Controls.Add(Me.mcForumLinkLabel)
    Me.mcAbout.Controls.Add(Me.mcForumLabel)
    Me.mcAbout.Controls.Add(Me.mcHomePageLinkLabel)
    Me.mcAbout.Controls.Add(Me.mcCELogo)
    Me.mcAbout.Controls.Add(Me.mcAddress)
    Me.mcAbout.Controls.Add(Me.mcCopyrightLabel)
    Me.mcAbout.Controls.Add(Me.mcVersionLabel)
    Me.mcAbout.Controls.Add(Me.mcFreetypeLabel)
    Me.mcAbout.Controls.Add(Me.mcProductLabel)
    Me.mcAbout.Controls.Add(Me.mcAT200IconBox)
    Me.mcAbout.Controls.Add(Me.mcDisclaimerSeperator)
    Me.mcAbout.Controls.Add(Me.mcDisclaimerLabel)
    resources.ApplyResources(Me.mcAbout, "mcAbout")
    Me.mcAbout.Name = "mcAbout"
    Me.mcAbout.UseVisualStyleBackColor = True
    '
    'mcForumLinkLabel
    '
    resources.ApplyResources(Me.mcForumLinkLabel, "mcForumLinkLabel")
    Me.mcForumLinkLabel.Name = "mcForumLinkLabel"
    Me.mcForumLinkLabel.TabStop = True
    Me.mcForumLinkLabel.UseCompatibleTextRendering = True
    '
    'mcForumLabel
    '
    resources.ApplyResources(Me.mcForumLabel, "mcForumLabel")
    Me.mcForumLabel.Name = "mcForumLabel"
    '
    'mcHomePageLinkLabel
    '
    resources.ApplyResources(Me.mcHomePageLinkLabel, "mcHomePageLinkLabel")
    Me.mcHomePageLinkLabel.Name = "mcHomePageLinkLabel"
    Me.mcHomePageLinkLabel.TabStop = True
    Me.mcHomePageLinkLabel.UseCompatibleTextRendering = True
    '
    'mcCELogo
    '
    resources.ApplyResources(Me.mcCELogo, "mcCELogo")
    Me.mcCELogo.Name = "mcCELogo"
    Me.mcCELogo.TabStop = False
    '
    'mcAddress
    '
    resources.ApplyResources(Me.mcAddress, "mcAddress")
    Me.mcAddress.Name = "mcAddress"
    '
    'mcCopyrightLabel
    '
    resources.ApplyResources(Me.mcCopyrightLabel, "mcCopyrightLabel")
    Me.mcCopyrightLabel.Name = "mcCopyrightLabel"
    '
    'mcVersionLabel
    '
    resources.ApplyResources(Me.mcVersionLabel, "mcVersionLabel")
    Me.mcVersionLabel.Name = "mcVersionLabel"
    '
    'mcFreetypeLabel
    '
    resources.ApplyResources(Me.mcFreetypeLabel, "mcFreetypeLabel")
    Me.mcFreetypeLabel.Name = "mcFreetypeLabel"
    '
    'mcProductLabel
    '
    resources.ApplyResources(Me.mcProductLabel, "mcProductLabel")
    Me.mcProductLabel.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.mcProductLabel.Name = "mcProductLabel"
    '
    'mcAT200IconBox
    '
    resources.ApplyResources(Me.mcAT200IconBox, "mcAT200IconBox")
    Me.mcAT200IconBox.Name = "mcAT200IconBox"
    Me.mcAT200IconBox.TabStop = False
    '
    'mcDisclaimerSeperator
    '
    resources.ApplyResources(Me.mcDisclaimerSeperator, "mcDisclaimerSeperator")
    Me.mcDisclaimerSeperator.Name = "mcDisclaimerSeperator"
    Me.mcDisclaimerSeperator.TabStop = False
    '
    'mcDisclaimerLabel
    '
    resources.ApplyResources(Me.mcDisclaimerLabel, "mcDisclaimerLabel")
    Me.mcDisclaimerLabel.Name = "mcDisclaimerLabel"
    '
    'mcHelpButton
    '
    resources.ApplyResources(Me.mcHelpButton, "mcHelpButton")
    Me.mcHelpButton.Name = "mcHelpButton"
    '
    'mcHideDisplayButton
    '
    resources.ApplyResources(Me.mcHideDisplayButton, "mcHideDisplayButton")
    Me.mcHideDisplayButton.Name = "mcHideDisplayButton"
    '
    'mcTerminateButton
    '
    resources.ApplyResources(Me.mcTerminateButton, "mcTerminateButton")
    Me.mcTerminateButton.Name = "mcTerminateButton"
    '
    'ControlForm
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.mcTabControl)
    Me.Name = "ControlForm"
    Me.TopMost = True
    Me.Controls.SetChildIndex(Me.mcDialogButtonPanel, 0)
    Me.Controls.SetChildIndex(Me.mcTabControl, 0)
    Me.mcDialogButtonPanel.ResumeLayout(False)
    Me.mcTabControl.ResumeLayout(False)
    Me.mcScreen.ResumeLayout(False)
    Me.mcUnitsPanel.ResumeLayout(False)
    Me.mcModePanel.ResumeLayout(False)
    Me.mcCharts.ResumeLayout(False)
    Me.mcTargets.ResumeLayout(False)
    Me.mcSettings.ResumeLayout(False)
    Me.mcDuoGroup.ResumeLayout(False)
    Me.mcLicense.ResumeLayout(False)
    Me.mcLicense.PerformLayout()
    Me.mcAbout.ResumeLayout(False)
    Me.mcAbout.PerformLayout()
    CType(Me.mcCELogo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mcAT200IconBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents mcImageList As System.Windows.Forms.ImageList
  Friend WithEvents mcTabControl As System.Windows.Forms.TabControl
  Friend WithEvents mcScreen As System.Windows.Forms.TabPage
  Friend WithEvents mcSettings As System.Windows.Forms.TabPage
  Friend WithEvents mcCharts As System.Windows.Forms.TabPage
  Friend WithEvents mcTargets As System.Windows.Forms.TabPage
  Friend WithEvents mcAbout As System.Windows.Forms.TabPage
  Friend WithEvents mcDuoGroup As System.Windows.Forms.GroupBox
  Friend WithEvents mcDuoLeftLabel As System.Windows.Forms.Label
  Friend WithEvents mcDuoLeftPicker As Alrivo.Controls.ColorPicker
  Friend WithEvents mcDuoRightPicker As Alrivo.Controls.ColorPicker
  Friend WithEvents mcDuoRightLabel As System.Windows.Forms.Label
  Friend WithEvents mcChartControl As ChartControl
  Friend WithEvents mcFixationChartControl As FixationChartControl
  Friend WithEvents mcDisclaimerLabel As System.Windows.Forms.Label
  Friend WithEvents mcDisclaimerSeperator As System.Windows.Forms.GroupBox
  Friend WithEvents mcAT200IconBox As System.Windows.Forms.PictureBox
  Friend WithEvents mcProductLabel As System.Windows.Forms.Label
  Friend WithEvents mcFreetypeLabel As System.Windows.Forms.Label
  Friend WithEvents mcVersionLabel As System.Windows.Forms.Label
  Friend WithEvents mcCopyrightLabel As System.Windows.Forms.Label
  Friend WithEvents mcHideOnStartupCheck As System.Windows.Forms.CheckBox
  Friend WithEvents mcModePanel As System.Windows.Forms.Panel
  Friend WithEvents mcDirectButton As System.Windows.Forms.RadioButton
  Friend WithEvents mcMirrorButton As System.Windows.Forms.RadioButton
  Friend WithEvents mcModeLabel As System.Windows.Forms.Label
  Friend WithEvents mcUnitsPanel As System.Windows.Forms.Panel
  Friend WithEvents mcMetricButton As System.Windows.Forms.RadioButton
  Friend WithEvents mcImperialButton As System.Windows.Forms.RadioButton
  Friend WithEvents mcUnitsLabel As System.Windows.Forms.Label
  Friend WithEvents mcDistanceUpDown As Alrivo.Controls.FloatUpDown
  Friend WithEvents mcDistanceLabel As System.Windows.Forms.Label
  Friend WithEvents mcCalibrateButton As System.Windows.Forms.Button
  Friend WithEvents mcDistanceUnitsLabel As System.Windows.Forms.Label
  Friend WithEvents mcHelpButton As System.Windows.Forms.Button
  Friend WithEvents mcHideDisplayButton As System.Windows.Forms.Button
  Friend WithEvents mcTerminateButton As System.Windows.Forms.Button
  Friend WithEvents mcHandheldLabel As System.Windows.Forms.Label
  Friend WithEvents mcIDLabel As System.Windows.Forms.Label
  Friend WithEvents mcCELogo As System.Windows.Forms.PictureBox
  Friend WithEvents mcAddress As System.Windows.Forms.Label
  Friend WithEvents mcLicense As System.Windows.Forms.TabPage
  Friend WithEvents mcLicenseInfoLabel As Alrivo.Controls.Label
  Protected WithEvents mcActivationStatusLabel As System.Windows.Forms.Label
  Protected WithEvents mcLicenseStatusText As System.Windows.Forms.TextBox
  Protected WithEvents mcInstallButton As System.Windows.Forms.Button
  Friend WithEvents mcHomePageLinkLabel As System.Windows.Forms.LinkLabel
  Friend WithEvents mcLicenseLabel As System.Windows.Forms.Label
  Friend WithEvents mcForumLinkLabel As System.Windows.Forms.LinkLabel
  Friend WithEvents mcForumLabel As System.Windows.Forms.Label
  Friend WithEvents mcSearchButton As System.Windows.Forms.Button

End Class

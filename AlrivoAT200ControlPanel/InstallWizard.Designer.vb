Imports Alrivo.Controls

Partial Class InstallWizard
    Inherits Alrivo.Controls.WizardForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents HorizontalSeparator6 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents HorizontalSeparator7 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents mcUnitsSelectorLabel As System.Windows.Forms.Label
    Friend WithEvents mcUnitsPanel As System.Windows.Forms.Panel
    Friend WithEvents mcMetricButton As System.Windows.Forms.RadioButton
    Friend WithEvents mcImperialButton As System.Windows.Forms.RadioButton
    Friend WithEvents mcUnitSelectorDescription As System.Windows.Forms.Label
    Friend WithEvents mcUnitSelectorPage As System.Windows.Forms.TabPage
    Friend WithEvents mcScreenSetupPage As System.Windows.Forms.TabPage
    Friend WithEvents mcScreenSetupLabel As System.Windows.Forms.Label
    Friend WithEvents mcScreenSetupDescription As System.Windows.Forms.Label
    Friend WithEvents mcMonitorUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents mcDistanceUpDown As Alrivo.Controls.FloatUpDown
    Friend WithEvents mcMonitorLabel As System.Windows.Forms.Label
    Friend WithEvents mcDistanceLabel As System.Windows.Forms.Label
    Friend WithEvents mcModePanel As System.Windows.Forms.Panel
    Friend WithEvents mcDirectButton As System.Windows.Forms.RadioButton
    Friend WithEvents mcMirrorButton As System.Windows.Forms.RadioButton
    Friend WithEvents mcModeLabel As System.Windows.Forms.Label
    Friend WithEvents mcSelectedUnits As System.Windows.Forms.Label
    Friend WithEvents mcScreenCalibratePage As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents HorizontalSeparator8 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents mcScreenCalibrateLabel As System.Windows.Forms.Label
    Friend WithEvents mcScreenCalibrateDescription As System.Windows.Forms.Label
    Friend WithEvents mcWidthUpDown As Alrivo.Controls.FloatUpDown
    Friend WithEvents mcHeightUpDown As Alrivo.Controls.FloatUpDown
    Friend WithEvents mcWidthLabel As System.Windows.Forms.Label
    Friend WithEvents mcHeightLabel As System.Windows.Forms.Label
    Friend WithEvents mcWidthHeightLabel As System.Windows.Forms.Label
    Friend WithEvents mcWidthHeightUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents mcHideOnStartupCheck As System.Windows.Forms.CheckBox
    Friend WithEvents mcDistanceUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents mcStereoSetupPage As System.Windows.Forms.TabPage
    Friend WithEvents mcStereoTitlePanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents mcStereoDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents mcStereoTitleLabel As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FloatUpDown1 As Alrivo.Controls.FloatUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HorizontalSeparator9 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mcStereoDropDown As Alrivo.Controls.EnumDropDown
    Friend WithEvents mcStereoTypeLabel As System.Windows.Forms.Label
    Friend WithEvents mcAnaglyphicGroup As System.Windows.Forms.GroupBox
    Friend WithEvents mcAnaglyphicRightDropDown As Alrivo.Controls.EnumDropDown
    Friend WithEvents mcAnaglyphicLeftDropDown As Alrivo.Controls.EnumDropDown
    Friend WithEvents mcAnaglyphicRightLabel As System.Windows.Forms.Label
    Friend WithEvents mcAnaglyphicLeftLabel As System.Windows.Forms.Label
    Friend WithEvents HorizontalSeparator10 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents mcStereoConfirmPage As System.Windows.Forms.TabPage
    Friend WithEvents HorizontalSeparator11 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mcStereoConfirmTitle As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mcStereoYesButton As System.Windows.Forms.RadioButton
    Friend WithEvents mcStereoNoButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents mcAnaglyphicBackPicker As Alrivo.Controls.ColorPicker
    Friend WithEvents mcAnaglyphicBackLabel As System.Windows.Forms.Label
    Friend WithEvents mcStereoGroup As System.Windows.Forms.GroupBox
    Friend WithEvents mcStereoBackPicker As Alrivo.Controls.ColorPicker
    Friend WithEvents mcStereoBackLabel As System.Windows.Forms.Label
    Friend WithEvents mcStereoForePicker As Alrivo.Controls.ColorPicker
    Friend WithEvents mcStereoForeLabel As System.Windows.Forms.Label
    Friend WithEvents mcSwapStereoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HorizontalSeparator12 As Alrivo.Controls.HorizontalSeparator
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents mcWizardWelcome As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents mcWelcomeTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim configurationAppSettings As System.Configuration.AppSettingsReader
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InstallWizard))
        configurationAppSettings = New System.Configuration.AppSettingsReader()
        Me.mcUnitSelectorPage = New System.Windows.Forms.TabPage()
        Me.mcDistanceUnitsLabel = New System.Windows.Forms.Label()
        Me.mcUnitsPanel = New System.Windows.Forms.Panel()
        Me.mcMetricButton = New System.Windows.Forms.RadioButton()
        Me.mcImperialButton = New System.Windows.Forms.RadioButton()
        Me.HorizontalSeparator7 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.mcUnitSelectorDescription = New System.Windows.Forms.Label()
        Me.mcUnitsSelectorLabel = New System.Windows.Forms.Label()
        Me.mcScreenSetupPage = New System.Windows.Forms.TabPage()
        Me.mcHideOnStartupCheck = New System.Windows.Forms.CheckBox()
        Me.mcSelectedUnits = New System.Windows.Forms.Label()
        Me.mcModeLabel = New System.Windows.Forms.Label()
        Me.mcModePanel = New System.Windows.Forms.Panel()
        Me.mcDirectButton = New System.Windows.Forms.RadioButton()
        Me.mcMirrorButton = New System.Windows.Forms.RadioButton()
        Me.mcDistanceLabel = New System.Windows.Forms.Label()
        Me.mcDistanceUpDown = New Alrivo.Controls.FloatUpDown()
        Me.mcMonitorLabel = New System.Windows.Forms.Label()
        Me.mcMonitorUpDown = New System.Windows.Forms.NumericUpDown()
        Me.HorizontalSeparator6 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.mcScreenSetupDescription = New System.Windows.Forms.Label()
        Me.mcScreenSetupLabel = New System.Windows.Forms.Label()
        Me.mcScreenCalibratePage = New System.Windows.Forms.TabPage()
        Me.mcWidthHeightUnitsLabel = New System.Windows.Forms.Label()
        Me.mcWidthHeightLabel = New System.Windows.Forms.Label()
        Me.mcHeightLabel = New System.Windows.Forms.Label()
        Me.mcWidthLabel = New System.Windows.Forms.Label()
        Me.mcHeightUpDown = New Alrivo.Controls.FloatUpDown()
        Me.mcWidthUpDown = New Alrivo.Controls.FloatUpDown()
        Me.HorizontalSeparator8 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.mcScreenCalibrateDescription = New System.Windows.Forms.Label()
        Me.mcScreenCalibrateLabel = New System.Windows.Forms.Label()
        Me.mcStereoSetupPage = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HorizontalSeparator10 = New Alrivo.Controls.HorizontalSeparator()
        Me.mcStereoDropDown = New Alrivo.Controls.EnumDropDown()
        Me.mcStereoTypeLabel = New System.Windows.Forms.Label()
        Me.mcStereoTitlePanel = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.mcStereoDescriptionLabel = New System.Windows.Forms.Label()
        Me.mcStereoTitleLabel = New System.Windows.Forms.Label()
        Me.mcStereoGroup = New System.Windows.Forms.GroupBox()
        Me.mcSwapStereoCheck = New System.Windows.Forms.CheckBox()
        Me.mcStereoBackPicker = New Alrivo.Controls.ColorPicker()
        Me.mcStereoBackLabel = New System.Windows.Forms.Label()
        Me.mcStereoForePicker = New Alrivo.Controls.ColorPicker()
        Me.mcStereoForeLabel = New System.Windows.Forms.Label()
        Me.mcAnaglyphicGroup = New System.Windows.Forms.GroupBox()
        Me.mcAnaglyphicBackPicker = New Alrivo.Controls.ColorPicker()
        Me.mcAnaglyphicBackLabel = New System.Windows.Forms.Label()
        Me.mcAnaglyphicRightDropDown = New Alrivo.Controls.EnumDropDown()
        Me.mcAnaglyphicLeftDropDown = New Alrivo.Controls.EnumDropDown()
        Me.mcAnaglyphicRightLabel = New System.Windows.Forms.Label()
        Me.mcAnaglyphicLeftLabel = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FloatUpDown1 = New Alrivo.Controls.FloatUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.HorizontalSeparator9 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mcStereoConfirmPage = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mcStereoYesButton = New System.Windows.Forms.RadioButton()
        Me.mcStereoNoButton = New System.Windows.Forms.RadioButton()
        Me.HorizontalSeparator11 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mcStereoConfirmTitle = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HorizontalSeparator12 = New Alrivo.Controls.HorizontalSeparator()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.mcWizardWelcome = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.mcWelcomeTitle = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.mcTabControl.SuspendLayout()
        Me.mcUnitSelectorPage.SuspendLayout()
        Me.mcUnitsPanel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcScreenSetupPage.SuspendLayout()
        Me.mcModePanel.SuspendLayout()
        CType(Me.mcMonitorUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcScreenCalibratePage.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcStereoSetupPage.SuspendLayout()
        Me.mcStereoTitlePanel.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcStereoGroup.SuspendLayout()
        Me.mcAnaglyphicGroup.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcStereoConfirmPage.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mcWizardWelcome.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mcTabControl
        '
        Me.mcTabControl.Controls.Add(Me.mcWizardWelcome)
        Me.mcTabControl.Controls.Add(Me.mcUnitSelectorPage)
        Me.mcTabControl.Controls.Add(Me.mcScreenSetupPage)
        Me.mcTabControl.Controls.Add(Me.mcScreenCalibratePage)
        Me.mcTabControl.Controls.Add(Me.mcStereoSetupPage)
        Me.mcTabControl.Controls.Add(Me.mcStereoConfirmPage)
        resources.ApplyResources(Me.mcTabControl, "mcTabControl")
        '
        'HorizontalSeparator1
        '
        resources.ApplyResources(Me.HorizontalSeparator1, "HorizontalSeparator1")
        '
        'mcUnitSelectorPage
        '
        Me.mcUnitSelectorPage.Controls.Add(Me.mcDistanceUnitsLabel)
        Me.mcUnitSelectorPage.Controls.Add(Me.mcUnitsPanel)
        Me.mcUnitSelectorPage.Controls.Add(Me.HorizontalSeparator7)
        Me.mcUnitSelectorPage.Controls.Add(Me.Panel6)
        resources.ApplyResources(Me.mcUnitSelectorPage, "mcUnitSelectorPage")
        Me.mcUnitSelectorPage.Name = "mcUnitSelectorPage"
        Me.mcUnitSelectorPage.UseVisualStyleBackColor = True
        '
        'mcDistanceUnitsLabel
        '
        resources.ApplyResources(Me.mcDistanceUnitsLabel, "mcDistanceUnitsLabel")
        Me.mcDistanceUnitsLabel.Name = "mcDistanceUnitsLabel"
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
        'HorizontalSeparator7
        '
        resources.ApplyResources(Me.HorizontalSeparator7, "HorizontalSeparator7")
        Me.HorizontalSeparator7.Name = "HorizontalSeparator7"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.PictureBox5)
        Me.Panel6.Controls.Add(Me.mcUnitSelectorDescription)
        Me.Panel6.Controls.Add(Me.mcUnitsSelectorLabel)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'mcUnitSelectorDescription
        '
        resources.ApplyResources(Me.mcUnitSelectorDescription, "mcUnitSelectorDescription")
        Me.mcUnitSelectorDescription.Name = "mcUnitSelectorDescription"
        '
        'mcUnitsSelectorLabel
        '
        resources.ApplyResources(Me.mcUnitsSelectorLabel, "mcUnitsSelectorLabel")
        Me.mcUnitsSelectorLabel.Name = "mcUnitsSelectorLabel"
        '
        'mcScreenSetupPage
        '
        Me.mcScreenSetupPage.Controls.Add(Me.mcHideOnStartupCheck)
        Me.mcScreenSetupPage.Controls.Add(Me.mcSelectedUnits)
        Me.mcScreenSetupPage.Controls.Add(Me.mcModeLabel)
        Me.mcScreenSetupPage.Controls.Add(Me.mcModePanel)
        Me.mcScreenSetupPage.Controls.Add(Me.mcDistanceLabel)
        Me.mcScreenSetupPage.Controls.Add(Me.mcDistanceUpDown)
        Me.mcScreenSetupPage.Controls.Add(Me.mcMonitorLabel)
        Me.mcScreenSetupPage.Controls.Add(Me.mcMonitorUpDown)
        Me.mcScreenSetupPage.Controls.Add(Me.HorizontalSeparator6)
        Me.mcScreenSetupPage.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.mcScreenSetupPage, "mcScreenSetupPage")
        Me.mcScreenSetupPage.Name = "mcScreenSetupPage"
        Me.mcScreenSetupPage.UseVisualStyleBackColor = True
        '
        'mcHideOnStartupCheck
        '
        resources.ApplyResources(Me.mcHideOnStartupCheck, "mcHideOnStartupCheck")
        Me.mcHideOnStartupCheck.Name = "mcHideOnStartupCheck"
        '
        'mcSelectedUnits
        '
        resources.ApplyResources(Me.mcSelectedUnits, "mcSelectedUnits")
        Me.mcSelectedUnits.Name = "mcSelectedUnits"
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
        Me.mcDistanceUpDown.LongStep = 10.0R
        Me.mcDistanceUpDown.Maximum = 12.0R
        Me.mcDistanceUpDown.Minimum = 1.0R
        Me.mcDistanceUpDown.Name = "mcDistanceUpDown"
        Me.mcDistanceUpDown.RoundingBase = 0.0R
        Me.mcDistanceUpDown.ShortStep = 1.0R
        Me.mcDistanceUpDown.Value = 1.0R
        '
        'mcMonitorLabel
        '
        resources.ApplyResources(Me.mcMonitorLabel, "mcMonitorLabel")
        Me.mcMonitorLabel.Name = "mcMonitorLabel"
        '
        'mcMonitorUpDown
        '
        resources.ApplyResources(Me.mcMonitorUpDown, "mcMonitorUpDown")
        Me.mcMonitorUpDown.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.mcMonitorUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mcMonitorUpDown.Name = "mcMonitorUpDown"
        Me.mcMonitorUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HorizontalSeparator6
        '
        resources.ApplyResources(Me.HorizontalSeparator6, "HorizontalSeparator6")
        Me.HorizontalSeparator6.Name = "HorizontalSeparator6"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.Controls.Add(Me.mcScreenSetupDescription)
        Me.Panel5.Controls.Add(Me.mcScreenSetupLabel)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'mcScreenSetupDescription
        '
        resources.ApplyResources(Me.mcScreenSetupDescription, "mcScreenSetupDescription")
        Me.mcScreenSetupDescription.Name = "mcScreenSetupDescription"
        '
        'mcScreenSetupLabel
        '
        resources.ApplyResources(Me.mcScreenSetupLabel, "mcScreenSetupLabel")
        Me.mcScreenSetupLabel.Name = "mcScreenSetupLabel"
        '
        'mcScreenCalibratePage
        '
        Me.mcScreenCalibratePage.Controls.Add(Me.mcWidthHeightUnitsLabel)
        Me.mcScreenCalibratePage.Controls.Add(Me.mcWidthHeightLabel)
        Me.mcScreenCalibratePage.Controls.Add(Me.mcHeightLabel)
        Me.mcScreenCalibratePage.Controls.Add(Me.mcWidthLabel)
        Me.mcScreenCalibratePage.Controls.Add(Me.mcHeightUpDown)
        Me.mcScreenCalibratePage.Controls.Add(Me.mcWidthUpDown)
        Me.mcScreenCalibratePage.Controls.Add(Me.HorizontalSeparator8)
        Me.mcScreenCalibratePage.Controls.Add(Me.Panel7)
        resources.ApplyResources(Me.mcScreenCalibratePage, "mcScreenCalibratePage")
        Me.mcScreenCalibratePage.Name = "mcScreenCalibratePage"
        Me.mcScreenCalibratePage.UseVisualStyleBackColor = True
        '
        'mcWidthHeightUnitsLabel
        '
        resources.ApplyResources(Me.mcWidthHeightUnitsLabel, "mcWidthHeightUnitsLabel")
        Me.mcWidthHeightUnitsLabel.BackColor = System.Drawing.SystemColors.Control
        Me.mcWidthHeightUnitsLabel.ForeColor = System.Drawing.Color.Black
        Me.mcWidthHeightUnitsLabel.Name = "mcWidthHeightUnitsLabel"
        '
        'mcWidthHeightLabel
        '
        Me.mcWidthHeightLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.mcWidthHeightLabel, "mcWidthHeightLabel")
        Me.mcWidthHeightLabel.ForeColor = System.Drawing.Color.Black
        Me.mcWidthHeightLabel.Name = "mcWidthHeightLabel"
        '
        'mcHeightLabel
        '
        resources.ApplyResources(Me.mcHeightLabel, "mcHeightLabel")
        Me.mcHeightLabel.Name = "mcHeightLabel"
        '
        'mcWidthLabel
        '
        resources.ApplyResources(Me.mcWidthLabel, "mcWidthLabel")
        Me.mcWidthLabel.Name = "mcWidthLabel"
        '
        'mcHeightUpDown
        '
        Me.mcHeightUpDown.AllowDecimal = True
        Me.mcHeightUpDown.BackColor = System.Drawing.Color.White
        Me.mcHeightUpDown.Circular = False
        Me.mcHeightUpDown.Editable = True
        Me.mcHeightUpDown.ForceToStepIncrement = False
        Me.mcHeightUpDown.ForceValueWithinBounds = False
        Me.mcHeightUpDown.Format = "0.00"
        resources.ApplyResources(Me.mcHeightUpDown, "mcHeightUpDown")
        Me.mcHeightUpDown.LongStep = 10.0R
        Me.mcHeightUpDown.Maximum = 240.0R
        Me.mcHeightUpDown.Minimum = 2.0R
        Me.mcHeightUpDown.Name = "mcHeightUpDown"
        Me.mcHeightUpDown.RoundingBase = 0.0R
        Me.mcHeightUpDown.ShortStep = 1.0R
        Me.mcHeightUpDown.Value = 2.0R
        '
        'mcWidthUpDown
        '
        Me.mcWidthUpDown.AllowDecimal = True
        Me.mcWidthUpDown.BackColor = System.Drawing.Color.White
        Me.mcWidthUpDown.Circular = False
        Me.mcWidthUpDown.Editable = True
        Me.mcWidthUpDown.ForceToStepIncrement = False
        Me.mcWidthUpDown.ForceValueWithinBounds = False
        Me.mcWidthUpDown.Format = "0.00"
        resources.ApplyResources(Me.mcWidthUpDown, "mcWidthUpDown")
        Me.mcWidthUpDown.LongStep = 10.0R
        Me.mcWidthUpDown.Maximum = 240.0R
        Me.mcWidthUpDown.Minimum = 2.0R
        Me.mcWidthUpDown.Name = "mcWidthUpDown"
        Me.mcWidthUpDown.RoundingBase = 0.0R
        Me.mcWidthUpDown.ShortStep = 1.0R
        Me.mcWidthUpDown.Value = 2.0R
        '
        'HorizontalSeparator8
        '
        resources.ApplyResources(Me.HorizontalSeparator8, "HorizontalSeparator8")
        Me.HorizontalSeparator8.Name = "HorizontalSeparator8"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.PictureBox7)
        Me.Panel7.Controls.Add(Me.mcScreenCalibrateDescription)
        Me.Panel7.Controls.Add(Me.mcScreenCalibrateLabel)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'mcScreenCalibrateDescription
        '
        resources.ApplyResources(Me.mcScreenCalibrateDescription, "mcScreenCalibrateDescription")
        Me.mcScreenCalibrateDescription.Name = "mcScreenCalibrateDescription"
        '
        'mcScreenCalibrateLabel
        '
        resources.ApplyResources(Me.mcScreenCalibrateLabel, "mcScreenCalibrateLabel")
        Me.mcScreenCalibrateLabel.Name = "mcScreenCalibrateLabel"
        '
        'mcStereoSetupPage
        '
        Me.mcStereoSetupPage.Controls.Add(Me.Label9)
        Me.mcStereoSetupPage.Controls.Add(Me.HorizontalSeparator10)
        Me.mcStereoSetupPage.Controls.Add(Me.mcStereoDropDown)
        Me.mcStereoSetupPage.Controls.Add(Me.mcStereoTypeLabel)
        Me.mcStereoSetupPage.Controls.Add(Me.mcStereoTitlePanel)
        Me.mcStereoSetupPage.Controls.Add(Me.mcStereoGroup)
        Me.mcStereoSetupPage.Controls.Add(Me.mcAnaglyphicGroup)
        resources.ApplyResources(Me.mcStereoSetupPage, "mcStereoSetupPage")
        Me.mcStereoSetupPage.Name = "mcStereoSetupPage"
        Me.mcStereoSetupPage.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'HorizontalSeparator10
        '
        resources.ApplyResources(Me.HorizontalSeparator10, "HorizontalSeparator10")
        Me.HorizontalSeparator10.Name = "HorizontalSeparator10"
        '
        'mcStereoDropDown
        '
        Me.mcStereoDropDown.AutoSelect = True
        Me.mcStereoDropDown.BackColor = System.Drawing.SystemColors.Window
        Me.mcStereoDropDown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mcStereoDropDown.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.mcStereoDropDown, "mcStereoDropDown")
        Me.mcStereoDropDown.MaxDropDownItems = 10
        Me.mcStereoDropDown.Name = "mcStereoDropDown"
        Me.mcStereoDropDown.Sorted = False
        '
        'mcStereoTypeLabel
        '
        resources.ApplyResources(Me.mcStereoTypeLabel, "mcStereoTypeLabel")
        Me.mcStereoTypeLabel.Name = "mcStereoTypeLabel"
        '
        'mcStereoTitlePanel
        '
        Me.mcStereoTitlePanel.BackColor = System.Drawing.Color.White
        Me.mcStereoTitlePanel.Controls.Add(Me.PictureBox9)
        Me.mcStereoTitlePanel.Controls.Add(Me.mcStereoDescriptionLabel)
        Me.mcStereoTitlePanel.Controls.Add(Me.mcStereoTitleLabel)
        resources.ApplyResources(Me.mcStereoTitlePanel, "mcStereoTitlePanel")
        Me.mcStereoTitlePanel.Name = "mcStereoTitlePanel"
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'mcStereoDescriptionLabel
        '
        resources.ApplyResources(Me.mcStereoDescriptionLabel, "mcStereoDescriptionLabel")
        Me.mcStereoDescriptionLabel.Name = "mcStereoDescriptionLabel"
        '
        'mcStereoTitleLabel
        '
        resources.ApplyResources(Me.mcStereoTitleLabel, "mcStereoTitleLabel")
        Me.mcStereoTitleLabel.Name = "mcStereoTitleLabel"
        '
        'mcStereoGroup
        '
        Me.mcStereoGroup.Controls.Add(Me.mcSwapStereoCheck)
        Me.mcStereoGroup.Controls.Add(Me.mcStereoBackPicker)
        Me.mcStereoGroup.Controls.Add(Me.mcStereoBackLabel)
        Me.mcStereoGroup.Controls.Add(Me.mcStereoForePicker)
        Me.mcStereoGroup.Controls.Add(Me.mcStereoForeLabel)
        resources.ApplyResources(Me.mcStereoGroup, "mcStereoGroup")
        Me.mcStereoGroup.Name = "mcStereoGroup"
        Me.mcStereoGroup.TabStop = False
        '
        'mcSwapStereoCheck
        '
        resources.ApplyResources(Me.mcSwapStereoCheck, "mcSwapStereoCheck")
        Me.mcSwapStereoCheck.Name = "mcSwapStereoCheck"
        Me.mcSwapStereoCheck.UseVisualStyleBackColor = True
        '
        'mcStereoBackPicker
        '
        Me.mcStereoBackPicker.Color = System.Drawing.Color.Blue
        resources.ApplyResources(Me.mcStereoBackPicker, "mcStereoBackPicker")
        Me.mcStereoBackPicker.Name = "mcStereoBackPicker"
        '
        'mcStereoBackLabel
        '
        resources.ApplyResources(Me.mcStereoBackLabel, "mcStereoBackLabel")
        Me.mcStereoBackLabel.Name = "mcStereoBackLabel"
        '
        'mcStereoForePicker
        '
        Me.mcStereoForePicker.Color = System.Drawing.Color.Blue
        resources.ApplyResources(Me.mcStereoForePicker, "mcStereoForePicker")
        Me.mcStereoForePicker.Name = "mcStereoForePicker"
        '
        'mcStereoForeLabel
        '
        resources.ApplyResources(Me.mcStereoForeLabel, "mcStereoForeLabel")
        Me.mcStereoForeLabel.Name = "mcStereoForeLabel"
        '
        'mcAnaglyphicGroup
        '
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicBackPicker)
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicBackLabel)
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicRightDropDown)
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicLeftDropDown)
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicRightLabel)
        Me.mcAnaglyphicGroup.Controls.Add(Me.mcAnaglyphicLeftLabel)
        resources.ApplyResources(Me.mcAnaglyphicGroup, "mcAnaglyphicGroup")
        Me.mcAnaglyphicGroup.Name = "mcAnaglyphicGroup"
        Me.mcAnaglyphicGroup.TabStop = False
        '
        'mcAnaglyphicBackPicker
        '
        Me.mcAnaglyphicBackPicker.Color = System.Drawing.Color.Blue
        resources.ApplyResources(Me.mcAnaglyphicBackPicker, "mcAnaglyphicBackPicker")
        Me.mcAnaglyphicBackPicker.Name = "mcAnaglyphicBackPicker"
        '
        'mcAnaglyphicBackLabel
        '
        resources.ApplyResources(Me.mcAnaglyphicBackLabel, "mcAnaglyphicBackLabel")
        Me.mcAnaglyphicBackLabel.Name = "mcAnaglyphicBackLabel"
        '
        'mcAnaglyphicRightDropDown
        '
        Me.mcAnaglyphicRightDropDown.AutoSelect = True
        Me.mcAnaglyphicRightDropDown.BackColor = System.Drawing.SystemColors.Window
        Me.mcAnaglyphicRightDropDown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.mcAnaglyphicRightDropDown, "mcAnaglyphicRightDropDown")
        Me.mcAnaglyphicRightDropDown.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mcAnaglyphicRightDropDown.MaxDropDownItems = 10
        Me.mcAnaglyphicRightDropDown.Name = "mcAnaglyphicRightDropDown"
        Me.mcAnaglyphicRightDropDown.Sorted = False
        '
        'mcAnaglyphicLeftDropDown
        '
        Me.mcAnaglyphicLeftDropDown.AutoSelect = True
        Me.mcAnaglyphicLeftDropDown.BackColor = System.Drawing.SystemColors.Window
        Me.mcAnaglyphicLeftDropDown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.mcAnaglyphicLeftDropDown, "mcAnaglyphicLeftDropDown")
        Me.mcAnaglyphicLeftDropDown.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mcAnaglyphicLeftDropDown.MaxDropDownItems = 10
        Me.mcAnaglyphicLeftDropDown.Name = "mcAnaglyphicLeftDropDown"
        Me.mcAnaglyphicLeftDropDown.Sorted = False
        '
        'mcAnaglyphicRightLabel
        '
        resources.ApplyResources(Me.mcAnaglyphicRightLabel, "mcAnaglyphicRightLabel")
        Me.mcAnaglyphicRightLabel.Name = "mcAnaglyphicRightLabel"
        '
        'mcAnaglyphicLeftLabel
        '
        resources.ApplyResources(Me.mcAnaglyphicLeftLabel, "mcAnaglyphicLeftLabel")
        Me.mcAnaglyphicLeftLabel.Name = "mcAnaglyphicLeftLabel"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton1)
        Me.Panel8.Controls.Add(Me.RadioButton2)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'FloatUpDown1
        '
        Me.FloatUpDown1.AllowDecimal = True
        Me.FloatUpDown1.Circular = False
        Me.FloatUpDown1.Editable = True
        Me.FloatUpDown1.ForceToStepIncrement = False
        Me.FloatUpDown1.ForceValueWithinBounds = False
        Me.FloatUpDown1.Format = "0.00"
        resources.ApplyResources(Me.FloatUpDown1, "FloatUpDown1")
        Me.FloatUpDown1.LongStep = 10.0R
        Me.FloatUpDown1.Maximum = 12.0R
        Me.FloatUpDown1.Minimum = 1.0R
        Me.FloatUpDown1.Name = "FloatUpDown1"
        Me.FloatUpDown1.RoundingBase = 0.0R
        Me.FloatUpDown1.ShortStep = 1.0R
        Me.FloatUpDown1.Value = 1.0R
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HorizontalSeparator9
        '
        resources.ApplyResources(Me.HorizontalSeparator9, "HorizontalSeparator9")
        Me.HorizontalSeparator9.Name = "HorizontalSeparator9"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.PictureBox8)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'mcStereoConfirmPage
        '
        Me.mcStereoConfirmPage.Controls.Add(Me.Label8)
        Me.mcStereoConfirmPage.Controls.Add(Me.mcStereoYesButton)
        Me.mcStereoConfirmPage.Controls.Add(Me.mcStereoNoButton)
        Me.mcStereoConfirmPage.Controls.Add(Me.HorizontalSeparator11)
        Me.mcStereoConfirmPage.Controls.Add(Me.Panel10)
        resources.ApplyResources(Me.mcStereoConfirmPage, "mcStereoConfirmPage")
        Me.mcStereoConfirmPage.Name = "mcStereoConfirmPage"
        Me.mcStereoConfirmPage.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'mcStereoYesButton
        '
        resources.ApplyResources(Me.mcStereoYesButton, "mcStereoYesButton")
        Me.mcStereoYesButton.Name = "mcStereoYesButton"
        Me.mcStereoYesButton.TabStop = True
        Me.mcStereoYesButton.UseVisualStyleBackColor = True
        '
        'mcStereoNoButton
        '
        resources.ApplyResources(Me.mcStereoNoButton, "mcStereoNoButton")
        Me.mcStereoNoButton.Name = "mcStereoNoButton"
        Me.mcStereoNoButton.TabStop = True
        Me.mcStereoNoButton.UseVisualStyleBackColor = True
        '
        'HorizontalSeparator11
        '
        resources.ApplyResources(Me.HorizontalSeparator11, "HorizontalSeparator11")
        Me.HorizontalSeparator11.Name = "HorizontalSeparator11"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.PictureBox10)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.mcStereoConfirmTitle)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'mcStereoConfirmTitle
        '
        resources.ApplyResources(Me.mcStereoConfirmTitle, "mcStereoConfirmTitle")
        Me.mcStereoConfirmTitle.Name = "mcStereoConfirmTitle"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'HorizontalSeparator12
        '
        resources.ApplyResources(Me.HorizontalSeparator12, "HorizontalSeparator12")
        Me.HorizontalSeparator12.Name = "HorizontalSeparator12"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.PictureBox11)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'PictureBox11
        '
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'mcWizardWelcome
        '
        Me.mcWizardWelcome.Controls.Add(Me.Label22)
        Me.mcWizardWelcome.Controls.Add(Me.Panel13)
        resources.ApplyResources(Me.mcWizardWelcome, "mcWizardWelcome")
        Me.mcWizardWelcome.Name = "mcWizardWelcome"
        Me.mcWizardWelcome.UseVisualStyleBackColor = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.PictureBox15)
        Me.Panel13.Controls.Add(Me.Label20)
        Me.Panel13.Controls.Add(Me.mcWelcomeTitle)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'PictureBox15
        '
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'mcWelcomeTitle
        '
        resources.ApplyResources(Me.mcWelcomeTitle, "mcWelcomeTitle")
        Me.mcWelcomeTitle.Name = "mcWelcomeTitle"
        '
        'PictureBox13
        '
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'PictureBox14
        '
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'InstallWizard
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "InstallWizard"
        Me.TopMost = CType(configurationAppSettings.GetValue("InstallWizard.TopMost", GetType(Boolean)), Boolean)
        Me.mcTabControl.ResumeLayout(False)
        Me.mcUnitSelectorPage.ResumeLayout(False)
        Me.mcUnitSelectorPage.PerformLayout()
        Me.mcUnitsPanel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcScreenSetupPage.ResumeLayout(False)
        Me.mcScreenSetupPage.PerformLayout()
        Me.mcModePanel.ResumeLayout(False)
        CType(Me.mcMonitorUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcScreenCalibratePage.ResumeLayout(False)
        Me.mcScreenCalibratePage.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcStereoSetupPage.ResumeLayout(False)
        Me.mcStereoTitlePanel.ResumeLayout(False)
        Me.mcStereoTitlePanel.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcStereoGroup.ResumeLayout(False)
        Me.mcStereoGroup.PerformLayout()
        Me.mcAnaglyphicGroup.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcStereoConfirmPage.ResumeLayout(False)
        Me.mcStereoConfirmPage.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mcWizardWelcome.ResumeLayout(False)
        Me.mcWizardWelcome.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

' Settings form for an AT200 display: it copies settings from the shared VFT object into its
' controls, writes them back on Apply, and handles the calibration, handset search, license, help
' and link buttons. Viewing distance is kept in meters in VFT, and the distance box shows it
' multiplied by mDistanceConversion. UpdateUnits must therefore run before any distance is loaded
' or read, so that the factor matches the selected system. During calibration the form hides
' itself and reloads its screen settings when the wizard closes.
Imports Infralution.Licensing
Imports Alrivo.AT200
Imports Alrivo.Common
Imports Alrivo.Controls

Public Class ControlForm

#Region " Code "

  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    UpdateLicenseStatus()

  End Sub

  Public Sub LoadSettings()

    ' mLoading stays True while the controls are filled from VFT and is cleared only after every
    ' load step below has run.
    mLoading = True

    mcVersionLabel.Text = String.Format("{0}, {1}", VersionText(), GetExecutableDateText("MM/yyyy"))

    ' LoadScreenSettings sets the unit factor before it fills the distance box, so the loaded
    ' distance is scaled for the selected system.
    LoadScreenSettings()
    LoadColorSettings()

    mcChartControl.Charts = VFT.Charts
    mcFixationChartControl.Charts = VFT.FixationCharts

    UpdateHideDisplayButton()

    ' The ID label shows the Bluetooth friendly name and falls back to the device number when the
    ' name is empty. The handset search handler repeats this same check.
    If VFT.BluetoothFriendlyName.Length <> 0 Then
      mcIDLabel.Text = VFT.BluetoothFriendlyName
    Else
      mcIDLabel.Text = VFT.DeviceNumber()
    End If

    mLoading = False

  End Sub

#End Region

#Region " General "

#Region " Apply "

  ''' <summary>
  ''' Controls are saved into VFT before VFT.ApplySettings runs, so the applied settings include
  ''' this dialog's edits.
  ''' </summary>
  Protected Overrides Sub OnApply()

    Me.Cursor = Cursors.WaitCursor

    SaveScreenSettings()
    SaveColorSettings()

    VFT.Charts = mcChartControl.Charts
    VFT.FixationCharts = mcFixationChartControl.Charts

    VFT.ApplySettings()

    UpdateUnits()

    Me.Cursor = Cursors.Arrow

  End Sub

  ''' <summary>
  ''' The current value is converted back to meters with the old factor before the factor changes.
  ''' Example: 2.00 m in metric, switched to imperial, gives lMeters 2 and a range of 3.281 to
  ''' 32.81. The box then shows 6.562 as "6.6", and switching back gives 6.562 / 3.281 = 2.
  ''' </summary>
  Private Sub UpdateUnits()

    Dim lMeters As Double = mcDistanceUpDown.Value / mDistanceConversion

    If mcImperialButton.Checked Then
      mScreenConversion = 39.37
      mDistanceConversion = 3.281
      mcDistanceUnitsLabel.Text = "Feet"
      mcDistanceUpDown.Format = "0.0"
    Else
      mScreenConversion = 1000
      mDistanceConversion = 1
      mcDistanceUnitsLabel.Text = "Meters"
      mcDistanceUpDown.Format = "0.00"
    End If

    ' Minimum and Maximum are set before Value, so the allowed range is 1 to 10 meters in the
    ' display unit.
    mcDistanceUpDown.Minimum = 1 * mDistanceConversion
    mcDistanceUpDown.Maximum = 10 * mDistanceConversion
    mcDistanceUpDown.Value = lMeters * mDistanceConversion

  End Sub

  Private Sub UpdateHideDisplayButton()
    If VFT.DisplayHidden Then
      mcHideDisplayButton.Text = "Show Display"
    Else
      mcHideDisplayButton.Text = "Hide Display"
    End If
  End Sub

#End Region

#Region " Screen "

  'Measurement Distance/System
  Dim mDistanceConversion As Double = 1
  ''' <summary>
  ''' mScreenConversion is a per-meter factor: 1000 for millimetres or 39.37 for inches.
  ''' mDistanceConversion is 1 or 3.281 feet per meter, and it must describe the unit the distance
  ''' box currently shows.
  ''' </summary>
  Dim mScreenConversion As Double = 1000

  Private Sub LoadScreenSettings()
    Dim lMeasurementSystem As MeasurementSystem = VFT.MeasurementSystem
    mcMetricButton.Checked = (lMeasurementSystem = MeasurementSystem.Metric)
    mcImperialButton.Checked = (lMeasurementSystem = MeasurementSystem.Imperial)
    UpdateUnits()

    'Mode
    mcDirectButton.Checked = Not VFT.MirrorDisplay
    mcMirrorButton.Checked = VFT.MirrorDisplay
    ' VFT stores meters, so the stored value is multiplied by the factor that UpdateUnits just
    ' set.
    mcDistanceUpDown.Value = VFT.ViewingDistance * mDistanceConversion
    mcHideOnStartupCheck.Checked = VFT.HideDisplayOnStartup
  End Sub

  Private Sub SaveScreenSettings()
    Dim lMeasurementSystem As MeasurementSystem
    If mcMetricButton.Checked Then
      lMeasurementSystem = MeasurementSystem.Metric
    Else
      lMeasurementSystem = MeasurementSystem.Imperial
    End If
    VFT.MeasurementSystem = lMeasurementSystem
    VFT.MirrorDisplay = mcMirrorButton.Checked
    ' Dividing by the factor turns the displayed feet or meters back into meters for VFT.
    VFT.ViewingDistance = mcDistanceUpDown.Value / mDistanceConversion
    VFT.HideDisplayOnStartup = mcHideOnStartupCheck.Checked
  End Sub

#End Region

#Region " Colors "

  Private Sub LoadColorSettings()
    mcDuoLeftPicker.Color = VFT.DuochromeLeftColor
    mcDuoRightPicker.Color = VFT.DuochromeRightColor
  End Sub

  Private Sub SaveColorSettings()
    VFT.DuochromeLeftColor = mcDuoLeftPicker.Color
    VFT.DuochromeRightColor = mcDuoRightPicker.Color
  End Sub

#End Region

#End Region

#Region " Event Handlers "

  Private Sub UpdateLicenseStatus()

    'Assigns value of LicenseStatusText to depend on the status of aquiring a license
    If Not (License Is Nothing) Then
      ' The license status is passed through the translator for display. With no license, a fixed
      ' "not installed" text key is shown instead.
      mcLicenseStatusText.Text = Translation.Translator.Translate(License.Status)
    Else
      mcLicenseStatusText.Text = Translation.Translator.Translate("LicenseNotInstalledText")
    End If
  End Sub

  Protected Overrides Sub mcCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcCancelButton.Click
    Me.Close()
  End Sub

  Private Sub mcTerminateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcTerminateButton.Click
    ExitApp()
  End Sub

  Private Sub mcMetricButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcMetricButton.Click
    UpdateUnits()
  End Sub

  Private Sub mcImperialButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcImperialButton.Click
    UpdateUnits()
  End Sub

  Private Sub mcHideDisplayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcHideDisplayButton.Click
    VFT.DisplayHidden = Not VFT.DisplayHidden
    UpdateHideDisplayButton()
  End Sub

  Private Sub mcCalibrateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcCalibrateButton.Click
    'Open calibration wizard
    mInstallWizard = New InstallWizard
    ' The form stays hidden until the wizard's FormClosed handler shows it again and reloads the
    ' screen settings and the Hide/Show Display button.
    Me.Visible = False
    mInstallWizard.Display(InstallWizard.Modes.Calibrate, False, False)
  End Sub

  ''' <summary>
  ''' The wizard is declared WithEvents so its FormClosed handler is connected. The handler clears
  ''' the field after the form is shown again.
  ''' </summary>
  Private WithEvents mInstallWizard As InstallWizard

  Private Sub mInstallWizard_FormClosed(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles mInstallWizard.FormClosed
    Me.Visible = True
    ' Screen settings and the display button are reloaded from VFT so the controls match whatever
    ' state the wizard left.
    LoadScreenSettings()
    UpdateHideDisplayButton()
    mInstallWizard = Nothing
  End Sub

  Private Sub mcSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcSearchButton.Click
    'open wizard handheld with calibration off
    Dim wizard As New InstallWizard
    ' This uses a local wizard with no close handler. The ID label is refreshed right after
    ' Display returns, using the same name-or-number fallback as LoadSettings.
    wizard.Display(InstallWizard.Modes.FindHandset, False, True)
    If VFT.BluetoothFriendlyName.Length <> 0 Then
      mcIDLabel.Text = VFT.BluetoothFriendlyName
    Else
      mcIDLabel.Text = VFT.DeviceNumber()
    End If

  End Sub

  Private Sub mcHelpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcHelpButton.Click
    Dim lHelpProcess As New Process

    ' The help PDF in the media directory is opened through the shell "Open" verb. If the process
    ' cannot start, a translated error is shown.
    lHelpProcess.StartInfo.FileName = MediaDir() & "\AT20P.pdf"
    lHelpProcess.StartInfo.Verb = "Open"
    Try
      lHelpProcess.Start()
    Catch
      Translation.Translator.ShowError("HelpErrorTitle", "HelpErrorMessage")
    End Try
  End Sub

  Private Sub mcInstallButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcInstallButton.Click
    InstallLicense()

    ' Evaluation mode follows whether a License exists after the install attempt, and the status
    ' text is then refreshed.
    If Not (License Is Nothing) Then
      VFT.EvaluationMode = False
    Else
      VFT.EvaluationMode = True
    End If

    UpdateLicenseStatus()
  End Sub

  Private Sub LinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mcHomePageLinkLabel.LinkClicked, mcForumLinkLabel.LinkClicked
    ' The label's visible text is passed to Process.Start, so each link label's text must be the
    ' address to open.
    Process.Start(DirectCast(sender, LinkLabel).Text)
  End Sub

#End Region

End Class

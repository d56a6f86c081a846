''' <summary>
''' The Install wizard (jobs 7-11), opened as the program opens it: New InstallWizard, then Display.
''' </summary>
Public Class InstallWizardTests
  Inherits FormTests

  Private Function Open(ByVal sMode As InstallWizard.Modes) As InstallWizard
    Open = New InstallWizard
    ' Display returns without blocking, so each test drives the wizard afterwards.
    Open.Display(sMode, False, False)
  End Function

  Private Shared Function Page(ByVal sWizard As InstallWizard) As Integer
    ' The page is the selected index of the wizard's private tab control, read by reflection
    ' through Ctl.
    Return Ctl(Of TabControl)(sWizard, "mcTabControl").SelectedIndex
  End Function

  <Fact()> _
  Public Sub InstallSavesTheSettingsAndReopensTheDeviceAsSmartPhone()
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Install)
    ' Two Nexts reach the screen page, holding mirror, distance and hide-on-startup. The following
    ' Nexts reach panel size, stereo setup and stereo confirm.
    Press(lWizard, "mcNextButton", 2)
    lWizard.mcMirrorButton.Checked = True
    lWizard.mcDistanceUpDown.Value = 4
    lWizard.mcHideOnStartupCheck.Checked = True
    Press(lWizard, "mcNextButton")
    lWizard.mcWidthUpDown.Value = 100
    lWizard.mcHeightUpDown.Value = 80
    Press(lWizard, "mcNextButton")
    lWizard.mcStereoDropDown.SelectedItem = StereoType.Interlaced
    lWizard.mcSwapStereoCheck.Checked = True
    Press(lWizard, "mcNextButton")
    lWizard.mcStereoYesButton.Checked = True
    Press(lWizard, "mcFinishButton")

    Assert.True(lWizard.IsDisposed)
    Assert.Null(InstallWizard.ActiveInstance)
    ' A new tester reads what Finish saved. It is disposed at the end, as Reloaded does.
    Dim lSaved As New VisualFunctionTester()
    Assert.True(lSaved.MirrorDisplay)
    Assert.Equal(4.0, lSaved.ViewingDistance)
    Assert.True(lSaved.HideDisplayOnStartup)
    Assert.Equal(4000.0, lSaved.HorizontalResolution)
    Assert.Equal(5000.0, lSaved.VerticalResolution)
    Assert.Equal(StereoType.Interlaced, lSaved.StereoType)
    Assert.True(lSaved.SwapStereoEyes)
    ' Install replaces the device number with "SMART PHONE" and the type with SmartPhone, and
    ' clears RequiresCalibration.
    Assert.Equal("SMART PHONE", lSaved.DeviceNumber)
    Assert.Equal(DeviceType.SmartPhone, lSaved.DeviceType)
    Assert.False(lSaved.RequiresCalibration)
    lSaved.Dispose()
  End Sub

  <Fact()> _
  Public Sub CalibrateStartsOnTheUnitsPageAndKeepsTheDevice()
    VFT.DeviceNumber = "00:11:22:33:44:55"
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Calibrate)
    ' Calibrate skips page 0 and opens on the units page. Four Nexts reach page 5.
    Assert.Equal(lWizard.IndexOf(lWizard.mcUnitSelectorPage), Page(lWizard))
    Press(lWizard, "mcNextButton", 4)
    lWizard.mcStereoYesButton.Checked = True
    Press(lWizard, "mcFinishButton")

    Assert.Equal("00:11:22:33:44:55", VFT.DeviceNumber)
    ' Calibrate keeps the stored device number, whose type reads as AT200.
    Assert.Equal(DeviceType.AT200, VFT.DeviceType)
    Assert.False(VFT.RequiresCalibration)
  End Sub

  <Fact()> _
  Public Sub ShutterStereoIsRefusedOnTheSecondMonitorOnly()
    ' The host must have a second screen that is not primary; otherwise the test fails here.
    Assert.False(Screen.AllScreens(1).Primary)
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Install)
    Press(lWizard, "mcNextButton", 2)
    ' Monitor 2 is the second screen, AllScreens(1).
    lWizard.mcMonitorUpDown.Value = 2
    Press(lWizard, "mcNextButton", 2)
    lWizard.mcStereoDropDown.SelectedItem = StereoType.NVidia
    Answer(CloseForm)
    ' The refusal is answered by CloseForm, and the wizard stays on the stereo setup page.
    Press(lWizard, "mcNextButton")
    Assert.Equal(Translator.Translate("InvalidStereoMonitorTitle"), mShown(0).Text)
    Assert.Equal(lWizard.IndexOf(lWizard.mcStereoSetupPage), Page(lWizard))

    Press(lWizard, "mcBackButton", 2)
    lWizard.mcMonitorUpDown.Value = 1
    ' On the primary monitor the same NVidia choice passes to the confirm page. Assert.Single
    ' shows that no second warning appeared.
    Press(lWizard, "mcNextButton", 3)
    Assert.Equal(lWizard.IndexOf(lWizard.mcStereoConfirmPage), Page(lWizard))
    Assert.Single(mShown)
  End Sub

  <Fact()> _
  Public Sub UnitsSwitchConvertsDistanceAndPanelSizeAndTheirBounds()
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Install)
    Press(lWizard, "mcNextButton")
    lWizard.mcImperialButton.Checked = True
    Press(lWizard, "mcNextButton")
    ' Imperial uses 3.281 per meter: 3 m becomes 9.843, with bounds 3.281–32.81. Panel sizes use
    ' 0.03937 per metric unit: 100 becomes 3.937, and bounds 10–200 become 0.3937–7.874.
    Assert.Equal("9.843 3.281 32.81 3.937 0.3937 7.874 3.937", Values(lWizard))

    Press(lWizard, "mcBackButton")
    lWizard.mcMetricButton.Checked = True
    Press(lWizard, "mcNextButton")
    ' Switching back restores the metric values exactly.
    Assert.Equal("3 1 10 100 10 200 100", Values(lWizard))
  End Sub

  Private Shared Function Values(ByVal sWizard As InstallWizard) As String
    With sWizard
      ' Each value is rounded to four places and formatted in the invariant culture, so the
      ' separator is always a dot.
      Return String.Join(" ", Array.ConvertAll(New Double() {.mcDistanceUpDown.Value, .mcDistanceUpDown.Minimum, _
        .mcDistanceUpDown.Maximum, .mcWidthUpDown.Value, .mcWidthUpDown.Minimum, .mcWidthUpDown.Maximum, _
        .mcHeightUpDown.Value}, Function(v) Math.Round(v, 4).ToString(Globalization.CultureInfo.InvariantCulture)))
    End With
  End Function

  <Theory()> _
  <InlineData(InstallWizard.Modes.Install, "012345")> _
  <InlineData(InstallWizard.Modes.Calibrate, "12345")> _
  <InlineData(InstallWizard.Modes.FindHandset, "0")> _
  Public Sub SkipPageShowsEachModesPagesAndBackWorksOnEvery(ByVal sMode As InstallWizard.Modes, ByVal sPages As String)
    Dim lWizard As InstallWizard = Open(sMode)
    Dim lPages As String = Page(lWizard).ToString()
    ' The loop stops when Next disables, or after six pages as a guard against looping. Install's
    ' page 5 stops it because Next needs Yes there.
    Do While Ctl(Of Button)(lWizard, "mcNextButton").Enabled AndAlso lPages.Length < 6
      Press(lWizard, "mcNextButton")
      lPages &= Page(lWizard)
    Loop
    Assert.Equal(sPages, lPages)

    lPages = ""
    Do While Ctl(Of Button)(lWizard, "mcBackButton").Enabled AndAlso lPages.Length < 6
      Press(lWizard, "mcBackButton")
      lPages &= Page(lWizard)
    Loop
    ' Back yields the pages in reverse, without the page it starts on: "012345" gives "43210".
    ' FindHandset gives "".
    Assert.Equal(StrReverse(sPages).Substring(1), lPages)
  End Sub

  <Fact()> _
  Public Sub NextAndFinishOnTheStereoConfirmPageOnlyAfterYes()
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Install)
    Press(lWizard, "mcNextButton", 5)
    Dim lNext As Button = Ctl(Of Button)(lWizard, "mcNextButton")
    Dim lFinish As Button = Ctl(Of Button)(lWizard, "mcFinishButton")
    Assert.False(lNext.Enabled)
    Assert.False(lFinish.Enabled)
    lWizard.mcStereoYesButton.Checked = True
    Assert.True(lNext.Enabled)
    Assert.True(lFinish.Enabled)
    Press(lWizard, "mcBackButton")
    ' Leaving and returning to the confirm page clears the Yes answer, so Next and Finish disable
    ' again.
    Press(lWizard, "mcNextButton")
    Assert.False(lNext.Enabled)
    Assert.False(lFinish.Enabled)
  End Sub

  <Fact()> _
  Public Sub CancelRestoresTheTestersSettings()
    ' ActiveTest is set before opening to check that Cancel leaves it as it was.
    VFT.ActiveTest = TestType.Acuity
    Dim lWizard As InstallWizard = Open(InstallWizard.Modes.Install)
    Press(lWizard, "mcNextButton", 2)
    lWizard.mcMirrorButton.Checked = True
    lWizard.mcMonitorUpDown.Value = 2
    Press(lWizard, "mcNextButton", 2)
    lWizard.mcStereoDropDown.SelectedItem = StereoType.Interlaced
    lWizard.mcSwapStereoCheck.Checked = True
    Press(lWizard, "mcNextButton")
    ' The stereo choice reaches VFT while the wizard is still open, so Cancel must restore it.
    Assert.Equal(StereoType.Interlaced, VFT.StereoType)
    Press(lWizard, "mcCancelButton")

    Assert.True(lWizard.IsDisposed)
    Assert.Null(InstallWizard.ActiveInstance)
    ' Choosing monitor 2 then cancelling leaves the stored monitor at 0.
    Assert.Equal(0, VFT.Monitor)
    Assert.False(VFT.MirrorDisplay)
    Assert.Equal(StereoType.Anaglyphic, VFT.StereoType)
    Assert.False(VFT.SwapStereoEyes)
    Assert.Equal(TestType.Acuity, VFT.ActiveTest)
  End Sub

End Class

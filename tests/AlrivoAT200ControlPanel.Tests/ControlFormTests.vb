Imports Infralution.Licensing.Forms

''' <summary>
''' The control panel (jobs 9, 12-15, 18-21), opened as a click on the tray icon opens it.
''' </summary>
Public Class ControlFormTests
  Inherits FormTests

  Private Function Open() As ControlForm
    Open = New ControlForm
    Open.LoadSettings()
    Open.Show()
  End Function

  <Fact()> _
  Public Sub SearchFindsTheHandsetAndRefreshesTheIDLabel()
    ' A new tester's ID label is empty until a search or a dongle fills it.
    Dim lForm As ControlForm = Open()
    Assert.Equal("", lForm.mcIDLabel.Text)
    Dim lNext As Boolean = True
    ' The answer reads Next before clicking Finish, so lNext records that the handset locator
    ' opens with Next disabled. Click defers the Finish click past the timer tick, because it may
    ' open another modal form.
    Answer(Sub(f)
             lNext = Ctl(Of Button)(f, "mcNextButton").Enabled
             Click("mcFinishButton")(f)
           End Sub)
    ' The locator is shown modally, and the timer answers it inside its message loop, so this call
    ' returns only after Finish.
    lForm.mcSearchButton.PerformClick()

    Assert.Equal(Translator.Translate("HandheldLocatorWiz"), mShown(0).Text)
    Assert.False(lNext)
    Assert.Equal(DeviceType.SmartPhone, VFT.DeviceType)
    Assert.Equal("SMART PHONE", lForm.mcIDLabel.Text)
  End Sub

  <Theory()> _
  <InlineData("AT20 Phone", "AT20 Phone")> _
  <InlineData(Nothing, "00:11:22:33:44:55")> _
  Public Sub OpensWithTheSettingsLoaded(ByVal sDongle As String, ByVal sID As String)
    ' When AT200_DONGLE is set, its value fills the ID label; when the variable is removed
    ' (Nothing), the label falls back to VFT.DeviceNumber.
    Environment.SetEnvironmentVariable("AT200_DONGLE", sDongle)
    VFT.DeviceNumber = "00:11:22:33:44:55"
    ' These charts are set on VFT before Open, because LoadSettings copies them into the chart
    ' lists.
    VFT.Charts = New Collections.ArrayList From {New Chart With {.Name = "Letters", .FileName = "letters.bmp"}, _
                                                 New Chart With {.Name = "Numbers", .FileName = "numbers.bmp"}}
    VFT.FixationCharts = New Collections.ArrayList From {New FixationChart With {.Name = "Cross", .FileName = "cross.avi", .AutoDisplay = True}}
    Dim lForm As ControlForm = Open()

    ' The version label is VersionText, then ", ", then two digits, a slash and four digits.
    Assert.Matches("^" & VersionText() & ", \d\d/\d{4}$", lForm.mcVersionLabel.Text)
    Assert.Equal(sID, lForm.mcIDLabel.Text)
    Assert.Equal(Translator.Translate("LicenseNotInstalledText"), Ctl(Of TextBox)(lForm, "mcLicenseStatusText").Text)
    ' Row ends each cell with a space, so two rows concatenate into one comparable string.
    Assert.Equal("Letters letters.bmp Numbers numbers.bmp ", Row(lForm.mcChartControl, 0) & Row(lForm.mcChartControl, 1))
    Assert.Equal("Cross cross.avi True ", Row(lForm.mcFixationChartControl, 0))
  End Sub

  <Fact()> _
  Public Sub ScreenTabApplyKeepsTheSettingsAcrossARestart()
    Dim lForm As ControlForm = Open()
    lForm.mcImperialButton.PerformClick()
    lForm.mcMirrorButton.PerformClick()
    ' The value is in feet. At 3.281 feet per meter, 16.405 ft is saved as 5.0 m, checked below to
    ' six decimals.
    lForm.mcDistanceUpDown.Value = 16.405
    lForm.mcHideOnStartupCheck.Checked = True
    Press(lForm, "mcApplyButton")

    ' Reloaded reads a fresh tester from the saved settings, so only what Apply persisted can
    ' appear.
    Dim lSaved As VisualFunctionTester = Reloaded()
    Assert.Equal(MeasurementSystem.Imperial, lSaved.MeasurementSystem)
    Assert.True(lSaved.MirrorDisplay)
    Assert.Equal(5.0, lSaved.ViewingDistance, 6)
    Assert.True(lSaved.HideDisplayOnStartup)
    ' Apply disables itself once no edits are left unapplied.
    Assert.False(Ctl(Of Button)(lForm, "mcApplyButton").Enabled)
  End Sub

  <Fact()> _
  Public Sub UnitsConvertTheDistanceAndItsBounds()
    ' VFT stores meters. Switching to Imperial gives 10 × 3.281 = 32.81 ft, and the 1–10 m bounds
    ' become 3.281–32.81.
    VFT.ViewingDistance = 10
    Dim lForm As ControlForm = Open()
    With lForm.mcDistanceUpDown
      lForm.mcImperialButton.PerformClick()
      Assert.Equal("32.81 3.281 32.81 Feet", String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1} {2} {3}", .Value, .Minimum, .Maximum, lForm.mcDistanceUnitsLabel.Text))
      ' 3.281 ft is the imperial minimum, and it converts back to exactly 1 m.
      .Value = 3.281
      lForm.mcMetricButton.PerformClick()
      Assert.Equal("1 1 10 Meters", String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1} {2} {3}", .Value, .Minimum, .Maximum, lForm.mcDistanceUnitsLabel.Text))
    End With

    VFT.MeasurementSystem = MeasurementSystem.Imperial
    ' VFT still holds 10 m because nothing was applied. A form opened with Imperial stored
    ' converts it on load and shows 32.81.
    Assert.Equal(32.81, Open().mcDistanceUpDown.Value, 6)
  End Sub

  <Fact()> _
  Public Sub CancelDropsUnappliedEditsAndOKKeepsThem()
    ' One chart gives the Remove button something to delete.
    VFT.Charts = New Collections.ArrayList From {New Chart With {.Name = "Letters"}}
    Dim lForm As ControlForm = Open()
    lForm.mcDistanceUpDown.Value = 5
    lForm.mcTabControl.SelectedTab = lForm.mcCharts
    Press(lForm.mcChartControl, "mcRemoveChartButton")
    Press(lForm, "mcCancelButton")
    Assert.True(lForm.IsDisposed)
    ' Cancel leaves the tester's distance at 3 and keeps the removed chart.
    Assert.Equal(3.0, VFT.ViewingDistance)
    Assert.Equal(1, VFT.Charts.Count)

    lForm = Open()
    lForm.mcDistanceUpDown.Value = 5
    Press(lForm, "mcOKButton")
    Assert.True(lForm.IsDisposed)
    ' OK saves before closing, as the reload shows.
    Assert.Equal(5.0, Reloaded().ViewingDistance)
  End Sub

  <Fact()> _
  Public Sub HideDisplayTogglesTheDisplayAtOnce()
    Dim lForm As ControlForm = Open()
    ' Hide Display acts on VFT at once, with no Apply, and flips its own caption.
    lForm.mcHideDisplayButton.PerformClick()
    Assert.True(VFT.DisplayHidden)
    Assert.Equal("Show Display", lForm.mcHideDisplayButton.Text)
    lForm.mcHideDisplayButton.PerformClick()
    Assert.False(VFT.DisplayHidden)
    Assert.Equal("Hide Display", lForm.mcHideDisplayButton.Text)
  End Sub

  <Fact()> _
  Public Sub CalibrateHidesThePanelAndReloadsTheScreenSettings()
    Dim lForm As ControlForm = Open()
    ' The display is hidden first so the test can check that calibration resets the caption to
    ' Hide Display.
    lForm.mcHideDisplayButton.PerformClick()
    lForm.mcCalibrateButton.PerformClick()
    Assert.False(lForm.Visible)
    ' The wizard is not modal: PerformClick has already returned, so it is reached through
    ' ActiveInstance and driven directly.
    Dim lWizard As InstallWizard = InstallWizard.ActiveInstance
    Assert.Equal(Translator.Translate("CalibrationWiz"), lWizard.Text)
    Press(lWizard, "mcNextButton")
    lWizard.mcDistanceUpDown.Value = 5
    ' Calibrate starts on page 1. One Next, then three more, reaches page 5, where Yes enables
    ' Finish.
    Press(lWizard, "mcNextButton", 3)
    lWizard.mcStereoYesButton.Checked = True
    Press(lWizard, "mcFinishButton")

    Assert.True(lForm.Visible)
    ' On Finish the panel shows again and reloads the 5 m that the wizard saved.
    Assert.Equal(5.0, lForm.mcDistanceUpDown.Value)
    Assert.Equal("Hide Display", lForm.mcHideDisplayButton.Text)
  End Sub

  <Fact()> _
  Public Sub DuochromeColoursAreApplied()
    Dim lForm As ControlForm = Open()
    lForm.mcTabControl.SelectedTab = lForm.mcSettings
    lForm.mcDuoLeftPicker.Color = Color.Blue
    lForm.mcDuoRightPicker.Color = Color.Yellow
    Press(lForm, "mcApplyButton")

    Dim lSaved As VisualFunctionTester = Reloaded()
    ' Colors are compared by ToArgb because Color equality also compares the name, which a color
    ' rebuilt from saved values lacks.
    Assert.Equal(Color.Blue.ToArgb(), lSaved.DuochromeLeftColor.ToArgb())
    Assert.Equal(Color.Yellow.ToArgb(), lSaved.DuochromeRightColor.ToArgb())
  End Sub

  <Fact()> _
  Public Sub LicenceInstallShowsTheFormAndEvaluationFollows()
    ' EvaluationMode starts False, so True afterwards shows that closing the install form without
    ' a licence switched it on.
    VFT.EvaluationMode = False
    Dim lForm As ControlForm = Open()
    lForm.mcTabControl.SelectedTab = lForm.mcLicense
    Answer(CloseForm)
    Press(lForm, "mcInstallButton")

    Assert.IsType(Of AuthenticatedLicenseInstallForm)(mShown(0))
    Assert.True(VFT.EvaluationMode)
    Assert.Equal(Translator.Translate("LicenseNotInstalledText"), Ctl(Of TextBox)(lForm, "mcLicenseStatusText").Text)
  End Sub

  <Fact()> _
  Public Sub HelpShowsHelpErrorWhenTheManualCannotBeOpened()
    Dim lForm As ControlForm = Open()
    Answer(CloseForm)
    lForm.mcHelpButton.PerformClick()
    ' Message boxes enter mShown too, and their Text is their title.
    Assert.Equal(Translator.Translate("HelpErrorTitle"), mShown(0).Text)
  End Sub

  <Fact()> _
  Public Sub TerminateDisposesTheTesterAndExits()
    Dim lForm As ControlForm = Open()
    ' Application.Run gives Terminate a message loop to end. The timer clicks Terminate on its
    ' first tick.
    Dim lTimer As New Timer With {.Interval = 50}
    Dim lTicks As Integer
    ' The second tick ends the loop only if Terminate did not.
    AddHandler lTimer.Tick, Sub()
                              lTicks += 1
                              If lTicks = 1 Then lForm.mcTerminateButton.PerformClick() Else Application.ExitThread()
                            End Sub
    lTimer.Start()
    Application.Run()
    lTimer.Dispose()

    ' Terminate clears VFT, which FormTests.Dispose allows for.
    Assert.Null(VFT)
    Assert.True(lForm.IsDisposed)
  End Sub

End Class

Imports Infralution.Licensing.Forms

''' <summary>
''' Start and licence (jobs 1, 3-5): Main's own steps, called as Main calls them.
''' </summary>
Public Class MainModuleTests
  Inherits FormTests

  <Fact()> _
  Public Sub FirstStartEvaluatesShowsTheTrayIconAndOpensTheInstallWizard()
    Dim lVersion As String = Nothing
    ' The answer runs while the first modal form is up, which is when the splash is still open.
    ' The splash is gone by the end.
    Answer(Sub(f)
             For Each lForm As Form In Application.OpenForms
               If TypeOf lForm Is SplashForm Then lVersion = CType(lForm, SplashForm).mcVersionLabel.Text
             Next
             CloseForm(f)
           End Sub)
    Assert.True(CallMain("CreateNewInstance"))

    Assert.Equal(VersionText(), lVersion)
    Assert.IsType(Of EvaluationDialog)(mShown(0))
    Assert.True(VFT.EvaluationMode)
    ' Passing a Type makes Ctl read the module's private Shared field.
    Dim lIcon As NotifyIcon = Ctl(Of NotifyIcon)(GetType(MainModule), "mNotifyIcon")
    Assert.Equal("Alrivo AT20P", lIcon.Text)
    Assert.True(lIcon.Visible)
    Assert.NotNull(lIcon.Icon)
    For Each lForm As Form In Application.OpenForms
      Assert.IsNotType(Of SplashForm)(lForm)
    Next
    Assert.Equal(Translator.Translate("InstallWiz"), InstallWizard.ActiveInstance.Text)
    Assert.True(InstallWizard.ActiveInstance.Visible)
  End Sub

  <Fact()> _
  Public Sub EvaluationDialogInstallShowsLicenceFormAndContinueEvaluates()
    Dim lDays As String = Nothing
    ' Answers are used in order: the first evaluation dialog clicks Install, the licence form is
    ' closed, and the dialog shown again gives its days text before Continue.
    Answer(Click("mcInstallButton"), CloseForm, _
           Sub(f)
             lDays = Ctl(Of Label)(f, "mcDaysLabel").Text
             CloseForm(f)
           End Sub)
    CallMain("CheckLicence")

    Assert.IsType(Of EvaluationDialog)(mShown(0))
    Assert.IsType(Of AuthenticatedLicenseInstallForm)(mShown(1))
    Assert.IsType(Of EvaluationDialog)(mShown(2))
    ' "1?\d" accepts zero to nineteen days left.
    Assert.Matches("^1?\d of 15 evaluation days left \(extended trial: 30 days\)", lDays)
    ' Closing the licence form installs nothing, so License stays Nothing.
    Assert.Null(License)
  End Sub

  <Fact()> _
  Public Sub NoDongleShowsTheDongleErrorThenTheInstallWizard()
    VFT.DeviceNumber = "SMART PHONE"
    VFT.ApplySettings()
    Environment.SetEnvironmentVariable("AT200_DONGLE", "none")
    ' Two answers cover the evaluation dialog first and the dongle error second.
    Answer(CloseForm, CloseForm)
    Assert.True(CallMain("CreateNewInstance"))

    ' The dongle error is the second modal form, after the evaluation dialog.
    Assert.Equal(Translator.Translate("DongleErrorTitle"), mShown(1).Text)
    Assert.Equal(Translator.Translate("InstallWiz"), InstallWizard.ActiveInstance.Text)
  End Sub

  <Fact()> _
  Public Sub ChangedDisplayShowsTheMessageThenOneCalibrateWizard()
    VFT.DeviceNumber = "SMART PHONE"
    VFT.ApplySettings()
    Answer(CloseForm, CloseForm)
    Assert.True(CallMain("CreateNewInstance"))
    ' Without the dongle variable, the second modal form is the changed-display message.
    Assert.Equal(Translator.Translate("DisplaySettingsChangedTitle"), mShown(1).Text)
    Dim lWizard As InstallWizard = InstallWizard.ActiveInstance
    Assert.Equal(Translator.Translate("CalibrationWiz"), lWizard.Text)

    ' On a change: no second wizard while one is open, and none once calibrated.
    CallMain("DisplaySettingsChanged", Nothing, EventArgs.Empty)
    Assert.Same(lWizard, InstallWizard.ActiveInstance)
    lWizard.Close()
    ' Saving the calibration dimensions records the current display, so the next change asks for
    ' nothing.
    VFT.SaveCalibrationDimensions()
    CallMain("DisplaySettingsChanged", Nothing, EventArgs.Empty)
    Assert.Null(InstallWizard.ActiveInstance)
    ' Only the two forms of the start were shown; neither later change added a message.
    Assert.Equal(2, mShown.Count)
  End Sub

End Class

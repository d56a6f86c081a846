' Runs a multi-page setup wizard that edits display, units, viewing geometry and stereo settings
' on the shared VFT object, in one of three modes that decide which pages are shown. Display
' snapshots the current VFT values and opens the form. Page overrides push control values into VFT
' as pages appear, so the user sees changes live. Finish saves the screen settings and applies
' them. Cancel writes the snapshot back. Closing restores the active test and clears the shared
' instance, so Display must run before any cancel or close for the snapshot fields to hold real
' values.
Imports Alrivo.AT200
Imports Alrivo.Controls

Partial Public Class InstallWizard
    Inherits WizardForm

#Region "Page Flow"
    Enum Modes
        Install
        Calibrate
        FindHandset
    End Enum

    ''' <summary>
    ''' Shared handle to the wizard most recently shown through Display; OnClosed sets it back to
    ''' Nothing.
    ''' </summary>
    Private Shared mActiveInstance As InstallWizard
    ''' <summary>
    ''' Multiply a stored viewing distance by these factors to get the number shown in the up-down
    ''' controls. The starting values (1 and 1000) match the metric settings, so the first
    ''' UpdateUnits call divides correctly.
    ''' </summary>
    Private mDistanceConversion As Double = 1
    Private mScreenConversion As Double = 1000

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fields written once by Display and read back by OnCancel and OnClosed to undo the wizard's
    ''' live changes.
    ''' </summary>
    Protected mMode As Modes
    Protected mActiveDeviceNumbers As List(Of DeviceNumber)
    Protected mOriginalDeviceType As DeviceType
    Protected mOriginalMonitor As Integer
    Protected mOriginalMirror As Boolean
    Protected mOriginalTest As TestType
    Protected mOriginalStereoType As StereoType
    Protected mOriginalSwapStereoEyes As Boolean
    Protected mOriginalLeftAnaglyphicColor As ColorChannel
    Protected mOriginalRightAnaglyphicColor As ColorChannel
    Protected mOriginalStereoForeColor As System.Drawing.Color
    Protected mOriginalStereoBackColor As System.Drawing.Color
    Protected mExitOnCancel As Boolean

    Public Sub Display(ByVal sMode As Modes, ByVal sExitOnCancel As Boolean, ByVal sModal As Boolean)

        ' The title and the snapshot are set up before the form is shown, because ShowDialog
        ' blocks until the wizard closes.
        mActiveInstance = Me
        mMode = sMode
        Select Case mMode
            Case Modes.Install
                Me.Text = Translator.Translate("InstallWiz")
            Case Modes.Calibrate
                Me.Text = Translator.Translate("CalibrationWiz")
            Case Modes.FindHandset
                Me.Text = Translator.Translate("HandheldLocatorWiz")
        End Select

        ' Control values are loaded before the snapshot, and LoadScreenSettings only reads VFT, so
        ' the snapshot still holds the values from before the wizard.
        LoadScreenSettings()
        mExitOnCancel = sExitOnCancel

        mOriginalDeviceType = VFT.DeviceType
        mOriginalTest = VFT.ActiveTest
        mOriginalMonitor = VFT.Monitor
        mOriginalMirror = VFT.MirrorDisplay
        mOriginalStereoType = VFT.StereoType
        mOriginalSwapStereoEyes = VFT.SwapStereoEyes
        mOriginalLeftAnaglyphicColor = VFT.LeftAnaglyphicColor
        mOriginalRightAnaglyphicColor = VFT.RightAnaglyphicColor
        mOriginalStereoForeColor = VFT.StereoForeColor
        mOriginalStereoBackColor = VFT.StereoBackColor

        ' Any running test is stopped while the wizard is open. OnClosed puts back the test that
        ' was active before.
        VFT.ActiveTest = TestType.None

        If sModal Then
            ShowDialog()
        Else
            Show()
        End If
    End Sub

    Public Shared ReadOnly Property ActiveInstance() As InstallWizard
        Get
            Return mActiveInstance
        End Get
    End Property

    ''' <summary>
    ''' Undoes the live changes made on the stereo and calibrate pages. ActiveTest is not restored
    ''' here but in OnClosed, which runs on every close.
    ''' </summary>
    Protected Overrides Sub OnCancel(ByRef sAllow As Boolean)
        ' restore settings 
        VFT.DeviceType = mOriginalDeviceType
        VFT.Monitor = mOriginalMonitor
        VFT.MirrorDisplay = mOriginalMirror
        VFT.StereoType = mOriginalStereoType
        VFT.SwapStereoEyes = mOriginalSwapStereoEyes
        VFT.LeftAnaglyphicColor = mOriginalLeftAnaglyphicColor
        VFT.RightAnaglyphicColor = mOriginalRightAnaglyphicColor
        VFT.StereoForeColor = mOriginalStereoForeColor
        VFT.StereoBackColor = mOriginalStereoBackColor

        ' When the wizard was opened with sExitOnCancel, cancelling shows an error and then ends
        ' the whole application instead of only closing the form.
        If mExitOnCancel Then
            Translator.ShowError("CancelledInstallTitle", "CancelledInstallMessage")
            ExitApp()
        End If
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As EventArgs)
        ' The active test and the shared instance are only reset when VFT still exists, so closing
        ' without VFT leaves ActiveInstance pointing at this form.
        If VFT IsNot Nothing Then
            VFT.ActiveTest = mOriginalTest
            mActiveInstance = Nothing
        End If
        MyBase.OnClosed(e)
    End Sub

    ''' <summary>
    ''' Control values are written to VFT before ApplySettings, so the new values are the ones that
    ''' get applied.
    ''' </summary>
    Protected Overrides Sub OnFinish()
        SaveScreenSettings()
        VFT.ApplySettings()
        MyBase.OnFinish()
    End Sub

    ''' <summary>
    ''' Install shows every page. Calibrate skips the pages before the unit selector. FindHandset
    ''' shows only the pages before the unit selector. All three enum values are handled, so the
    ''' function always returns a value.
    ''' </summary>
    Protected Overrides Function SkipPage(ByVal sIndex As Integer) As Boolean
        Select Case mMode
            Case Modes.Install
                Return False
            Case Modes.Calibrate
                Return sIndex < IndexOf(mcUnitSelectorPage)
            Case Modes.FindHandset
                Return sIndex >= IndexOf(mcUnitSelectorPage)
        End Select
    End Function

    ''' <summary>
    ''' The base page change runs first, then each page re-syncs VFT or the controls. On the screen
    ''' pages the test is cleared so it does not cover the calibration panel.
    ''' </summary>
    Protected Overrides Sub DisplayPage(ByVal sIndex As Integer)
        MyBase.DisplayPage(sIndex)

        Select Case sIndex
            Case IndexOf(mcScreenSetupPage)
                VFT.ActiveTest = TestType.None
                DisplayScreenSetupPage()
            Case IndexOf(mcScreenCalibratePage)
                VFT.ActiveTest = TestType.None
                DisplayCalibratePage()
            Case IndexOf(mcStereoConfirmPage)
                DisplayStereoConfirmPage()
            Case IndexOf(mcStereoSetupPage)
                UpdateStereoSetupPage()
        End Select
    End Sub

    ''' <summary>
    ''' Case-sensitive substring test on each device's Bluetooth friendly name. It returns at the
    ''' first match and gives False for an empty list.
    ''' </summary>
    Private Function ContainsFriendlyNamedAT20s(ByVal devices As List(Of DeviceNumber)) As Boolean

        For Each device As DeviceNumber In devices
            If (device.BluetoothFriendlyName.Contains("AT20")) Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Builds a new list with the devices whose friendly name contains the same substring, in their
    ''' original order; the input list is left unchanged.
    ''' </summary>
    Private Function FilterValidAT20Devices(ByVal devices As List(Of DeviceNumber)) As List(Of DeviceNumber)

        Dim filtered As List(Of DeviceNumber) = New List(Of DeviceNumber)

        For Each device As DeviceNumber In devices
            If (device.BluetoothFriendlyName.Contains("AT20")) Then
                filtered.Add(device)
            End If
        Next

        Return filtered

    End Function

#End Region


#Region "SCREEN SETUP"
    Protected Sub DisplayScreenSetupPage()
        UpdateUnits()
    End Sub

    ''' <summary>
    ''' The up-down is one-based and VFT.Monitor is zero-based. For example, the value 2 selects
    ''' screen index 1. Pushing the choice here puts the calibration display on the chosen monitor
    ''' before the user measures it.
    ''' </summary>
    Protected Sub DisplayCalibratePage()
        VFT.Monitor = mcMonitorUpDown.Value - 1
        VFT.MirrorDisplay = mcMirrorButton.Checked
        VFT.DisplayHidden = False
        BringToFront()
    End Sub
#End Region

#Region "STEREO SETUP"
    ''' <summary>
    ''' NVidia stereo is only accepted on the primary screen. VFT.Monitor is read here, which
    ''' DisplayCalibratePage set from the up-down on an earlier page.
    ''' </summary>
    Protected Function ValidStereoSetup() As Boolean
        Dim lStereoType As StereoType = CType(mcStereoDropDown.SelectedItem, StereoType)
        If lStereoType = StereoType.NVidia Then
            If Not Screen.AllScreens(VFT.Monitor).Primary Then
                Translator.ShowError("InvalidStereoMonitorTitle", "InvalidStereoMonitorMsg")

                Return False
            End If
        End If

        Return True
    End Function

    Protected Sub DisplayStereoConfirmPage()
        ' The confirmation is reset to No on every visit, so EnableNext keeps Next disabled until
        ' the user picks Yes for the settings just applied.
        mcStereoNoButton.Checked = True
        VFT.StereoType = CType(mcStereoDropDown.SelectedItem, StereoType)
        VFT.LeftAnaglyphicColor = CType(mcAnaglyphicLeftDropDown.SelectedItem, ColorChannel)
        VFT.RightAnaglyphicColor = CType(mcAnaglyphicRightDropDown.SelectedItem, ColorChannel)
        ' Anaglyphic mode forces a white foreground and no eye swap and takes its background from
        ' the anaglyphic picker. Other types use the general stereo pickers and the swap check
        ' box.
        If VFT.StereoType = StereoType.Anaglyphic Then
            VFT.StereoBackColor = mcAnaglyphicBackPicker.Color
            VFT.StereoForeColor = System.Drawing.Color.White
            VFT.SwapStereoEyes = False
        Else
            VFT.StereoBackColor = mcStereoBackPicker.Color
            VFT.StereoForeColor = mcStereoForePicker.Color
            VFT.SwapStereoEyes = mcSwapStereoCheck.Checked
        End If

        VFT.ActiveTest = TestType.Default
        ' The wizard gives up TopMost so the stereo test display can come to the front. OnBack
        ' turns TopMost back on when leaving this page.
        TopMost = False
        VFT.FocusDisplay()
    End Sub
#End Region

#Region "Navigation Handlers"

    Protected Overrides Sub OnBack()
        Select Case mCurrentPage
            ' Back from the unit selector jumps straight to the welcome page, skipping every page
            ' between them.
            Case IndexOf(mcUnitSelectorPage)
                DisplayPage(IndexOf(mcWizardWelcome))
            Case IndexOf(mcStereoConfirmPage)
                TopMost = True
                VFT.ActiveTest = TestType.None
                MyBase.OnBack()
            Case Else
                MyBase.OnBack()
        End Select
    End Sub

    Protected Overrides Sub OnNext()
        Select Case mCurrentPage
            ' Leaving the stereo setup page is blocked when ValidStereoSetup fails. In that case
            ' the wizard stays on the page after showing the error.
            Case IndexOf(mcStereoSetupPage)
                If Not ValidStereoSetup() Then
                    Return
                End If
                MyBase.OnNext()
            Case Else
                MyBase.OnNext()
        End Select
    End Sub

    ''' <summary>
    ''' On the confirm page Next depends only on the Yes button. The mcStereoYesButton handler calls
    ''' UpdateButtonState so this is checked again when the button changes.
    ''' </summary>
    Protected Overrides Function EnableNext(ByVal sIndex As Integer) As Boolean
        Select Case mCurrentPage
            Case IndexOf(mcStereoConfirmPage)
                Return mcStereoYesButton.Checked
            Case Else
                Return MyBase.EnableNext(sIndex)
        End Select
    End Function

#End Region

    Private Sub LoadScreenSettings()
        ' Units
        Dim lCurrentUnits As MeasurementSystem = VFT.MeasurementSystem
        mcMetricButton.Checked = (lCurrentUnits = MeasurementSystem.Metric)
        mcImperialButton.Checked = (lCurrentUnits = MeasurementSystem.Imperial)
        UpdateUnits()

        ' Display mode
        mcDirectButton.Checked = Not VFT.MirrorDisplay
        mcMirrorButton.Checked = VFT.MirrorDisplay

        ' Number of monitors
        mcMonitorUpDown.Value = VFT.Monitor + 1
        ' The up-down maximum is the number of attached screens, so a one-based choice always
        ' names an existing screen. The value is set before the maximum.
        mcMonitorUpDown.Maximum = Screen.AllScreens.Length

        mcDistanceUpDown.Value = VFT.ViewingDistance * mDistanceConversion
        ' The shown width is conversion × panel width ÷ horizontal resolution. For example, a
        ' panel width of 400 with a resolution of 2000 gives 0.2, shown as 200 mm in metric.
        ' SaveScreenSettings reverses this formula.
        mcWidthUpDown.Value = mScreenConversion * VFT.CalibrationPanelWidth / VFT.HorizontalResolution
        mcHeightUpDown.Value = mScreenConversion * VFT.CalibrationPanelHeight / VFT.VerticalResolution
        mcHideOnStartupCheck.Checked = VFT.HideDisplayOnStartup

        With mcStereoDropDown
            .Translator = Translator
            .EnumType = GetType(StereoType)
            .SelectedItem = VFT.StereoType
        End With

        With mcAnaglyphicLeftDropDown
            .Translator = Translator
            .EnumType = GetType(ColorChannel)
            .SelectedItem = VFT.LeftAnaglyphicColor
        End With

        With mcAnaglyphicRightDropDown
            .Translator = Translator
            .EnumType = GetType(ColorChannel)
            .SelectedItem = VFT.RightAnaglyphicColor
        End With

        ' Only the pickers for the current stereo type get the saved colours. The unused picker
        ' gets a default, and any other stereo type leaves all pickers at their designer values.
        Select Case VFT.StereoType
            Case StereoType.Anaglyphic
                mcAnaglyphicBackPicker.Color = VFT.StereoBackColor
                mcStereoBackPicker.Color = System.Drawing.Color.White
                mcStereoForePicker.Color = System.Drawing.Color.Black
                mcSwapStereoCheck.Checked = False
            Case StereoType.Interlaced, StereoType.NVidia
                mcAnaglyphicBackPicker.Color = System.Drawing.Color.Black
                mcStereoBackPicker.Color = VFT.StereoBackColor
                mcStereoForePicker.Color = VFT.StereoForeColor
                mcSwapStereoCheck.Checked = VFT.SwapStereoEyes
        End Select
    End Sub


    ''' <summary>
    ''' Converts the current control values back to base units with the old factors, switches
    ''' factors and limits, then shows the same quantities in the new units. For example, 150 mm
    ''' becomes 0.15, then 0.15 × 39.37 = 5.9055, shown as 5.91 inches. A distance of 2 becomes
    ''' 6.562 feet.
    ''' </summary>
    Private Sub UpdateUnits()
        Dim lLastDistance As Double = mcDistanceUpDown.Value / mDistanceConversion
        Dim lLastWidth As Double = mcWidthUpDown.Value / mScreenConversion
        Dim lLastHeight As Double = mcHeightUpDown.Value / mScreenConversion

        If mcImperialButton.Checked Then
            mScreenConversion = 39.37
            mDistanceConversion = 3.281
            mcWidthHeightUnitsLabel.Text = "Dimensions are in Inches"
            mcSelectedUnits.Text = "Feet"
            mcDistanceUpDown.Format = "0.0"
            mcWidthUpDown.Format = "0.00"
            mcHeightUpDown.Format = "0.00"
        Else
            mScreenConversion = 1000
            mDistanceConversion = 1
            mcWidthHeightUnitsLabel.Text = "Dimensions are in Millimetres"
            mcSelectedUnits.Text = "Metres"
            mcDistanceUpDown.Format = "0.00"
            mcWidthUpDown.Format = "0"
            mcHeightUpDown.Format = "0"
        End If

        ' The limits are set before the values are restored. The width and height range is 0.01 to
        ' 0.2 in base units, and the distance range is 1 to 10.
        mcWidthUpDown.Minimum = 0.01 * mScreenConversion
        mcWidthUpDown.Maximum = 0.2 * mScreenConversion
        mcHeightUpDown.Minimum = mcWidthUpDown.Minimum
        mcHeightUpDown.Maximum = mcWidthUpDown.Maximum
        mcDistanceUpDown.Minimum = 1 * mDistanceConversion
        mcDistanceUpDown.Maximum = 10 * mDistanceConversion

        mcDistanceUpDown.Value = lLastDistance * mDistanceConversion
        mcWidthUpDown.Value = lLastWidth * mScreenConversion
        mcHeightUpDown.Value = lLastHeight * mScreenConversion
    End Sub

    Private Sub SaveScreenSettings()
        Dim lCurrentUnits As MeasurementSystem
        If mcMetricButton.Checked Then
            lCurrentUnits = MeasurementSystem.Metric
        Else
            lCurrentUnits = MeasurementSystem.Imperial
        End If

        VFT.MeasurementSystem = lCurrentUnits

        ' Display mode
        VFT.MirrorDisplay = mcMirrorButton.Checked

        VFT.ViewingDistance = mcDistanceUpDown.Value / mDistanceConversion
        VFT.Monitor = mcMonitorUpDown.Value - 1
        ' Inverse of the load formula. For example, conversion 1000, panel width 400 and a shown
        ' width of 200 give a resolution of 2000.
        VFT.HorizontalResolution = mScreenConversion * VFT.CalibrationPanelWidth / mcWidthUpDown.Value
        VFT.VerticalResolution = mScreenConversion * VFT.CalibrationPanelHeight / mcHeightUpDown.Value

        VFT.HideDisplayOnStartup = mcHideOnStartupCheck.Checked
        VFT.SaveCalibrationDimensions()

        ' In every mode except Calibrate, the device is closed and then reopened as a smart phone
        ' with a fixed device number. Closing first means the old device is released before the
        ' number and type change.
        If mMode <> Modes.Calibrate Then
            VFT.CloseDevice()
            VFT.DeviceNumber = "SMART PHONE"
            VFT.DeviceType = DeviceType.SmartPhone
            VFT.OpenDevice()
        End If

    End Sub

#Region "Stereo Setup"

    ''' <summary>
    ''' Shows exactly one of the two option groups: the anaglyphic colour group or the general
    ''' stereo group.
    ''' </summary>
    Private Sub UpdateStereoSetupPage()
        Dim lStereoType As StereoType = CType(mcStereoDropDown.SelectedItem, StereoType)
        mcAnaglyphicGroup.Visible = (lStereoType = StereoType.Anaglyphic)
        mcStereoGroup.Visible = (lStereoType <> StereoType.Anaglyphic)
    End Sub

    Private Sub mcStereoDropDown_SelectionChanged() Handles mcStereoDropDown.SelectionChanged
        UpdateStereoSetupPage()
    End Sub

    Private Sub mcStereoYesButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mcStereoYesButton.CheckedChanged
        UpdateButtonState()
    End Sub
#End Region

End Class

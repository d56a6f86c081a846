Imports Alrivo.Common
Imports System.Threading
Imports Microsoft.Win32
Imports System.IO
Imports Infralution.Licensing.Forms

''' <summary>
''' Shared state of the tray program: the tester, the licence, the tray icon and the control form.
''' Startup runs through Main and CreateNewInstance.
''' </summary>
Module MainModule

#Region "Public Members"
  ''' <summary>
  ''' Stays Nothing until CreateNewInstance runs. ExitApp sets it back to Nothing, so code that runs
  ''' after exit must test it first.
  ''' </summary>
  Public VFT As VisualFunctionTester
#End Region

#Region "Private Members"

  Private WithEvents mNotifyIcon As New System.Windows.Forms.NotifyIcon
  Private WithEvents mControlForm As ControlForm
  ''' <summary>
  ''' Manual reset, so once Main sets it after the message loop ends, every later wait returns at
  ''' once and the licence thread leaves its loop.
  ''' </summary>
  Private mExitEvent As New System.Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)

  ''' <summary>
  ''' Kept under common application data, so all users of the machine share one licence file.
  ''' </summary>
  Private mLicenseFile As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & _
              Path.DirectorySeparatorChar & _
              CommonDirectories.GetApplicationCompany() & _
              Path.DirectorySeparatorChar & _
              CommonDirectories.GetProductName() & _
              Path.DirectorySeparatorChar & _
              "AT20P.lic"

  ''' <summary>
  ''' Nothing means evaluation mode. VFT.EvaluationMode and the periodic check in Main both depend
  ''' on this.
  ''' </summary>
  Private mLicense As Infralution.Licensing.Forms.AuthenticatedLicense
  Private Const LICENSE_PARAMETERS As String = "<AuthenticatedLicenseParameters>" & _
                "  <EncryptedLicenseParameters>" & _
                "    <ProductName>AT20P</ProductName>" & _
                "    <RSAKeyValue>" & _
                "      <Modulus>LICENSE_KEY_MODULUS_PLACEHOLDER</Modulus>" & _
                "      <Exponent>AQAB</Exponent>" & _
                "    </RSAKeyValue>" & _
                "    <DesignSignature>DESIGN_SIGNATURE_PLACEHOLDER</DesignSignature>" & _
                "    <RuntimeSignature>RUNTIME_SIGNATURE_PLACEHOLDER</RuntimeSignature>" & _
                "    <KeyStrength>7</KeyStrength>" & _
              "  </EncryptedLicenseParameters>" & _
              "  <AuthenticationServerURL>http://licensing.example/authenticate/AuthenticationService.asmx</AuthenticationServerURL>" & _
              "  <ServerRSAKeyValue>" & _
              "    <Modulus>SERVER_KEY_MODULUS_PLACEHOLDER</Modulus>" & _
              "    <Exponent>AQAB</Exponent>" & _
              "  </ServerRSAKeyValue>" & _
              "</AuthenticatedLicenseParameters>"

  ''' <summary>
  ''' Module fields are set in the order written, so mLicenseFile is already built when this
  ''' provider is created.
  ''' </summary>
  Private mProvider As New AuthenticatedLicenseProvider(LICENSE_PARAMETERS, mLicenseFile)

#End Region

#Region "Public Properties"

  Public ReadOnly Property License() As Infralution.Licensing.Forms.AuthenticatedLicense
    Get
      Return mLicense
    End Get
  End Property

#End Region

#Region "Create New/Alert First Instance"

  ''' <summary>
  ''' Returns True only when startup finished without an exception. Main runs the message loop only
  ''' then.
  ''' </summary>
  Private Function CreateNewInstance() As Boolean

    ' Must come before any form is created, or the splash form is drawn without visual styles.
    Application.EnableVisualStyles()

    CreateNewInstance = False

    Dim splashForm As New SplashForm
    splashForm.Show()
    ' No message loop runs yet, so the splash is painted here or not at all.
    splashForm.Refresh()

    ' Check that requirements are satisfied    
    CheckVersion(Environment.OSVersion.Platform, Environment.OSVersion.Version)

    ' This does the license checks, if it gets past this the user either has a valid 
    ' license or choosed to proceed with evaluation 
    CheckLicence()

    ' When the user chooses to exit, CheckLicence above ends the process through Environment.Exit,
    ' since no message loop runs yet. Reaching here means licensed or evaluating.
    Try

      'Create the VFT object before checking the dongle information
      VFT = New VisualFunctionTester()

      ' If the user didn't enter a valid license key then set the 
      ' Visual Function Tester up for evaluation instead 
      If mLicense Is Nothing Then
        VFT.EvaluationMode = True
      End If

      ' Closed before any error message or wizard can appear over it.
      splashForm.Close()

      'Show the icon whether we are running or unregistered (so the user can restart app later)...
      mNotifyIcon.Icon = New System.Drawing.Icon(GetType(MainModule), "AT200.ico")
      mNotifyIcon.Text = "Alrivo AT20P"
      mNotifyIcon.Visible = True

      ' Check for valid dongle....
      Dim initialised As Boolean = False
      ' An empty device number skips opening the device and goes straight to the install wizard.
      If VFT.DeviceNumber <> "" Then
        Try
          ' A missing dongle is caught just below, so startup continues to the wizard. Any other
          ' exception reaches the outer Catch and startup fails.
          VFT.OpenDevice()

          ' Now check screen capacity and prompt to install if not compatable...
          CheckDisplaySettings()
          initialised = True
        Catch ex As NoDongleError
          ' Warn the user...
          Translator.ShowError("DongleErrorTitle", "DongleErrorMsg")
        End Try
      End If

      ' Check if we're registered...
      If initialised = False Then
        Dim wizard As New InstallWizard
        wizard.Display(InstallWizard.Modes.Install, True, False)
      End If

      ' Set up a handler for screen capabilties changes...
      AddHandler SystemEvents.DisplaySettingsChanged, AddressOf DisplaySettingsChanged

      ' If everything was successful then retuyrn true 
      CreateNewInstance = True

    Catch ex As NoDongleError
      ' Warn the user...
      Translator.ShowError("DongleErrorTitle", "DongleErrorMsg")
    Catch ex As Exception
      ' Show the user there was an error & shutdown 
      Translator.ShowError("InitialisationErrorTitle", "InitialisationErrorMsg", ex.GetType.Name, ex.Message)
    End Try

  End Function


  Private Sub AlertToFirstInstance()

    Translator.ShowMessage("RunningInstanceAlertTitle", "RunningInstanceAlertMessage")

  End Sub

#End Region

#Region "Handle Display Changes"

  Private Sub mNotifyIcon_Click(ByVal sender As Object, _
          ByVal e As System.EventArgs) Handles mNotifyIcon.Click

    ' Allows only one control form, and none while the wizard is open.
    If mControlForm Is Nothing And InstallWizard.ActiveInstance Is Nothing Then
      Cursor.Current = Cursors.WaitCursor
      mControlForm = New ControlForm
      mControlForm.LoadSettings()
      mControlForm.Show()
      Cursor.Current = Cursors.Default
    End If

  End Sub

  Private Sub DisplaySettingsChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)
    CheckDisplaySettings()
  End Sub

  Private Sub mControlForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles mControlForm.FormClosed
    ' Clearing this lets the next tray click build a new form.
    mControlForm = Nothing
  End Sub

  Private Sub CheckDisplaySettings()

    ' Needs VFT to be set. The ActiveInstance test stops a second wizard from opening when the
    ' display changes during install or calibration.
    If VFT.RequiresCalibration = True And InstallWizard.ActiveInstance Is Nothing Then
      Dim wizard As New InstallWizard
      Translator.ShowError("DisplaySettingsChangedTitle", "DisplaySettingsChangedMsg")
      wizard.Display(InstallWizard.Modes.Calibrate, True, False)
    End If

  End Sub

#End Region

#Region "Check Version & Licence"

  Private Sub CheckVersion(ByVal pID As System.PlatformID, _
                           ByVal ver As Version)
    ' Check that we have a compatible operating system 
    Dim osVer As New System.OperatingSystem(pID, ver)

    Dim osPlatform As PlatformID = osVer.Platform
    Dim osVersion As Version = osVer.Version

  End Sub


  ''' <summary>
  ''' Leaves the loop with a licence, or with Nothing when the user closes the dialog. An install
  ''' that fails shows the dialog again.
  ''' </summary>
  Private Sub CheckLicence()

    mLicense = mProvider.GetLicense(True)

    ' loop until we have a valid license or the user 
    ' chooses to exit the application 
    While mLicense Is Nothing

      ' create a registry evaluation monitor with the 
      ' license provider name as product name 
      Dim monitor As New Infralution.Licensing.Forms.RegistryEvaluationMonitor("AlrivoAT20PEval")

      ' create an evaluation dialog using this monitor 
      Dim dialog As EvaluationDialog = New Infralution.Licensing.Forms.EvaluationDialog(monitor)

      ' you should not allow the evaluation dialog to be 
      ' closed by the user (or the application exit) 

      dialog.TopMost = True
      dialog.TrialDays = 15
      dialog.ExtendedTrialDays = 30

      ' display the evalation dialog to the user 
      Select Case dialog.ShowDialog()
        Case EvaluationDialogResult.Close
          ' user did not enter a valid license - switch the visual function
          ' tester into evaluation mode instead 
          Exit While

        ' ExitApp does not return here, because it calls Environment.Exit before the message loop
        ' starts.
        Case EvaluationDialogResult.ExitApplication
          ' user chose to exit the application - we are done 
          ExitApp()
          Exit Sub

        Case EvaluationDialogResult.InstallLicense
          ' user wants to install a license - display the 
          ' license install form 
          InstallLicense()

      End Select

    End While

  End Sub

  Public Sub InstallLicense()

    Dim licenseForm As New AuthenticatedLicenseInstallForm
    With licenseForm
      .TopMost = True
      ' The result replaces the current licence and can be Nothing.
      mLicense = .ShowDialog(mProvider, mLicense)
    End With

  End Sub

#End Region

#Region "Exit Application"

  Public Sub ExitApp()

    If Not VFT Is Nothing Then
      ' shutdown the application 
      VFT.Dispose()
      VFT = Nothing
    End If

    ' Lets the finalizers of released objects, such as the disposed tester, run before the process
    ' ends.
    GC.Collect()
    GC.WaitForPendingFinalizers()

    ' Call exit if we created the message loop otherwise use environment exit...
    If Application.MessageLoop Then
      Application.Exit()
    Else
      ' Exit code 1 marks an exit during startup, before the message loop ran. Mono also reports no
      ' message loop after a modal dialog has closed, and its tray icon must go before the exit.
      mNotifyIcon.Dispose()
      Environment.Exit(1)
    End If
  End Sub

#End Region

#Region "Versioning Functions"

  ''' <summary>
  ''' The file's creation time changes when the file is copied, so this is not a build date.
  ''' </summary>
  Public Function GetExecutableDateText(Optional ByVal sFormatString As String = "MM/yyyy") As String

    Return File.GetCreationTime(System.Windows.Forms.Application.ExecutablePath).ToString(sFormatString)

  End Function

  Public Function VersionText() As String

    Dim Ver As Version = AssemblyUtilities.GetApplicationVersion()

    Return Translator.Translate("VersionMsg", Ver.Major, Ver.Minor, Ver.Build, Ver.Revision)

  End Function

#End Region

#Region "Media Directory"

  Public Function MediaDir() As String

    Dim path As String = System.Reflection.Assembly.GetExecutingAssembly().Location
    Return IO.Path.GetDirectoryName(path)

  End Function

#End Region

#Region "Check License Thread"

  ''' <summary>
  ''' Runs on its own thread, waiting 300000 ms (5 × 60 × 1000) between checks.
  ''' </summary>
  Public Sub CheckLicenseThread()

    ' Five minutes in milliseconds
    Const sleepTime As Integer = 300000

    ' Check the license periodically...
    While Not mNotifyIcon Is Nothing

      ' Any exception from a check is ignored, and the check runs again after the next wait.
      Try
        ' If we have a license, check it's still authenticated. If not
        ' disable functionality and tell them their license is no longer authenticated.
        ' here we follow the paradigm that we disable part of the functionality if the 
        ' license is not authenticated - what you do here depends on your particular application
        ' scenario
        If Not (mLicense Is Nothing) Then
          If Not mProvider.IsAuthenticated(mLicense) Then
            ' An unauthenticated licence is removed from disk before the program exits.
            mProvider.UninstallLicense()
            Translator.ShowMessage("LicenseNoLongerAuthenticatedTitle", "LicenseNoLongerAuthenticatedMsg")
            ExitApp()
          End If
        End If

      Catch
      End Try

      ' Returns True as soon as Main sets the event, so shutdown does not wait out the full five
      ' minutes.
      If mExitEvent.WaitOne(sleepTime, False) Then
        Exit While
      End If

    End While

  End Sub


#End Region

  ''' <summary>
  ''' Windows Forms and the modal licence dialogs need a single-threaded apartment.
  ''' </summary>
  <STAThread()> _
  Sub Main()

    ' Check To see if this is the first instance of the program 
    Dim sAppId As String = "AlrivoAT20"
    ' Named mutex seen by other processes, not owned at creation. The name must stay the same for
    ' the single-instance check to work.
    Dim procMutex As New System.Threading.Mutex(False, sAppId)

    ' This statement checks to see if this is the first instance of the program
    If procMutex.WaitOne(1, True) = True Then

      ' Start a new instance of the program 
      If CreateNewInstance() = True Then

        ' Only do license periodic check if we're not in evaluation mode
        If Not (mLicense Is Nothing) Then
            ' New threads are foreground by default, so the process stays alive until this thread
            ' sees mExitEvent.
            Dim licenseCheckThread As Thread
            licenseCheckThread = New Thread(New ThreadStart(AddressOf CheckLicenseThread))
            licenseCheckThread.Start()
        End If

        ' Enters the thread into a message loop
        System.Windows.Forms.Application.Run()

        ' Signal worker thread to exit and then wait for it.
        mExitEvent.Set()

      End If

    Else

      ' If the app is already running then just inform the user
      AlertToFirstInstance()

    End If

    ' Ensure that the mutex is closed correctly allowing another instance to be launched
    If procMutex IsNot Nothing Then procMutex.Close()

    ' Dispose of the system tray icon so that it closes cleanly
    If mNotifyIcon IsNot Nothing Then mNotifyIcon.Dispose()

  End Sub

End Module

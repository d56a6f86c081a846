' Stand-in for EvaluationDialog and EvaluationDialogResult of the Infralution licensing library.

Namespace Forms

  Public Enum EvaluationDialogResult
    Close
    InstallLicense
    ExitApplication
  End Enum

  ''' <summary>
  ''' Shows the days left of the trial. No key extends it, so the trial in force is TrialDays;
  ''' Continue is enabled only while it has days left. Closing the dialog otherwise exits.
  ''' </summary>
  Public Class EvaluationDialog
    Inherits Form

    Private mMonitor As RegistryEvaluationMonitor
    Private mResult As EvaluationDialogResult = EvaluationDialogResult.ExitApplication
    Private mcDaysLabel As New Label
    Private WithEvents mcContinueButton As New Button
    Private WithEvents mcInstallButton As New Button
    Private WithEvents mcExitButton As New Button

    Public Property TrialDays() As Integer
    Public Property ExtendedTrialDays() As Integer

    Public Sub New(ByVal sMonitor As RegistryEvaluationMonitor)
      mMonitor = sMonitor
      Text = "Evaluation"
      FormBorderStyle = FormBorderStyle.FixedDialog
      ControlBox = False
      StartPosition = FormStartPosition.CenterScreen
      ClientSize = New Size(372, 92)
      mcDaysLabel.Name = "mcDaysLabel"
      mcDaysLabel.SetBounds(12, 12, 348, 36)
      Controls.Add(mcDaysLabel)
      AddButton(mcContinueButton, "mcContinueButton", "Continue", 12)
      AddButton(mcInstallButton, "mcInstallButton", "Install Licence", 131)
      AddButton(mcExitButton, "mcExitButton", "Exit", 250)
    End Sub

    Private Sub AddButton(ByVal sButton As Button, ByVal sName As String, ByVal sText As String, ByVal sLeft As Integer)
      sButton.Name = sName
      sButton.Text = sText
      sButton.SetBounds(sLeft, 56, 110, 24)
      Controls.Add(sButton)
    End Sub

    Public Shadows Function ShowDialog() As EvaluationDialogResult
      Dim lDaysLeft As Integer = Math.Max(TrialDays - mMonitor.DaysInUse, 0)
      mcDaysLabel.Text = String.Format("{0} of {1} evaluation days left (extended trial: {2} days).", lDaysLeft, TrialDays, ExtendedTrialDays)
      mcContinueButton.Enabled = lDaysLeft > 0
      MyBase.ShowDialog()
      Return mResult
    End Function

    Private Sub Finish(ByVal sResult As EvaluationDialogResult)
      mResult = sResult
      Close()
    End Sub

    Private Sub mcContinueButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcContinueButton.Click
      Finish(EvaluationDialogResult.Close)
    End Sub

    Private Sub mcInstallButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcInstallButton.Click
      Finish(EvaluationDialogResult.InstallLicense)
    End Sub

    Private Sub mcExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcExitButton.Click
      Finish(EvaluationDialogResult.ExitApplication)
    End Sub

  End Class

End Namespace

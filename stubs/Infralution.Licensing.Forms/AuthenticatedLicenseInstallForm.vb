' Stand-in for AuthenticatedLicenseInstallForm of the Infralution licensing library.

Namespace Forms

  ''' <summary>
  ''' Asks for a licence key and refuses every key; the licence it was given comes back unchanged.
  ''' </summary>
  Public Class AuthenticatedLicenseInstallForm
    Inherits Form

    Private mcKeyLabel As New Label
    Private mcKeyText As New TextBox
    Private WithEvents mcInstallButton As New Button
    Private mcCancelButton As New Button

    Public Sub New()
      Text = "Install Licence"
      FormBorderStyle = FormBorderStyle.FixedDialog
      MaximizeBox = False
      MinimizeBox = False
      StartPosition = FormStartPosition.CenterScreen
      ClientSize = New Size(372, 92)
      mcKeyLabel.Name = "mcKeyLabel"
      mcKeyLabel.Text = "Licence key:"
      mcKeyLabel.SetBounds(12, 15, 80, 20)
      mcKeyText.Name = "mcKeyText"
      mcKeyText.SetBounds(96, 12, 264, 20)
      mcInstallButton.Name = "mcInstallButton"
      mcInstallButton.Text = "Install"
      mcInstallButton.SetBounds(169, 56, 92, 24)
      mcCancelButton.Name = "mcCancelButton"
      mcCancelButton.Text = "Cancel"
      mcCancelButton.DialogResult = DialogResult.Cancel
      mcCancelButton.SetBounds(268, 56, 92, 24)
      Controls.AddRange(New Control() {mcKeyLabel, mcKeyText, mcInstallButton, mcCancelButton})
      AcceptButton = mcInstallButton
      CancelButton = mcCancelButton
    End Sub

    ''' <summary>
    ''' This ignores sProvider and the typed key and returns sLicense unchanged. The library's form
    ''' checks the key with the provider and returns the licence it installs.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal sProvider As AuthenticatedLicenseProvider, ByVal sLicense As AuthenticatedLicense) As AuthenticatedLicense
      MyBase.ShowDialog()
      Return sLicense
    End Function

    Private Sub mcInstallButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcInstallButton.Click
      MessageBox.Show(Me, "The licence key is not valid.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

  End Class

End Namespace

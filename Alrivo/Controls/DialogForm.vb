Namespace Controls

  ''' <summary>
  ''' A form with OK, Apply and Cancel on a panel at its bottom. Apply starts disabled; the change
  ''' handlers that OnLoad attaches to the form's controls enable it.
  ''' </summary>
  Public Class DialogForm
    Inherits Form

    Protected WithEvents mcDialogButtonPanel As New Panel
    Protected WithEvents mcOKButton As New Button
    Protected WithEvents mcApplyButton As New Button
    Protected WithEvents mcCancelButton As New Button
    ''' <summary>
    ''' Set by the derived form while it loads its values, so that the changes do not enable Apply.
    ''' </summary>
    Protected mLoading As Boolean

    Public Sub New()
      mcOKButton.SetBounds(37, 10, 75, 23)
      mcOKButton.Text = "OK"
      mcApplyButton.SetBounds(118, 10, 75, 23)
      mcApplyButton.Text = "Apply"
      mcApplyButton.Enabled = False
      mcCancelButton.SetBounds(199, 10, 75, 23)
      mcCancelButton.Text = "Cancel"
      mcDialogButtonPanel.Dock = DockStyle.Bottom
      mcDialogButtonPanel.Height = 43
      mcDialogButtonPanel.Controls.AddRange(New Control() {mcOKButton, mcApplyButton, mcCancelButton})
      Controls.Add(mcDialogButtonPanel)
    End Sub

#Region "Overridables"

    Protected Overridable Sub OnApply()
    End Sub

    Protected Overridable Function DialogDataValid() As Boolean
      Return True
    End Function

#End Region

#Region "Buttons"

    Private Sub mcOKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcOKButton.Click
      If DialogDataValid() Then
        OnApply()
        DialogResult = DialogResult.OK
        Close()
      End If
    End Sub

    Private Sub mcApplyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcApplyButton.Click
      If DialogDataValid() Then
        OnApply()
        mcApplyButton.Enabled = False
      End If
    End Sub

    Protected Overridable Sub mcCancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcCancelButton.Click
      Close()
    End Sub

#End Region

#Region "Change Handlers"

    ''' <summary>
    ''' Runs after the derived form's InitializeComponent, so every control is there.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
      AttachChangeHandlers(Me)
      MyBase.OnLoad(e)
    End Sub

    Private Sub AttachChangeHandlers(ByVal sParent As Control)
      For Each lControl As Control In sParent.Controls
        ChangeHandler.Attach(lControl)
        AttachChangeHandlers(lControl)
      Next
    End Sub

    Friend Sub EnableApply()
      If Not mLoading Then mcApplyButton.Enabled = True
    End Sub

#End Region

  End Class

End Namespace

Namespace Controls

  ''' <summary>
  ''' A wizard whose pages are the TabPages of mcTabControl, shown one at a time with the tab
  ''' headers hidden, above HorizontalSeparator1 and the Back, Next, Finish and Cancel buttons.
  ''' </summary>
  Public Class WizardForm
    Inherits Form

    Protected WithEvents mcTabControl As New TabControl
    Protected WithEvents HorizontalSeparator1 As New HorizontalSeparator
    Protected WithEvents mcBackButton As New Button
    Protected WithEvents mcNextButton As New Button
    Protected WithEvents mcFinishButton As New Button
    Protected WithEvents mcCancelButton As New Button
    Protected mCurrentPage As Integer
    Private mPageLeftToBase As Boolean

    Public Sub New()
      ' Flat one-pixel tabs leave no headers to see.
      mcTabControl.Appearance = TabAppearance.FlatButtons
      mcTabControl.ItemSize = New Size(0, 1)
      mcTabControl.SizeMode = TabSizeMode.Fixed
      mcBackButton.Text = "< Back"
      mcNextButton.Text = "Next >"
      mcFinishButton.Text = "Finish"
      mcCancelButton.Text = "Cancel"
      Controls.AddRange(New Control() {mcTabControl, HorizontalSeparator1, mcBackButton, mcNextButton, mcFinishButton, mcCancelButton})
    End Sub

#Region "Pages"

    Public Function IndexOf(ByVal sPage As TabPage) As Integer
      Return mcTabControl.TabPages.IndexOf(sPage)
    End Function

    Protected Overridable Function SkipPage(ByVal sIndex As Integer) As Boolean
      Return False
    End Function

    Protected Overridable Sub DisplayPage(ByVal sIndex As Integer)
      mcTabControl.SelectedIndex = sIndex
      mCurrentPage = sIndex
      UpdateButtonState()
    End Sub

    ''' <summary>
    ''' The first page from sIndex on, going by sStep, that SkipPage does not skip; -1 if none.
    ''' </summary>
    Private Function FindPage(ByVal sIndex As Integer, ByVal sStep As Integer) As Integer
      Do While sIndex >= 0 AndAlso sIndex < mcTabControl.TabCount
        If Not SkipPage(sIndex) Then Return sIndex
        sIndex += sStep
      Loop
      Return -1
    End Function

    ''' <summary>
    ''' Lays the buttons out once the derived form has its size: right to left from the bottom
    ''' right corner, which they then keep.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
      Dim lX As Integer = ClientSize.Width
      For Each lButton As Button In New Button() {mcCancelButton, mcFinishButton, mcNextButton, mcBackButton}
        lX -= 80
        lButton.SetBounds(lX, ClientSize.Height - 33, 75, 23)
        lButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
      Next
      MyBase.OnLoad(e)
      DisplayPage(FindPage(0, 1))
    End Sub

#End Region

#Region "Navigation"

    Protected Overridable Sub OnBack()
      Dim lIndex As Integer = FindPage(mCurrentPage - 1, -1)
      If lIndex >= 0 Then DisplayPage(lIndex)
    End Sub

    Protected Overridable Sub OnNext()
      Dim lIndex As Integer = FindPage(mCurrentPage + 1, 1)
      If lIndex >= 0 Then DisplayPage(lIndex)
    End Sub

    ''' <summary>
    ''' Cancel closes the wizard unless sAllow is set to False.
    ''' </summary>
    Protected Overridable Sub OnCancel(ByRef sAllow As Boolean)
    End Sub

    Protected Overridable Sub OnFinish()
      Close()
    End Sub

    Protected Overridable Function EnableNext(ByVal sIndex As Integer) As Boolean
      mPageLeftToBase = True
      Return FindPage(sIndex + 1, 1) >= 0
    End Function

    Protected Sub UpdateButtonState()
      mcBackButton.Enabled = FindPage(mCurrentPage - 1, -1) >= 0
      mPageLeftToBase = False
      mcNextButton.Enabled = EnableNext(mCurrentPage)
      ' On the last page Finish follows the derived form's EnableNext; a page left to this class finishes.
      mcFinishButton.Enabled = FindPage(mCurrentPage + 1, 1) < 0 AndAlso (mPageLeftToBase OrElse mcNextButton.Enabled)
    End Sub

    Private Sub mcBackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcBackButton.Click
      OnBack()
    End Sub

    Private Sub mcNextButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcNextButton.Click
      OnNext()
    End Sub

    Private Sub mcFinishButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcFinishButton.Click
      OnFinish()
    End Sub

    Private Sub mcCancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcCancelButton.Click
      Dim lAllow As Boolean = True
      OnCancel(lAllow)
      If lAllow Then Close()
    End Sub

#End Region

  End Class

End Namespace

''' <summary>
''' Fills the splash version label with the translated version text when the form loads.
''' </summary>
Public Class SplashForm

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

    ' Set version Text
    mcVersionLabel.Text = VersionText()
    MyBase.OnLoad(e)

  End Sub


End Class

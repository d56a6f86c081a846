' Stand-in for RegistryEvaluationMonitor of the Infralution licensing library.

Namespace Forms

  ''' <summary>
  ''' Keeps the first day of use in HKEY_CURRENT_USER\Software\(product name); Mono keeps its registry
  ''' under the user's home.
  ''' </summary>
  Public Class RegistryEvaluationMonitor

    Private mFirstUse As Date

    Public Sub New(ByVal sProductName As String)
      Dim lKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\" & sProductName)
      If lKey.GetValue("FirstUse") Is Nothing Then lKey.SetValue("FirstUse", Date.Today.Ticks.ToString())
      mFirstUse = New Date(CLng(lKey.GetValue("FirstUse")))
      lKey.Close()
    End Sub

    ''' <summary>
    ''' 0 on the first day of use.
    ''' </summary>
    Public ReadOnly Property DaysInUse() As Integer
      Get
        Return (Date.Today - mFirstUse).Days
      End Get
    End Property

  End Class

End Namespace

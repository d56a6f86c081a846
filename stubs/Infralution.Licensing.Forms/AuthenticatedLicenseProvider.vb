' Stand-in for AuthenticatedLicenseProvider of the Infralution licensing library.
' It always refuses: no licence is read, made or authenticated.

Namespace Forms

  Public Class AuthenticatedLicenseProvider

    Private mLicenseFile As String

    Public Sub New(ByVal sParameters As String, ByVal sLicenseFile As String)
      mLicenseFile = sLicenseFile
    End Sub

    Public Function GetLicense(ByVal sShowErrors As Boolean) As AuthenticatedLicense
      Return Nothing
    End Function

    Public Function IsAuthenticated(ByVal sLicense As AuthenticatedLicense) As Boolean
      Return False
    End Function

    Public Sub UninstallLicense()
      File.Delete(mLicenseFile)
    End Sub

  End Class

End Namespace

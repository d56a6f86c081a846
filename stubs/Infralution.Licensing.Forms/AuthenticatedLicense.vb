' Stand-in for AuthenticatedLicense of the Infralution licensing library. None is ever made.

Namespace Forms

  Public Class AuthenticatedLicense

    Private mStatus As LicenseStatus = LicenseStatus.Invalid

    Public ReadOnly Property Status() As LicenseStatus
      Get
        Return mStatus
      End Get
    End Property

  End Class

End Namespace

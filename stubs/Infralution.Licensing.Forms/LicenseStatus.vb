' Stand-in for the licence status enum of the Infralution licensing library.

''' <summary>
''' The control panel shows it through its Translation keys "LicenseStatus.Valid" / "LicenseStatus.Invalid".
''' </summary>
Public Enum LicenseStatus
  Valid
  Invalid
End Enum

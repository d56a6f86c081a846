Namespace Common

  ''' <summary>
  ''' The company and product of the running program, from its assembly attributes.
  ''' </summary>
  Public Module CommonDirectories

    Public Function GetApplicationCompany() As String
      Return CType(Attribute.GetCustomAttribute(ApplicationAssembly(), GetType(AssemblyCompanyAttribute)), AssemblyCompanyAttribute).Company
    End Function

    Public Function GetProductName() As String
      Return CType(Attribute.GetCustomAttribute(ApplicationAssembly(), GetType(AssemblyProductAttribute)), AssemblyProductAttribute).Product
    End Function

  End Module

End Namespace

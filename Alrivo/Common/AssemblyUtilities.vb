Namespace Common

  Public Module AssemblyUtilities

    Public Function GetApplicationVersion() As Version
      Return ApplicationAssembly().GetName().Version
    End Function

    ''' <summary>
    ''' The running program's assembly, or this library where there is none (an unmanaged host).
    ''' </summary>
    Friend Function ApplicationAssembly() As Assembly
      Dim lAssembly As Assembly = Assembly.GetEntryAssembly()
      If lAssembly Is Nothing Then lAssembly = Assembly.GetExecutingAssembly()
      Return lAssembly
    End Function

  End Module

End Namespace

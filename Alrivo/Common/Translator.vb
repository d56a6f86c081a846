Namespace Common

  ''' <summary>
  ''' Looks titles and messages up by key in the string resources that a type's assembly holds
  ''' under the type's full name. A key that is not there comes back as it is.
  ''' </summary>
  Public Class Translator

    Private mResources As ResourceManager

    Public Sub New(ByVal sType As Type)
      mResources = New ResourceManager(sType.FullName, sType.Assembly)
    End Sub

    Public Function Translate(ByVal sKey As String, ByVal ParamArray sArgs() As Object) As String
      Dim lText As String = mResources.GetString(sKey)
      If lText Is Nothing Then lText = sKey
      Return String.Format(lText, sArgs)
    End Function

    ''' <summary>
    ''' The key is the enum's type name and the value's name, e.g. "StereoType.Anaglyphic".
    ''' </summary>
    Public Function Translate(ByVal sValue As [Enum]) As String
      Return Translate(sValue.GetType().Name & "." & sValue.ToString())
    End Function

    Public Sub ShowError(ByVal sTitleKey As String, ByVal sMessageKey As String, ByVal ParamArray sArgs() As Object)
      MessageBox.Show(Translate(sMessageKey, sArgs), Translate(sTitleKey), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Sub ShowMessage(ByVal sTitleKey As String, ByVal sMessageKey As String)
      MessageBox.Show(Translate(sMessageKey), Translate(sTitleKey), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

  End Class

End Namespace

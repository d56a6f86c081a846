Namespace Controls

  ''' <summary>
  ''' A drop-down list of the values of EnumType, each shown as Translator translates it.
  ''' SelectedItem is the enum value itself.
  ''' </summary>
  Public Class EnumDropDown
    Inherits ComboBox

    Private mEnumType As Type

    Public Event SelectionChanged As EventHandler

    ''' <summary>Set before EnumType, which uses it to fill the list.</summary>
    Public Property Translator As Common.Translator
    ''' <summary>Selects the first item when the list is filled.</summary>
    Public Property AutoSelect As Boolean = True
    ''' <summary>Kept for the designer; a drop-down list draws its own border.</summary>
    Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D

    Public Sub New()
      DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Public Property EnumType() As Type
      Get
        Return mEnumType
      End Get
      Set(ByVal value As Type)
        mEnumType = value
        Items.Clear()
        For Each lValue As [Enum] In [Enum].GetValues(value)
          Items.Add(New EnumItem With {.mValue = lValue, .mText = Translator.Translate(lValue)})
        Next
        If AutoSelect And Items.Count > 0 Then SelectedIndex = 0
      End Set
    End Property

    Public Shadows Property SelectedItem() As Object
      Get
        Dim lItem As EnumItem = MyBase.SelectedItem
        If lItem Is Nothing Then Return Nothing
        Return lItem.mValue
      End Get
      Set(ByVal value As Object)
        For Each lItem As EnumItem In Items
          If lItem.mValue.Equals(value) Then MyBase.SelectedItem = lItem
        Next
      End Set
    End Property

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
      MyBase.OnSelectedIndexChanged(e)
      RaiseEvent SelectionChanged(Me, e)
    End Sub

    Private Class EnumItem
      Friend mValue As [Enum]
      Friend mText As String

      Public Overrides Function ToString() As String
        Return mText
      End Function
    End Class

  End Class

End Namespace

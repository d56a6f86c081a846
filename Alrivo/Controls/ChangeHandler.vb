Namespace Controls

  ''' <summary>
  ''' Enables Apply on the DialogForm that holds its source when the source changes. A DialogForm
  ''' creates one for each of its controls whose exact type has a handler type registered.
  ''' </summary>
  Public Class ChangeHandler

    ''' <summary>
    ''' Keyed by a control's exact runtime type. Attach never looks up a base type, so a control
    ''' derived from TextBox gets no handler unless its own type is registered.
    ''' </summary>
    Private Shared mHandlerTypes As New Dictionary(Of Type, Type)
    Private mSource As Object

    Shared Sub New()
      For Each lType As Type In New Type() {GetType(TextBox), GetType(CheckBox), GetType(RadioButton), _
                                            GetType(FloatUpDown), GetType(ColorPicker), GetType(EnumDropDown)}
        ' Each of the six built-in control types maps to StandardChangeHandler, which picks the
        ' event to watch from the control's type.
        Register(lType, GetType(StandardChangeHandler))
      Next
    End Sub

    Public Shared Sub Register(ByVal sControlType As Type, ByVal sHandlerType As Type)
      ' Registering a control type a second time replaces its earlier handler type, the built-in
      ' ones included.
      mHandlerTypes(sControlType) = sHandlerType
    End Sub

    Friend Shared Sub Attach(ByVal sControl As Control)
      Dim lHandlerType As Type = Nothing
      If mHandlerTypes.TryGetValue(sControl.GetType(), lHandlerType) Then
        ' The handler type needs a constructor that takes the control. The new instance is not
        ' stored anywhere; the event it subscribes to on the control keeps it alive.
        Activator.CreateInstance(lHandlerType, sControl)
      End If
    End Sub

    Public Sub New(ByVal sSource As Object)
      mSource = sSource
    End Sub

    Protected Sub OnChange(ByVal sender As Object, ByVal e As EventArgs)
      ' The form is looked up on each change rather than when the handler is attached, so the
      ' handler follows the control into whatever form holds it then. Outside a DialogForm the
      ' change is ignored.
      Dim lForm As DialogForm = TryCast(CType(mSource, Control).FindForm(), DialogForm)
      If lForm IsNot Nothing Then lForm.EnableApply()
    End Sub

    Private Class StandardChangeHandler
      Inherits ChangeHandler

      Public Sub New(ByVal sSource As Object)
        MyBase.New(sSource)
        If TypeOf sSource Is CheckBox Then
          AddHandler CType(sSource, CheckBox).CheckedChanged, AddressOf OnChange
        ElseIf TypeOf sSource Is RadioButton Then
          AddHandler CType(sSource, RadioButton).CheckedChanged, AddressOf OnChange
        ElseIf TypeOf sSource Is FloatUpDown Then
          AddHandler CType(sSource, FloatUpDown).ValueChanged, AddressOf OnChange
        ElseIf TypeOf sSource Is ColorPicker Then
          AddHandler CType(sSource, ColorPicker).ColorChanged, AddressOf OnChange
        ElseIf TypeOf sSource Is EnumDropDown Then
          AddHandler CType(sSource, EnumDropDown).SelectionChanged, AddressOf OnChange
        Else
          ' Any source not matched above is cast to TextBox, so a control type registered with
          ' this handler that is none of the listed ones throws here.
          AddHandler CType(sSource, TextBox).TextChanged, AddressOf OnChange
        End If
      End Sub

    End Class

  End Class

End Namespace

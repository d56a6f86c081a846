Namespace Controls

  ''' <summary>
  ''' An up-down box for a Double. Arrow keys and buttons step by ShortStep, Page Up and Page Down
  ''' by LongStep; Value shows in Format.
  ''' </summary>
  Public Class FloatUpDown
    Inherits UpDownBase

    Private mValue As Double
    Private mFormat As String = "0.00"

    Public Event ValueChanged As EventHandler

    Public Property Minimum As Double
    Public Property Maximum As Double = 100
    Public Property ShortStep As Double = 1
    Public Property LongStep As Double = 10
    Public Property AllowDecimal As Boolean = True
    ''' <summary>Stepping past one bound goes on from the other.</summary>
    Public Property Circular As Boolean
    ''' <summary>Values are rounded to a whole number of ShortSteps from RoundingBase.</summary>
    Public Property ForceToStepIncrement As Boolean
    Public Property RoundingBase As Double
    ''' <summary>When False, a value set or typed outside the bounds is kept as it is.</summary>
    Public Property ForceValueWithinBounds As Boolean = True

    Public Sub New()
      UpdateEditText()
    End Sub

#Region "Properties"

    Public Property Value() As Double
      Get
        If UserEdit Then ValidateEditText()
        Return mValue
      End Get
      Set(ByVal value As Double)
        If ForceToStepIncrement Then value = RoundingBase + Math.Round((value - RoundingBase) / ShortStep) * ShortStep
        If ForceValueWithinBounds Then value = Math.Min(Math.Max(value, Minimum), Maximum)
        Dim lChanged As Boolean = (value <> mValue)
        mValue = value
        UpdateEditText()
        If lChanged Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
      End Set
    End Property

    Public Property Format() As String
      Get
        Return mFormat
      End Get
      Set(ByVal value As String)
        mFormat = value
        UpdateEditText()
      End Set
    End Property

    Public Property Editable() As Boolean
      Get
        Return Not [ReadOnly]
      End Get
      Set(ByVal value As Boolean)
        [ReadOnly] = Not value
      End Set
    End Property

#End Region

#Region "Implementation"

    Private Sub StepValue(ByVal sStep As Double)
      Dim lValue As Double = Value + sStep
      If lValue > Maximum Then
        lValue = If(Circular, Minimum, Maximum)
      ElseIf lValue < Minimum Then
        lValue = If(Circular, Maximum, Minimum)
      End If
      Value = lValue
    End Sub

    Public Overrides Sub UpButton()
      StepValue(ShortStep)
    End Sub

    Public Overrides Sub DownButton()
      StepValue(-ShortStep)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
      If e.KeyCode = Keys.PageUp Then StepValue(LongStep)
      If e.KeyCode = Keys.PageDown Then StepValue(-LongStep)
      MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
      If Not AllowDecimal And e.KeyChar = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator Then
        e.Handled = True
      End If
      MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub UpdateEditText()
      ChangingText = True
      Text = mValue.ToString(mFormat)
      ' Text changed events clear this, but none comes when the text stays the same.
      ChangingText = False
    End Sub

    ''' <summary>
    ''' Takes the typed text as the value; text that is no number is replaced by the value.
    ''' </summary>
    Protected Overrides Sub ValidateEditText()
      Dim lValue As Double
      UserEdit = False
      If Double.TryParse(Text, lValue) Then
        Value = lValue
      Else
        UpdateEditText()
      End If
    End Sub

#End Region

  End Class

End Namespace

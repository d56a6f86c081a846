Namespace Controls

  ''' <summary>
  ''' Shows Color; a click opens a ColorDialog to change it.
  ''' </summary>
  Public Class ColorPicker
    Inherits Control

    Private mColor As Color = Color.Black

    Public Event ColorChanged As EventHandler

    Public Property Color() As Color
      Get
        Return mColor
      End Get
      Set(ByVal value As Color)
        mColor = value
        Invalidate()
        ' This is raised on every set, even when the color stays the same. A dialog closed with OK
        ' on the old color still enables Apply through ChangeHandler.
        RaiseEvent ColorChanged(Me, EventArgs.Empty)
      End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
      Using lBrush As New SolidBrush(mColor)
        e.Graphics.FillRectangle(lBrush, ClientRectangle)
      End Using
      ' The border is drawn after the fill so it stays visible over the color.
      ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
      MyBase.OnClick(e)
      Using lDialog As New ColorDialog
        lDialog.Color = mColor
        ' The color is set through the property so the repaint and ColorChanged happen. Cancel
        ' leaves the color as it was.
        If lDialog.ShowDialog(Me) = DialogResult.OK Then Color = lDialog.Color
      End Using
    End Sub

  End Class

End Namespace

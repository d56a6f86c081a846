Namespace Controls

  ''' <summary>
  ''' An etched horizontal line along the top of the control.
  ''' </summary>
  Public Class HorizontalSeparator
    Inherits Control

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
      ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Etched, Border3DSide.Top)
    End Sub

  End Class

End Namespace

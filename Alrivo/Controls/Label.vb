Namespace Controls

  ''' <summary>
  ''' This adds or overrides nothing on the Windows Forms Label.
  ''' </summary>
  Public Class Label
    Inherits System.Windows.Forms.Label
  End Class

End Namespace

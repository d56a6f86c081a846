' Stand-in for the ActiveX media player control (AxMediaPlayer.AxMediaPlayer), which needs COM.

''' <summary>
''' Plays nothing: it shows the name of its file and whether it is playing.
''' </summary>
Public Class AxMediaPlayer
  Inherits Control
  Implements ISupportInitialize

  Private mFileName As String = ""
  Private mPlaying As Boolean

  Public Property OcxState() As AxHost.State
  Public Property PlayCount() As Integer
  Public Property CurrentPosition() As Double

  Public Property FileName() As String
    Get
      Return mFileName
    End Get
    Set(ByVal value As String)
      mFileName = value
      Invalidate()
    End Set
  End Property

  Public Sub Play()
    mPlaying = True
    Invalidate()
  End Sub

  Public Sub [Stop]()
    mPlaying = False
    Invalidate()
  End Sub

  Public Sub BeginInit() Implements ISupportInitialize.BeginInit
  End Sub

  Public Sub EndInit() Implements ISupportInitialize.EndInit
  End Sub

  Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
    e.Graphics.DrawString(mFileName & Environment.NewLine & If(mPlaying, "Playing", "Stopped"), Font, Brushes.White, ClientRectangle)
  End Sub

End Class

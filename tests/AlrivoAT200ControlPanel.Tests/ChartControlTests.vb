''' <summary>
''' The Charts and Targets tabs of the control panel (jobs 16, 17) and the rules they rest on.
''' </summary>
Public Class ChartControlTests
  Inherits FormTests

  ''' <summary>
  ''' Loads the settings into a fresh ControlForm and shows it so that its load runs. It then
  ''' selects the Charts or Targets tab and returns that tab's chart control.
  ''' </summary>
  Private Function Open(Optional ByVal sTargets As Boolean = False) As ChartControl
    Dim lForm As New ControlForm
    lForm.LoadSettings()
    lForm.Show()
    lForm.mcTabControl.SelectedTab = If(sTargets, lForm.mcTargets, lForm.mcCharts)
    Return If(sTargets, lForm.mcFixationChartControl, lForm.mcChartControl)
  End Function

  ''' <summary>A full path in the test's HOME.</summary>
  Private Shared Function NewFile(ByVal sName As String) As String
    ' Assigning the function's name sets its return value, which the next line reads back as the
    ' path.
    NewFile = Path.Combine(Environment.GetEnvironmentVariable("HOME"), sName)
    Directory.CreateDirectory(Path.GetDirectoryName(NewFile))
  End Function

  Private Shared Function NewImage(ByVal sName As String, ByVal sWidth As Integer, ByVal sHeight As Integer) As String
    NewImage = NewFile(sName)
    ' The bitmap is blank; only its width and height matter to the tests that read them back.
    Using lImage As New Bitmap(sWidth, sHeight)
      lImage.Save(NewImage, Imaging.ImageFormat.Bmp)
    End Using
  End Function

  ''' <summary>An answer that fills the chart dialog and presses OK.</summary>
  Private Shared Function Fill(ByVal sName As String, ByVal sFile As String, Optional ByVal sAutoDisplay As Boolean = False) As Action(Of Form)
    ' The answer fills fields by control name. The AutoDisplay tick casts the dialog to
    ' FixationChartForm, so it applies only to the Targets tab.
    Return Sub(f)
             Ctl(Of TextBox)(f, "mcNameText").Text = sName
             Ctl(Of TextBox)(f, "mcFileNameText").Text = sFile
             If sAutoDisplay Then CType(f, FixationChartForm).mcAutoDisplayCheck.Checked = True
             Click("mcOKButton")(f)
           End Sub
  End Function

  <Fact()> _
  Public Sub AddAndEditAChartEnableApplyAndAreSaved()
    Dim lFile As String = NewImage("eye.bmp", 64, 48)
    Dim lNewFile As String = NewImage("letters.bmp", 640, 240)
    Dim lCharts As ChartControl = Open()
    Dim lName As String = Nothing
    ' The first answer serves the Add dialog. The second serves the Edit dialog: it records the
    ' name the dialog opened with, then refills it.
    Answer(Fill("Eye", lFile), Sub(f)
                                 lName = Ctl(Of TextBox)(f, "mcNameText").Text
                                 Fill("Letters", lNewFile)(f)
                               End Sub)
    Press(lCharts, "mcAddChartButton")
    Assert.True(Ctl(Of Button)(lCharts.FindForm(), "mcApplyButton").Enabled)
    Dim lBox As PictureBox = Ctl(Of PictureBox)(lCharts, "mcPreviewBox")
    Dim lOldImage As Image = lBox.Image
    Assert.True(lBox.Visible)
    Press(lCharts, "mcEditChartButton")
    Assert.Equal("Eye", lName)
    Assert.Equal("Letters " & lNewFile & " ", Row(lCharts, 0))
    ' The preview shows the edited file, and the image shown before is disposed.
    Assert.Equal(640, lBox.Image.Width)
    ' Reading Width from a disposed GDI+ image throws ArgumentException, which is how the test
    ' shows the old preview was disposed.
    Assert.Throws(Of ArgumentException)(Function() lOldImage.Width)
    Press(lCharts.FindForm(), "mcApplyButton")

    ' The chart read back after Apply must carry the edited name and file, not Eye.
    Dim lChart As Chart = Reloaded().Charts(0)
    Assert.Equal("Letters " & lNewFile, lChart.Name & " " & lChart.FileName)
  End Sub

  <Fact()> _
  Public Sub AddAFixationChartWithAutoDisplay()
    Dim lFile As String = NewImage("cross.bmp", 64, 64)
    Dim lTargets As ChartControl = Open(True)
    Answer(Fill("Cross", lFile, True))
    Press(lTargets, "mcAddChartButton")
    Assert.Equal("Cross " & lFile & " True ", Row(lTargets, 0))
    Press(lTargets.FindForm(), "mcApplyButton")

    Dim lChart As FixationChart = Reloaded().FixationCharts(0)
    Assert.True(lChart.AutoDisplay)
  End Sub

  <Fact()> _
  Public Sub RemoveUpAndDownKeepTheRightChartSelected()
    VFT.Charts = New Collections.ArrayList From {New Chart With {.Name = "A"}, New Chart With {.Name = "B"}, New Chart With {.Name = "C"}}
    Dim lCharts As ChartControl = Open()
    Dim lList As ListView = Ctl(Of ListView)(lCharts, "mcChartList")
    Dim lState As Func(Of String) = Function()
                                      Dim lText As String = ""
                                      For Each lItem As ListViewItem In lList.Items
                                        lText &= If(lItem.Selected, "[" & lItem.Text & "]", lItem.Text)
                                      Next
                                      Return lText
                                    End Function
    ' Filling the list selects its first chart.
    Assert.Equal("[A]BC", lState())
    lList.Items(2).Selected = True
    ' Up moves C before B and keeps C selected; Down then moves it back to the end.
    lCharts.mcUpButton.PerformClick()
    Assert.Equal("A[C]B", lState())
    lCharts.mcDownButton.PerformClick()
    Assert.Equal("AB[C]", lState())
    Press(lCharts, "mcRemoveChartButton")
    ' Removing the last item selects the item before it, which is now last.
    Assert.Equal("A[B]", lState())
    lList.Items(0).Selected = True
    ' Removing the first item selects the item that moves into its place.
    Press(lCharts, "mcRemoveChartButton")
    Assert.Equal("[B]", lState())
    ' A new list, as LoadSettings gives, drops the selection of the old one.
    lCharts.Charts = VFT.Charts
    Assert.Equal("[A]BC", lState())
  End Sub

  <Fact()> _
  Public Sub AChartFileThatDoesNotExistIsRefused()
    Dim lCharts As ChartControl = Open()
    ' There are three answers in order: fill in a missing file and press OK, close the error box,
    ' then cancel the chart dialog that the refusal left open.
    Answer(Fill("Gone", NewFile("gone.bmp")), CloseForm, Click("mcCancelButton"))
    Press(lCharts, "mcAddChartButton")

    ' The shown forms come in order: the chart dialog, the error box, then the same chart dialog
    ' again, because OK did not close it.
    Assert.Equal("Error", mShown(1).Text)
    Assert.Same(mShown(0), mShown(2))
    Assert.Equal(0, Ctl(Of ListView)(lCharts, "mcChartList").Items.Count)

    ' A bare name is looked for in the media folder (the program's own), whatever the current directory.
    Dim lBareName As String = Path.GetFileName(GetType(ChartForm).Assembly.Location)
    ' The current directory is moved away from the program's folder, so the bare name can only be
    ' found through the media folder.
    Directory.SetCurrentDirectory(Path.GetTempPath())
    Answer(Fill("Program", lBareName))
    Press(lCharts, "mcAddChartButton")
    ' The row keeps the name as typed, not a resolved full path.
    Assert.Equal("Program " & lBareName & " ", Row(lCharts, 0))
  End Sub

  ''' <summary>
  ''' The bounds are left, top, width, height, and fit a 157 by 118 area. 640x240 scales to 157x59
  ''' and sits (118-59)/2, about 30, down. 100x200 scales to 59x118 and sits (157-59)/2 = 49 across.
  ''' </summary>
  <Theory()> _
  <InlineData(640, 240, "0 30 157 59")> _
  <InlineData(100, 200, "49 0 59 118")> _
  Public Sub ThePreviewIsFittedToThePanel(ByVal sWidth As Integer, ByVal sHeight As Integer, ByVal sBounds As String)
    VFT.Charts = New Collections.ArrayList From {New Chart With {.Name = "Image", .FileName = NewImage("image.bmp", sWidth, sHeight)}}
    Dim lBox As PictureBox = Ctl(Of PictureBox)(Open(), "mcPreviewBox")
    Assert.True(lBox.Visible)
    Assert.Equal(sBounds, String.Format("{0} {1} {2} {3}", lBox.Left, lBox.Top, lBox.Width, lBox.Height))
  End Sub

  <Fact()> _
  Public Sub AVideoPlaysInThePlayerAndAnImageThatCannotLoadShowsErrorLoading()
    Dim lVideo As String = NewFile("clip.avi")
    Dim lBroken As String = NewFile("broken.jpg")
    ' The empty clip still goes to the player, which in the stub never reads its file. The .jpg
    ' holds text, so it cannot load as an image.
    File.WriteAllText(lVideo, "")
    File.WriteAllText(lBroken, "no image")
    VFT.Charts = New Collections.ArrayList From {New Chart With {.Name = "Clip", .FileName = lVideo}, New Chart With {.Name = "Broken", .FileName = lBroken}}
    Dim lCharts As ChartControl = Open()
    Dim lPlayer As AxMediaPlayer.AxMediaPlayer = Ctl(Of AxMediaPlayer.AxMediaPlayer)(lCharts, "mcMediaPlayer")
    Assert.True(lPlayer.Visible)
    Assert.Equal(lVideo, lPlayer.FileName)
    Assert.True(lCharts.mcPlayButton.Visible)

    ' Selecting the broken image swaps the preview: the error label shows and the player hides.
    Ctl(Of ListView)(lCharts, "mcChartList").Items(1).Selected = True
    Dim lError As Label = Ctl(Of Label)(lCharts, "mcErrorLabel")
    Assert.True(lError.Visible)
    Assert.Equal("Error Loading", lError.Text)
    Assert.False(lPlayer.Visible)
  End Sub

End Class

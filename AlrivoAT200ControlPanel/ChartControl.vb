' A user control that lists an ArrayList of Chart objects in a list view, previews the selected
' chart's image or video file, and lets the user add, edit, remove and reorder charts. Row order
' always mirrors list order, so a row index is used directly as a list index. Selecting a row sets
' mSelectedChart, then updates the buttons and the preview. Each change rebuilds the rows through
' LoadCharts and raises ChartChanged. The shared constructor registers a handler type that routes
' ChartChanged to the base ChangeHandler's OnChange.
Option Strict On
Option Explicit On 
Imports System.IO
Public Class ChartControl
    Inherits UserControl

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Charts"
    Protected mCharts As ArrayList
    Public Event ChartChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' The setter keeps the caller's list itself, so every add, remove or move here changes that
    ''' same list. Setting Nothing leaves the old rows on screen.
    ''' </summary>
    Public Property Charts() As ArrayList
        Get
            Charts = mCharts
        End Get
        Set(ByVal value As ArrayList)
            mCharts = value
            If mCharts IsNot Nothing Then
                LoadCharts()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The first column shows the chart name and the second its file name. Rows are appended in
    ''' call order, which keeps row positions equal to list positions.
    ''' </summary>
    Protected Overridable Sub AddChartItem(ByVal sChart As Chart)
        Dim lItem As New ListViewItem(sChart.Name)

        lItem.SubItems.Add(sChart.FileName)
        mcChartList.Items.Add(lItem)
    End Sub

    Protected Overridable Sub LoadCharts()
        Dim lChart As Chart
        Dim lIndex As Integer
        
        ' With Play hidden and the previewed chart forgotten, the chart selected next is shown
        ' anew, also when it is the same chart with an edited file.
        mcPlayButton.Visible = False
        mPreviewChart = Nothing
        mcChartList.Items.Clear()

        For Each lChart In mCharts
            AddChartItem(lChart)
        Next

        ' A chart chosen earlier stays selected while it is in the list, so after an edit, move or
        ' remove its row is found again by its new position. Only when nothing is chosen does the
        ' first chart become selected. With an empty list nothing is selected.
        If Not mCharts.Contains(mSelectedChart) Then mSelectedChart = Nothing
        If mSelectedChart Is Nothing And mCharts.Count > 0 Then
            mSelectedChart = CType(mCharts.Item(0), Chart)
        End If

        ' The row index equals the list index because rows were added in list order. Marking the
        ' row selected raises SelectedIndexChanged, which refreshes the buttons and the preview.
        lIndex = mCharts.IndexOf(mSelectedChart)
        If lIndex >= 0 Then
            mcChartList.Items(lIndex).Selected = True
        End If
    End Sub
#End Region

#Region "Chart Form"
    ''' <summary>
    ''' Overridable, so a derived control can supply its own form or chart type for Add and Edit.
    ''' </summary>
    Protected Overridable Function NewChartForm() As ChartForm
        Return New ChartForm
    End Function

    Protected Overridable Function NewChart() As Chart
        Return New Chart
    End Function

#End Region

#Region "Display Preview"
    Protected mSelectedChart As Chart
    Protected mPreviewChart As Chart

    Protected Overridable Sub DisplayImage(ByVal sFilename As String)
        ' The image is fitted inside the panel and keeps its aspect ratio. Example: a 400x300
        ' panel (1.33) and an 800x400 image (2.0) take the first branch and give a 400x200 box at
        ' top 50. A 300x600 image (0.5) takes the second branch and gives a 150x300 box at left
        ' 125.
        Dim lPanelRatio As Single = CSng(mcPreviewPanel.Width / mcPreviewPanel.Height)
        Dim lImage As Image = Image.FromFile(sFilename)
        Dim lImageRatio As Single = CSng(lImage.Width / lImage.Height)

        If lImageRatio > lPanelRatio Then
            mcPreviewBox.Width = mcPreviewPanel.Width
            mcPreviewBox.Height = CInt(mcPreviewBox.Width / lImageRatio)
            mcPreviewBox.Top = CInt((mcPreviewPanel.Height - mcPreviewBox.Height) / 2)
            mcPreviewBox.Left = 0
        Else
            mcPreviewBox.Height = mcPreviewPanel.Height
            mcPreviewBox.Width = CInt(mcPreviewBox.Height * lImageRatio)
            mcPreviewBox.Left = CInt((mcPreviewPanel.Width - mcPreviewBox.Width) / 2)
            mcPreviewBox.Top = 0
        End If

        ' The image shown before is disposed, which releases its file.
        Dim lOldImage As Image = mcPreviewBox.Image
        mcPreviewBox.Image = lImage
        If lOldImage IsNot Nothing Then lOldImage.Dispose()
    End Sub

    Protected Overridable Sub DisplayVideo(ByVal sFilename As String)
        ' Video fills the whole panel with no aspect fitting, and PlayCount 1 plays it once.
        mcMediaPlayer.Location = New System.Drawing.Point(0, 0)
        mcMediaPlayer.Size = New System.Drawing.Size(mcPreviewPanel.Width, mcPreviewPanel.Height)
        mcMediaPlayer.FileName = sFilename
        mcMediaPlayer.PlayCount = 1
        mcMediaPlayer.Play()
    End Sub

    Protected Overridable Sub DisplayPreview()
        Dim lExtension As String

        ' Reselecting the chart already shown does not reload it, so a playing clip is not
        ' restarted. LoadCharts clears mPreviewChart, so after a reload it is shown anew.
        If mSelectedChart Is mPreviewChart Then Exit Sub
        mPreviewChart = mSelectedChart
        ' This changes the current directory of the whole process, so relative chart file names
        ' resolve against the media directory in both FromFile and the player.
        Directory.SetCurrentDirectory(MainModule.MediaDir)
        ' Any playing clip stops before the switch, also when the selection has become Nothing.
        mcMediaPlayer.Stop()

        If mSelectedChart Is Nothing Then Exit Sub
        Try
            mcErrorLabel.Visible = False
            ' The extension is upper-cased, so its case does not matter. For any other extension
            ' only the error label is hidden, and the previous preview controls stay as they were.
            lExtension = UCase$(Path.GetExtension(mSelectedChart.FileName))
            If lExtension = ".JPG" OrElse lExtension = ".BMP" Then
                mcPlayButton.Visible = False
                DisplayImage(mSelectedChart.FileName)
                mcMediaPlayer.Visible = False
                mcPreviewBox.Visible = True
            ElseIf lExtension = ".AVI" OrElse lExtension = ".MPG" Then
                mcPlayButton.Visible = True
                DisplayVideo(mSelectedChart.FileName)
                mcMediaPlayer.Visible = True
                mcPreviewBox.Visible = False
            End If
        Catch
            mcMediaPlayer.Visible = False
            mcPreviewBox.Visible = False
            mcErrorLabel.Visible = True
        End Try
    End Sub
#End Region

#Region "Button States"
    Protected Function SelectedIndex() As Integer
        If mcChartList.SelectedIndices.Count > 0 Then
            Return mcChartList.SelectedIndices(0)
        Else
            Return -1
        End If
    End Function

    Protected Overridable Sub UpdateButtonState()
        mcRemoveChartButton.Enabled = mSelectedChart IsNot Nothing
        mcEditChartButton.Enabled = mSelectedChart IsNot Nothing
    End Sub
#End Region

#Region "Selected Index Changed"

    ''' <summary>
    ''' The selected row is mapped to its chart by position. With no row selected, the buttons are
    ''' disabled and the preview is stopped.
    ''' </summary>
    Protected Overridable Sub mcChartList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mcChartList.SelectedIndexChanged
        Dim lIndex As Integer

        lIndex = SelectedIndex()
        If lIndex >= 0 Then
            mSelectedChart = CType(mCharts.Item(lIndex), Chart)
        Else
            mSelectedChart = Nothing
        End If

        UpdateButtonState()
        DisplayPreview()
    End Sub

#End Region

#Region "Add"
    Protected Overridable Sub mcAddChartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcAddChartButton.Click
        Dim lForm As ChartForm
        Dim lChart As Chart

        lForm = NewChartForm()
        lChart = NewChart()

        ' The new chart is appended only when Edit returns True. The Cancel path leaves the list
        ' untouched.
        If lForm.Edit(lChart, Me) Then
            mCharts.Add(lChart)
            LoadCharts()
            ' The new chart is the last row, and selecting it replaces the selection LoadCharts
            ' restored.
            mcChartList.Items(mcChartList.Items.Count - 1).Selected = True
            RaiseEvent ChartChanged(Me, New System.EventArgs())
        End If
    End Sub
#End Region

#Region "Edit"
    Protected Overridable Sub mcEditChartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcEditChartButton.Click
        Dim lForm As ChartForm

        lForm = NewChartForm()

        If mSelectedChart IsNot Nothing Then
            ' Edit works on the chart object itself, so the same reference stays in the list and
            ' LoadCharts reselects it.
            If lForm.Edit(mSelectedChart, Me) Then
                LoadCharts()
                RaiseEvent ChartChanged(Me, New System.EventArgs())
            End If
        End If
    End Sub

    Protected Overridable Sub mcChartList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mcChartList.DoubleClick
        mcEditChartButton_Click(sender, e)
    End Sub
#End Region

#Region "Remove"
    Protected Overridable Sub mcRemoveChartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcRemoveChartButton.Click
        Dim lIndex As Integer

        lIndex = SelectedIndex()
        If lIndex >= 0 Then
            mCharts.RemoveAt(lIndex)
            ' The chart above the removed one becomes selected. Example: removing C from [A,B,C]
            ' selects B. Removing the first row leaves Nothing, so LoadCharts picks the new first
            ' chart, or nothing if the list is empty.
            If lIndex > 0 Then
                mSelectedChart = CType(mCharts.Item(lIndex - 1), Chart)
            Else
                mSelectedChart = Nothing
            End If
            LoadCharts()
            RaiseEvent ChartChanged(Me, New System.EventArgs())
        End If
    End Sub
#End Region

#Region "Up/Down"
    Protected Overridable Sub mcDownButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcDownButton.Click
        Dim lIndex As Integer

        lIndex = SelectedIndex()
        ' The last row cannot move down. Example: with B selected in [A,B,C], RemoveAt gives
        ' [A,C], Insert at 2 gives [A,C,B], and LoadCharts reselects B at row 2.
        If (lIndex >= 0) And (lIndex < (mCharts.Count - 1)) Then
            mCharts.RemoveAt(lIndex)
            mCharts.Insert(lIndex + 1, mSelectedChart)
            LoadCharts()
            RaiseEvent ChartChanged(Me, New System.EventArgs())
        End If
    End Sub

    Protected Overridable Sub mcUpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mcUpButton.Click
        Dim lIndex As Integer

        lIndex = SelectedIndex()
        ' The first row cannot move up. The selected chart is reinserted one position earlier.
        If lIndex > 0 Then
            mCharts.RemoveAt(lIndex)
            mCharts.Insert(lIndex - 1, mSelectedChart)
            LoadCharts()
            RaiseEvent ChartChanged(Me, New System.EventArgs())
        End If
    End Sub
#End Region

    Private Sub mcPlayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcPlayButton.Click
        ' The clip is rewound and played once from the start.
        mcMediaPlayer.Stop()
        mcMediaPlayer.PlayCount = 1
        mcMediaPlayer.CurrentPosition = 0
        mcMediaPlayer.Play()
    End Sub

    ''' <summary>
    ''' Leaving the control stops and rewinds the clip, so it does not keep playing unseen.
    ''' </summary>
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        mcMediaPlayer.Stop()
        mcMediaPlayer.CurrentPosition = 0
        MyBase.OnLeave(e)
    End Sub

#Region "Change Handler"
    ''' <summary>
    ''' Subscribes to the source control's ChartChanged and passes each raise to the base class
    ''' OnChange.
    ''' </summary>
    Protected Class ChartControlChangeHandler
        Inherits Alrivo.Controls.ChangeHandler

        Public Sub New(ByVal sSource As Object)
            MyBase.New(sSource)
            AddHandler CType(sSource, ChartControl).ChartChanged, AddressOf OnChange
        End Sub

    End Class

    ''' <summary>
    ''' Runs once before the first use of ChartControl and registers the handler type for this
    ''' control type.
    ''' </summary>
    Shared Sub New()
        Alrivo.Controls.ChangeHandler.Register(GetType(ChartControl), GetType(ChartControlChangeHandler))
    End Sub
#End Region
End Class

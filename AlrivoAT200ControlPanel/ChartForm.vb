Imports System.IO
Public Class ChartForm
    Inherits Alrivo.Controls.DialogForm

    ''' <summary>
    ''' The chart passed to Edit; OnApply writes the text box values back into this same object.
    ''' </summary>
    Private mChart As Chart

    ''' <summary>
    ''' Loads the chart's name and file name into the text boxes and shows the dialog modally. It
    ''' returns True only when the dialog closes with OK.
    ''' </summary>
    Public Overridable Overloads Function Edit(ByVal sChart As Chart, ByVal sParent As System.Windows.Forms.IWin32Window) As Boolean
        mChart = sChart
        mcNameText.Text = sChart.Name
        mcFileNameText.Text = sChart.FileName
        Return (Me.ShowDialog(sParent) = System.Windows.Forms.DialogResult.OK)
    End Function

    Protected Overridable Sub mcBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcBrowseButton.Click
        If mcOpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim lFileName As String = mcOpenFileDialog.FileName
            ' Files picked inside the media folder are kept as bare names. For example, choosing
            ' a.bmp there stores "a.bmp", while a file elsewhere keeps its full path.
            If Path.GetDirectoryName(lFileName) = MediaDir() Then
                lFileName = Path.GetFileName(lFileName)
            End If
            mcFileNameText.Text = lFileName
        End If
    End Sub

    Protected Overrides Function DialogDataValid() As Boolean
        ' A missing file blocks saving. A bare name is looked for in the media folder, as the
        ' preview does.
        Directory.SetCurrentDirectory(MediaDir())
        ' Full paths are checked as given, and bare names resolve against the media folder. The
        ' changed current directory stays in effect for the whole process after this check.
        If Not File.Exists(mcFileNameText.Text) Then
            MsgBox("The file you specified does not exist", MsgBoxStyle.Critical, "Error")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub OnApply()
        mChart.Name = mcNameText.Text
        mChart.FileName = mcFileNameText.Text

    End Sub

End Class

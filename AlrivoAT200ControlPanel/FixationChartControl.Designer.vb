Partial Class FixationChartControl
    Inherits Alrivo.AT200.ControlPanel.ChartControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents mcAutoDisplay As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.mcAutoDisplay = New System.Windows.Forms.ColumnHeader
        Me.mcPreviewPanel.SuspendLayout()
        CType(Me.mcMediaPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mcChartList
        '
        Me.mcChartList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.mcAutoDisplay})
        '
        'mcChartFileName
        '
        Me.mcChartFileName.Width = 235
        '
        'mcChartName
        '
        Me.mcChartName.Width = 130
        '
        'mcAutoDisplay
        '
        Me.mcAutoDisplay.Text = "Auto Display"
        Me.mcAutoDisplay.Width = 80
        '
        'FixationChartControl
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.mcPreviewLabel, Me.mcEditChartButton, Me.mcRemoveChartButton, Me.mcAddChartButton, Me.mcChartList, Me.mcPreviewPanel})
        Me.Name = "FixationChartControl"
        Me.mcPreviewPanel.ResumeLayout(False)
        CType(Me.mcMediaPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

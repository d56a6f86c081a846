Partial Class ChartControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Protected WithEvents mcEditChartButton As System.Windows.Forms.Button
    Protected WithEvents mcRemoveChartButton As System.Windows.Forms.Button
    Protected WithEvents mcAddChartButton As System.Windows.Forms.Button
    Protected WithEvents mcChartList As System.Windows.Forms.ListView
    Protected WithEvents mcPreviewLabel As System.Windows.Forms.Label
    Protected WithEvents mcPreviewPanel As System.Windows.Forms.Panel
    Protected WithEvents mcPreviewBox As System.Windows.Forms.PictureBox
    Protected WithEvents mcMediaPlayer As AxMediaPlayer.AxMediaPlayer
    Protected WithEvents mcErrorLabel As System.Windows.Forms.Label
    Protected WithEvents mcChartName As System.Windows.Forms.ColumnHeader
    Protected WithEvents mcChartFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents mcDownButton As System.Windows.Forms.Button
    Friend WithEvents mcUpButton As System.Windows.Forms.Button
    Friend WithEvents mcPlayButton As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartControl))
        Me.mcEditChartButton = New System.Windows.Forms.Button
        Me.mcRemoveChartButton = New System.Windows.Forms.Button
        Me.mcAddChartButton = New System.Windows.Forms.Button
        Me.mcChartList = New System.Windows.Forms.ListView
        Me.mcChartName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.mcChartFileName = New System.Windows.Forms.ColumnHeader
        Me.mcPreviewLabel = New System.Windows.Forms.Label
        Me.mcPreviewPanel = New System.Windows.Forms.Panel
        Me.mcErrorLabel = New System.Windows.Forms.Label
        Me.mcPreviewBox = New System.Windows.Forms.PictureBox
        Me.mcMediaPlayer = New AxMediaPlayer.AxMediaPlayer
        Me.mcDownButton = New System.Windows.Forms.Button
        Me.mcUpButton = New System.Windows.Forms.Button
        Me.mcPlayButton = New System.Windows.Forms.Button
        Me.mcPreviewPanel.SuspendLayout()
        CType(Me.mcPreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mcMediaPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mcEditChartButton
        '
        Me.mcEditChartButton.Location = New System.Drawing.Point(180, 241)
        Me.mcEditChartButton.Name = "mcEditChartButton"
        Me.mcEditChartButton.Size = New System.Drawing.Size(70, 26)
        Me.mcEditChartButton.TabIndex = 4
        Me.mcEditChartButton.Text = "Edit"
        '
        'mcRemoveChartButton
        '
        Me.mcRemoveChartButton.Location = New System.Drawing.Point(180, 267)
        Me.mcRemoveChartButton.Name = "mcRemoveChartButton"
        Me.mcRemoveChartButton.Size = New System.Drawing.Size(70, 26)
        Me.mcRemoveChartButton.TabIndex = 5
        Me.mcRemoveChartButton.Text = "Remove"
        '
        'mcAddChartButton
        '
        Me.mcAddChartButton.Location = New System.Drawing.Point(180, 215)
        Me.mcAddChartButton.Name = "mcAddChartButton"
        Me.mcAddChartButton.Size = New System.Drawing.Size(70, 26)
        Me.mcAddChartButton.TabIndex = 3
        Me.mcAddChartButton.Text = "Add"
        '
        'mcChartList
        '
        Me.mcChartList.AllowColumnReorder = True
        Me.mcChartList.AutoArrange = False
        Me.mcChartList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.mcChartName, Me.mcChartFileName})
        Me.mcChartList.FullRowSelect = True
        Me.mcChartList.HideSelection = False
        Me.mcChartList.Location = New System.Drawing.Point(8, 8)
        Me.mcChartList.MultiSelect = False
        Me.mcChartList.Name = "mcChartList"
        Me.mcChartList.Size = New System.Drawing.Size(494, 178)
        Me.mcChartList.TabIndex = 0
        Me.mcChartList.UseCompatibleStateImageBehavior = False
        Me.mcChartList.View = System.Windows.Forms.View.Details
        '
        'mcChartName
        '
        Me.mcChartName.Text = "Name"
        Me.mcChartName.Width = 150
        '
        'mcChartFileName
        '
        Me.mcChartFileName.Text = "File Name"
        Me.mcChartFileName.Width = 295
        '
        'mcPreviewLabel
        '
        Me.mcPreviewLabel.AutoSize = True
        Me.mcPreviewLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcPreviewLabel.Location = New System.Drawing.Point(11, 196)
        Me.mcPreviewLabel.Name = "mcPreviewLabel"
        Me.mcPreviewLabel.Size = New System.Drawing.Size(52, 14)
        Me.mcPreviewLabel.TabIndex = 15
        Me.mcPreviewLabel.Text = "Preview"
        '
        'mcPreviewPanel
        '
        Me.mcPreviewPanel.BackColor = System.Drawing.Color.Black
        Me.mcPreviewPanel.Controls.Add(Me.mcErrorLabel)
        Me.mcPreviewPanel.Controls.Add(Me.mcPreviewBox)
        Me.mcPreviewPanel.Controls.Add(Me.mcMediaPlayer)
        Me.mcPreviewPanel.Location = New System.Drawing.Point(15, 214)
        Me.mcPreviewPanel.Name = "mcPreviewPanel"
        Me.mcPreviewPanel.Size = New System.Drawing.Size(157, 118)
        Me.mcPreviewPanel.TabIndex = 16
        '
        'mcErrorLabel
        '
        Me.mcErrorLabel.AutoSize = True
        Me.mcErrorLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcErrorLabel.ForeColor = System.Drawing.Color.Red
        Me.mcErrorLabel.Location = New System.Drawing.Point(34, 53)
        Me.mcErrorLabel.Name = "mcErrorLabel"
        Me.mcErrorLabel.Size = New System.Drawing.Size(95, 16)
        Me.mcErrorLabel.TabIndex = 19
        Me.mcErrorLabel.Text = "Error Loading"
        Me.mcErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mcErrorLabel.Visible = False
        '
        'mcPreviewBox
        '
        Me.mcPreviewBox.Location = New System.Drawing.Point(9, 1)
        Me.mcPreviewBox.Name = "mcPreviewBox"
        Me.mcPreviewBox.Size = New System.Drawing.Size(45, 40)
        Me.mcPreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mcPreviewBox.TabIndex = 16
        Me.mcPreviewBox.TabStop = False
        '
        'mcMediaPlayer
        '
        Me.mcMediaPlayer.Location = New System.Drawing.Point(81, 5)
        Me.mcMediaPlayer.Name = "mcMediaPlayer"
        Me.mcMediaPlayer.OcxState = CType(resources.GetObject("mcMediaPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mcMediaPlayer.Size = New System.Drawing.Size(71, 43)
        Me.mcMediaPlayer.TabIndex = 17
        Me.mcMediaPlayer.Visible = False
        '
        'mcDownButton
        '
        Me.mcDownButton.BackColor = System.Drawing.SystemColors.Control
        Me.mcDownButton.Image = CType(resources.GetObject("mcDownButton.Image"), System.Drawing.Image)
        Me.mcDownButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mcDownButton.Location = New System.Drawing.Point(450, 196)
        Me.mcDownButton.Name = "mcDownButton"
        Me.mcDownButton.Size = New System.Drawing.Size(26, 26)
        Me.mcDownButton.TabIndex = 1
        Me.mcDownButton.UseVisualStyleBackColor = False
        '
        'mcUpButton
        '
        Me.mcUpButton.BackColor = System.Drawing.SystemColors.Control
        Me.mcUpButton.Image = CType(resources.GetObject("mcUpButton.Image"), System.Drawing.Image)
        Me.mcUpButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mcUpButton.Location = New System.Drawing.Point(476, 196)
        Me.mcUpButton.Name = "mcUpButton"
        Me.mcUpButton.Size = New System.Drawing.Size(26, 26)
        Me.mcUpButton.TabIndex = 2
        Me.mcUpButton.UseVisualStyleBackColor = False
        '
        'mcPlayButton
        '
        Me.mcPlayButton.Location = New System.Drawing.Point(180, 293)
        Me.mcPlayButton.Name = "mcPlayButton"
        Me.mcPlayButton.Size = New System.Drawing.Size(70, 24)
        Me.mcPlayButton.TabIndex = 17
        Me.mcPlayButton.Text = "Play"
        '
        'ChartControl
        '
        Me.Controls.Add(Me.mcPlayButton)
        Me.Controls.Add(Me.mcUpButton)
        Me.Controls.Add(Me.mcDownButton)
        Me.Controls.Add(Me.mcPreviewLabel)
        Me.Controls.Add(Me.mcEditChartButton)
        Me.Controls.Add(Me.mcRemoveChartButton)
        Me.Controls.Add(Me.mcAddChartButton)
        Me.Controls.Add(Me.mcChartList)
        Me.Controls.Add(Me.mcPreviewPanel)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ChartControl"
        Me.Size = New System.Drawing.Size(513, 342)
        Me.mcPreviewPanel.ResumeLayout(False)
        Me.mcPreviewPanel.PerformLayout()
        CType(Me.mcPreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mcMediaPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

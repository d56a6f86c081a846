<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ChartForm
    Inherits Alrivo.Controls.DialogForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected WithEvents mcBrowseButton As System.Windows.Forms.Button
    Friend WithEvents mcOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Protected WithEvents mcFileName As System.Windows.Forms.Label
    Protected WithEvents mcFileNameText As System.Windows.Forms.TextBox
    Protected WithEvents mcNameLabel As System.Windows.Forms.Label
    Protected WithEvents mcNameText As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChartForm))
        Me.mcBrowseButton = New System.Windows.Forms.Button
        Me.mcFileName = New System.Windows.Forms.Label
        Me.mcFileNameText = New System.Windows.Forms.TextBox
        Me.mcNameLabel = New System.Windows.Forms.Label
        Me.mcNameText = New System.Windows.Forms.TextBox
        Me.mcOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'mcOKButton
        '
        Me.mcOKButton.Location = CType(resources.GetObject("mcOKButton.Location"), System.Drawing.Point)
        Me.mcOKButton.Name = "mcOKButton"
        '
        'mcDialogButtonPanel
        '
        Me.mcDialogButtonPanel.DockPadding.Bottom = 10
        Me.mcDialogButtonPanel.DockPadding.Left = 10
        Me.mcDialogButtonPanel.DockPadding.Right = 10
        Me.mcDialogButtonPanel.DockPadding.Top = 10
        Me.mcDialogButtonPanel.Location = CType(resources.GetObject("mcDialogButtonPanel.Location"), System.Drawing.Point)
        Me.mcDialogButtonPanel.Name = "mcDialogButtonPanel"
        Me.mcDialogButtonPanel.Size = CType(resources.GetObject("mcDialogButtonPanel.Size"), System.Drawing.Size)
        '
        'mcApplyButton
        '
        Me.mcApplyButton.Location = CType(resources.GetObject("mcApplyButton.Location"), System.Drawing.Point)
        Me.mcApplyButton.Name = "mcApplyButton"
        Me.mcApplyButton.Visible = CType(resources.GetObject("mcApplyButton.Visible"), Boolean)
        '
        'mcCancelButton
        '
        Me.mcCancelButton.Location = CType(resources.GetObject("mcCancelButton.Location"), System.Drawing.Point)
        Me.mcCancelButton.Name = "mcCancelButton"
        '
        'mcBrowseButton
        '
        Me.mcBrowseButton.AccessibleDescription = resources.GetString("mcBrowseButton.AccessibleDescription")
        Me.mcBrowseButton.AccessibleName = resources.GetString("mcBrowseButton.AccessibleName")
        Me.mcBrowseButton.Anchor = CType(resources.GetObject("mcBrowseButton.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcBrowseButton.BackgroundImage = CType(resources.GetObject("mcBrowseButton.BackgroundImage"), System.Drawing.Image)
        Me.mcBrowseButton.Dock = CType(resources.GetObject("mcBrowseButton.Dock"), System.Windows.Forms.DockStyle)
        Me.mcBrowseButton.Enabled = CType(resources.GetObject("mcBrowseButton.Enabled"), Boolean)
        Me.mcBrowseButton.FlatStyle = CType(resources.GetObject("mcBrowseButton.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.mcBrowseButton.Font = CType(resources.GetObject("mcBrowseButton.Font"), System.Drawing.Font)
        Me.mcBrowseButton.Image = CType(resources.GetObject("mcBrowseButton.Image"), System.Drawing.Image)
        Me.mcBrowseButton.ImageAlign = CType(resources.GetObject("mcBrowseButton.ImageAlign"), System.Drawing.ContentAlignment)
        Me.mcBrowseButton.ImageIndex = CType(resources.GetObject("mcBrowseButton.ImageIndex"), Integer)
        Me.mcBrowseButton.ImeMode = CType(resources.GetObject("mcBrowseButton.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcBrowseButton.Location = CType(resources.GetObject("mcBrowseButton.Location"), System.Drawing.Point)
        Me.mcBrowseButton.Name = "mcBrowseButton"
        Me.mcBrowseButton.RightToLeft = CType(resources.GetObject("mcBrowseButton.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcBrowseButton.Size = CType(resources.GetObject("mcBrowseButton.Size"), System.Drawing.Size)
        Me.mcBrowseButton.TabIndex = CType(resources.GetObject("mcBrowseButton.TabIndex"), Integer)
        Me.mcBrowseButton.Text = resources.GetString("mcBrowseButton.Text")
        Me.mcBrowseButton.TextAlign = CType(resources.GetObject("mcBrowseButton.TextAlign"), System.Drawing.ContentAlignment)
        Me.mcBrowseButton.Visible = CType(resources.GetObject("mcBrowseButton.Visible"), Boolean)
        '
        'mcFileName
        '
        Me.mcFileName.AccessibleDescription = resources.GetString("mcFileName.AccessibleDescription")
        Me.mcFileName.AccessibleName = resources.GetString("mcFileName.AccessibleName")
        Me.mcFileName.Anchor = CType(resources.GetObject("mcFileName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcFileName.AutoSize = CType(resources.GetObject("mcFileName.AutoSize"), Boolean)
        Me.mcFileName.Dock = CType(resources.GetObject("mcFileName.Dock"), System.Windows.Forms.DockStyle)
        Me.mcFileName.Enabled = CType(resources.GetObject("mcFileName.Enabled"), Boolean)
        Me.mcFileName.Font = CType(resources.GetObject("mcFileName.Font"), System.Drawing.Font)
        Me.mcFileName.Image = CType(resources.GetObject("mcFileName.Image"), System.Drawing.Image)
        Me.mcFileName.ImageAlign = CType(resources.GetObject("mcFileName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.mcFileName.ImageIndex = CType(resources.GetObject("mcFileName.ImageIndex"), Integer)
        Me.mcFileName.ImeMode = CType(resources.GetObject("mcFileName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcFileName.Location = CType(resources.GetObject("mcFileName.Location"), System.Drawing.Point)
        Me.mcFileName.Name = "mcFileName"
        Me.mcFileName.RightToLeft = CType(resources.GetObject("mcFileName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcFileName.Size = CType(resources.GetObject("mcFileName.Size"), System.Drawing.Size)
        Me.mcFileName.TabIndex = CType(resources.GetObject("mcFileName.TabIndex"), Integer)
        Me.mcFileName.Text = resources.GetString("mcFileName.Text")
        Me.mcFileName.TextAlign = CType(resources.GetObject("mcFileName.TextAlign"), System.Drawing.ContentAlignment)
        Me.mcFileName.Visible = CType(resources.GetObject("mcFileName.Visible"), Boolean)
        '
        'mcFileNameText
        '
        Me.mcFileNameText.AccessibleDescription = resources.GetString("mcFileNameText.AccessibleDescription")
        Me.mcFileNameText.AccessibleName = resources.GetString("mcFileNameText.AccessibleName")
        Me.mcFileNameText.Anchor = CType(resources.GetObject("mcFileNameText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcFileNameText.AutoSize = CType(resources.GetObject("mcFileNameText.AutoSize"), Boolean)
        Me.mcFileNameText.BackgroundImage = CType(resources.GetObject("mcFileNameText.BackgroundImage"), System.Drawing.Image)
        Me.mcFileNameText.Dock = CType(resources.GetObject("mcFileNameText.Dock"), System.Windows.Forms.DockStyle)
        Me.mcFileNameText.Enabled = CType(resources.GetObject("mcFileNameText.Enabled"), Boolean)
        Me.mcFileNameText.Font = CType(resources.GetObject("mcFileNameText.Font"), System.Drawing.Font)
        Me.mcFileNameText.ImeMode = CType(resources.GetObject("mcFileNameText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcFileNameText.Location = CType(resources.GetObject("mcFileNameText.Location"), System.Drawing.Point)
        Me.mcFileNameText.MaxLength = CType(resources.GetObject("mcFileNameText.MaxLength"), Integer)
        Me.mcFileNameText.Multiline = CType(resources.GetObject("mcFileNameText.Multiline"), Boolean)
        Me.mcFileNameText.Name = "mcFileNameText"
        Me.mcFileNameText.PasswordChar = CType(resources.GetObject("mcFileNameText.PasswordChar"), Char)
        Me.mcFileNameText.RightToLeft = CType(resources.GetObject("mcFileNameText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcFileNameText.ScrollBars = CType(resources.GetObject("mcFileNameText.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.mcFileNameText.Size = CType(resources.GetObject("mcFileNameText.Size"), System.Drawing.Size)
        Me.mcFileNameText.TabIndex = CType(resources.GetObject("mcFileNameText.TabIndex"), Integer)
        Me.mcFileNameText.Text = resources.GetString("mcFileNameText.Text")
        Me.mcFileNameText.TextAlign = CType(resources.GetObject("mcFileNameText.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.mcFileNameText.Visible = CType(resources.GetObject("mcFileNameText.Visible"), Boolean)
        Me.mcFileNameText.WordWrap = CType(resources.GetObject("mcFileNameText.WordWrap"), Boolean)
        '
        'mcNameLabel
        '
        Me.mcNameLabel.AccessibleDescription = resources.GetString("mcNameLabel.AccessibleDescription")
        Me.mcNameLabel.AccessibleName = resources.GetString("mcNameLabel.AccessibleName")
        Me.mcNameLabel.Anchor = CType(resources.GetObject("mcNameLabel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcNameLabel.AutoSize = CType(resources.GetObject("mcNameLabel.AutoSize"), Boolean)
        Me.mcNameLabel.Dock = CType(resources.GetObject("mcNameLabel.Dock"), System.Windows.Forms.DockStyle)
        Me.mcNameLabel.Enabled = CType(resources.GetObject("mcNameLabel.Enabled"), Boolean)
        Me.mcNameLabel.Font = CType(resources.GetObject("mcNameLabel.Font"), System.Drawing.Font)
        Me.mcNameLabel.Image = CType(resources.GetObject("mcNameLabel.Image"), System.Drawing.Image)
        Me.mcNameLabel.ImageAlign = CType(resources.GetObject("mcNameLabel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.mcNameLabel.ImageIndex = CType(resources.GetObject("mcNameLabel.ImageIndex"), Integer)
        Me.mcNameLabel.ImeMode = CType(resources.GetObject("mcNameLabel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcNameLabel.Location = CType(resources.GetObject("mcNameLabel.Location"), System.Drawing.Point)
        Me.mcNameLabel.Name = "mcNameLabel"
        Me.mcNameLabel.RightToLeft = CType(resources.GetObject("mcNameLabel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcNameLabel.Size = CType(resources.GetObject("mcNameLabel.Size"), System.Drawing.Size)
        Me.mcNameLabel.TabIndex = CType(resources.GetObject("mcNameLabel.TabIndex"), Integer)
        Me.mcNameLabel.Text = resources.GetString("mcNameLabel.Text")
        Me.mcNameLabel.TextAlign = CType(resources.GetObject("mcNameLabel.TextAlign"), System.Drawing.ContentAlignment)
        Me.mcNameLabel.Visible = CType(resources.GetObject("mcNameLabel.Visible"), Boolean)
        '
        'mcNameText
        '
        Me.mcNameText.AccessibleDescription = resources.GetString("mcNameText.AccessibleDescription")
        Me.mcNameText.AccessibleName = resources.GetString("mcNameText.AccessibleName")
        Me.mcNameText.Anchor = CType(resources.GetObject("mcNameText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcNameText.AutoSize = CType(resources.GetObject("mcNameText.AutoSize"), Boolean)
        Me.mcNameText.BackgroundImage = CType(resources.GetObject("mcNameText.BackgroundImage"), System.Drawing.Image)
        Me.mcNameText.Dock = CType(resources.GetObject("mcNameText.Dock"), System.Windows.Forms.DockStyle)
        Me.mcNameText.Enabled = CType(resources.GetObject("mcNameText.Enabled"), Boolean)
        Me.mcNameText.Font = CType(resources.GetObject("mcNameText.Font"), System.Drawing.Font)
        Me.mcNameText.ImeMode = CType(resources.GetObject("mcNameText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcNameText.Location = CType(resources.GetObject("mcNameText.Location"), System.Drawing.Point)
        Me.mcNameText.MaxLength = CType(resources.GetObject("mcNameText.MaxLength"), Integer)
        Me.mcNameText.Multiline = CType(resources.GetObject("mcNameText.Multiline"), Boolean)
        Me.mcNameText.Name = "mcNameText"
        Me.mcNameText.PasswordChar = CType(resources.GetObject("mcNameText.PasswordChar"), Char)
        Me.mcNameText.RightToLeft = CType(resources.GetObject("mcNameText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcNameText.ScrollBars = CType(resources.GetObject("mcNameText.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.mcNameText.Size = CType(resources.GetObject("mcNameText.Size"), System.Drawing.Size)
        Me.mcNameText.TabIndex = CType(resources.GetObject("mcNameText.TabIndex"), Integer)
        Me.mcNameText.Text = resources.GetString("mcNameText.Text")
        Me.mcNameText.TextAlign = CType(resources.GetObject("mcNameText.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.mcNameText.Visible = CType(resources.GetObject("mcNameText.Visible"), Boolean)
        Me.mcNameText.WordWrap = CType(resources.GetObject("mcNameText.WordWrap"), Boolean)
        '
        'mcOpenFileDialog
        '
        Me.mcOpenFileDialog.Filter = resources.GetString("mcOpenFileDialog.Filter")
        Me.mcOpenFileDialog.Title = resources.GetString("mcOpenFileDialog.Title")
        '
        'ChartForm
        '
        Me.AcceptButton = Nothing
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Nothing
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.mcFileName)
        Me.Controls.Add(Me.mcNameLabel)
        Me.Controls.Add(Me.mcFileNameText)
        Me.Controls.Add(Me.mcNameText)
        Me.Controls.Add(Me.mcBrowseButton)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ChartForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.mcBrowseButton, 0)
        Me.Controls.SetChildIndex(Me.mcNameText, 0)
        Me.Controls.SetChildIndex(Me.mcFileNameText, 0)
        Me.Controls.SetChildIndex(Me.mcNameLabel, 0)
        Me.Controls.SetChildIndex(Me.mcFileName, 0)
        Me.Controls.SetChildIndex(Me.mcDialogButtonPanel, 0)
        Me.ResumeLayout(False)

    End Sub

End Class

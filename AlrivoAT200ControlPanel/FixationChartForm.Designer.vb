Partial Class FixationChartForm
    Inherits Alrivo.AT200.ControlPanel.ChartForm

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents mcAutoDisplayCheck As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FixationChartForm))
        Me.mcAutoDisplayCheck = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'mcNameLabel
        '
        Me.mcNameLabel.Name = "mcNameLabel"
        '
        'mcNameText
        '
        Me.mcNameText.Name = "mcNameText"
        '
        'mcFileNameText
        '
        Me.mcFileNameText.Name = "mcFileNameText"
        Me.mcFileNameText.TabIndex = CType(resources.GetObject("mcFileNameText.TabIndex"), Integer)
        '
        'mcFileName
        '
        Me.mcFileName.Name = "mcFileName"
        '
        'mcBrowseButton
        '
        Me.mcBrowseButton.Name = "mcBrowseButton"
        Me.mcBrowseButton.TabIndex = CType(resources.GetObject("mcBrowseButton.TabIndex"), Integer)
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
        '
        'mcCancelButton
        '
        Me.mcCancelButton.Location = CType(resources.GetObject("mcCancelButton.Location"), System.Drawing.Point)
        Me.mcCancelButton.Name = "mcCancelButton"
        '
        'mcAutoDisplayCheck
        '
        Me.mcAutoDisplayCheck.AccessibleDescription = resources.GetString("mcAutoDisplayCheck.AccessibleDescription")
        Me.mcAutoDisplayCheck.AccessibleName = resources.GetString("mcAutoDisplayCheck.AccessibleName")
        Me.mcAutoDisplayCheck.Anchor = CType(resources.GetObject("mcAutoDisplayCheck.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.mcAutoDisplayCheck.Appearance = CType(resources.GetObject("mcAutoDisplayCheck.Appearance"), System.Windows.Forms.Appearance)
        Me.mcAutoDisplayCheck.BackgroundImage = CType(resources.GetObject("mcAutoDisplayCheck.BackgroundImage"), System.Drawing.Image)
        Me.mcAutoDisplayCheck.CheckAlign = CType(resources.GetObject("mcAutoDisplayCheck.CheckAlign"), System.Drawing.ContentAlignment)
        Me.mcAutoDisplayCheck.Dock = CType(resources.GetObject("mcAutoDisplayCheck.Dock"), System.Windows.Forms.DockStyle)
        Me.mcAutoDisplayCheck.Enabled = CType(resources.GetObject("mcAutoDisplayCheck.Enabled"), Boolean)
        Me.mcAutoDisplayCheck.FlatStyle = CType(resources.GetObject("mcAutoDisplayCheck.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.mcAutoDisplayCheck.Font = CType(resources.GetObject("mcAutoDisplayCheck.Font"), System.Drawing.Font)
        Me.mcAutoDisplayCheck.Image = CType(resources.GetObject("mcAutoDisplayCheck.Image"), System.Drawing.Image)
        Me.mcAutoDisplayCheck.ImageAlign = CType(resources.GetObject("mcAutoDisplayCheck.ImageAlign"), System.Drawing.ContentAlignment)
        Me.mcAutoDisplayCheck.ImageIndex = CType(resources.GetObject("mcAutoDisplayCheck.ImageIndex"), Integer)
        Me.mcAutoDisplayCheck.ImeMode = CType(resources.GetObject("mcAutoDisplayCheck.ImeMode"), System.Windows.Forms.ImeMode)
        Me.mcAutoDisplayCheck.Location = CType(resources.GetObject("mcAutoDisplayCheck.Location"), System.Drawing.Point)
        Me.mcAutoDisplayCheck.Name = "mcAutoDisplayCheck"
        Me.mcAutoDisplayCheck.RightToLeft = CType(resources.GetObject("mcAutoDisplayCheck.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mcAutoDisplayCheck.Size = CType(resources.GetObject("mcAutoDisplayCheck.Size"), System.Drawing.Size)
        Me.mcAutoDisplayCheck.TabIndex = CType(resources.GetObject("mcAutoDisplayCheck.TabIndex"), Integer)
        Me.mcAutoDisplayCheck.Text = resources.GetString("mcAutoDisplayCheck.Text")
        Me.mcAutoDisplayCheck.TextAlign = CType(resources.GetObject("mcAutoDisplayCheck.TextAlign"), System.Drawing.ContentAlignment)
        Me.mcAutoDisplayCheck.Visible = CType(resources.GetObject("mcAutoDisplayCheck.Visible"), Boolean)
        '
        'FixationChartForm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.mcAutoDisplayCheck)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FixationChartForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.mcAutoDisplayCheck, 0)
        Me.Controls.SetChildIndex(Me.mcBrowseButton, 0)
        Me.Controls.SetChildIndex(Me.mcNameText, 0)
        Me.Controls.SetChildIndex(Me.mcFileNameText, 0)
        Me.Controls.SetChildIndex(Me.mcNameLabel, 0)
        Me.Controls.SetChildIndex(Me.mcFileName, 0)
        Me.Controls.SetChildIndex(Me.mcDialogButtonPanel, 0)
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents mcVersionLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mcVersionLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mcVersionLabel
        '
        Me.mcVersionLabel.BackColor = System.Drawing.Color.White
        Me.mcVersionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mcVersionLabel.ForeColor = System.Drawing.Color.Black
        Me.mcVersionLabel.Location = New System.Drawing.Point(0, 209)
        Me.mcVersionLabel.Name = "mcVersionLabel"
        Me.mcVersionLabel.Size = New System.Drawing.Size(145, 22)
        Me.mcVersionLabel.TabIndex = 1
        Me.mcVersionLabel.Text = "Version X.X.X"
        Me.mcVersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplashForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 22)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.SplashScreen
        Me.ClientSize = New System.Drawing.Size(558, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.mcVersionLabel)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SplashForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class

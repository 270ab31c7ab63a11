<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tumblarity
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tumblarity))
        Me.TumblarityLabel = New System.Windows.Forms.Label
        Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'TumblarityLabel
        '
        Me.TumblarityLabel.BackColor = System.Drawing.Color.Transparent
        Me.TumblarityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TumblarityLabel.ForeColor = System.Drawing.Color.Transparent
        Me.TumblarityLabel.Location = New System.Drawing.Point(12, 9)
        Me.TumblarityLabel.Name = "TumblarityLabel"
        Me.TumblarityLabel.Size = New System.Drawing.Size(170, 156)
        Me.TumblarityLabel.TabIndex = 0
        Me.TumblarityLabel.Text = "000"
        Me.TumblarityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.ActiveLinkColor = System.Drawing.Color.Black
        Me.HelpLinkLabel.AutoSize = True
        Me.HelpLinkLabel.BackColor = System.Drawing.Color.Transparent
        Me.HelpLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLinkLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HelpLinkLabel.LinkColor = System.Drawing.Color.White
        Me.HelpLinkLabel.Location = New System.Drawing.Point(153, 9)
        Me.HelpLinkLabel.Name = "HelpLinkLabel"
        Me.HelpLinkLabel.Size = New System.Drawing.Size(29, 13)
        Me.HelpLinkLabel.TabIndex = 1
        Me.HelpLinkLabel.TabStop = True
        Me.HelpLinkLabel.Text = "Help"
        '
        'Tumblarity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(194, 174)
        Me.Controls.Add(Me.HelpLinkLabel)
        Me.Controls.Add(Me.TumblarityLabel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tumblarity"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tumblarity"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TumblarityLabel As System.Windows.Forms.Label
    Friend WithEvents HelpLinkLabel As System.Windows.Forms.LinkLabel
End Class

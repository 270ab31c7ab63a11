<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioPost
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioPost))
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.CreateButton = New System.Windows.Forms.Button()
        Me.PrivatePostCheckBox = New System.Windows.Forms.CheckBox()
        Me.URLLabel = New System.Windows.Forms.Label()
        Me.URLTextBox = New System.Windows.Forms.TextBox()
        Me.TagsTextBox = New System.Windows.Forms.TextBox()
        Me.TagsLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.FormattingContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrikeoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormattingContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Red
        Me.CancelButton.Location = New System.Drawing.Point(192, 387)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(90, 45)
        Me.CancelButton.TabIndex = 17
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'CreateButton
        '
        Me.CreateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateButton.ForeColor = System.Drawing.Color.Green
        Me.CreateButton.Location = New System.Drawing.Point(16, 387)
        Me.CreateButton.Name = "CreateButton"
        Me.CreateButton.Size = New System.Drawing.Size(170, 45)
        Me.CreateButton.TabIndex = 16
        Me.CreateButton.Text = "Create Post"
        Me.CreateButton.UseVisualStyleBackColor = True
        '
        'PrivatePostCheckBox
        '
        Me.PrivatePostCheckBox.AutoSize = True
        Me.PrivatePostCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.PrivatePostCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrivatePostCheckBox.ForeColor = System.Drawing.Color.Transparent
        Me.PrivatePostCheckBox.Location = New System.Drawing.Point(16, 357)
        Me.PrivatePostCheckBox.Name = "PrivatePostCheckBox"
        Me.PrivatePostCheckBox.Size = New System.Drawing.Size(244, 24)
        Me.PrivatePostCheckBox.TabIndex = 15
        Me.PrivatePostCheckBox.Text = "Private (make this post private)"
        Me.PrivatePostCheckBox.UseVisualStyleBackColor = False
        '
        'URLLabel
        '
        Me.URLLabel.AutoSize = True
        Me.URLLabel.BackColor = System.Drawing.Color.Transparent
        Me.URLLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.URLLabel.ForeColor = System.Drawing.Color.Transparent
        Me.URLLabel.Location = New System.Drawing.Point(12, 9)
        Me.URLLabel.Name = "URLLabel"
        Me.URLLabel.Size = New System.Drawing.Size(168, 20)
        Me.URLLabel.TabIndex = 9
        Me.URLLabel.Text = "MP3 format URLs only"
        '
        'URLTextBox
        '
        Me.URLTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.URLTextBox.Location = New System.Drawing.Point(16, 32)
        Me.URLTextBox.Name = "URLTextBox"
        Me.URLTextBox.Size = New System.Drawing.Size(266, 26)
        Me.URLTextBox.TabIndex = 10
        '
        'TagsTextBox
        '
        Me.TagsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagsTextBox.Location = New System.Drawing.Point(16, 325)
        Me.TagsTextBox.Name = "TagsTextBox"
        Me.TagsTextBox.Size = New System.Drawing.Size(266, 26)
        Me.TagsTextBox.TabIndex = 14
        '
        'TagsLabel
        '
        Me.TagsLabel.AutoSize = True
        Me.TagsLabel.BackColor = System.Drawing.Color.Transparent
        Me.TagsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagsLabel.ForeColor = System.Drawing.Color.Transparent
        Me.TagsLabel.Location = New System.Drawing.Point(12, 302)
        Me.TagsLabel.Name = "TagsLabel"
        Me.TagsLabel.Size = New System.Drawing.Size(219, 20)
        Me.TagsLabel.TabIndex = 13
        Me.TagsLabel.Text = "Tags (separated by a comma)"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.ContextMenuStrip = Me.FormattingContextMenuStrip
        Me.DescriptionTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(16, 84)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(266, 215)
        Me.DescriptionTextBox.TabIndex = 12
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Transparent
        Me.CaptionLabel.Location = New System.Drawing.Point(12, 61)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(267, 20)
        Me.CaptionLabel.TabIndex = 11
        Me.CaptionLabel.Text = "Description (optional, HTML allowed)"
        '
        'FormattingContextMenuStrip
        '
        Me.FormattingContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.StrikeoutToolStripMenuItem, Me.ToolStripSeparator1, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.FormattingContextMenuStrip.Name = "FormattingContextMenuStrip"
        Me.FormattingContextMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.FormattingContextMenuStrip.Size = New System.Drawing.Size(122, 142)
        '
        'BoldToolStripMenuItem
        '
        Me.BoldToolStripMenuItem.Image = CType(resources.GetObject("BoldToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        Me.BoldToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.BoldToolStripMenuItem.Text = "Bold"
        '
        'ItalicToolStripMenuItem
        '
        Me.ItalicToolStripMenuItem.Image = CType(resources.GetObject("ItalicToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        Me.ItalicToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ItalicToolStripMenuItem.Text = "Italic"
        '
        'StrikeoutToolStripMenuItem
        '
        Me.StrikeoutToolStripMenuItem.Image = CType(resources.GetObject("StrikeoutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StrikeoutToolStripMenuItem.Name = "StrikeoutToolStripMenuItem"
        Me.StrikeoutToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StrikeoutToolStripMenuItem.Text = "Strikeout"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(118, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'AudioPost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(294, 439)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.PrivatePostCheckBox)
        Me.Controls.Add(Me.URLLabel)
        Me.Controls.Add(Me.URLTextBox)
        Me.Controls.Add(Me.TagsTextBox)
        Me.Controls.Add(Me.TagsLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.CaptionLabel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AudioPost"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add an Audio Post"
        Me.TopMost = True
        Me.FormattingContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents CreateButton As System.Windows.Forms.Button
    Friend WithEvents PrivatePostCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents URLLabel As System.Windows.Forms.Label
    Friend WithEvents URLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TagsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TagsLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FormattingContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrikeoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

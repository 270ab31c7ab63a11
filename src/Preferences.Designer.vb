<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preferences))
        Me.AlwaysOnTopCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutomaticLogInCheckBox = New System.Windows.Forms.CheckBox()
        Me.MinimizeToTrayCheckBox = New System.Windows.Forms.CheckBox()
        Me.AuthorizeTwitterButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'AlwaysOnTopCheckBox
        '
        Me.AlwaysOnTopCheckBox.AutoSize = True
        Me.AlwaysOnTopCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.AlwaysOnTopCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlwaysOnTopCheckBox.ForeColor = System.Drawing.Color.Transparent
        Me.AlwaysOnTopCheckBox.Location = New System.Drawing.Point(12, 12)
        Me.AlwaysOnTopCheckBox.Name = "AlwaysOnTopCheckBox"
        Me.AlwaysOnTopCheckBox.Size = New System.Drawing.Size(133, 24)
        Me.AlwaysOnTopCheckBox.TabIndex = 0
        Me.AlwaysOnTopCheckBox.Text = "Always On Top"
        Me.AlwaysOnTopCheckBox.UseVisualStyleBackColor = False
        '
        'AutomaticLogInCheckBox
        '
        Me.AutomaticLogInCheckBox.AutoSize = True
        Me.AutomaticLogInCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.AutomaticLogInCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutomaticLogInCheckBox.ForeColor = System.Drawing.Color.Transparent
        Me.AutomaticLogInCheckBox.Location = New System.Drawing.Point(12, 72)
        Me.AutomaticLogInCheckBox.Name = "AutomaticLogInCheckBox"
        Me.AutomaticLogInCheckBox.Size = New System.Drawing.Size(149, 24)
        Me.AutomaticLogInCheckBox.TabIndex = 2
        Me.AutomaticLogInCheckBox.Text = "Automatic Log In"
        Me.AutomaticLogInCheckBox.UseVisualStyleBackColor = False
        '
        'MinimizeToTrayCheckBox
        '
        Me.MinimizeToTrayCheckBox.AutoSize = True
        Me.MinimizeToTrayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.MinimizeToTrayCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeToTrayCheckBox.ForeColor = System.Drawing.Color.Transparent
        Me.MinimizeToTrayCheckBox.Location = New System.Drawing.Point(12, 42)
        Me.MinimizeToTrayCheckBox.Name = "MinimizeToTrayCheckBox"
        Me.MinimizeToTrayCheckBox.Size = New System.Drawing.Size(145, 24)
        Me.MinimizeToTrayCheckBox.TabIndex = 1
        Me.MinimizeToTrayCheckBox.Text = "Minimize To Tray"
        Me.MinimizeToTrayCheckBox.UseVisualStyleBackColor = False
        '
        'AuthorizeTwitterButton
        '
        Me.AuthorizeTwitterButton.Enabled = False
        Me.AuthorizeTwitterButton.Location = New System.Drawing.Point(12, 102)
        Me.AuthorizeTwitterButton.Name = "AuthorizeTwitterButton"
        Me.AuthorizeTwitterButton.Size = New System.Drawing.Size(149, 23)
        Me.AuthorizeTwitterButton.TabIndex = 3
        Me.AuthorizeTwitterButton.Text = "Authroize Twitter"
        Me.AuthorizeTwitterButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Green
        Me.SaveButton.Location = New System.Drawing.Point(12, 160)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(149, 30)
        Me.SaveButton.TabIndex = 5
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.ForeColor = System.Drawing.Color.Red
        Me.ResetButton.Location = New System.Drawing.Point(12, 131)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(149, 23)
        Me.ResetButton.TabIndex = 4
        Me.ResetButton.Text = "Reset TumbleDeck"
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'Preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(169, 194)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.AuthorizeTwitterButton)
        Me.Controls.Add(Me.MinimizeToTrayCheckBox)
        Me.Controls.Add(Me.AutomaticLogInCheckBox)
        Me.Controls.Add(Me.AlwaysOnTopCheckBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AlwaysOnTopCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutomaticLogInCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MinimizeToTrayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AuthorizeTwitterButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.TextPostButton = New System.Windows.Forms.Button()
        Me.AudioPostButton = New System.Windows.Forms.Button()
        Me.TumblarityButton = New System.Windows.Forms.Button()
        Me.PreferencesButton = New System.Windows.Forms.Button()
        Me.TrayNotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuspendLayout()
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.BackColor = System.Drawing.Color.Transparent
        Me.EmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailLabel.ForeColor = System.Drawing.Color.White
        Me.EmailLabel.Location = New System.Drawing.Point(12, 9)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(80, 20)
        Me.EmailLabel.TabIndex = 0
        Me.EmailLabel.Text = "Email"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailTextBox.Location = New System.Drawing.Point(16, 32)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(266, 26)
        Me.EmailTextBox.TabIndex = 1
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.ForeColor = System.Drawing.Color.White
        Me.PasswordLabel.Location = New System.Drawing.Point(12, 61)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(80, 20)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "Password"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(16, 84)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(266, 26)
        Me.PasswordTextBox.TabIndex = 3
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'TextPostButton
        '
        Me.TextPostButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPostButton.Location = New System.Drawing.Point(16, 122)
        Me.TextPostButton.Name = "TextPostButton"
        Me.TextPostButton.Size = New System.Drawing.Size(130, 45)
        Me.TextPostButton.TabIndex = 4
        Me.TextPostButton.Text = "Text Post"
        Me.TextPostButton.UseVisualStyleBackColor = True
        '
        'AudioPostButton
        '
        Me.AudioPostButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AudioPostButton.Location = New System.Drawing.Point(152, 122)
        Me.AudioPostButton.Name = "AudioPostButton"
        Me.AudioPostButton.Size = New System.Drawing.Size(130, 45)
        Me.AudioPostButton.TabIndex = 5
        Me.AudioPostButton.Text = "Audio Post"
        Me.AudioPostButton.UseVisualStyleBackColor = True
        '
        'TumblarityButton
        '
        Me.TumblarityButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TumblarityButton.Location = New System.Drawing.Point(16, 173)
        Me.TumblarityButton.Name = "TumblarityButton"
        Me.TumblarityButton.Size = New System.Drawing.Size(130, 45)
        Me.TumblarityButton.TabIndex = 6
        Me.TumblarityButton.Text = "Tumblarity"
        Me.TumblarityButton.UseVisualStyleBackColor = True
        '
        'PreferencesButton
        '
        Me.PreferencesButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreferencesButton.Location = New System.Drawing.Point(152, 173)
        Me.PreferencesButton.Name = "PreferencesButton"
        Me.PreferencesButton.Size = New System.Drawing.Size(130, 45)
        Me.PreferencesButton.TabIndex = 7
        Me.PreferencesButton.Text = "Preferences"
        Me.PreferencesButton.UseVisualStyleBackColor = True
        '
        'TrayNotifyIcon
        '
        Me.TrayNotifyIcon.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.TrayNotifyIcon.Text = "TumbleDeck"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(298, 230)
        Me.Controls.Add(Me.PreferencesButton)
        Me.Controls.Add(Me.TumblarityButton)
        Me.Controls.Add(Me.AudioPostButton)
        Me.Controls.Add(Me.TextPostButton)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.EmailLabel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TumbleDeck"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextPostButton As System.Windows.Forms.Button
    Friend WithEvents AudioPostButton As System.Windows.Forms.Button
    Friend WithEvents TumblarityButton As System.Windows.Forms.Button
    Friend WithEvents PreferencesButton As System.Windows.Forms.Button
    Friend WithEvents TrayNotifyIcon As System.Windows.Forms.NotifyIcon
End Class

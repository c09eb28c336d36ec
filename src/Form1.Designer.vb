<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PlainTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.OutputBox = New System.Windows.Forms.TextBox()
        Me.EncryptButton = New System.Windows.Forms.Button()
        Me.DecryptButton = New System.Windows.Forms.Button()
        Me.OutputLabel = New System.Windows.Forms.Label()
        Me.InputLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.CopyOutputButton = New System.Windows.Forms.Button()
        Me.CopyInputButton = New System.Windows.Forms.Button()
        Me.PasteInputButton = New System.Windows.Forms.Button()
        Me.PasteOutputButton = New System.Windows.Forms.Button()
        Me.SaveOutputButton = New System.Windows.Forms.Button()
        Me.OpenOutputButton = New System.Windows.Forms.Button()
        Me.SaveInputButton = New System.Windows.Forms.Button()
        Me.OpenInputButton = New System.Windows.Forms.Button()
        Me.OutputFileGroup = New System.Windows.Forms.GroupBox()
        Me.OutputClipboardGroup = New System.Windows.Forms.GroupBox()
        Me.InputFileGroup = New System.Windows.Forms.GroupBox()
        Me.InputClipboardGroup = New System.Windows.Forms.GroupBox()
        Me.ClearInputButton = New System.Windows.Forms.Button()
        Me.ClearOutputButton = New System.Windows.Forms.Button()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.WebsiteLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.InfoBrowser = New System.Windows.Forms.WebBrowser()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.OutputFileGroup.SuspendLayout()
        Me.OutputClipboardGroup.SuspendLayout()
        Me.InputFileGroup.SuspendLayout()
        Me.InputClipboardGroup.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PlainTextBox
        '
        Me.PlainTextBox.Location = New System.Drawing.Point(15, 166)
        Me.PlainTextBox.Multiline = True
        Me.PlainTextBox.Name = "PlainTextBox"
        Me.PlainTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PlainTextBox.Size = New System.Drawing.Size(349, 352)
        Me.PlainTextBox.TabIndex = 0
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(260, 87)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.Size = New System.Drawing.Size(241, 20)
        Me.PasswordBox.TabIndex = 1
        Me.PasswordBox.UseSystemPasswordChar = True
        '
        'OutputBox
        '
        Me.OutputBox.Location = New System.Drawing.Point(406, 163)
        Me.OutputBox.Multiline = True
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OutputBox.Size = New System.Drawing.Size(350, 355)
        Me.OutputBox.TabIndex = 2
        '
        'EncryptButton
        '
        Me.EncryptButton.Location = New System.Drawing.Point(406, 112)
        Me.EncryptButton.Name = "EncryptButton"
        Me.EncryptButton.Size = New System.Drawing.Size(138, 27)
        Me.EncryptButton.TabIndex = 3
        Me.EncryptButton.Text = "Verschlüsseln"
        Me.EncryptButton.UseVisualStyleBackColor = True
        '
        'DecryptButton
        '
        Me.DecryptButton.Location = New System.Drawing.Point(224, 113)
        Me.DecryptButton.Name = "DecryptButton"
        Me.DecryptButton.Size = New System.Drawing.Size(138, 25)
        Me.DecryptButton.TabIndex = 4
        Me.DecryptButton.Text = "Entschlüsseln"
        Me.DecryptButton.UseVisualStyleBackColor = True
        '
        'OutputLabel
        '
        Me.OutputLabel.AutoSize = True
        Me.OutputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputLabel.Location = New System.Drawing.Point(405, 142)
        Me.OutputLabel.Name = "OutputLabel"
        Me.OutputLabel.Size = New System.Drawing.Size(175, 18)
        Me.OutputLabel.TabIndex = 5
        Me.OutputLabel.Text = "Clipboard encryptet"
        '
        'InputLabel
        '
        Me.InputLabel.AutoSize = True
        Me.InputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel.Location = New System.Drawing.Point(190, 142)
        Me.InputLabel.Name = "InputLabel"
        Me.InputLabel.Size = New System.Drawing.Size(174, 18)
        Me.InputLabel.TabIndex = 6
        Me.InputLabel.Text = "Clipboard Decrpyted"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(201, 90)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(53, 13)
        Me.PasswordLabel.TabIndex = 7
        Me.PasswordLabel.Text = "Passwort"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.FooterLabel.ForeColor = System.Drawing.SystemColors.GrayText
        Me.FooterLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FooterLabel.Location = New System.Drawing.Point(12, 595)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(85, 12)
        Me.FooterLabel.TabIndex = 56
        Me.FooterLabel.Text = "Version 1.0 Build 2"
        '
        'CopyOutputButton
        '
        Me.CopyOutputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyOutputButton.Location = New System.Drawing.Point(62, 13)
        Me.CopyOutputButton.Name = "CopyOutputButton"
        Me.CopyOutputButton.Size = New System.Drawing.Size(53, 23)
        Me.CopyOutputButton.TabIndex = 57
        Me.CopyOutputButton.Text = "Coppy"
        Me.CopyOutputButton.UseVisualStyleBackColor = True
        '
        'CopyInputButton
        '
        Me.CopyInputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyInputButton.Location = New System.Drawing.Point(62, 17)
        Me.CopyInputButton.Name = "CopyInputButton"
        Me.CopyInputButton.Size = New System.Drawing.Size(53, 23)
        Me.CopyInputButton.TabIndex = 58
        Me.CopyInputButton.Text = "Coppy"
        Me.CopyInputButton.UseVisualStyleBackColor = True
        '
        'PasteInputButton
        '
        Me.PasteInputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasteInputButton.Location = New System.Drawing.Point(6, 17)
        Me.PasteInputButton.Name = "PasteInputButton"
        Me.PasteInputButton.Size = New System.Drawing.Size(53, 23)
        Me.PasteInputButton.TabIndex = 59
        Me.PasteInputButton.Text = "Fade"
        Me.PasteInputButton.UseVisualStyleBackColor = True
        '
        'PasteOutputButton
        '
        Me.PasteOutputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasteOutputButton.Location = New System.Drawing.Point(6, 13)
        Me.PasteOutputButton.Name = "PasteOutputButton"
        Me.PasteOutputButton.Size = New System.Drawing.Size(53, 23)
        Me.PasteOutputButton.TabIndex = 60
        Me.PasteOutputButton.Text = "Fade"
        Me.PasteOutputButton.UseVisualStyleBackColor = True
        '
        'SaveOutputButton
        '
        Me.SaveOutputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveOutputButton.Location = New System.Drawing.Point(54, 15)
        Me.SaveOutputButton.Name = "SaveOutputButton"
        Me.SaveOutputButton.Size = New System.Drawing.Size(54, 21)
        Me.SaveOutputButton.TabIndex = 61
        Me.SaveOutputButton.Text = "Load File"
        Me.SaveOutputButton.UseVisualStyleBackColor = True
        '
        'OpenOutputButton
        '
        Me.OpenOutputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenOutputButton.Location = New System.Drawing.Point(6, 15)
        Me.OpenOutputButton.Name = "OpenOutputButton"
        Me.OpenOutputButton.Size = New System.Drawing.Size(43, 21)
        Me.OpenOutputButton.TabIndex = 62
        Me.OpenOutputButton.Text = "Open file"
        Me.OpenOutputButton.UseVisualStyleBackColor = True
        '
        'SaveInputButton
        '
        Me.SaveInputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveInputButton.Location = New System.Drawing.Point(54, 17)
        Me.SaveInputButton.Name = "SaveInputButton"
        Me.SaveInputButton.Size = New System.Drawing.Size(54, 21)
        Me.SaveInputButton.TabIndex = 64
        Me.SaveInputButton.Text = "Load File"
        Me.SaveInputButton.UseVisualStyleBackColor = True
        '
        'OpenInputButton
        '
        Me.OpenInputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenInputButton.Location = New System.Drawing.Point(5, 17)
        Me.OpenInputButton.Name = "OpenInputButton"
        Me.OpenInputButton.Size = New System.Drawing.Size(43, 21)
        Me.OpenInputButton.TabIndex = 63
        Me.OpenInputButton.Text = "Open file"
        Me.OpenInputButton.UseVisualStyleBackColor = True
        '
        'OutputFileGroup
        '
        Me.OutputFileGroup.Controls.Add(Me.OpenOutputButton)
        Me.OutputFileGroup.Controls.Add(Me.SaveOutputButton)
        Me.OutputFileGroup.Location = New System.Drawing.Point(642, 70)
        Me.OutputFileGroup.Name = "OutputFileGroup"
        Me.OutputFileGroup.Size = New System.Drawing.Size(114, 41)
        Me.OutputFileGroup.TabIndex = 65
        Me.OutputFileGroup.TabStop = False
        Me.OutputFileGroup.Text = "Functions"
        '
        'OutputClipboardGroup
        '
        Me.OutputClipboardGroup.Controls.Add(Me.PasteOutputButton)
        Me.OutputClipboardGroup.Controls.Add(Me.CopyOutputButton)
        Me.OutputClipboardGroup.Location = New System.Drawing.Point(634, 113)
        Me.OutputClipboardGroup.Name = "OutputClipboardGroup"
        Me.OutputClipboardGroup.Size = New System.Drawing.Size(122, 41)
        Me.OutputClipboardGroup.TabIndex = 66
        Me.OutputClipboardGroup.TabStop = False
        Me.OutputClipboardGroup.Text = "Clipboard"
        '
        'InputFileGroup
        '
        Me.InputFileGroup.Controls.Add(Me.SaveInputButton)
        Me.InputFileGroup.Controls.Add(Me.OpenInputButton)
        Me.InputFileGroup.Location = New System.Drawing.Point(15, 70)
        Me.InputFileGroup.Name = "InputFileGroup"
        Me.InputFileGroup.Size = New System.Drawing.Size(113, 43)
        Me.InputFileGroup.TabIndex = 67
        Me.InputFileGroup.TabStop = False
        Me.InputFileGroup.Text = "Functions"
        '
        'InputClipboardGroup
        '
        Me.InputClipboardGroup.Controls.Add(Me.PasteInputButton)
        Me.InputClipboardGroup.Controls.Add(Me.CopyInputButton)
        Me.InputClipboardGroup.Location = New System.Drawing.Point(15, 114)
        Me.InputClipboardGroup.Name = "InputClipboardGroup"
        Me.InputClipboardGroup.Size = New System.Drawing.Size(122, 44)
        Me.InputClipboardGroup.TabIndex = 68
        Me.InputClipboardGroup.TabStop = False
        Me.InputClipboardGroup.Text = "Clipboard"
        '
        'ClearInputButton
        '
        Me.ClearInputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearInputButton.Location = New System.Drawing.Point(21, 43)
        Me.ClearInputButton.Name = "ClearInputButton"
        Me.ClearInputButton.Size = New System.Drawing.Size(83, 21)
        Me.ClearInputButton.TabIndex = 69
        Me.ClearInputButton.Text = "Set Nil data"
        Me.ClearInputButton.UseVisualStyleBackColor = True
        '
        'ClearOutputButton
        '
        Me.ClearOutputButton.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearOutputButton.Location = New System.Drawing.Point(668, 43)
        Me.ClearOutputButton.Name = "ClearOutputButton"
        Me.ClearOutputButton.Size = New System.Drawing.Size(83, 21)
        Me.ClearOutputButton.TabIndex = 70
        Me.ClearOutputButton.Text = "Set Nil data"
        Me.ClearOutputButton.UseVisualStyleBackColor = True
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem, Me.HelpMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(772, 24)
        Me.MainMenu.TabIndex = 71
        Me.MainMenu.Text = "MainMenu"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitMenuItem})
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.OptionsMenuItem.Text = "Optionen"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ExitMenuItem.Text = "Beenden"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoMenuItem, Me.CheckUpdateMenuItem, Me.AboutMenuItem})
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenuItem.Text = "Hilfe"
        '
        'InfoMenuItem
        '
        Me.InfoMenuItem.Name = "InfoMenuItem"
        Me.InfoMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.InfoMenuItem.Text = "Über .orgnization"
        '
        'CheckUpdateMenuItem
        '
        Me.CheckUpdateMenuItem.Name = "CheckUpdateMenuItem"
        Me.CheckUpdateMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CheckUpdateMenuItem.Text = "Update Prüfen"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AboutMenuItem.Text = "Über HC2.0beta"
        '
        'ShowPasswordCheckBox
        '
        Me.ShowPasswordCheckBox.AutoSize = True
        Me.ShowPasswordCheckBox.Location = New System.Drawing.Point(508, 89)
        Me.ShowPasswordCheckBox.Name = "ShowPasswordCheckBox"
        Me.ShowPasswordCheckBox.Size = New System.Drawing.Size(63, 17)
        Me.ShowPasswordCheckBox.TabIndex = 72
        Me.ShowPasswordCheckBox.Text = "Show it!"
        Me.ShowPasswordCheckBox.UseVisualStyleBackColor = True
        '
        'WebsiteLinkLabel
        '
        Me.WebsiteLinkLabel.AutoSize = True
        Me.WebsiteLinkLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.WebsiteLinkLabel.Location = New System.Drawing.Point(658, 594)
        Me.WebsiteLinkLabel.Name = "WebsiteLinkLabel"
        Me.WebsiteLinkLabel.Size = New System.Drawing.Size(112, 13)
        Me.WebsiteLinkLabel.TabIndex = 136
        Me.WebsiteLinkLabel.TabStop = True
        Me.WebsiteLinkLabel.Text = "Sourcecodes at Github"
        '
        'InfoBrowser
        '
        Me.InfoBrowser.IsWebBrowserContextMenuEnabled = False
        Me.InfoBrowser.Location = New System.Drawing.Point(154, 535)
        Me.InfoBrowser.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.InfoBrowser.Name = "InfoBrowser"
        Me.InfoBrowser.ScrollBarsEnabled = False
        Me.InfoBrowser.Size = New System.Drawing.Size(468, 60)
        Me.InfoBrowser.TabIndex = 145
        Me.InfoBrowser.Url = New System.Uri("https://projects.example/crypt", System.UriKind.Absolute)
        Me.InfoBrowser.WebBrowserShortcutsEnabled = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Font = New System.Drawing.Font("Calibri", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.Location = New System.Drawing.Point(152, 598)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(36, 9)
        Me.HintLabel.TabIndex = 146
        Me.HintLabel.Text = "Readme"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(772, 613)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.InfoBrowser)
        Me.Controls.Add(Me.WebsiteLinkLabel)
        Me.Controls.Add(Me.ShowPasswordCheckBox)
        Me.Controls.Add(Me.ClearOutputButton)
        Me.Controls.Add(Me.ClearInputButton)
        Me.Controls.Add(Me.InputFileGroup)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.InputLabel)
        Me.Controls.Add(Me.OutputLabel)
        Me.Controls.Add(Me.DecryptButton)
        Me.Controls.Add(Me.EncryptButton)
        Me.Controls.Add(Me.OutputBox)
        Me.Controls.Add(Me.PasswordBox)
        Me.Controls.Add(Me.PlainTextBox)
        Me.Controls.Add(Me.OutputClipboardGroup)
        Me.Controls.Add(Me.OutputFileGroup)
        Me.Controls.Add(Me.InputClipboardGroup)
        Me.Controls.Add(Me.MainMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "ValtaLin 2.0beta"
        Me.OutputFileGroup.ResumeLayout(False)
        Me.OutputClipboardGroup.ResumeLayout(False)
        Me.InputFileGroup.ResumeLayout(False)
        Me.InputClipboardGroup.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PlainTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents OutputBox As System.Windows.Forms.TextBox
    Friend WithEvents EncryptButton As System.Windows.Forms.Button
    Friend WithEvents DecryptButton As System.Windows.Forms.Button
    Friend WithEvents OutputLabel As System.Windows.Forms.Label
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents CopyOutputButton As System.Windows.Forms.Button
    Friend WithEvents CopyInputButton As System.Windows.Forms.Button
    Friend WithEvents PasteInputButton As System.Windows.Forms.Button
    Friend WithEvents PasteOutputButton As System.Windows.Forms.Button
    Friend WithEvents SaveOutputButton As System.Windows.Forms.Button
    Friend WithEvents OpenOutputButton As System.Windows.Forms.Button
    Friend WithEvents SaveInputButton As System.Windows.Forms.Button
    Friend WithEvents OpenInputButton As System.Windows.Forms.Button
    Friend WithEvents OutputFileGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OutputClipboardGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InputFileGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InputClipboardGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ClearInputButton As System.Windows.Forms.Button
    Friend WithEvents ClearOutputButton As System.Windows.Forms.Button
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowPasswordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WebsiteLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents InfoBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents HintLabel As System.Windows.Forms.Label

End Class

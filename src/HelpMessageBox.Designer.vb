<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpMessageBox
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
        Me.okButton = New System.Windows.Forms.Button
        Me.companyWebLink = New System.Windows.Forms.LinkLabel
        Me.helpBoxMessage = New System.Windows.Forms.Label
        Me.websiteLabel = New System.Windows.Forms.Label
        Me.emailLinkLabel = New System.Windows.Forms.LinkLabel
        Me.emailLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'okButton
        '
        Me.okButton.BackColor = System.Drawing.SystemColors.Control
        Me.okButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okButton.Location = New System.Drawing.Point(273, 263)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 23)
        Me.okButton.TabIndex = 0
        Me.okButton.Text = "&OK"
        Me.okButton.UseVisualStyleBackColor = False
        '
        'companyWebLink
        '
        Me.companyWebLink.Location = New System.Drawing.Point(80, 244)
        Me.companyWebLink.Name = "companyWebLink"
        Me.companyWebLink.Size = New System.Drawing.Size(130, 16)
        Me.companyWebLink.TabIndex = 1
        Me.companyWebLink.TabStop = True
        Me.companyWebLink.Text = "Contoso Studio"
        '
        'helpBoxMessage
        '
        Me.helpBoxMessage.Location = New System.Drawing.Point(12, 13)
        Me.helpBoxMessage.Name = "helpBoxMessage"
        Me.helpBoxMessage.Size = New System.Drawing.Size(345, 228)
        Me.helpBoxMessage.TabIndex = 2
        Me.helpBoxMessage.Text = "Label1"
        '
        'websiteLabel
        '
        Me.websiteLabel.AutoSize = True
        Me.websiteLabel.Location = New System.Drawing.Point(25, 244)
        Me.websiteLabel.Name = "websiteLabel"
        Me.websiteLabel.Size = New System.Drawing.Size(49, 13)
        Me.websiteLabel.TabIndex = 3
        Me.websiteLabel.Text = "Website:"
        '
        'emailLinkLabel
        '
        Me.emailLinkLabel.Location = New System.Drawing.Point(80, 268)
        Me.emailLinkLabel.Name = "emailLinkLabel"
        Me.emailLinkLabel.Size = New System.Drawing.Size(177, 13)
        Me.emailLinkLabel.TabIndex = 4
        Me.emailLinkLabel.TabStop = True
        Me.emailLinkLabel.Text = "info@contoso.example"
        '
        'emailLabel
        '
        Me.emailLabel.AutoSize = True
        Me.emailLabel.Location = New System.Drawing.Point(25, 268)
        Me.emailLabel.Name = "emailLabel"
        Me.emailLabel.Size = New System.Drawing.Size(35, 13)
        Me.emailLabel.TabIndex = 5
        Me.emailLabel.Text = "Email:"
        '
        'HelpMessageBox
        '
        Me.AcceptButton = Me.okButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(369, 309)
        Me.Controls.Add(Me.emailLabel)
        Me.Controls.Add(Me.emailLinkLabel)
        Me.Controls.Add(Me.websiteLabel)
        Me.Controls.Add(Me.helpBoxMessage)
        Me.Controls.Add(Me.companyWebLink)
        Me.Controls.Add(Me.okButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HelpMessageBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help Menu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents companyWebLink As System.Windows.Forms.LinkLabel
    Friend WithEvents helpBoxMessage As System.Windows.Forms.Label
    Friend WithEvents websiteLabel As System.Windows.Forms.Label
    Friend WithEvents emailLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents emailLabel As System.Windows.Forms.Label

End Class

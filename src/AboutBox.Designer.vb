<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.aboutOKButton = New System.Windows.Forms.Button()
        Me.aboutPictureBox = New System.Windows.Forms.PictureBox()
        Me.regCalcLabel = New System.Windows.Forms.Label()
        Me.psnCalcLabel = New System.Windows.Forms.Label()
        Me.registrationLabel = New System.Windows.Forms.Label()
        Me.productNumberLabel = New System.Windows.Forms.Label()
        Me.versionLabel = New System.Windows.Forms.Label()
        Me.productLabel = New System.Windows.Forms.Label()
        Me.companyLabel = New System.Windows.Forms.Label()
        Me.copyrightLabel = New System.Windows.Forms.Label()
        Me.aboutLabel = New System.Windows.Forms.Label()
        Me.contactLabel = New System.Windows.Forms.Label()
        Me.websiteLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.visitLabel = New System.Windows.Forms.Label()
        Me.emailLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.aboutOutlineLabel = New System.Windows.Forms.Label()
        CType(Me.aboutPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'aboutOKButton
        '
        Me.aboutOKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.aboutOKButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.aboutOKButton.Location = New System.Drawing.Point(637, 415)
        Me.aboutOKButton.Name = "aboutOKButton"
        Me.aboutOKButton.Size = New System.Drawing.Size(75, 23)
        Me.aboutOKButton.TabIndex = 0
        Me.aboutOKButton.Text = "&OK"
        Me.aboutOKButton.UseVisualStyleBackColor = True
        '
        'aboutPictureBox
        '
        Me.aboutPictureBox.Image = My.Resources.Resources.beachSunsetBackground
        Me.aboutPictureBox.Location = New System.Drawing.Point(24, 12)
        Me.aboutPictureBox.Name = "aboutPictureBox"
        Me.aboutPictureBox.Size = New System.Drawing.Size(688, 204)
        Me.aboutPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aboutPictureBox.TabIndex = 1
        Me.aboutPictureBox.TabStop = False
        '
        'regCalcLabel
        '
        Me.regCalcLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.regCalcLabel.Location = New System.Drawing.Point(117, 379)
        Me.regCalcLabel.Name = "regCalcLabel"
        Me.regCalcLabel.Size = New System.Drawing.Size(247, 15)
        Me.regCalcLabel.TabIndex = 33
        Me.regCalcLabel.Text = "Certification:"
        Me.regCalcLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'psnCalcLabel
        '
        Me.psnCalcLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.psnCalcLabel.Location = New System.Drawing.Point(147, 355)
        Me.psnCalcLabel.Name = "psnCalcLabel"
        Me.psnCalcLabel.Size = New System.Drawing.Size(122, 15)
        Me.psnCalcLabel.TabIndex = 32
        Me.psnCalcLabel.Text = "psn"
        Me.psnCalcLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'registrationLabel
        '
        Me.registrationLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.registrationLabel.Location = New System.Drawing.Point(31, 379)
        Me.registrationLabel.Name = "registrationLabel"
        Me.registrationLabel.Size = New System.Drawing.Size(90, 15)
        Me.registrationLabel.TabIndex = 31
        Me.registrationLabel.Text = "Registration Key:"
        Me.registrationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'productNumberLabel
        '
        Me.productNumberLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.productNumberLabel.Location = New System.Drawing.Point(31, 355)
        Me.productNumberLabel.Name = "productNumberLabel"
        Me.productNumberLabel.Size = New System.Drawing.Size(116, 15)
        Me.productNumberLabel.TabIndex = 30
        Me.productNumberLabel.Text = "Product Serial Number: "
        Me.productNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'versionLabel
        '
        Me.versionLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.versionLabel.Location = New System.Drawing.Point(31, 283)
        Me.versionLabel.Name = "versionLabel"
        Me.versionLabel.Size = New System.Drawing.Size(64, 15)
        Me.versionLabel.TabIndex = 29
        Me.versionLabel.Text = "Version: V3"
        Me.versionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'productLabel
        '
        Me.productLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.productLabel.Location = New System.Drawing.Point(31, 259)
        Me.productLabel.Name = "productLabel"
        Me.productLabel.Size = New System.Drawing.Size(126, 15)
        Me.productLabel.TabIndex = 28
        Me.productLabel.Text = "Product: Study Cardz"
        Me.productLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'companyLabel
        '
        Me.companyLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.companyLabel.Location = New System.Drawing.Point(31, 235)
        Me.companyLabel.Name = "companyLabel"
        Me.companyLabel.Size = New System.Drawing.Size(194, 15)
        Me.companyLabel.TabIndex = 27
        Me.companyLabel.Text = "Company: Bluefin Learning Works"
        Me.companyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'copyrightLabel
        '
        Me.copyrightLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.copyrightLabel.Location = New System.Drawing.Point(31, 415)
        Me.copyrightLabel.Name = "copyrightLabel"
        Me.copyrightLabel.Size = New System.Drawing.Size(246, 16)
        Me.copyrightLabel.TabIndex = 26
        Me.copyrightLabel.Text = "Copyright: Bluefin Learning Works 2008©"
        Me.copyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aboutLabel
        '
        Me.aboutLabel.Location = New System.Drawing.Point(414, 235)
        Me.aboutLabel.Name = "aboutLabel"
        Me.aboutLabel.Size = New System.Drawing.Size(284, 135)
        Me.aboutLabel.TabIndex = 25
        Me.aboutLabel.Text = resources.GetString("aboutLabel.Text")
        Me.aboutLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contactLabel
        '
        Me.contactLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.contactLabel.Location = New System.Drawing.Point(31, 307)
        Me.contactLabel.Name = "contactLabel"
        Me.contactLabel.Size = New System.Drawing.Size(47, 15)
        Me.contactLabel.TabIndex = 24
        Me.contactLabel.Text = "Contact:"
        Me.contactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'websiteLinkLabel
        '
        Me.websiteLinkLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.websiteLinkLabel.Location = New System.Drawing.Point(139, 329)
        Me.websiteLinkLabel.Name = "websiteLinkLabel"
        Me.websiteLinkLabel.Size = New System.Drawing.Size(202, 16)
        Me.websiteLinkLabel.TabIndex = 23
        Me.websiteLinkLabel.TabStop = True
        Me.websiteLinkLabel.Text = "http://www.bluefinlearning.example"
        Me.websiteLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'visitLabel
        '
        Me.visitLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.visitLabel.Location = New System.Drawing.Point(31, 331)
        Me.visitLabel.Name = "visitLabel"
        Me.visitLabel.Size = New System.Drawing.Size(136, 15)
        Me.visitLabel.TabIndex = 22
        Me.visitLabel.Text = "Visit us on the web at:"
        Me.visitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'emailLinkLabel
        '
        Me.emailLinkLabel.Location = New System.Drawing.Point(74, 305)
        Me.emailLinkLabel.Name = "emailLinkLabel"
        Me.emailLinkLabel.Size = New System.Drawing.Size(177, 17)
        Me.emailLinkLabel.TabIndex = 34
        Me.emailLinkLabel.TabStop = True
        Me.emailLinkLabel.Text = "info@bluefinlearning.example"
        Me.emailLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aboutOutlineLabel
        '
        Me.aboutOutlineLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aboutOutlineLabel.Location = New System.Drawing.Point(24, 228)
        Me.aboutOutlineLabel.Name = "aboutOutlineLabel"
        Me.aboutOutlineLabel.Size = New System.Drawing.Size(688, 172)
        Me.aboutOutlineLabel.TabIndex = 35
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(737, 462)
        Me.Controls.Add(Me.emailLinkLabel)
        Me.Controls.Add(Me.regCalcLabel)
        Me.Controls.Add(Me.psnCalcLabel)
        Me.Controls.Add(Me.registrationLabel)
        Me.Controls.Add(Me.productNumberLabel)
        Me.Controls.Add(Me.versionLabel)
        Me.Controls.Add(Me.productLabel)
        Me.Controls.Add(Me.companyLabel)
        Me.Controls.Add(Me.copyrightLabel)
        Me.Controls.Add(Me.aboutLabel)
        Me.Controls.Add(Me.contactLabel)
        Me.Controls.Add(Me.websiteLinkLabel)
        Me.Controls.Add(Me.visitLabel)
        Me.Controls.Add(Me.aboutPictureBox)
        Me.Controls.Add(Me.aboutOKButton)
        Me.Controls.Add(Me.aboutOutlineLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Study Cardz - Bluefin Learning Works"
        CType(Me.aboutPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents aboutOKButton As System.Windows.Forms.Button
    Friend WithEvents aboutPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents regCalcLabel As System.Windows.Forms.Label
    Friend WithEvents psnCalcLabel As System.Windows.Forms.Label
    Friend WithEvents registrationLabel As System.Windows.Forms.Label
    Friend WithEvents productNumberLabel As System.Windows.Forms.Label
    Friend WithEvents versionLabel As System.Windows.Forms.Label
    Friend WithEvents productLabel As System.Windows.Forms.Label
    Friend WithEvents companyLabel As System.Windows.Forms.Label
    Friend WithEvents copyrightLabel As System.Windows.Forms.Label
    Friend WithEvents aboutLabel As System.Windows.Forms.Label
    Friend WithEvents contactLabel As System.Windows.Forms.Label
    Friend WithEvents websiteLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents visitLabel As System.Windows.Forms.Label
    Friend WithEvents emailLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents aboutOutlineLabel As System.Windows.Forms.Label

End Class

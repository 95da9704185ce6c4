<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistrationBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationBox))
        Me.regBoxTitle = New System.Windows.Forms.Label()
        Me.regBox1 = New System.Windows.Forms.TextBox()
        Me.regBox2 = New System.Windows.Forms.TextBox()
        Me.divider1 = New System.Windows.Forms.Label()
        Me.divider2 = New System.Windows.Forms.Label()
        Me.regBox3 = New System.Windows.Forms.TextBox()
        Me.divider3 = New System.Windows.Forms.Label()
        Me.regBox4 = New System.Windows.Forms.TextBox()
        Me.divider4 = New System.Windows.Forms.Label()
        Me.regBox5 = New System.Windows.Forms.TextBox()
        Me.boxLabel = New System.Windows.Forms.Label()
        Me.invalidLabel = New System.Windows.Forms.Label()
        Me.regBrowser = New System.Windows.Forms.WebBrowser()
        Me.regOKButton = New System.Windows.Forms.Button()
        Me.regCancelButton = New System.Windows.Forms.Button()
        Me.browserPanel = New System.Windows.Forms.Panel()
        Me.validateButton = New System.Windows.Forms.Button()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.internetLabel = New System.Windows.Forms.Label()
        Me.nonInternetLabel = New System.Windows.Forms.Label()
        Me.firstNameLabel = New System.Windows.Forms.Label()
        Me.lastNameLabel = New System.Windows.Forms.Label()
        Me.emailLabel = New System.Windows.Forms.Label()
        Me.locationLabel = New System.Windows.Forms.Label()
        Me.productNumberLabel = New System.Windows.Forms.Label()
        Me.importantLabel = New System.Windows.Forms.Label()
        Me.importantBoldLabel = New System.Windows.Forms.Label()
        Me.firstTextBox = New System.Windows.Forms.TextBox()
        Me.lastTextBox = New System.Windows.Forms.TextBox()
        Me.emailTextBox = New System.Windows.Forms.TextBox()
        Me.locationTextBox = New System.Windows.Forms.TextBox()
        Me.errorLabel = New System.Windows.Forms.Label()
        Me.errorLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.noInternetLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.subtitleLabel = New System.Windows.Forms.Label()
        Me.boxPictureBox = New System.Windows.Forms.PictureBox()
        Me.iconPictureBox = New System.Windows.Forms.PictureBox()
        Me.browserPanel.SuspendLayout()
        CType(Me.boxPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'regBoxTitle
        '
        Me.regBoxTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regBoxTitle.Location = New System.Drawing.Point(98, 415)
        Me.regBoxTitle.Name = "regBoxTitle"
        Me.regBoxTitle.Size = New System.Drawing.Size(359, 19)
        Me.regBoxTitle.TabIndex = 27
        Me.regBoxTitle.Text = "Enter a registration key to confirm purchase of Study Cardz."
        '
        'regBox1
        '
        Me.regBox1.Location = New System.Drawing.Point(84, 448)
        Me.regBox1.MaxLength = 5
        Me.regBox1.Name = "regBox1"
        Me.regBox1.Size = New System.Drawing.Size(55, 20)
        Me.regBox1.TabIndex = 10
        '
        'regBox2
        '
        Me.regBox2.Location = New System.Drawing.Point(165, 448)
        Me.regBox2.MaxLength = 5
        Me.regBox2.Name = "regBox2"
        Me.regBox2.Size = New System.Drawing.Size(55, 20)
        Me.regBox2.TabIndex = 11
        '
        'divider1
        '
        Me.divider1.BackColor = System.Drawing.Color.Black
        Me.divider1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.divider1.ForeColor = System.Drawing.Color.White
        Me.divider1.Location = New System.Drawing.Point(141, 448)
        Me.divider1.Name = "divider1"
        Me.divider1.Size = New System.Drawing.Size(23, 20)
        Me.divider1.TabIndex = 8
        Me.divider1.Text = "--"
        Me.divider1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'divider2
        '
        Me.divider2.BackColor = System.Drawing.Color.Black
        Me.divider2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.divider2.ForeColor = System.Drawing.Color.White
        Me.divider2.Location = New System.Drawing.Point(221, 448)
        Me.divider2.Name = "divider2"
        Me.divider2.Size = New System.Drawing.Size(23, 20)
        Me.divider2.TabIndex = 9
        Me.divider2.Text = "--"
        Me.divider2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'regBox3
        '
        Me.regBox3.Location = New System.Drawing.Point(245, 448)
        Me.regBox3.MaxLength = 5
        Me.regBox3.Name = "regBox3"
        Me.regBox3.Size = New System.Drawing.Size(55, 20)
        Me.regBox3.TabIndex = 12
        '
        'divider3
        '
        Me.divider3.BackColor = System.Drawing.Color.Black
        Me.divider3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.divider3.ForeColor = System.Drawing.Color.White
        Me.divider3.Location = New System.Drawing.Point(301, 448)
        Me.divider3.Name = "divider3"
        Me.divider3.Size = New System.Drawing.Size(23, 20)
        Me.divider3.TabIndex = 10
        Me.divider3.Text = "--"
        Me.divider3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'regBox4
        '
        Me.regBox4.Location = New System.Drawing.Point(325, 448)
        Me.regBox4.MaxLength = 5
        Me.regBox4.Name = "regBox4"
        Me.regBox4.Size = New System.Drawing.Size(55, 20)
        Me.regBox4.TabIndex = 13
        '
        'divider4
        '
        Me.divider4.BackColor = System.Drawing.Color.Black
        Me.divider4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.divider4.ForeColor = System.Drawing.Color.White
        Me.divider4.Location = New System.Drawing.Point(381, 448)
        Me.divider4.Name = "divider4"
        Me.divider4.Size = New System.Drawing.Size(23, 20)
        Me.divider4.TabIndex = 11
        Me.divider4.Text = "--"
        Me.divider4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'regBox5
        '
        Me.regBox5.Location = New System.Drawing.Point(410, 448)
        Me.regBox5.MaxLength = 5
        Me.regBox5.Name = "regBox5"
        Me.regBox5.Size = New System.Drawing.Size(55, 20)
        Me.regBox5.TabIndex = 14
        '
        'boxLabel
        '
        Me.boxLabel.BackColor = System.Drawing.Color.Black
        Me.boxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.boxLabel.Location = New System.Drawing.Point(65, 434)
        Me.boxLabel.Name = "boxLabel"
        Me.boxLabel.Size = New System.Drawing.Size(421, 47)
        Me.boxLabel.TabIndex = 15
        '
        'invalidLabel
        '
        Me.invalidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invalidLabel.ForeColor = System.Drawing.Color.Red
        Me.invalidLabel.Location = New System.Drawing.Point(68, 481)
        Me.invalidLabel.Name = "invalidLabel"
        Me.invalidLabel.Size = New System.Drawing.Size(419, 30)
        Me.invalidLabel.TabIndex = 16
        Me.invalidLabel.Text = "INVALID REGISTRATION KEY ENTERED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please Try Again"
        Me.invalidLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invalidLabel.Visible = False
        '
        'regBrowser
        '
        Me.regBrowser.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.regBrowser.IsWebBrowserContextMenuEnabled = False
        Me.regBrowser.Location = New System.Drawing.Point(-1, 3)
        Me.regBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.regBrowser.Name = "regBrowser"
        Me.regBrowser.Size = New System.Drawing.Size(326, 55)
        Me.regBrowser.TabIndex = 0
        Me.regBrowser.WebBrowserShortcutsEnabled = False
        '
        'regOKButton
        '
        Me.regOKButton.BackColor = System.Drawing.SystemColors.Control
        Me.regOKButton.Location = New System.Drawing.Point(329, 499)
        Me.regOKButton.Name = "regOKButton"
        Me.regOKButton.Size = New System.Drawing.Size(75, 23)
        Me.regOKButton.TabIndex = 17
        Me.regOKButton.Text = "&OK"
        Me.regOKButton.UseVisualStyleBackColor = False
        '
        'regCancelButton
        '
        Me.regCancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.regCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.regCancelButton.Location = New System.Drawing.Point(148, 499)
        Me.regCancelButton.Name = "regCancelButton"
        Me.regCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.regCancelButton.TabIndex = 16
        Me.regCancelButton.Text = "&Cancel"
        Me.regCancelButton.UseVisualStyleBackColor = False
        '
        'browserPanel
        '
        Me.browserPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.browserPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.browserPanel.Controls.Add(Me.regBrowser)
        Me.browserPanel.Location = New System.Drawing.Point(108, 327)
        Me.browserPanel.Name = "browserPanel"
        Me.browserPanel.Size = New System.Drawing.Size(328, 63)
        Me.browserPanel.TabIndex = 9
        '
        'validateButton
        '
        Me.validateButton.BackColor = System.Drawing.SystemColors.Control
        Me.validateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validateButton.Location = New System.Drawing.Point(147, 278)
        Me.validateButton.Name = "validateButton"
        Me.validateButton.Size = New System.Drawing.Size(244, 33)
        Me.validateButton.TabIndex = 8
        Me.validateButton.Text = "&Get Registration Key"
        Me.validateButton.UseVisualStyleBackColor = False
        '
        'titleLabel
        '
        Me.titleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleLabel.Location = New System.Drawing.Point(45, 9)
        Me.titleLabel.Name = "titleLabel"
        Me.titleLabel.Size = New System.Drawing.Size(463, 30)
        Me.titleLabel.TabIndex = 20
        Me.titleLabel.Text = "Thank you for purchasing Study Cardz!"
        '
        'internetLabel
        '
        Me.internetLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.internetLabel.Location = New System.Drawing.Point(61, 93)
        Me.internetLabel.Name = "internetLabel"
        Me.internetLabel.Size = New System.Drawing.Size(430, 17)
        Me.internetLabel.TabIndex = 22
        Me.internetLabel.Text = "An Internet connection is required for Study Cardz validation." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'nonInternetLabel
        '
        Me.nonInternetLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nonInternetLabel.Location = New System.Drawing.Point(62, 110)
        Me.nonInternetLabel.Name = "nonInternetLabel"
        Me.nonInternetLabel.Size = New System.Drawing.Size(416, 26)
        Me.nonInternetLabel.TabIndex = 23
        Me.nonInternetLabel.Text = "If you are unable to access the Internet to validate your Study Cardz program, ple" & _
            "ase email your ""Product Number"" and any additional information, such as name, con" & _
            "tact e-mail, and location:"
        '
        'firstNameLabel
        '
        Me.firstNameLabel.Location = New System.Drawing.Point(81, 227)
        Me.firstNameLabel.Name = "firstNameLabel"
        Me.firstNameLabel.Size = New System.Drawing.Size(71, 17)
        Me.firstNameLabel.TabIndex = 1
        Me.firstNameLabel.Text = "*First Name:"
        '
        'lastNameLabel
        '
        Me.lastNameLabel.Location = New System.Drawing.Point(260, 225)
        Me.lastNameLabel.Name = "lastNameLabel"
        Me.lastNameLabel.Size = New System.Drawing.Size(71, 17)
        Me.lastNameLabel.TabIndex = 3
        Me.lastNameLabel.Text = "*Last Name:"
        '
        'emailLabel
        '
        Me.emailLabel.Location = New System.Drawing.Point(105, 255)
        Me.emailLabel.Name = "emailLabel"
        Me.emailLabel.Size = New System.Drawing.Size(71, 17)
        Me.emailLabel.TabIndex = 5
        Me.emailLabel.Text = "*E-mail:"
        '
        'locationLabel
        '
        Me.locationLabel.Location = New System.Drawing.Point(267, 255)
        Me.locationLabel.Name = "locationLabel"
        Me.locationLabel.Size = New System.Drawing.Size(58, 17)
        Me.locationLabel.TabIndex = 7
        Me.locationLabel.Text = "*Location:"
        '
        'productNumberLabel
        '
        Me.productNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.productNumberLabel.Location = New System.Drawing.Point(144, 204)
        Me.productNumberLabel.Name = "productNumberLabel"
        Me.productNumberLabel.Size = New System.Drawing.Size(279, 17)
        Me.productNumberLabel.TabIndex = 26
        Me.productNumberLabel.Text = "Product Number: "
        '
        'importantLabel
        '
        Me.importantLabel.Location = New System.Drawing.Point(47, 159)
        Me.importantLabel.Name = "importantLabel"
        Me.importantLabel.Size = New System.Drawing.Size(447, 45)
        Me.importantLabel.TabIndex = 32
        Me.importantLabel.Text = resources.GetString("importantLabel.Text")
        '
        'importantBoldLabel
        '
        Me.importantBoldLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.importantBoldLabel.Location = New System.Drawing.Point(47, 159)
        Me.importantBoldLabel.Name = "importantBoldLabel"
        Me.importantBoldLabel.Size = New System.Drawing.Size(75, 16)
        Me.importantBoldLabel.TabIndex = 25
        Me.importantBoldLabel.Text = "*Important:"
        '
        'firstTextBox
        '
        Me.firstTextBox.Location = New System.Drawing.Point(144, 224)
        Me.firstTextBox.MaxLength = 20
        Me.firstTextBox.Name = "firstTextBox"
        Me.firstTextBox.Size = New System.Drawing.Size(100, 20)
        Me.firstTextBox.TabIndex = 0
        '
        'lastTextBox
        '
        Me.lastTextBox.Location = New System.Drawing.Point(323, 222)
        Me.lastTextBox.MaxLength = 20
        Me.lastTextBox.Name = "lastTextBox"
        Me.lastTextBox.Size = New System.Drawing.Size(100, 20)
        Me.lastTextBox.TabIndex = 2
        '
        'emailTextBox
        '
        Me.emailTextBox.Location = New System.Drawing.Point(144, 250)
        Me.emailTextBox.MaxLength = 30
        Me.emailTextBox.Name = "emailTextBox"
        Me.emailTextBox.Size = New System.Drawing.Size(100, 20)
        Me.emailTextBox.TabIndex = 4
        '
        'locationTextBox
        '
        Me.locationTextBox.Location = New System.Drawing.Point(323, 252)
        Me.locationTextBox.MaxLength = 30
        Me.locationTextBox.Name = "locationTextBox"
        Me.locationTextBox.Size = New System.Drawing.Size(100, 20)
        Me.locationTextBox.TabIndex = 6
        '
        'errorLabel
        '
        Me.errorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.errorLabel.Location = New System.Drawing.Point(75, 525)
        Me.errorLabel.Name = "errorLabel"
        Me.errorLabel.Size = New System.Drawing.Size(412, 27)
        Me.errorLabel.TabIndex = 18
        Me.errorLabel.Text = "If you encounter any errors during the validation process, please e-mail a detaile" & _
            "d description of your problem:"
        '
        'errorLinkLabel
        '
        Me.errorLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.errorLinkLabel.Location = New System.Drawing.Point(113, 537)
        Me.errorLinkLabel.Name = "errorLinkLabel"
        Me.errorLinkLabel.Size = New System.Drawing.Size(150, 15)
        Me.errorLinkLabel.TabIndex = 19
        Me.errorLinkLabel.TabStop = True
        Me.errorLinkLabel.Text = "info@cards-registration.example"
        '
        'noInternetLinkLabel
        '
        Me.noInternetLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noInternetLinkLabel.Location = New System.Drawing.Point(64, 135)
        Me.noInternetLinkLabel.Name = "noInternetLinkLabel"
        Me.noInternetLinkLabel.Size = New System.Drawing.Size(151, 15)
        Me.noInternetLinkLabel.TabIndex = 24
        Me.noInternetLinkLabel.TabStop = True
        Me.noInternetLinkLabel.Text = "info@cards-registration.example"
        '
        'subtitleLabel
        '
        Me.subtitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subtitleLabel.Location = New System.Drawing.Point(129, 39)
        Me.subtitleLabel.Name = "subtitleLabel"
        Me.subtitleLabel.Size = New System.Drawing.Size(294, 36)
        Me.subtitleLabel.TabIndex = 21
        Me.subtitleLabel.Text = "Please read all information below to obtain your Study Cardz Registration Key."
        Me.subtitleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'boxPictureBox
        '
        Me.boxPictureBox.Image = My.Resources.Resources.red200x200JPG
        Me.boxPictureBox.Location = New System.Drawing.Point(11, 309)
        Me.boxPictureBox.Name = "boxPictureBox"
        Me.boxPictureBox.Size = New System.Drawing.Size(95, 94)
        Me.boxPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.boxPictureBox.TabIndex = 14
        Me.boxPictureBox.TabStop = False
        '
        'iconPictureBox
        '
        Me.iconPictureBox.Image = My.Resources.Resources.studyCardzIcon
        Me.iconPictureBox.Location = New System.Drawing.Point(442, 322)
        Me.iconPictureBox.Name = "iconPictureBox"
        Me.iconPictureBox.Size = New System.Drawing.Size(72, 68)
        Me.iconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconPictureBox.TabIndex = 13
        Me.iconPictureBox.TabStop = False
        '
        'RegistrationBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(554, 581)
        Me.Controls.Add(Me.subtitleLabel)
        Me.Controls.Add(Me.noInternetLinkLabel)
        Me.Controls.Add(Me.errorLinkLabel)
        Me.Controls.Add(Me.errorLabel)
        Me.Controls.Add(Me.locationTextBox)
        Me.Controls.Add(Me.emailTextBox)
        Me.Controls.Add(Me.lastTextBox)
        Me.Controls.Add(Me.firstTextBox)
        Me.Controls.Add(Me.importantBoldLabel)
        Me.Controls.Add(Me.importantLabel)
        Me.Controls.Add(Me.productNumberLabel)
        Me.Controls.Add(Me.locationLabel)
        Me.Controls.Add(Me.emailLabel)
        Me.Controls.Add(Me.lastNameLabel)
        Me.Controls.Add(Me.firstNameLabel)
        Me.Controls.Add(Me.nonInternetLabel)
        Me.Controls.Add(Me.internetLabel)
        Me.Controls.Add(Me.titleLabel)
        Me.Controls.Add(Me.validateButton)
        Me.Controls.Add(Me.browserPanel)
        Me.Controls.Add(Me.boxPictureBox)
        Me.Controls.Add(Me.iconPictureBox)
        Me.Controls.Add(Me.regCancelButton)
        Me.Controls.Add(Me.regOKButton)
        Me.Controls.Add(Me.invalidLabel)
        Me.Controls.Add(Me.regBoxTitle)
        Me.Controls.Add(Me.divider4)
        Me.Controls.Add(Me.regBox5)
        Me.Controls.Add(Me.divider3)
        Me.Controls.Add(Me.regBox4)
        Me.Controls.Add(Me.divider2)
        Me.Controls.Add(Me.regBox3)
        Me.Controls.Add(Me.divider1)
        Me.Controls.Add(Me.regBox2)
        Me.Controls.Add(Me.regBox1)
        Me.Controls.Add(Me.boxLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistrationBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Study Cardz - Program Validation"
        Me.browserPanel.ResumeLayout(False)
        CType(Me.boxPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents regBoxTitle As System.Windows.Forms.Label
    Friend WithEvents regBox1 As System.Windows.Forms.TextBox
    Friend WithEvents regBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divider1 As System.Windows.Forms.Label
    Friend WithEvents divider2 As System.Windows.Forms.Label
    Friend WithEvents regBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divider3 As System.Windows.Forms.Label
    Friend WithEvents regBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divider4 As System.Windows.Forms.Label
    Friend WithEvents regBox5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLabel As System.Windows.Forms.Label
    Friend WithEvents iconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents boxPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents invalidLabel As System.Windows.Forms.Label
    Friend WithEvents regBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents regOKButton As System.Windows.Forms.Button
    Friend WithEvents regCancelButton As System.Windows.Forms.Button
    Friend WithEvents browserPanel As System.Windows.Forms.Panel
    Friend WithEvents validateButton As System.Windows.Forms.Button
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents internetLabel As System.Windows.Forms.Label
    Friend WithEvents nonInternetLabel As System.Windows.Forms.Label
    Friend WithEvents firstNameLabel As System.Windows.Forms.Label
    Friend WithEvents lastNameLabel As System.Windows.Forms.Label
    Friend WithEvents emailLabel As System.Windows.Forms.Label
    Friend WithEvents locationLabel As System.Windows.Forms.Label
    Friend WithEvents productNumberLabel As System.Windows.Forms.Label
    Friend WithEvents importantLabel As System.Windows.Forms.Label
    Friend WithEvents importantBoldLabel As System.Windows.Forms.Label
    Friend WithEvents firstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lastTextBox As System.Windows.Forms.TextBox
    Friend WithEvents emailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents locationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents errorLabel As System.Windows.Forms.Label
    Friend WithEvents errorLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents noInternetLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents subtitleLabel As System.Windows.Forms.Label
End Class

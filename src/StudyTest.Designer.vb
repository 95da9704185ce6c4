<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudyTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StudyTest))
        Me.stQuitButton = New System.Windows.Forms.Button()
        Me.cardLabel = New System.Windows.Forms.Label()
        Me.cardShadowLabel = New System.Windows.Forms.Label()
        Me.fontComboBox = New System.Windows.Forms.ComboBox()
        Me.backgroundComboBox = New System.Windows.Forms.ComboBox()
        Me.studyTestStatus = New System.Windows.Forms.StatusStrip()
        Me.currentStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cardBackgroundPicturebox = New System.Windows.Forms.PictureBox()
        Me.stNextButton = New System.Windows.Forms.Button()
        Me.stPreviousButton = New System.Windows.Forms.Button()
        Me.stShuffleButton = New System.Windows.Forms.Button()
        Me.stResetButton = New System.Windows.Forms.Button()
        Me.studyTestToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.infoPictureBox = New System.Windows.Forms.PictureBox()
        Me.stMenu = New System.Windows.Forms.MenuStrip()
        Me.stFileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.stFileMenuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.stNavMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.stNavMenuNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.stNavMenuPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.stNavMenuShuffle = New System.Windows.Forms.ToolStripMenuItem()
        Me.stNavMenuReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.stMenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.stHelpInstructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.stHelpImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.stHelpSound = New System.Windows.Forms.ToolStripMenuItem()
        Me.stHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.studyTestStatus.SuspendLayout()
        CType(Me.cardBackgroundPicturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.infoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'stQuitButton
        '
        Me.stQuitButton.Location = New System.Drawing.Point(824, 397)
        Me.stQuitButton.Name = "stQuitButton"
        Me.stQuitButton.Size = New System.Drawing.Size(75, 23)
        Me.stQuitButton.TabIndex = 0
        Me.stQuitButton.Text = "&Quit"
        Me.stQuitButton.UseVisualStyleBackColor = True
        '
        'cardLabel
        '
        Me.cardLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cardLabel.BackColor = System.Drawing.Color.White
        Me.cardLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cardLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cardLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cardLabel.Location = New System.Drawing.Point(119, 107)
        Me.cardLabel.Name = "cardLabel"
        Me.cardLabel.Size = New System.Drawing.Size(535, 331)
        Me.cardLabel.TabIndex = 4
        '
        'cardShadowLabel
        '
        Me.cardShadowLabel.BackColor = System.Drawing.Color.Black
        Me.cardShadowLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cardShadowLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cardShadowLabel.Location = New System.Drawing.Point(124, 114)
        Me.cardShadowLabel.Name = "cardShadowLabel"
        Me.cardShadowLabel.Size = New System.Drawing.Size(535, 331)
        Me.cardShadowLabel.TabIndex = 7
        '
        'fontComboBox
        '
        Me.fontComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fontComboBox.FormattingEnabled = True
        Me.fontComboBox.Location = New System.Drawing.Point(790, 154)
        Me.fontComboBox.Name = "fontComboBox"
        Me.fontComboBox.Size = New System.Drawing.Size(121, 21)
        Me.fontComboBox.TabIndex = 8
        '
        'backgroundComboBox
        '
        Me.backgroundComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.backgroundComboBox.FormattingEnabled = True
        Me.backgroundComboBox.Location = New System.Drawing.Point(790, 114)
        Me.backgroundComboBox.Name = "backgroundComboBox"
        Me.backgroundComboBox.Size = New System.Drawing.Size(121, 21)
        Me.backgroundComboBox.TabIndex = 9
        '
        'studyTestStatus
        '
        Me.studyTestStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.currentStatusLabel})
        Me.studyTestStatus.Location = New System.Drawing.Point(0, 474)
        Me.studyTestStatus.Name = "studyTestStatus"
        Me.studyTestStatus.Size = New System.Drawing.Size(968, 22)
        Me.studyTestStatus.SizingGrip = False
        Me.studyTestStatus.TabIndex = 12
        Me.studyTestStatus.Text = "StatusStrip1"
        '
        'currentStatusLabel
        '
        Me.currentStatusLabel.Name = "currentStatusLabel"
        Me.currentStatusLabel.Size = New System.Drawing.Size(111, 17)
        Me.currentStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'cardBackgroundPicturebox
        '
        Me.cardBackgroundPicturebox.BackColor = System.Drawing.Color.Gray
        Me.cardBackgroundPicturebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cardBackgroundPicturebox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cardBackgroundPicturebox.Location = New System.Drawing.Point(0, 0)
        Me.cardBackgroundPicturebox.Name = "cardBackgroundPicturebox"
        Me.cardBackgroundPicturebox.Padding = New System.Windows.Forms.Padding(0, 0, 0, 23)
        Me.cardBackgroundPicturebox.Size = New System.Drawing.Size(968, 496)
        Me.cardBackgroundPicturebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cardBackgroundPicturebox.TabIndex = 6
        Me.cardBackgroundPicturebox.TabStop = False
        '
        'stNextButton
        '
        Me.stNextButton.Location = New System.Drawing.Point(824, 238)
        Me.stNextButton.Name = "stNextButton"
        Me.stNextButton.Size = New System.Drawing.Size(75, 23)
        Me.stNextButton.TabIndex = 15
        Me.stNextButton.Text = "Next"
        Me.stNextButton.UseVisualStyleBackColor = True
        '
        'stPreviousButton
        '
        Me.stPreviousButton.Location = New System.Drawing.Point(824, 267)
        Me.stPreviousButton.Name = "stPreviousButton"
        Me.stPreviousButton.Size = New System.Drawing.Size(75, 23)
        Me.stPreviousButton.TabIndex = 16
        Me.stPreviousButton.Text = "Previous"
        Me.stPreviousButton.UseVisualStyleBackColor = True
        '
        'stShuffleButton
        '
        Me.stShuffleButton.Location = New System.Drawing.Point(824, 296)
        Me.stShuffleButton.Name = "stShuffleButton"
        Me.stShuffleButton.Size = New System.Drawing.Size(75, 23)
        Me.stShuffleButton.TabIndex = 17
        Me.stShuffleButton.Text = "Shuffle"
        Me.stShuffleButton.UseVisualStyleBackColor = True
        '
        'stResetButton
        '
        Me.stResetButton.Location = New System.Drawing.Point(824, 325)
        Me.stResetButton.Name = "stResetButton"
        Me.stResetButton.Size = New System.Drawing.Size(75, 23)
        Me.stResetButton.TabIndex = 18
        Me.stResetButton.Text = "Reset"
        Me.stResetButton.UseVisualStyleBackColor = True
        '
        'infoPictureBox
        '
        Me.infoPictureBox.Location = New System.Drawing.Point(164, 106)
        Me.infoPictureBox.Name = "infoPictureBox"
        Me.infoPictureBox.Size = New System.Drawing.Size(441, 331)
        Me.infoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.infoPictureBox.TabIndex = 19
        Me.infoPictureBox.TabStop = False
        Me.infoPictureBox.Visible = False
        '
        'stMenu
        '
        Me.stMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stFileMenu, Me.stNavMenu, Me.stMenuHelp})
        Me.stMenu.Location = New System.Drawing.Point(0, 0)
        Me.stMenu.Name = "stMenu"
        Me.stMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.stMenu.Size = New System.Drawing.Size(968, 24)
        Me.stMenu.TabIndex = 20
        Me.stMenu.Text = "MenuStrip1"
        '
        'stFileMenu
        '
        Me.stFileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stFileMenuQuit})
        Me.stFileMenu.Name = "stFileMenu"
        Me.stFileMenu.Size = New System.Drawing.Size(35, 20)
        Me.stFileMenu.Text = "&File"
        '
        'stFileMenuQuit
        '
        Me.stFileMenuQuit.Name = "stFileMenuQuit"
        Me.stFileMenuQuit.Size = New System.Drawing.Size(220, 22)
        Me.stFileMenuQuit.Text = "Return &To Content Manager"
        '
        'stNavMenu
        '
        Me.stNavMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stNavMenuNext, Me.stNavMenuPrevious, Me.stNavMenuShuffle, Me.stNavMenuReset})
        Me.stNavMenu.Name = "stNavMenu"
        Me.stNavMenu.Size = New System.Drawing.Size(62, 20)
        Me.stNavMenu.Text = "Na&vigate"
        '
        'stNavMenuNext
        '
        Me.stNavMenuNext.Name = "stNavMenuNext"
        Me.stNavMenuNext.Size = New System.Drawing.Size(126, 22)
        Me.stNavMenuNext.Text = "&Next"
        '
        'stNavMenuPrevious
        '
        Me.stNavMenuPrevious.Name = "stNavMenuPrevious"
        Me.stNavMenuPrevious.Size = New System.Drawing.Size(126, 22)
        Me.stNavMenuPrevious.Text = "&Previous"
        '
        'stNavMenuShuffle
        '
        Me.stNavMenuShuffle.Name = "stNavMenuShuffle"
        Me.stNavMenuShuffle.Size = New System.Drawing.Size(126, 22)
        Me.stNavMenuShuffle.Text = "&Shuffle"
        '
        'stNavMenuReset
        '
        Me.stNavMenuReset.Name = "stNavMenuReset"
        Me.stNavMenuReset.Size = New System.Drawing.Size(126, 22)
        Me.stNavMenuReset.Text = "&Reset"
        '
        'stMenuHelp
        '
        Me.stMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stHelpInstructions, Me.stHelpImage, Me.stHelpSound, Me.stHelpAbout})
        Me.stMenuHelp.Name = "stMenuHelp"
        Me.stMenuHelp.Size = New System.Drawing.Size(40, 20)
        Me.stMenuHelp.Text = "&Help"
        '
        'stHelpInstructions
        '
        Me.stHelpInstructions.Name = "stHelpInstructions"
        Me.stHelpInstructions.Size = New System.Drawing.Size(142, 22)
        Me.stHelpInstructions.Text = "Instructions"
        '
        'stHelpImage
        '
        Me.stHelpImage.Name = "stHelpImage"
        Me.stHelpImage.Size = New System.Drawing.Size(142, 22)
        Me.stHelpImage.Text = "&Images"
        '
        'stHelpSound
        '
        Me.stHelpSound.Name = "stHelpSound"
        Me.stHelpSound.Size = New System.Drawing.Size(142, 22)
        Me.stHelpSound.Text = "S&ound"
        '
        'stHelpAbout
        '
        Me.stHelpAbout.Name = "stHelpAbout"
        Me.stHelpAbout.Size = New System.Drawing.Size(142, 22)
        Me.stHelpAbout.Text = "&About"
        '
        'StudyTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 496)
        Me.Controls.Add(Me.stResetButton)
        Me.Controls.Add(Me.stShuffleButton)
        Me.Controls.Add(Me.stPreviousButton)
        Me.Controls.Add(Me.stNextButton)
        Me.Controls.Add(Me.studyTestStatus)
        Me.Controls.Add(Me.stMenu)
        Me.Controls.Add(Me.backgroundComboBox)
        Me.Controls.Add(Me.fontComboBox)
        Me.Controls.Add(Me.cardLabel)
        Me.Controls.Add(Me.cardShadowLabel)
        Me.Controls.Add(Me.stQuitButton)
        Me.Controls.Add(Me.cardBackgroundPicturebox)
        Me.Controls.Add(Me.infoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StudyTest"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Study Cardz Subject Test - Welvono Enterprise Solutions"
        Me.studyTestStatus.ResumeLayout(False)
        Me.studyTestStatus.PerformLayout()
        CType(Me.cardBackgroundPicturebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.infoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stMenu.ResumeLayout(False)
        Me.stMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents stQuitButton As System.Windows.Forms.Button
    Friend WithEvents cardLabel As System.Windows.Forms.Label
    Friend WithEvents cardBackgroundPicturebox As System.Windows.Forms.PictureBox
    Friend WithEvents cardShadowLabel As System.Windows.Forms.Label
    Friend WithEvents fontComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents backgroundComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents studyTestStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents currentStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stNextButton As System.Windows.Forms.Button
    Friend WithEvents stPreviousButton As System.Windows.Forms.Button
    Friend WithEvents stShuffleButton As System.Windows.Forms.Button
    Friend WithEvents stResetButton As System.Windows.Forms.Button
    Friend WithEvents studyTestToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents infoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents stMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents stFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stFileMenuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stNavMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stNavMenuNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stNavMenuPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stNavMenuShuffle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stNavMenuReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stHelpInstructions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stHelpImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stHelpSound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stHelpAbout As System.Windows.Forms.ToolStripMenuItem
End Class

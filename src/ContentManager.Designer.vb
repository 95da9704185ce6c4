<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContentManager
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContentManager))
        Me.subjectListBox = New System.Windows.Forms.ListBox
        Me.cardListBox = New System.Windows.Forms.ListBox
        Me.addSubjectButton = New System.Windows.Forms.Button
        Me.exitButton = New System.Windows.Forms.Button
        Me.addCardButton = New System.Windows.Forms.Button
        Me.currentQuestionTextBox = New System.Windows.Forms.TextBox
        Me.currentAnswerTextBox = New System.Windows.Forms.TextBox
        Me.renameSubjectButton = New System.Windows.Forms.Button
        Me.deleteSubjectButton = New System.Windows.Forms.Button
        Me.editCardButton = New System.Windows.Forms.Button
        Me.deleteCardButton = New System.Windows.Forms.Button
        Me.contentManagerTitleLabel = New System.Windows.Forms.Label
        Me.subjectGroupBox = New System.Windows.Forms.GroupBox
        Me.subjectListLabel = New System.Windows.Forms.Label
        Me.cardGroupBox = New System.Windows.Forms.GroupBox
        Me.cardListLabel = New System.Windows.Forms.Label
        Me.currentQuestionLabel = New System.Windows.Forms.Label
        Me.currentAnswerLabel = New System.Windows.Forms.Label
        Me.currentCardGroupBox = New System.Windows.Forms.GroupBox
        Me.beginButton = New System.Windows.Forms.Button
        Me.saveButton = New System.Windows.Forms.Button
        Me.ContentManagerStatusStrip = New System.Windows.Forms.StatusStrip
        Me.statusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusStripLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.contentManagerStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.userMenuTablePanel = New System.Windows.Forms.TableLayoutPanel
        Me.contentManagerToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.contentMenu = New System.Windows.Forms.MenuStrip
        Me.contentMenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFileStart = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.contentMenuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEditSubject = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSubjectAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSubjectRename = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSubjectDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEditCard = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCardAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCardEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCardDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.contentMenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpInstructions = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpSubject = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpCard = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.subjectGroupBox.SuspendLayout()
        Me.cardGroupBox.SuspendLayout()
        Me.currentCardGroupBox.SuspendLayout()
        Me.ContentManagerStatusStrip.SuspendLayout()
        Me.userMenuTablePanel.SuspendLayout()
        Me.contentMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'subjectListBox
        '
        Me.subjectListBox.FormattingEnabled = True
        Me.subjectListBox.Location = New System.Drawing.Point(27, 50)
        Me.subjectListBox.Name = "subjectListBox"
        Me.subjectListBox.Size = New System.Drawing.Size(130, 160)
        Me.subjectListBox.TabIndex = 0
        '
        'cardListBox
        '
        Me.cardListBox.FormattingEnabled = True
        Me.cardListBox.Location = New System.Drawing.Point(26, 50)
        Me.cardListBox.Name = "cardListBox"
        Me.cardListBox.Size = New System.Drawing.Size(130, 160)
        Me.cardListBox.TabIndex = 0
        '
        'addSubjectButton
        '
        Me.addSubjectButton.Location = New System.Drawing.Point(176, 50)
        Me.addSubjectButton.Name = "addSubjectButton"
        Me.addSubjectButton.Size = New System.Drawing.Size(87, 23)
        Me.addSubjectButton.TabIndex = 1
        Me.addSubjectButton.Text = "&Add Subject"
        Me.addSubjectButton.UseVisualStyleBackColor = True
        '
        'exitButton
        '
        Me.exitButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.exitButton.Location = New System.Drawing.Point(5, 5)
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Size = New System.Drawing.Size(98, 32)
        Me.exitButton.TabIndex = 0
        Me.exitButton.Text = "E&xit Program"
        Me.exitButton.UseVisualStyleBackColor = True
        '
        'addCardButton
        '
        Me.addCardButton.Location = New System.Drawing.Point(176, 50)
        Me.addCardButton.Name = "addCardButton"
        Me.addCardButton.Size = New System.Drawing.Size(87, 23)
        Me.addCardButton.TabIndex = 1
        Me.addCardButton.Text = "Add &Card"
        Me.addCardButton.UseVisualStyleBackColor = True
        '
        'currentQuestionTextBox
        '
        Me.currentQuestionTextBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.currentQuestionTextBox.Location = New System.Drawing.Point(30, 47)
        Me.currentQuestionTextBox.Multiline = True
        Me.currentQuestionTextBox.Name = "currentQuestionTextBox"
        Me.currentQuestionTextBox.ReadOnly = True
        Me.currentQuestionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.currentQuestionTextBox.Size = New System.Drawing.Size(236, 36)
        Me.currentQuestionTextBox.TabIndex = 1
        '
        'currentAnswerTextBox
        '
        Me.currentAnswerTextBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.currentAnswerTextBox.Location = New System.Drawing.Point(328, 47)
        Me.currentAnswerTextBox.Multiline = True
        Me.currentAnswerTextBox.Name = "currentAnswerTextBox"
        Me.currentAnswerTextBox.ReadOnly = True
        Me.currentAnswerTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.currentAnswerTextBox.Size = New System.Drawing.Size(242, 36)
        Me.currentAnswerTextBox.TabIndex = 3
        '
        'renameSubjectButton
        '
        Me.renameSubjectButton.Location = New System.Drawing.Point(176, 79)
        Me.renameSubjectButton.Name = "renameSubjectButton"
        Me.renameSubjectButton.Size = New System.Drawing.Size(87, 23)
        Me.renameSubjectButton.TabIndex = 2
        Me.renameSubjectButton.Text = "&Rename Subject"
        Me.renameSubjectButton.UseVisualStyleBackColor = True
        '
        'deleteSubjectButton
        '
        Me.deleteSubjectButton.Location = New System.Drawing.Point(176, 108)
        Me.deleteSubjectButton.Name = "deleteSubjectButton"
        Me.deleteSubjectButton.Size = New System.Drawing.Size(87, 23)
        Me.deleteSubjectButton.TabIndex = 3
        Me.deleteSubjectButton.Text = "&Delete Subject"
        Me.deleteSubjectButton.UseVisualStyleBackColor = True
        '
        'editCardButton
        '
        Me.editCardButton.Location = New System.Drawing.Point(177, 79)
        Me.editCardButton.Name = "editCardButton"
        Me.editCardButton.Size = New System.Drawing.Size(87, 23)
        Me.editCardButton.TabIndex = 2
        Me.editCardButton.Text = "Ed&it Card"
        Me.editCardButton.UseVisualStyleBackColor = True
        '
        'deleteCardButton
        '
        Me.deleteCardButton.Location = New System.Drawing.Point(176, 108)
        Me.deleteCardButton.Name = "deleteCardButton"
        Me.deleteCardButton.Size = New System.Drawing.Size(87, 23)
        Me.deleteCardButton.TabIndex = 3
        Me.deleteCardButton.Text = "Dele&te Card"
        Me.deleteCardButton.UseVisualStyleBackColor = True
        '
        'contentManagerTitleLabel
        '
        Me.contentManagerTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contentManagerTitleLabel.Location = New System.Drawing.Point(58, 44)
        Me.contentManagerTitleLabel.Name = "contentManagerTitleLabel"
        Me.contentManagerTitleLabel.Size = New System.Drawing.Size(501, 41)
        Me.contentManagerTitleLabel.TabIndex = 5
        Me.contentManagerTitleLabel.Text = "Study Cardz Content Manager"
        Me.contentManagerTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'subjectGroupBox
        '
        Me.subjectGroupBox.Controls.Add(Me.subjectListLabel)
        Me.subjectGroupBox.Controls.Add(Me.subjectListBox)
        Me.subjectGroupBox.Controls.Add(Me.addSubjectButton)
        Me.subjectGroupBox.Controls.Add(Me.renameSubjectButton)
        Me.subjectGroupBox.Controls.Add(Me.deleteSubjectButton)
        Me.subjectGroupBox.Location = New System.Drawing.Point(12, 103)
        Me.subjectGroupBox.Name = "subjectGroupBox"
        Me.subjectGroupBox.Size = New System.Drawing.Size(287, 236)
        Me.subjectGroupBox.TabIndex = 0
        Me.subjectGroupBox.TabStop = False
        Me.subjectGroupBox.Text = "Subject Options:"
        '
        'subjectListLabel
        '
        Me.subjectListLabel.Location = New System.Drawing.Point(27, 34)
        Me.subjectListLabel.Name = "subjectListLabel"
        Me.subjectListLabel.Size = New System.Drawing.Size(130, 13)
        Me.subjectListLabel.TabIndex = 5
        Me.subjectListLabel.Text = "Current Subjects:"
        '
        'cardGroupBox
        '
        Me.cardGroupBox.Controls.Add(Me.cardListLabel)
        Me.cardGroupBox.Controls.Add(Me.cardListBox)
        Me.cardGroupBox.Controls.Add(Me.addCardButton)
        Me.cardGroupBox.Controls.Add(Me.editCardButton)
        Me.cardGroupBox.Controls.Add(Me.deleteCardButton)
        Me.cardGroupBox.Location = New System.Drawing.Point(314, 103)
        Me.cardGroupBox.Name = "cardGroupBox"
        Me.cardGroupBox.Size = New System.Drawing.Size(287, 236)
        Me.cardGroupBox.TabIndex = 1
        Me.cardGroupBox.TabStop = False
        Me.cardGroupBox.Text = "Card Options:"
        '
        'cardListLabel
        '
        Me.cardListLabel.Location = New System.Drawing.Point(26, 34)
        Me.cardListLabel.Name = "cardListLabel"
        Me.cardListLabel.Size = New System.Drawing.Size(130, 13)
        Me.cardListLabel.TabIndex = 4
        Me.cardListLabel.Text = "Current Cards in Subject:"
        '
        'currentQuestionLabel
        '
        Me.currentQuestionLabel.Location = New System.Drawing.Point(30, 30)
        Me.currentQuestionLabel.Name = "currentQuestionLabel"
        Me.currentQuestionLabel.Size = New System.Drawing.Size(236, 14)
        Me.currentQuestionLabel.TabIndex = 0
        Me.currentQuestionLabel.Text = "Current Question:"
        Me.currentQuestionLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'currentAnswerLabel
        '
        Me.currentAnswerLabel.Location = New System.Drawing.Point(328, 28)
        Me.currentAnswerLabel.Name = "currentAnswerLabel"
        Me.currentAnswerLabel.Size = New System.Drawing.Size(242, 16)
        Me.currentAnswerLabel.TabIndex = 2
        Me.currentAnswerLabel.Text = "Current Answer:"
        Me.currentAnswerLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'currentCardGroupBox
        '
        Me.currentCardGroupBox.Controls.Add(Me.currentQuestionTextBox)
        Me.currentCardGroupBox.Controls.Add(Me.currentAnswerLabel)
        Me.currentCardGroupBox.Controls.Add(Me.currentAnswerTextBox)
        Me.currentCardGroupBox.Controls.Add(Me.currentQuestionLabel)
        Me.currentCardGroupBox.Location = New System.Drawing.Point(12, 351)
        Me.currentCardGroupBox.Name = "currentCardGroupBox"
        Me.currentCardGroupBox.Size = New System.Drawing.Size(589, 105)
        Me.currentCardGroupBox.TabIndex = 2
        Me.currentCardGroupBox.TabStop = False
        Me.currentCardGroupBox.Text = "Select a card to view its contents:"
        '
        'beginButton
        '
        Me.beginButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.beginButton.Location = New System.Drawing.Point(217, 5)
        Me.beginButton.Name = "beginButton"
        Me.beginButton.Size = New System.Drawing.Size(98, 32)
        Me.beginButton.TabIndex = 2
        Me.beginButton.Text = "&Begin Test"
        Me.beginButton.UseVisualStyleBackColor = True
        '
        'saveButton
        '
        Me.saveButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveButton.Location = New System.Drawing.Point(111, 5)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(98, 32)
        Me.saveButton.TabIndex = 1
        Me.saveButton.Text = "&Save Settings"
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'ContentManagerStatusStrip
        '
        Me.ContentManagerStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusLabel, Me.statusStripLabel, Me.contentManagerStatusLabel})
        Me.ContentManagerStatusStrip.Location = New System.Drawing.Point(0, 521)
        Me.ContentManagerStatusStrip.Name = "ContentManagerStatusStrip"
        Me.ContentManagerStatusStrip.Size = New System.Drawing.Size(612, 22)
        Me.ContentManagerStatusStrip.SizingGrip = False
        Me.ContentManagerStatusStrip.TabIndex = 4
        Me.ContentManagerStatusStrip.Text = "StatusStrip1"
        '
        'statusLabel
        '
        Me.statusLabel.Name = "statusLabel"
        Me.statusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'statusStripLabel
        '
        Me.statusStripLabel.Name = "statusStripLabel"
        Me.statusStripLabel.Size = New System.Drawing.Size(0, 17)
        '
        'contentManagerStatusLabel
        '
        Me.contentManagerStatusLabel.Name = "contentManagerStatusLabel"
        Me.contentManagerStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'userMenuTablePanel
        '
        Me.userMenuTablePanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.userMenuTablePanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.userMenuTablePanel.ColumnCount = 3
        Me.userMenuTablePanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.userMenuTablePanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.userMenuTablePanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.userMenuTablePanel.Controls.Add(Me.exitButton, 0, 0)
        Me.userMenuTablePanel.Controls.Add(Me.saveButton, 1, 0)
        Me.userMenuTablePanel.Controls.Add(Me.beginButton, 2, 0)
        Me.userMenuTablePanel.Location = New System.Drawing.Point(278, 473)
        Me.userMenuTablePanel.Name = "userMenuTablePanel"
        Me.userMenuTablePanel.RowCount = 1
        Me.userMenuTablePanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.userMenuTablePanel.Size = New System.Drawing.Size(320, 42)
        Me.userMenuTablePanel.TabIndex = 3
        '
        'contentMenu
        '
        Me.contentMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contentMenuFile, Me.contentMenuEdit, Me.contentMenuHelp})
        Me.contentMenu.Location = New System.Drawing.Point(0, 0)
        Me.contentMenu.Name = "contentMenu"
        Me.contentMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contentMenu.Size = New System.Drawing.Size(612, 24)
        Me.contentMenu.TabIndex = 6
        Me.contentMenu.Text = "MenuStrip1"
        '
        'contentMenuFile
        '
        Me.contentMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFileStart, Me.menuFileSave, Me.menuFileExit})
        Me.contentMenuFile.Name = "contentMenuFile"
        Me.contentMenuFile.Size = New System.Drawing.Size(35, 20)
        Me.contentMenuFile.Text = "&File"
        '
        'menuFileStart
        '
        Me.menuFileStart.Name = "menuFileStart"
        Me.menuFileStart.Size = New System.Drawing.Size(152, 22)
        Me.menuFileStart.Text = "Begin &Test"
        '
        'menuFileSave
        '
        Me.menuFileSave.Name = "menuFileSave"
        Me.menuFileSave.Size = New System.Drawing.Size(152, 22)
        Me.menuFileSave.Text = "Save &Settings"
        '
        'menuFileExit
        '
        Me.menuFileExit.Name = "menuFileExit"
        Me.menuFileExit.Size = New System.Drawing.Size(152, 22)
        Me.menuFileExit.Text = "E&xit"
        '
        'contentMenuEdit
        '
        Me.contentMenuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuEditSubject, Me.menuEditCard})
        Me.contentMenuEdit.Name = "contentMenuEdit"
        Me.contentMenuEdit.Size = New System.Drawing.Size(37, 20)
        Me.contentMenuEdit.Text = "&Edit"
        '
        'menuEditSubject
        '
        Me.menuEditSubject.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSubjectAdd, Me.menuSubjectRename, Me.menuSubjectDelete})
        Me.menuEditSubject.Name = "menuEditSubject"
        Me.menuEditSubject.Size = New System.Drawing.Size(152, 22)
        Me.menuEditSubject.Text = "&Subject"
        '
        'menuSubjectAdd
        '
        Me.menuSubjectAdd.Name = "menuSubjectAdd"
        Me.menuSubjectAdd.Size = New System.Drawing.Size(163, 22)
        Me.menuSubjectAdd.Text = "&Add Subject"
        '
        'menuSubjectRename
        '
        Me.menuSubjectRename.Name = "menuSubjectRename"
        Me.menuSubjectRename.Size = New System.Drawing.Size(163, 22)
        Me.menuSubjectRename.Text = "&Rename Subject"
        '
        'menuSubjectDelete
        '
        Me.menuSubjectDelete.Name = "menuSubjectDelete"
        Me.menuSubjectDelete.Size = New System.Drawing.Size(163, 22)
        Me.menuSubjectDelete.Text = "&Delete Subject"
        '
        'menuEditCard
        '
        Me.menuEditCard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuCardAdd, Me.menuCardEdit, Me.menuCardDelete})
        Me.menuEditCard.Name = "menuEditCard"
        Me.menuEditCard.Size = New System.Drawing.Size(152, 22)
        Me.menuEditCard.Text = "&Card"
        '
        'menuCardAdd
        '
        Me.menuCardAdd.Name = "menuCardAdd"
        Me.menuCardAdd.Size = New System.Drawing.Size(152, 22)
        Me.menuCardAdd.Text = "&Add Card"
        '
        'menuCardEdit
        '
        Me.menuCardEdit.Name = "menuCardEdit"
        Me.menuCardEdit.Size = New System.Drawing.Size(152, 22)
        Me.menuCardEdit.Text = "&Edit Card"
        '
        'menuCardDelete
        '
        Me.menuCardDelete.Name = "menuCardDelete"
        Me.menuCardDelete.Size = New System.Drawing.Size(152, 22)
        Me.menuCardDelete.Text = "&Delete Card"
        '
        'contentMenuHelp
        '
        Me.contentMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuHelpInstructions, Me.menuHelpSubject, Me.menuHelpCard, Me.menuHelpAbout})
        Me.contentMenuHelp.Name = "contentMenuHelp"
        Me.contentMenuHelp.Size = New System.Drawing.Size(40, 20)
        Me.contentMenuHelp.Text = "&Help"
        '
        'menuHelpInstructions
        '
        Me.menuHelpInstructions.Name = "menuHelpInstructions"
        Me.menuHelpInstructions.Size = New System.Drawing.Size(152, 22)
        Me.menuHelpInstructions.Text = "Instructions"
        '
        'menuHelpSubject
        '
        Me.menuHelpSubject.Name = "menuHelpSubject"
        Me.menuHelpSubject.Size = New System.Drawing.Size(152, 22)
        Me.menuHelpSubject.Text = "&Subject"
        '
        'menuHelpCard
        '
        Me.menuHelpCard.Name = "menuHelpCard"
        Me.menuHelpCard.Size = New System.Drawing.Size(152, 22)
        Me.menuHelpCard.Text = "&Card"
        '
        'menuHelpAbout
        '
        Me.menuHelpAbout.Name = "menuHelpAbout"
        Me.menuHelpAbout.Size = New System.Drawing.Size(152, 22)
        Me.menuHelpAbout.Text = "&About"
        '
        'ContentManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 543)
        Me.Controls.Add(Me.userMenuTablePanel)
        Me.Controls.Add(Me.ContentManagerStatusStrip)
        Me.Controls.Add(Me.contentMenu)
        Me.Controls.Add(Me.currentCardGroupBox)
        Me.Controls.Add(Me.cardGroupBox)
        Me.Controls.Add(Me.subjectGroupBox)
        Me.Controls.Add(Me.contentManagerTitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.contentMenu
        Me.Name = "ContentManager"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Content Manager - Study Cardz V3"
        Me.subjectGroupBox.ResumeLayout(False)
        Me.cardGroupBox.ResumeLayout(False)
        Me.currentCardGroupBox.ResumeLayout(False)
        Me.currentCardGroupBox.PerformLayout()
        Me.ContentManagerStatusStrip.ResumeLayout(False)
        Me.ContentManagerStatusStrip.PerformLayout()
        Me.userMenuTablePanel.ResumeLayout(False)
        Me.contentMenu.ResumeLayout(False)
        Me.contentMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents subjectListBox As System.Windows.Forms.ListBox
    Friend WithEvents cardListBox As System.Windows.Forms.ListBox
    Friend WithEvents addSubjectButton As System.Windows.Forms.Button
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents addCardButton As System.Windows.Forms.Button
    Friend WithEvents currentQuestionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents currentAnswerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents renameSubjectButton As System.Windows.Forms.Button
    Friend WithEvents deleteSubjectButton As System.Windows.Forms.Button
    Friend WithEvents editCardButton As System.Windows.Forms.Button
    Friend WithEvents deleteCardButton As System.Windows.Forms.Button
    Friend WithEvents contentManagerTitleLabel As System.Windows.Forms.Label
    Friend WithEvents subjectGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents cardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents currentQuestionLabel As System.Windows.Forms.Label
    Friend WithEvents currentAnswerLabel As System.Windows.Forms.Label
    Friend WithEvents currentCardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents beginButton As System.Windows.Forms.Button
    Friend WithEvents saveButton As System.Windows.Forms.Button
    Friend WithEvents ContentManagerStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusStripLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents userMenuTablePanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents contentManagerStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents contentManagerToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents contentMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents contentMenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contentMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contentMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEditSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEditCard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSubjectAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSubjectRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSubjectDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCardAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCardEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCardDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelpSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelpCard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelpInstructions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subjectListLabel As System.Windows.Forms.Label
    Friend WithEvents cardListLabel As System.Windows.Forms.Label

End Class

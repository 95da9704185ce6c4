<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CardEditorDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.okButton = New System.Windows.Forms.Button
        Me.exitButton = New System.Windows.Forms.Button
        Me.cardEditorQuestionBox = New System.Windows.Forms.TextBox
        Me.cardEditorAnswerBox = New System.Windows.Forms.TextBox
        Me.cardQuestionLabel = New System.Windows.Forms.Label
        Me.cardAnswerLabel = New System.Windows.Forms.Label
        Me.questionTypeComboBox = New System.Windows.Forms.ComboBox
        Me.answerTypeComboBox = New System.Windows.Forms.ComboBox
        Me.questionTypeLabel = New System.Windows.Forms.Label
        Me.answerTypeLabel = New System.Windows.Forms.Label
        Me.cardEditorInstructionLabel = New System.Windows.Forms.Label
        Me.cardEditorTitleLabel = New System.Windows.Forms.Label
        Me.cardDeckLabel = New System.Windows.Forms.Label
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.cardEditorPanel = New System.Windows.Forms.Panel
        Me.cardEditorToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cardEditorPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.okButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.exitButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(267, 397)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'okButton
        '
        Me.okButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.okButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okButton.Location = New System.Drawing.Point(4, 4)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(65, 21)
        Me.okButton.TabIndex = 8
        Me.okButton.Text = "&OK"
        '
        'exitButton
        '
        Me.exitButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.exitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.exitButton.Location = New System.Drawing.Point(76, 4)
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Size = New System.Drawing.Size(66, 21)
        Me.exitButton.TabIndex = 9
        Me.exitButton.Text = "&Cancel"
        '
        'cardEditorQuestionBox
        '
        Me.cardEditorQuestionBox.Location = New System.Drawing.Point(154, 129)
        Me.cardEditorQuestionBox.MaxLength = 650
        Me.cardEditorQuestionBox.Multiline = True
        Me.cardEditorQuestionBox.Name = "cardEditorQuestionBox"
        Me.cardEditorQuestionBox.Size = New System.Drawing.Size(187, 64)
        Me.cardEditorQuestionBox.TabIndex = 3
        '
        'cardEditorAnswerBox
        '
        Me.cardEditorAnswerBox.Location = New System.Drawing.Point(154, 242)
        Me.cardEditorAnswerBox.MaxLength = 650
        Me.cardEditorAnswerBox.Multiline = True
        Me.cardEditorAnswerBox.Name = "cardEditorAnswerBox"
        Me.cardEditorAnswerBox.Size = New System.Drawing.Size(187, 64)
        Me.cardEditorAnswerBox.TabIndex = 7
        '
        'cardQuestionLabel
        '
        Me.cardQuestionLabel.Location = New System.Drawing.Point(151, 103)
        Me.cardQuestionLabel.Name = "cardQuestionLabel"
        Me.cardQuestionLabel.Size = New System.Drawing.Size(187, 23)
        Me.cardQuestionLabel.TabIndex = 2
        Me.cardQuestionLabel.Text = "Card Question Value:"
        Me.cardQuestionLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cardAnswerLabel
        '
        Me.cardAnswerLabel.Location = New System.Drawing.Point(154, 216)
        Me.cardAnswerLabel.Name = "cardAnswerLabel"
        Me.cardAnswerLabel.Size = New System.Drawing.Size(187, 23)
        Me.cardAnswerLabel.TabIndex = 6
        Me.cardAnswerLabel.Text = "Card Answer Value:"
        Me.cardAnswerLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'questionTypeComboBox
        '
        Me.questionTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.questionTypeComboBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.questionTypeComboBox.FormattingEnabled = True
        Me.questionTypeComboBox.Items.AddRange(New Object() {"Text Only", "Picture Only", "Sound Only", "Picture & Sound"})
        Me.questionTypeComboBox.Location = New System.Drawing.Point(51, 129)
        Me.questionTypeComboBox.Name = "questionTypeComboBox"
        Me.questionTypeComboBox.Size = New System.Drawing.Size(97, 21)
        Me.questionTypeComboBox.TabIndex = 1
        '
        'answerTypeComboBox
        '
        Me.answerTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.answerTypeComboBox.FormattingEnabled = True
        Me.answerTypeComboBox.Items.AddRange(New Object() {"Text Only", "Picture Only", "Sound Only", "Picture & Sound"})
        Me.answerTypeComboBox.Location = New System.Drawing.Point(51, 242)
        Me.answerTypeComboBox.Name = "answerTypeComboBox"
        Me.answerTypeComboBox.Size = New System.Drawing.Size(97, 21)
        Me.answerTypeComboBox.TabIndex = 5
        '
        'questionTypeLabel
        '
        Me.questionTypeLabel.Location = New System.Drawing.Point(51, 110)
        Me.questionTypeLabel.Name = "questionTypeLabel"
        Me.questionTypeLabel.Size = New System.Drawing.Size(97, 16)
        Me.questionTypeLabel.TabIndex = 0
        Me.questionTypeLabel.Text = "Question Type:"
        Me.questionTypeLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'answerTypeLabel
        '
        Me.answerTypeLabel.Location = New System.Drawing.Point(51, 223)
        Me.answerTypeLabel.Name = "answerTypeLabel"
        Me.answerTypeLabel.Size = New System.Drawing.Size(97, 16)
        Me.answerTypeLabel.TabIndex = 4
        Me.answerTypeLabel.Text = "Answer Type:"
        Me.answerTypeLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cardEditorInstructionLabel
        '
        Me.cardEditorInstructionLabel.Location = New System.Drawing.Point(51, 47)
        Me.cardEditorInstructionLabel.Name = "cardEditorInstructionLabel"
        Me.cardEditorInstructionLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.cardEditorInstructionLabel.Size = New System.Drawing.Size(264, 54)
        Me.cardEditorInstructionLabel.TabIndex = 12
        Me.cardEditorInstructionLabel.Text = "1) Select data type." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2) Enter question and answer data." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3) Press OK to add or cancel to retu" & _
            "rn."
        Me.cardEditorInstructionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cardEditorTitleLabel
        '
        Me.cardEditorTitleLabel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cardEditorTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cardEditorTitleLabel.Location = New System.Drawing.Point(19, 20)
        Me.cardEditorTitleLabel.Name = "cardEditorTitleLabel"
        Me.cardEditorTitleLabel.Size = New System.Drawing.Size(330, 27)
        Me.cardEditorTitleLabel.TabIndex = 11
        Me.cardEditorTitleLabel.Text = "Create or Edit a Study Card"
        Me.cardEditorTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cardDeckLabel
        '
        Me.cardDeckLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cardDeckLabel.Location = New System.Drawing.Point(16, 319)
        Me.cardDeckLabel.Name = "cardDeckLabel"
        Me.cardDeckLabel.Size = New System.Drawing.Size(343, 33)
        Me.cardDeckLabel.TabIndex = 13
        Me.cardDeckLabel.Text = "label"
        Me.cardDeckLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'cardEditorPanel
        '
        Me.cardEditorPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cardEditorPanel.Controls.Add(Me.cardEditorTitleLabel)
        Me.cardEditorPanel.Controls.Add(Me.cardDeckLabel)
        Me.cardEditorPanel.Controls.Add(Me.cardEditorInstructionLabel)
        Me.cardEditorPanel.Controls.Add(Me.cardQuestionLabel)
        Me.cardEditorPanel.Controls.Add(Me.answerTypeLabel)
        Me.cardEditorPanel.Controls.Add(Me.questionTypeLabel)
        Me.cardEditorPanel.Controls.Add(Me.cardEditorQuestionBox)
        Me.cardEditorPanel.Controls.Add(Me.answerTypeComboBox)
        Me.cardEditorPanel.Controls.Add(Me.cardEditorAnswerBox)
        Me.cardEditorPanel.Controls.Add(Me.questionTypeComboBox)
        Me.cardEditorPanel.Controls.Add(Me.cardAnswerLabel)
        Me.cardEditorPanel.Location = New System.Drawing.Point(19, 12)
        Me.cardEditorPanel.Name = "cardEditorPanel"
        Me.cardEditorPanel.Size = New System.Drawing.Size(386, 367)
        Me.cardEditorPanel.TabIndex = 10
        '
        'CardEditorDialog
        '
        Me.AcceptButton = Me.okButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.exitButton
        Me.ClientSize = New System.Drawing.Size(425, 438)
        Me.Controls.Add(Me.cardEditorPanel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CardEditorDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Card Creator - Study Cardz"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.cardEditorPanel.ResumeLayout(False)
        Me.cardEditorPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents cardEditorQuestionBox As System.Windows.Forms.TextBox
    Friend WithEvents cardEditorAnswerBox As System.Windows.Forms.TextBox
    Friend WithEvents cardQuestionLabel As System.Windows.Forms.Label
    Friend WithEvents cardAnswerLabel As System.Windows.Forms.Label
    Friend WithEvents questionTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents answerTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents questionTypeLabel As System.Windows.Forms.Label
    Friend WithEvents answerTypeLabel As System.Windows.Forms.Label
    Friend WithEvents cardEditorInstructionLabel As System.Windows.Forms.Label
    Friend WithEvents cardEditorTitleLabel As System.Windows.Forms.Label
    Friend WithEvents cardDeckLabel As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cardEditorPanel As System.Windows.Forms.Panel
    Friend WithEvents cardEditorToolTip As System.Windows.Forms.ToolTip

End Class

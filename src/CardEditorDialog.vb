''' <summary>
''' A modal editor for one flashcard in the named deck, holding a question box and an answer box,
''' each paired with a type combo box. Choosing a non-zero type runs the shared selection handler,
''' which asks for files through selectFile and writes a prefixed file reference into the matching
''' box, then locks that box. The cardQuestion and cardAnswer properties read and write the boxes
''' directly, so a caller gets the current text after the OK or Cancel handler sets DialogResult and
''' closes the form. Hover handlers attach tooltip help to each box, combo box and label.
''' </summary>
Public Class CardEditorDialog
    Dim _deckName As String = Nothing
    Dim _cardQuestion As String = ""
    Dim _cardAnswer As String = ""
    Public Sub New(ByVal deckName As String)
        ' This call is required by the designer.
        InitializeComponent()
        'add the deck name

        _deckName = deckName
        cardDeckLabel.Text = "This card belongs to Subject: " + _deckName
        'set the combo boxes to initial values
        questionTypeComboBox.SelectedIndex = 0
        answerTypeComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Filled textbox with necessary string for question
    ''' </summary>
    ''' <value>sets and returns </value>
    Public Property cardQuestion() As String
        Get

            ' The getter reads the live text box rather than the field, so edits typed by the user
            ' are returned; the field is only refreshed as a side effect.
            _cardQuestion = cardEditorQuestionBox.Text
            Return _cardQuestion
        End Get
        Set(ByVal value As String)
            _cardQuestion = value
            cardEditorQuestionBox.Text = _cardQuestion
        End Set
    End Property

    ''' <summary>
    ''' Filled textbox with necessary string for answer
    ''' </summary>
    ''' <value>sets and returns </value>
    Public Property cardAnswer() As String
        Get

            _cardAnswer = cardEditorAnswerBox.Text
            Return _cardAnswer
        End Get
        Set(ByVal value As String)
            _cardAnswer = value
            cardEditorAnswerBox.Text = _cardAnswer
        End Set
    End Property

    ''' <summary>
    ''' Both combo boxes share this handler; the sender decides which text box is rewritten. Each
    ''' change of index discards whatever was in that box, and picking the already selected index
    ''' again does not raise the event, so choosing a new file needs a different index first.
    ''' </summary>
    Private Sub comboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles questionTypeComboBox.SelectedIndexChanged, answerTypeComboBox.SelectedIndexChanged
        Dim imageFile = ""
        Dim soundFile = ""
        Dim theCombo As ComboBox = TryCast(sender, ComboBox)
        Dim theTextBox As TextBox = Nothing
        If theCombo.Equals(questionTypeComboBox) Then
            theTextBox = cardEditorQuestionBox
        Else
            theTextBox = cardEditorAnswerBox
        End If
        ' Reset to editable first so that returning to index 0 lets the user type again after a
        ' file type had locked the box.
        theTextBox.ReadOnly = False
        'clear the text field and combo box
        theTextBox.Text = ""
        theCombo.Text = ""

        ' Index 1 stores one image path, 2 one audio path and 3 both. Each case writes a different
        ' three-character prefix ahead of the path, and an empty result from selectFile (cancel or
        ' error) is replaced by placeholder text, which still receives the prefix.
        If (theCombo.SelectedIndex = 1) Then
            imageFile = selectFile("Image Files(*.bmp;*.jpg;*.gif)|*.bmp;*.jpg;*.gif")
            If (imageFile = "") Then
                imageFile = "No image file Selected"
            End If
            theTextBox.Text = Chr(123) + Chr(36) + Chr(73) + imageFile
            theTextBox.ReadOnly = True

        ElseIf (theCombo.SelectedIndex = 2) Then
            soundFile = selectFile("Audio Files(*.mp3;*.wav)|*.mp3;*.wav")
            If (soundFile = "") Then
                soundFile = "No audio file Selected."
            End If
            theTextBox.Text = Chr(123) + Chr(36) + Chr(83) + soundFile
            theTextBox.ReadOnly = True
        ElseIf (theCombo.SelectedIndex = 3) Then
            MessageBox.Show("Choose Image File First", "Image File")

            imageFile = selectFile("Image Files(*.bmp;*.jpg;*.gif)|*.bmp;*.jpg;*.gif")
            If (imageFile = "") Then
                imageFile = "No picture file selected."
            End If
            MessageBox.Show("Choose Audio File", "Sound File")
            soundFile = selectFile("Audio Files(*.mp3;*.wav)|*.mp3;*.wav")
            If (soundFile = "") Then
                soundFile = "No audio file selected."
            End If

            ' The two paths are joined by three repeated separator characters. With a.jpg and
            ' b.wav the box holds the prefix, then a.jpg, the three separators, then b.wav.
            theTextBox.Text = Chr(123) + Chr(36) + Chr(66) + imageFile + Chr(38) + Chr(38) + Chr(38) + soundFile
            theTextBox.ReadOnly = True

        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        ' A caller can check this result before reading cardQuestion and cardAnswer.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Helper to choose a file matching the given filter
    ''' </summary>
    ''' <returns>returns a string the selected file</returns>
    Public Function selectFile(ByVal filter As String) As String
        Dim unexpectedError As Boolean
        Dim fileDialog As OpenFileDialog = New OpenFileDialog

        Dim result As DialogResult
        'this will be used to get the file location info
        Dim fName As String = ""
        Try

            fileDialog.AddExtension = True
            fileDialog.Multiselect = False
            fileDialog.Filter = filter
            result = fileDialog.ShowDialog()

            If (result = DialogResult.OK) Then
                ' These are dialog option properties, so this condition is not a check on the
                ' chosen file itself.
                If (fileDialog.CheckFileExists And fileDialog.CheckPathExists) Then
                    fName = fileDialog.FileName

                End If
            End If
        Catch exc1 As AccessViolationException
            ' On any exception the stack trace is shown, fName stays empty and the flag triggers a
            ' second summary message after disposal.
            MsgBox(exc1.StackTrace.ToString)
            unexpectedError = True
        Catch exc As Exception
            MsgBox(exc.StackTrace.ToString)
            unexpectedError = True
        Finally
            ' The dialog is disposed on every path, including after an exception.
            fileDialog.Dispose()
            If unexpectedError Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
        Return fName
    End Function

    ''' <summary>
    ''' Gives info on how to set question type
    ''' </summary>
    Public Sub questionType_Info(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles questionTypeComboBox.MouseHover, questionTypeLabel.MouseHover
        ' The tooltip text is rebuilt and reassigned to both the combo box and its label on every
        ' hover.
        Dim instructions As String = "Select the type of question for this card: " + vbCrLf + _
        "Text, Image, Sound, Image & Sound"
        cardEditorToolTip.SetToolTip(questionTypeComboBox, instructions)
        cardEditorToolTip.SetToolTip(questionTypeLabel, instructions)
    End Sub

    ''' <summary>
    ''' Gives info on how to set question data
    ''' </summary>
    Public Sub questionBox_Info(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cardEditorQuestionBox.MouseHover, cardQuestionLabel.MouseHover
        ' Explains that choosing a file fills the box, matching how the selection handler writes
        ' the reference and sets ReadOnly.
        Dim instructions As String = "If you would like the card to display text data, " + vbCrLf + _
        "type your data in the text box." + vbCrLf + vbCrLf + _
        "If you select an image/audio file, you do not need " + vbCrLf + "to type anything. " + _
        "The Card Editor will automatically " + vbCrLf + "input your file information into the text box."
        cardEditorToolTip.SetToolTip(cardEditorQuestionBox, instructions)
        cardEditorToolTip.SetToolTip(cardQuestionLabel, instructions)
    End Sub

    ''' <summary>
    ''' Gives info on how to set answer type
    ''' </summary>
    Public Sub AnswerType_Info(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles answerTypeComboBox.MouseHover, answerTypeLabel.MouseHover
        Dim instructions As String = "Select the type of answer for this card: " + vbCrLf + _
        "Text, Image, Sound, Image & Sound"
        ' Assigned to both controls so either one shows the help, whichever raised the hover.
        cardEditorToolTip.SetToolTip(answerTypeComboBox, instructions)
        cardEditorToolTip.SetToolTip(answerTypeLabel, instructions)
    End Sub

    ''' <summary>
    ''' Gives info on how to set answer data
    ''' </summary>
    Public Sub answerBox_Info(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cardEditorAnswerBox.MouseHover, cardAnswerLabel.MouseHover
        Dim instructions As String = "If you would like the card to display text data, " + vbCrLf + _
        "type your data in the text box." + vbCrLf + vbCrLf + _
        "If you select an image/audio file, you do not need " + vbCrLf + "to type anything. " + _
        "The Card Editor will automatically " + vbCrLf + "input your file information into the text box."
        ' Answer-side counterpart of questionBox_Info, with identical help text on the answer box
        ' and its label.
        cardEditorToolTip.SetToolTip(cardEditorAnswerBox, instructions)
        cardEditorToolTip.SetToolTip(cardAnswerLabel, instructions)
    End Sub
End Class

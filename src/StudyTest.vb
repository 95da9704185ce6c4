Imports WMPLib

''' <summary>
''' Study screen for one deck. setDeck must run before any Next, Previous, Shuffle or Reset, because
''' those read virtualDeck and cardList, which stay Nothing until then.
''' </summary>
Public Class StudyTest

    'note:
    '1 Denotes Question Side
    '2 Denotes Answer Side
    Const QUESTION As Integer = 1
    Const ANSWER As Integer = 2

    ''' <summary>
    ''' Holds the side the next Next press will show, not the side on screen. After a question is
    ''' shown it holds ANSWER, and after an answer it holds QUESTION.
    ''' </summary>
    Private elementSelector As Integer = QUESTION
    ''' <summary>
    ''' Position in virtualDeck of the current card. -1 means no card has been shown yet, so the
    ''' first Next moves it to 0.
    ''' </summary>
    Private deckIndex As Integer = 0

    ''' <summary>
    ''' Indexes 0 to 7 line up with the first eight backgroundComboBox items. Index 0 is Nothing,
    ''' for the plain grey choice.
    ''' </summary>
    Private backgrounds(7) As Image
    ''' <summary>
    ''' Wrapped text for the card. Only indexes 1 to 11 are drawn, one per ruled line, and index 0
    ''' is never written with text.
    ''' </summary>
    Private stringLines(11) As String
    Private cardList As List(Of Card)

    Private programUnlock As Boolean = True

    'a track of the current displayed deck id
    Private currentProductNumber As String
    'a track of the current displayed registration key
    Private currentRegistrationKey As String

    'the media player
    Private WithEvents Player As WindowsMediaPlayer

    'allows each deck to be shuffled independent of each other
    Private virtualDeck() As Integer
    ''' <summary>
    ''' Sets the identity order 0, 1, 2, ..., so position n shows cardList(n).
    ''' </summary>
    Private Sub fillVirtualDeck()
        Dim position As Integer
        Dim upperBound As Integer = virtualDeck.Length - 1
        For position = 0 To upperBound
            virtualDeck(position) = position
        Next
    End Sub
    ''' <summary>
    ''' For a length of 0, ReDim with upper bound -1 gives an empty array. Next then exits at once,
    ''' and shuffle and reset loop zero times.
    ''' </summary>
    Private Sub loadVirtualDeck(ByVal length As Integer)
        ReDim virtualDeck(length - 1)

    End Sub
    Public Sub setDeck(ByVal deck As Deck, ByVal productNumber As String, ByVal registrationKey As String)
        currentProductNumber = productNumber
        currentRegistrationKey = registrationKey
        'A List(of Card) is the generic
        'equivallent to an ArrayList()
        cardList = deck.deckCards
        ' loadVirtualDeck must come before fillVirtualDeck, which writes into the array it sizes.
        loadVirtualDeck(cardList.Count)
        fillVirtualDeck()
    End Sub
    'clear the text from the card
    Private Sub clearCardLines()
        Dim lineIndex As Integer
        cardLabel.Text = ""
        Dim upperBound As Integer = stringLines.Length - 1
        For lineIndex = 0 To upperBound
            stringLines(lineIndex) = ""
        Next
        ' Repaints at once so the cleared card shows even if nothing is written after.
        cardLabel.Refresh()
    End Sub
    'customized sub routine to perform word-wrap on the card
    Private Sub writeCard(ByVal str As String)
        'first, clear the card
        clearCardLines()

        'word-wrap settings at 60 wide
        Dim tokenIndex As Integer
        ' A token joins the current line only while the line, trailing spaces included, plus that
        ' token stays under 60 characters. Example: a 55-character line and "seven" make 60, so
        ' "seven" starts the next line.
        Dim lineLength As Integer = 60

        'define arrays which give us string tokens
        'arrays are intentionally meant to last
        Dim strTokens As List(Of String)
        Dim lineIndex As Integer
        Dim tokenizer As New StringTokenizer
        ' Newlines are removed first, so the only line breaks are the ones made here.
        str = tokenizer.deleteNewLines(str)
        tokenizer.setTokenizer(str)
        strTokens = tokenizer.getStringTokens
        Dim currentLine As String = Nothing
        ' Numbering starts at 1 to match the first ruled line the Paint handler writes on.
        lineIndex = 1

        'cycle and store word tokens into each line
        Dim checkString As String = Nothing
        For tokenIndex = 0 To strTokens.Count - 1
            checkString = checkString + strTokens(tokenIndex)
            If checkString.Length < lineLength Then
                currentLine = (currentLine + strTokens(tokenIndex)) + " "
                checkString = currentLine
            Else
                ' The card has 11 ruled lines. Once the last is full, the words after it are not shown.
                If lineIndex = stringLines.Length - 1 Then Exit For
                stringLines(lineIndex) = currentLine
                lineIndex = lineIndex + 1
                currentLine = strTokens(tokenIndex) + " "
                checkString = currentLine
            End If
        Next
        ' Stores the last partial line. Without this the final words never reach the card.
        stringLines(lineIndex) = currentLine
        cardLabel.Refresh()

    End Sub
    'draw the card
    Private Sub cardLabel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles cardLabel.Paint
        'attempts to draw the text which is currently
        'stored in stringLines()
        'based on indicies 1-11 until the card is filled
        'starts drawing at index 0 (first blank line)

        'based on current x, y coordinates and the line color
        'the base font height
        Dim customFont As Font

        Dim xLoc As Integer = 0
        Dim widthLoc As Integer = 532

        Dim topLineY As Integer = 43
        Dim bottomLineY As Integer

        ' Used only as the y of the red margin line (46 and 47), just under the double blue line
        ' at 43 and 44.
        Dim redLineY As Integer = 46

        Dim lineSpace As Integer = 27
        Dim textHeight As Integer
        Dim lineSpaces(11) As Integer

        'populate the array so that we have
        'a y coordinate based on where it is on a card
        '(based upon the lined style index cards)
        lineSpaces(0) = 0
        lineSpaces(1) = topLineY
        lineSpaces(2) = lineSpaces(1) + 33
        For line = 3 To 11
            lineSpaces(line) = lineSpaces(line - 1) + lineSpace
        Next
        'set the font based on user selection
        'if any exception is thrown, attempt to load a serif font
        Try
            ' Whatever text is selected is passed as the family name, including the "Select Font"
            ' prompt at index 0. The Catch covers names the Font constructor rejects.
            customFont = New Drawing.Font(Convert.ToString(Me.fontComboBox.SelectedItem), 12, FontStyle.Bold)
        Catch ex As Exception
            customFont = New Drawing.Font("Serif", 12, FontStyle.Bold)
        End Try


        'draw the notebook lines
        If elementSelector = QUESTION Then

            'draw the blue line which acts as the top margin

            e.Graphics.DrawLine(System.Drawing.Pens.DarkBlue, xLoc, topLineY, widthLoc, topLineY)

            ' This block runs only when elementSelector is QUESTION. Because elementSelector holds
            ' the next side, that is while an answer or a start message is on the card, so a
            ' question face is drawn without lines.
            e.Graphics.DrawLine(System.Drawing.Pens.DarkBlue, xLoc, topLineY + 1, widthLoc, topLineY + 1)
            'draw the red line
            e.Graphics.DrawLine(System.Drawing.Pens.DarkRed, xLoc, redLineY, widthLoc, redLineY)
            e.Graphics.DrawLine(System.Drawing.Pens.DarkRed, xLoc, redLineY + 1, widthLoc, redLineY + 1)

            'draw the rest of the blue lines
            For line = 2 To 11
                e.Graphics.DrawLine(System.Drawing.Pens.DarkBlue, xLoc, lineSpaces(line), widthLoc, lineSpaces(line))
            Next
            'draw the black line which acts as the bottom margin
            bottomLineY = lineSpaces(11) + 9
            e.Graphics.DrawLine(System.Drawing.Pens.Black, xLoc, bottomLineY, widthLoc, bottomLineY)
        End If
        'try to draw the text 

        Try
            ' Each line's text starts font.Height above its rule, plus 3, so the text rests on the
            ' rule. A taller font moves text upward rather than spacing the lines further apart.
            textHeight = customFont.Height

            'draw each string 
            e.Graphics.DrawString(stringLines(1), customFont, Brushes.Black, xLoc + 10, (lineSpaces(1) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(2), customFont, Brushes.Black, xLoc + 10, (lineSpaces(2) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(3), customFont, Brushes.Black, xLoc + 10, (lineSpaces(3) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(4), customFont, Brushes.Black, xLoc + 10, (lineSpaces(4) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(5), customFont, Brushes.Black, xLoc + 10, (lineSpaces(5) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(6), customFont, Brushes.Black, xLoc + 10, (lineSpaces(6) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(7), customFont, Brushes.Black, xLoc + 10, (lineSpaces(7) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(8), customFont, Brushes.Black, xLoc + 10, (lineSpaces(8) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(9), customFont, Brushes.Black, xLoc + 10, (lineSpaces(9) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(10), customFont, Brushes.Black, xLoc + 10, (lineSpaces(10) - textHeight) + 3)
            e.Graphics.DrawString(stringLines(11), customFont, Brushes.Black, xLoc + 10, (lineSpaces(11) - textHeight) + 3)

        Catch ex As Exception
            'if some kind of exception occurs, show a warning
            MessageBox.Show("An unknown error has occurred." _
               + ControlChars.NewLine + "Select a different font and try again", _
               "Unknown Card Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'reset the font to the default style
            customFont = New Drawing.Font("Serif", 12, FontStyle.Bold)
            'reset the card
            Me.cardLabel.Refresh()
        End Try
        customFont.Dispose()

    End Sub
    'code to handle form loading and opening
    Private Sub StudyTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Trial limits: Previous, Shuffle, Reset, the background picker and the whole Navigate
        ' menu are disabled. Next stays enabled and is capped in stNextButton_Click.
        MessageBox.Show("This trial version of Study Cardz contains limited functionality." + ControlChars.NewLine + ControlChars.NewLine + "To enjoy the full benefits of this program, please visit www.flashcards.example for more information.", "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
        stPreviousButton.Enabled = False
        stShuffleButton.Enabled = False
        stResetButton.Enabled = False
        backgroundComboBox.Enabled = False
        stNavMenu.Enabled = False
        programUnlock = True
        ' Must exist before any navigation, since nextItem, shuffleDeck, resetDeck and quitItem
        ' all call Player.controls.stop.
        Player = New WindowsMediaPlayerClass()
        elementSelector = QUESTION

        'set the deck index to a preset (non-allowed) value
        'setting this to (-1) guaruntees that a valid index exists
        'when the program begins, the progam begins to increment by 1
        '(0), (1), etc

        deckIndex = -1

        'load font combo box items
        loadCardFontComboBox()
        'load the card background images
        loadCardBackgroundImages()
        'load the card background combo box items
        loadCardBackgroundComboBox()

        'write the starter directions on the card
        writeCard("Your subject has been loaded. Press Next to begin.")

        currentStatusLabel.Text = "Waiting for next card."

        ' The form now has its final size. Where auto scaling moved the controls after Resize
        ' placed them (Mono's larger default font), they are placed again.
        StudyTest_Resize(sender, e)

    End Sub
    'resize the form routine; causes all objects to relocate appropriately
    Private Sub StudyTest_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Positions use the outer Me.Width and Me.Height, borders and title bar included, so
        ' centring is against the window rather than the client area.
        Dim cardLabelHeight As Integer = Me.cardLabel.Height
        Dim cardLabelWidth As Integer = Me.cardLabel.Width

        'originally locates the card in the center of the screen
        Dim cardLocation As Point = New Point((Me.Width \ 2) - (cardLabelWidth \ 2), (Me.Height \ 2) - (cardLabelHeight \ 2))

        'aligns the shadow relative to the card's position
        Dim shadowLocation As Point = New Point((Me.Width \ 2) - ((cardLabelWidth - 10) \ 2), (Me.Height \ 2) - ((cardLabelHeight - 10) \ 2))

        ' Shifted right by one eighth of the card width, 66 pixels for 535, so the 441-pixel
        ' picture stays inside the card (66 + 441 = 507).
        Dim infoBoxLocation As Point = New Point((Me.Width \ 2) - (cardLabelWidth \ 2) + (cardLabelWidth \ 8), (Me.Height \ 2) - (cardLabelHeight \ 2))

        ' For the 535 by 331 card, integer halves give 267 - 262 = 5 and 165 - 160 = 5, so the
        ' shadow sits 5 pixels right of and below the card.
        Me.cardLabel.Location = cardLocation
        Me.cardShadowLabel.Location = shadowLocation
        Me.infoPictureBox.Location = infoBoxLocation

        'set the locations of spin box, text box, card, buttons to correspond with dynamic location

        Me.backgroundComboBox.Location = New Point((Me.Width - 175), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) - 90)
        ' These controls and the buttons below stack at 30-pixel steps around the vertical middle,
        ' all keyed to stNextButton's height. Changing that height moves them all.
        Me.fontComboBox.Location = New Point((Me.Width - 175), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) - 60)

        'set button locations

        Me.stNextButton.Location = New Point((Me.Width - 150), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) - 15)
        Me.stPreviousButton.Location = New Point((Me.Width - 150), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) + 15)
        Me.stShuffleButton.Location = New Point((Me.Width - 150), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) + 45)
        Me.stResetButton.Location = New Point((Me.Width - 150), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) + 75)
        Me.stQuitButton.Location = New Point((Me.Width - 150), (Me.Height \ 2) - (Me.stNextButton.Height \ 2) + 140)

    End Sub

    ''' <summary>
    ''' Returns to the ContentManager through quitItem.
    ''' </summary>
    Private Sub Player_MediaError(ByVal pMediaObject As Object) Handles Player.MediaError
        'if an error was encountered while loading the associating sound
        'media file, close the program and prompt the user to check
        'the file

        MessageBox.Show("Unable to play audio file.", "Audio Player Error")
        quitItem()
    End Sub
    'procedure to handle what occurs next
    Private Sub nextItem()
        'clear our sound and image files
        infoPictureBox.Image = Nothing
        infoPictureBox.Visible = False
        infoPictureBox.SendToBack()
        ' Stops any sound still playing from the previous card before a new side loads.
        Player.controls.stop()

        ' Each call shows one side. With QUESTION next it advances deckIndex and shows that card's
        ' question. With ANSWER next it shows the answer at the same deckIndex. After the last
        ' answer, Next still clears the picture and stops the sound before returning.
        Dim totalLength As Integer = virtualDeck.Length
        Dim cardText As String = ""
        Dim controlCode As String = ""
        Dim controlCodeData As String = ""
        Dim controlCodeDataImage As String = ""
        Dim loadAtControlCode As Boolean = False


        If elementSelector = QUESTION Then
            ' deckIndex runs from -1 to totalLength - 2 here, so the increment lands on 0 to
            ' totalLength - 1.
            If deckIndex >= -1 And deckIndex < (totalLength - 1) Then
                'increment the deck
                deckIndex += 1

                cardText = (cardList(virtualDeck(deckIndex))).question
                ' A question shorter than 3 characters gets "...", which matches no control code.
                If cardText.Length >= 3 Then
                    controlCode = cardText.Substring(0, 3)
                Else
                    controlCode = "..."
                End If

                elementSelector = ANSWER
                loadAtControlCode = True
            Else
                Exit Sub
            End If
        ElseIf elementSelector = ANSWER Then
            ' The Else case is reached through previousItem from the first card's question. It
            ' shows nothing and leaves deckIndex at 0 with QUESTION next, so the following Next
            ' advances to index 1.
            If deckIndex >= 0 Then

                cardText = (cardList(virtualDeck(deckIndex))).answer
                elementSelector = QUESTION
                loadAtControlCode = True
            Else
                elementSelector = QUESTION
                deckIndex = 0
            End If
        End If
        Try
            If loadAtControlCode = True Then

                'these are emergency if-statements that check on
                'the length of a string before conducting our
                'every necessary substring() methods

                If cardText.Length >= 3 Then
                    ' Answers get their control code here. Questions already have one from above.
                    controlCode = cardText.Substring(0, 3)
                End If
                ' "{$I" plus a path shows an image, "{$S" plus a path plays a sound, and "{$B"
                ' shows an image and sets a sound. Anything else is text for the card. Matching is
                ' exact and case-sensitive.
                If controlCode = "{$I" Then
                    'removing the controlcode
                    controlCodeData = cardText.Substring(3)
                    ' On a missing file the card text and the status line are left unchanged, but
                    ' elementSelector has already advanced.
                    If My.Computer.FileSystem.FileExists(controlCodeData) = False Then
                        cardText = " "
                        MessageBox.Show("There was a problem loading the required image file." + ControlChars.NewLine + "Please return to the Content Manager and verify the correct location of the image file after testing is complete.", "Image File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' Text lines are cleared so the card under the picture is blank.
                        ' BringToFront keeps the picture above cardLabel.
                        clearCardLines()
                        infoPictureBox.Visible = True
                        Me.infoPictureBox.ImageLocation = controlCodeData
                        infoPictureBox.BringToFront()
                        currentStatusLabel.Text = "Card: " + CStr(deckIndex + 1) + " of " + CStr(totalLength)
                    End If

                ElseIf controlCode = "{$S" Then
                    'removing the controlcode
                    controlCodeData = cardText.Substring(3)
                    If My.Computer.FileSystem.FileExists(controlCodeData) = False Then
                        cardText = " "
                        MessageBox.Show("There was a problem loading the required audio file." + ControlChars.NewLine + "Please return to the Content Manager and verify the correct location of the audio file after testing is complete.", "Audio File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        cardText = "(Sound)"
                        ' Setting URL loads the file. A load failure raises Player.MediaError,
                        ' which returns to the ContentManager.
                        Player.URL = controlCodeData
                        Player.controls.play()

                        writeCard(cardText)
                        currentStatusLabel.Text = "Card: " + CStr(deckIndex + 1) + " of " + CStr(totalLength)
                    End If

                ElseIf controlCode = "{$B" Then
                    'there should be two sets

                    Dim filePosition As Integer = cardText.IndexOf("&&&")
                    'removing the controlcode
                    'program will not encounter an out of boundary exception
                    'because the IDE verifies ahead of time that this particular
                    'editable card exists in this manner

                    controlCodeDataImage = cardText.Substring(3, filePosition - 3)
                    ' Example: "{$Bpic.png&&&clip.wav" has "&&&" at 10, so the image is
                    ' Substring(3, 7) = "pic.png" and the sound is Substring(13) = "clip.wav".
                    ' Without "&&&", IndexOf returns -1, Substring(3, -4) throws, and the Catch
                    ' below reports a database error.
                    controlCodeData = cardText.Substring(filePosition + 3)

                    ' Or evaluates both checks, and either missing file stops the whole card.
                    If My.Computer.FileSystem.FileExists(controlCodeDataImage) = False Or My.Computer.FileSystem.FileExists(controlCodeData) = False Then
                        cardText = " "
                        MessageBox.Show("There was a problem finding one of the required audio/image files." + ControlChars.NewLine + "Please return to the Content Manager and verify the correct location of each file after testing is complete.", "Audio/Image File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        clearCardLines()
                        infoPictureBox.Visible = True
                        Me.infoPictureBox.ImageLocation = controlCodeDataImage
                        infoPictureBox.BringToFront()
                        Player.URL = controlCodeData

                        currentStatusLabel.Text = "Card: " + CStr(deckIndex + 1) + " of " + CStr(totalLength)

                    End If

                Else

                    writeCard(cardText)
                    currentStatusLabel.Text = "Card: " + CStr(deckIndex + 1) + " of " + CStr(totalLength)
                End If


            End If
        Catch ex As Exception
            ' Any exception from the steps above ends here. The card is rewritten blank, and
            ' elementSelector stays advanced.
            cardText = " "
            MessageBox.Show("An error occurred while retrieving information from the database." + ControlChars.NewLine + "Please check the data stored in the Content Manager.", "Unknown Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            writeCard(cardText)
            currentStatusLabel.Text = "Unknown Database Error Occurred"
        End Try

    End Sub
    'procedure to handle what occurs previous
    Private Sub previousItem()
        'decrement the card
        'only occurs if a user selects the previous option
        If deckIndex = -1 Then
            'do nothing in the case of the index being (-1)<0
        Else
            ' Stepping back one index and then calling nextItem shows the neighbouring side. From
            ' a question at index k it shows the answer of k - 1. From an answer at k it shows the
            ' question of k.
            If deckIndex > -1 Then
                deckIndex -= 1
            End If

            nextItem()
        End If
    End Sub
    ''' <summary>
    ''' Reorders only virtualDeck, so cardList keeps its order and resetDeck can restore it. A
    ''' one-card deck calls rnd.Next(0, 1), which returns 0, so the card swaps with itself.
    ''' </summary>
    Private Sub shuffleDeck()
        'shuffle algorithm
        Player.controls.stop()
        clearCardLines()

        Dim rnd As Random
        Dim cycle As Integer
        Dim start As Integer
        Dim temp As Integer

        ' A new Random is seeded from the clock, so two shuffles very close together can give the
        ' same order.
        rnd = New Random()

        For cycle = 0 To virtualDeck.Length - 1
            start = rnd.Next(0, virtualDeck.Length)
            temp = virtualDeck(start)
            virtualDeck(start) = virtualDeck(cycle)
            virtualDeck(cycle) = temp
        Next
        ' Shuffle and reset both return to the start state: no card shown and the question side
        ' next.
        deckIndex = -1
        elementSelector = QUESTION
        writeCard("Cards have been shuffled. Press Next to begin.")
        currentStatusLabel.Text = "The deck of cards have been shuffled."
    End Sub
    Private Sub resetDeck()
        'return the cards to their original order, pre-shuffle
        Player.controls.stop()
        clearCardLines()
        Dim count As Integer
        Dim length As Integer = virtualDeck.Length - 1
        For count = 0 To length
            virtualDeck(count) = count
        Next
        deckIndex = -1
        elementSelector = QUESTION

        writeCard("Cards have been reset. Press Next to begin")
        currentStatusLabel.Text = "The deck of cards has been reset its original order."
    End Sub
    ''' <summary>
    ''' ContentManager is re-enabled and shown before Close, so the Quit button and the File menu
    ''' both return to it.
    ''' </summary>
    Private Sub quitItem()
        Player.controls.stop()
        ContentManager.Enabled = True
        ContentManager.Visible = True
        Me.Close()
    End Sub

    Private Sub stFile_Event(ByVal sender As Object, ByVal e As System.EventArgs) Handles stFileMenuQuit.Click
        quitItem()
    End Sub
    ''' <summary>
    ''' The menu items share one handler and are told apart by reference. The Navigate menu is
    ''' disabled in Load, so in the trial none of these run.
    ''' </summary>
    Private Sub stNavigate_Event(ByVal sender As Object, ByVal e As System.EventArgs) Handles stNavMenuNext.Click, stNavMenuPrevious.Click, stNavMenuReset.Click, stNavMenuShuffle.Click
        If sender.Equals(stNavMenuNext) Then
            nextItem()
        ElseIf sender.Equals(stNavMenuPrevious) Then
            previousItem()
        ElseIf sender.Equals(stNavMenuReset) Then
            resetDeck()
        ElseIf sender.Equals(stNavMenuShuffle) Then
            shuffleDeck()

        End If

    End Sub
    Private Sub stHelp_Event(ByVal sender As Object, ByVal e As System.EventArgs) Handles stHelpInstructions.Click, stHelpImage.Click, stHelpSound.Click, stHelpAbout.Click
        If sender.Equals(stHelpInstructions) Then
            Dim message As String = _
            "This is the Study Test which simulates a deck of real index cards." + ControlChars.NewLine + _
            ControlChars.NewLine + _
            "From here, you can take advantage of a wide variety of user-interface options to enhance your learning experience." + ControlChars.NewLine + _
            ControlChars.NewLine + _
            "Navigate through the deck using the directional buttons: Next and Previous" + ControlChars.NewLine + _
            ControlChars.NewLine + _
            "Arrange the deck using the ordering buttons: Reset or Shuffle" + ControlChars.NewLine + _
            ControlChars.NewLine + _
            "Create an index card environment that suits your personal needs by browsing through various backgrounds and fonts." + ControlChars.NewLine + _
            ControlChars.NewLine + _
            "If you have any problems, please visit us on the web or email for additional information:"

            Dim titleBarMessage As String = "Study Cardz Test - Instructions"
            Dim help As New HelpMessageBox(titleBarMessage, message)
            help.ShowDialog()
        ElseIf sender.Equals(stHelpImage) Then
            Dim message As String = _
            "If you encounter any problem loading images, please make sure the selected pathname to the file is correct." + ControlChars.NewLine + ControlChars.NewLine + _
            "Sometimes the pathname can become inadvertently changed during the editing process." + ControlChars.NewLine + ControlChars.NewLine + _
            "However, if you have any problem loading images and need help, please email immediately and we will do our best to resolve your problem."
            Dim titleBarMessage As String = "Study Cardz Test - Images"
            Dim help As New HelpMessageBox(titleBarMessage, message)
            help.ShowDialog()
        ElseIf sender.Equals(stHelpSound) Then
            Dim message As String = _
            "A few problems can occur when loading a sound file used for card information. The first troubleshooting step is to ensure the pathname to the file is current and accurate. Secondly, the sounds are played through the Windows Media Player Plug-in. Check to make sure you have a Windows Media Player installed and the updates are current." + ControlChars.NewLine + ControlChars.NewLine + _
            "If you are encountering problems with sound issues and need assistance, please email us immediately and we will do our best to resolve your problem."
            Dim titleBarMessage As String = "Study Cardz Test - Sounds"
            Dim help As New HelpMessageBox(titleBarMessage, message)
            help.ShowDialog()
        ElseIf sender.Equals(stHelpAbout) Then
            Dim information As New AboutBox(currentProductNumber, currentRegistrationKey)
            information.ShowDialog()
        End If
    End Sub
    Private Sub loadCardFontComboBox()
        Dim installedFonts As New System.Drawing.Text.InstalledFontCollection

        Me.fontComboBox.Items.Add("Select Font")
        For Each family In installedFonts.Families

            Me.fontComboBox.Items.Add(family.Name)
        Next
        ' Setting SelectedIndex raises SelectedIndexChanged, which repaints the card.
        Me.fontComboBox.SelectedIndex = 0
    End Sub
    Private Sub fontComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontComboBox.SelectedIndexChanged
        Me.cardLabel.Refresh()
    End Sub
    ''' <summary>
    ''' Index 0 gives plain dark grey, 1 to 7 the matching backgrounds image, and 8 opens a colour
    ''' picker. Cancelling the picker keeps the current background.
    ''' </summary>
    Private Sub cardBackgroundComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backgroundComboBox.SelectedIndexChanged
        'set immediately after population
        If backgroundComboBox.SelectedIndex = -1 Then
            ' SelectedIndex is -1 while no item is selected.
            Exit Sub
        End If
        Dim indexPosition As Integer = Me.backgroundComboBox.SelectedIndex
        If indexPosition = 0 Then
            Me.cardBackgroundPicturebox.BackColor = Color.DarkGray
            Me.cardBackgroundPicturebox.Image = Nothing


        ElseIf indexPosition <= 7 Then

            Me.cardBackgroundPicturebox.Image = backgrounds(Me.backgroundComboBox.SelectedIndex)

        Else

            'set the color dialog
            Dim colorDialog As New ColorDialog()
            ' Only the basic palette is offered, and the custom colour section cannot be opened.
            colorDialog.AllowFullOpen = False



            'if the user has selected ok
            If (colorDialog.ShowDialog() = DialogResult.OK) Then
                'set the background, form's color to the selected color
                Me.cardBackgroundPicturebox.BackColor = colorDialog.Color
                Me.cardBackgroundPicturebox.Image = Nothing
                Return

            End If

        End If

    End Sub
    Private Sub loadCardBackgroundComboBox()
        'add the background object as well.
        'if a user decides to chose a solid background
        'color, it will automatically set pictureBoxImage to null.

        Me.backgroundComboBox.Items.Add("Select Background")
        ' Item positions must match the backgrounds indexes. "Select A Color" at 8 lies past the
        ' array and is handled separately.
        Me.backgroundComboBox.Items.Add("Desk")
        Me.backgroundComboBox.Items.Add("Grass")
        Me.backgroundComboBox.Items.Add("Alone")
        Me.backgroundComboBox.Items.Add("Crimson Lunar")
        Me.backgroundComboBox.Items.Add("Mountain Sunset")
        Me.backgroundComboBox.Items.Add("Beach Sunset")
        Me.backgroundComboBox.Items.Add("Understanding")
        Me.backgroundComboBox.Items.Add("Select A Color")
        ' Raises SelectedIndexChanged, which applies the dark grey default.
        Me.backgroundComboBox.SelectedIndex = 0

    End Sub
    Private Sub loadCardBackgroundImages()
        'increased indexes for easier model-view-control access
        Me.backgrounds(0) = Nothing
        Me.backgrounds(1) = My.Resources.deskBackground
        Me.backgrounds(2) = My.Resources.grassBackground
        Me.backgrounds(3) = My.Resources.aloneBackground
        Me.backgrounds(4) = My.Resources.moonBackground
        Me.backgrounds(5) = My.Resources.mountainSunsetBackground
        Me.backgrounds(6) = My.Resources.beachSunsetBackground
        Me.backgrounds(7) = My.Resources.deepBackground

    End Sub
    Private Sub studyTestQuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stQuitButton.Click
        quitItem()
    End Sub
    Private Sub stNextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stNextButton.Click
        ' Next runs only while deckIndex is below 5. The last side it can show is the question at
        ' index 5, the sixth card, and that card's answer is not reached.
        If deckIndex < 5 Then
            nextItem()
        Else

            MessageBox.Show("This trial version of Study Cardz contains limited functionality." + ControlChars.NewLine + ControlChars.NewLine + "To enjoy the full benefits of this program, please visit www.flashcards.example for more information.", "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub stPreviousButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stPreviousButton.Click
        previousItem()
    End Sub

    Private Sub stShuffleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stShuffleButton.Click
        shuffleDeck()
    End Sub

    Private Sub stResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stResetButton.Click
        resetDeck()
    End Sub
    ''' <summary>
    ''' Hovering the background clears the status text and the background's tooltip.
    ''' </summary>
    Private Sub studyTest_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles cardBackgroundPicturebox.MouseHover
        Dim message As String = ""
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.cardBackgroundPicturebox, message)
    End Sub
    Private Sub fontCombobox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles fontComboBox.MouseHover
        Dim message As String = "Select a font to be displayed on the card."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.fontComboBox, message)
    End Sub
    Private Sub cardBackgroundCombobox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles backgroundComboBox.MouseHover
        Dim message As String = "Select a background to be displayed behind the card."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.backgroundComboBox, message)
    End Sub
    Private Sub stNextButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles stNextButton.MouseHover
        Dim message As String = "View next question or answer."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.stNextButton, message)
    End Sub
    Private Sub stPreviousButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles stPreviousButton.MouseHover
        Dim message As String = "View previous question or answer."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.stPreviousButton, message)
    End Sub
    Private Sub stShuffleButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles stShuffleButton.MouseHover
        Dim message As String = "Arrange the cards in random order."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.stShuffleButton, message)
    End Sub
    Private Sub stResetButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles stResetButton.MouseHover
        Dim message As String = "Reset the cards to their original order."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.stResetButton, message)
    End Sub
    Private Sub stQuitButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles stQuitButton.MouseHover
        Dim message As String = "Terminate the test and return to the Content Manager."
        Me.currentStatusLabel.Text = message
        Me.studyTestToolTip.SetToolTip(Me.stQuitButton, message)
    End Sub
    Private Sub purchaseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.flashcards.example")
    End Sub
End Class

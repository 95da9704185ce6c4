' Holds registry names, file names, error texts and help texts as public strings, and drives hover
' help for the ContentManager form. Each WithEvents field takes a control from ContentManager when
' this class is constructed, which attaches the MouseHover handlers below to it, so those controls
' must already exist. Every handler builds one message and writes it to the form's status strip
' label. It also sets that message as the hovered control's tooltip, so the status bar changes at
' once and the tooltip appears on later hovers. The question, answer and test handlers read the
' current selection from ContentManager.allDecks to put its name in the message.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Xml

Public Class StatusInformation
    ''' <summary>
    ''' Two line breaks in a row, used to leave a blank line between the paragraphs of the help
    ''' texts below.
    ''' </summary>
    Private dnl As String = vbNewLine & vbNewLine 'Double New Line

    'XML Strings:
    Public PROGRAM_REGISTRY_INFO As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\Study Cardz"
    Public DATABASE_FILE As String = "studyCardzDatabase.xml"
    Public DLL_FILE As String = "studyCardzConfig.dll"
    ''' <summary>
    ''' Names of registry values, kept beside the uninstall key path above.
    ''' </summary>
    Public REGVALUE_RegistrationKey As String = "RegistrationKey"
    Public REGVALUE_DatabaseKey As String = "DatabasePath"
    Public REGVALUE_ProductNumber As String = "ProductNumber"

    'ContentManager Error Info:
    Public REG_ERROR As String = "Registry Error"
    Public VAL_ERROR As String = "Program Validation Error"
    Public PROG_TERM_ERROR As String = "Program Termination Error"

    Public CML_ExText As String = "Content Manager Load Error"
    ''' <summary>
    ''' Captions are copied from the shared category strings above. Instance field initializers run
    ''' in declaration order, so REG_ERROR, VAL_ERROR and PROG_TERM_ERROR must stay declared before
    ''' the captions that use them, or those captions would be Nothing.
    ''' </summary>
    Public CML_ExCap As String = PROG_TERM_ERROR

    ''' <summary>
    ''' Each _ExText and _ExCap pair gives a message and the caption that goes with it, so one
    ''' category string can serve several messages.
    ''' </summary>
    Public GRK_ExText As String = "getRegistrationKey() Error: Unable to extract registration key."
    Public GRK_ExCap As String = REG_ERROR

    Public VP_PN_ExText As String = "validateProgram() Error: Product Number Double-Check"
    Public VP_PN_ExCap As String = VAL_ERROR

    Public VP_ExText As String = "Program Validation Failed"
    Public VP_ExCap As String = VAL_ERROR

    'HelpForm Info:
    Public helpMenuInstructions As String = "Help Menu - Instructions"
    ''' <summary>
    ''' Paragraphs are joined with dnl, so each one is followed by a blank line. The text ends on a
    ''' colon with no contact details after it, and helpMenuInstructions is the title that goes with
    ''' it.
    ''' </summary>
    Public helpInstructions As String = "Creating a test can be accomplished in a few easy steps." + dnl _
                                        + "Simply add a subject, which will serve as an individual deck of cards, and then add cards containing your information." + dnl _
                                        + "When you are complete, press ""Begin Test"" to start a a flash-card test on the information of the cards contained within the selected subject." + dnl _
                                        + "Use the Subject and Card user options to add, edit, and delete various subjects and cards as necessary." + dnl _
                                        + "If you have any problems, please visit us on the web or email for additional information:"

    Public helpMenuSubject As String = "Help Menu - Subject"
    ''' <summary>
    ''' Same layout as helpInstructions, ending on the same closing sentence; helpMenuSubject is its
    ''' title.
    ''' </summary>
    Public helpSubject As String = "Each ""Subject"" is a virtual deck of cards." + dnl _
                                   + "Use the Subject menu options to add, rename, and delete subjects as necessary." + dnl _
                                   + "Once a Subject is created, add cards to that subject by using the Card menu options. When finished, select ""Begin Test""to start a flash-card test on the information contained within the selected Subject." + dnl _
                                   + "For example, you can create a Subject named ""History"" and add various cards about historic events. When complete, select ""Begin Test"" to start testing." + dnl _
                                   + "If you have any problems, please visit us on the web or email for additional information:"

    Public helpMenuCard As String = "Help Menu - Card"
    ''' <summary>
    ''' Same layout and closing sentence as the other help texts; helpMenuCard is its title.
    ''' </summary>
    Public helpCard As String = "In order to add cards to any Subject deck, you must first ensure a Subject is selected in the Subject List. Then, you create cards by selecting the ""Add Card"" button. This will initiate the Card Editor which allows you to determine what content will be displayed on the card. Each card can contain: text, image, sound, or image & sound." + dnl _
                                  + "Cards can be easily managed by selecting various options within the Card Options Menu, such as: add, edit, and delete." + dnl _
                                  + "You can initiate the Study Cardz self-test at anytime by selecting ""Begin Test""." + dnl _
                                  + "If you have any problems, please visit us on the web or email for additional information:"

    'ContentManager Elements:
    Private WithEvents cm As Form = ContentManager
    Private WithEvents deleteDeckButton As Button = ContentManager.deleteSubjectButton
    Private WithEvents renameDeckButton As Button = ContentManager.renameSubjectButton
    Private WithEvents addDeckButton As Button = ContentManager.addSubjectButton
    Private WithEvents addCardButton As Button = ContentManager.addCardButton
    Private WithEvents editCardButton As Button = ContentManager.editCardButton
    Private WithEvents deleteCardButton As Button = ContentManager.deleteCardButton
    Private WithEvents exitButton As Button = ContentManager.exitButton
    Private WithEvents saveButton As Button = ContentManager.saveButton
    Private WithEvents startTestButton As Button = ContentManager.beginButton
    Private WithEvents subjectListBox As ListBox = ContentManager.subjectListBox
    Private WithEvents cardListBox As ListBox = ContentManager.cardListBox
    Private WithEvents subjectListLabel As Label = ContentManager.subjectListLabel
    Private WithEvents cardListLabel As Label = ContentManager.cardListLabel
    Private WithEvents manageDeckGroupBox As GroupBox = ContentManager.subjectGroupBox
    Private WithEvents manageCardGroupBox As GroupBox = ContentManager.cardGroupBox
    Private WithEvents currentCardGroupBox As GroupBox = ContentManager.currentCardGroupBox
    Private WithEvents currentQuestionTextBox As TextBox = ContentManager.currentQuestionTextBox
    Private WithEvents currentAnswerTextBox As TextBox = ContentManager.currentAnswerTextBox
    Private WithEvents currentQuestionLabel As Label = ContentManager.currentQuestionLabel
    Private WithEvents currentAnswerLabel As Label = ContentManager.currentAnswerLabel
    Private WithEvents contentManagerStatusLabel As ToolStripStatusLabel = ContentManager.contentManagerStatusLabel
    Private WithEvents contentManagerToolTip As ToolTip = ContentManager.contentManagerToolTip

    'ContentManager Info:
    Private Sub contentManagerClear_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles cm.MouseHover
        ' Hovering the bare form surface clears the status label and the form's own tooltip, so a
        ' message from the last control hovered does not linger.
        Dim str As String = ""
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(cm, str)
    End Sub

    ''' <summary>
    ''' The group box handlers fire only when the pointer rests on the box itself, not on the
    ''' buttons inside it, which have their own handlers.
    ''' </summary>
    Private Sub manageDeckGroupBox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles manageDeckGroupBox.MouseHover
        Dim str As String = "Add, rename, or delete a subject."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(manageDeckGroupBox, str)
    End Sub

    ''' <summary>
    ''' One handler serves both the list and its label and sets the tooltip on both, so hovering
    ''' either one gives the same text.
    ''' </summary>
    Private Sub subjectListBox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles subjectListBox.MouseHover, subjectListLabel.MouseHover
        Dim str As String = "Current list of content subjects."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(subjectListBox, str)
        contentManagerToolTip.SetToolTip(subjectListLabel, str)
    End Sub

    Private Sub addDeckButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles addDeckButton.MouseHover
        Dim str As String = "Add a new subject."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(addDeckButton, str)
    End Sub

    Private Sub renameDeckButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles renameDeckButton.MouseHover
        Dim str As String = "Rename currently selected subject."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(renameDeckButton, str)
    End Sub

    Private Sub deleteDeckButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles deleteDeckButton.MouseHover
        Dim str As String = "Delete the currently selected subject."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(deleteDeckButton, str)
    End Sub

    ''' <summary>
    ''' The wording says rename, while the card group's buttons shown here are add, edit and delete.
    ''' </summary>
    Private Sub manageCardGroupBox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles manageCardGroupBox.MouseHover
        Dim str As String = "Add, rename, or delete a card."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(manageCardGroupBox, str)
    End Sub

    ''' <summary>
    ''' Like the subject list handler, this covers the list and its label together.
    ''' </summary>
    Private Sub cardListBox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles cardListBox.MouseHover, cardListLabel.MouseHover
        Dim str As String = "Current list of subject cards."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(cardListBox, str)
        contentManagerToolTip.SetToolTip(cardListLabel, str)
    End Sub

    Private Sub addCardButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles addCardButton.MouseHover
        Dim str As String = "Add a new card to the currently selected subject."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(addCardButton, str)
    End Sub

    Private Sub editCardButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles editCardButton.MouseHover
        Dim str As String = "Edit the contents of the currently selected card."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(editCardButton, str)
    End Sub

    Private Sub deleteCardButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles deleteCardButton.MouseHover
        Dim str As String = "Delete the currently selected card."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(deleteCardButton, str)
    End Sub

    Private Sub currentCardGroupBox_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles currentCardGroupBox.MouseHover
        Dim str As String = "Displays the contents of any selected card."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(currentCardGroupBox, str)
    End Sub

    Private Sub currentQuestionTextBoxLabel_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles currentQuestionTextBox.MouseHover, currentQuestionLabel.MouseHover
        Dim str As String = Nothing
        ' SelectedIndex is -1 when no card is selected. Otherwise the deck is taken from the
        ' subject list's index and the card from the card list's index, so the lookup relies on a
        ' subject being selected whenever a card is. For example, subject 1 and card 0 read
        ' allDecks(1).deckCards(0), and the card's ToString supplies its name.
        If cardListBox.SelectedIndex <> -1 Then
            str = "Question content of " + ContentManager.allDecks(subjectListBox.SelectedIndex).deckCards(cardListBox.SelectedIndex).ToString
        Else
            str = "Displays the question content of a selected card."
        End If
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(currentQuestionTextBox, str)
        contentManagerToolTip.SetToolTip(currentQuestionLabel, str)
    End Sub

    Private Sub currentAnswerTextBoxLabel_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles currentAnswerTextBox.MouseHover, currentAnswerLabel.MouseHover
        Dim str As String = Nothing
        ' Same lookup as the question handler, with answer wording; it has the same need for a
        ' selected subject when a card is selected.
        If cardListBox.SelectedIndex <> -1 Then
            str = "Answer content of " + ContentManager.allDecks(subjectListBox.SelectedIndex).deckCards(cardListBox.SelectedIndex).ToString
        Else
            str = "Displays the answer content of a selected card."
        End If
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(currentAnswerTextBox, str)
        contentManagerToolTip.SetToolTip(currentAnswerLabel, str)
    End Sub

    ''' <summary>
    ''' The plain button handlers below use fixed text, with no dependence on what is selected.
    ''' </summary>
    Private Sub exitButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitButton.MouseHover
        Dim str As String = "Exit the program."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(exitButton, str)
    End Sub

    Private Sub saveButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles saveButton.MouseHover
        Dim str As String = "Save the current settings of your Study Cardz Content Manager."
        contentManagerStatusLabel.Text = str
        contentManagerToolTip.SetToolTip(saveButton, str)
    End Sub

    ''' <summary>
    ''' The message follows the current subject selection, so it is rebuilt on every hover rather
    ''' than set once.
    ''' </summary>
    Private Sub startTestButton_Info(ByVal sender As Object, ByVal e As System.EventArgs) Handles startTestButton.MouseHover
        Dim str As String = Nothing
        Dim deckName As String = Nothing

        ' With no subject selected there is no deck to name, so a prompt is shown. Otherwise the
        ' selected index picks the deck; for example, SelectedIndex 1 reads allDecks(1).deckName
        ' into the message.
        If subjectListBox.SelectedIndex = -1 Then
            str = "Select a subject to begin your test."
            contentManagerStatusLabel.Text = str
            contentManagerToolTip.SetToolTip(startTestButton, str)
        Else
            deckName = ContentManager.allDecks(subjectListBox.SelectedIndex).deckName
            str = "Begin a test of subject: " + deckName
            contentManagerStatusLabel.Text = str
            contentManagerToolTip.SetToolTip(startTestButton, str)
        End If

    End Sub

End Class

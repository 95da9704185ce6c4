Imports System.IO
Imports Microsoft.Win32
Public Class ContentManager
    Const PROGRAM_REGISTRY_INFO As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\Study Cardz"
    Const DATABASE_FILE As String = "studyCardzDatabase.xml"
    Const DLL_FILE As String = "studyCardzConfig.dll"
    Dim DATABASE_PATH As String = ""
    Dim closeError As Boolean = False 'boolean value to determine whether program exit is error/customer request
    Dim newSave As Boolean = False 'boolean value to determine if database content has been modified
    Public allDecks As New List(Of Deck) 'create a collection of decks
    Public contentDatabase As ContentDatabase = Nothing 'create an instance of a contentDatabase object
    Dim progData As StatusInformation 'create an instance of program status/informative messages
    Dim productFullVersion As Boolean = True 'defines whether or not this is the full version of the software
    Dim currentProductNumber As String = ""
    Dim currentRegistrationKey As String = ""
    Dim firstRun As Boolean = True

#Region "Initialization and Setup"
    '/*******************************************************************************
    '// Function name  : ContentManager_Load
    '// Description    : Event that is thrown when the Content Manager initiates
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Load event
    '*******************************************************************************/
    Private Sub ContentManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '**************************************************************************
        Try
            ' Reset on every load so the first registration check after start-up opens the
            ' registration box without the "invalid" label.
            firstRun = True
            progData = New StatusInformation() 'initialize progData
            'set database file path with the call to getDatabasePath()
            DATABASE_PATH = getDatabasePath()
            ' The config file must exist before setProductNumber runs, because getProductNumber
            ' reads its first line. When the file is missing, a new random one is written, so the
            ' product number changes.
            If My.Computer.FileSystem.FileExists(DATABASE_PATH & DLL_FILE) = False Then
                createProductNumberFile()
            End If
            ' Writes to HKEY_LOCAL_MACHINE. If the process cannot open or create that key, the
            ' exception reaches the Catch below and the form closes.
            setProductNumber()
            ' Every load overwrites the stored registration key with "TRIAL VERSION", whatever was
            ' stored before.
            setTrialRegistrationKey()
            If My.Computer.FileSystem.FileExists(DATABASE_PATH & DATABASE_FILE) Then

            End If

            ' Both flags are cleared before the database loads. Any edit or error from an earlier
            ' session does not carry over.
            closeError = False 'boolean value to determine whether program exit is error/customer request
            newSave = False 'boolean value to determine if database content has been modified

            'initialize instance of contentDatabase object
            contentDatabase = New ContentDatabase(DATABASE_PATH, DATABASE_FILE)

            'load the initial settings contained in the database file
            closeError = contentDatabase.loadCurrentDeckSettings(allDecks)

            'if there was an error loading the database, then we must terminate the program immediately
            If closeError Then
                ' closeError stays True, so contentManagerFormClosing_Action skips the save prompt
                ' for this close.
                Me.Close()
                Exit Sub
            End If

            'populate subjectListBox with values in the allDecks collection
            updateSubjectListBox_Action(sender, e)

            'based on the selected value in the subjectListBox, load the appropriate deck cards in cardListBox
            cardListBox_SelectedIndexChanged(sender, e)

            'if there are one or more subjects, then set the first subject in the list as the current selection
            If subjectListBox.Items.Count >= 1 Then
                ' Setting SelectedIndex raises SelectedIndexChanged, which refills cardListBox for
                ' the first subject.
                subjectListBox.SelectedIndex = 0
            End If

            'final revision of loading to ensure all subject and card data is present and visible on startup
            contentManagerStatusLabel.Text = "Welcome to Study Cardz"
            ' Cached once here and handed to StudyTest in startTest_Action. Later registry changes
            ' are not seen by a test started in this session.
            currentProductNumber = getProductNumber()
            currentRegistrationKey = getRegistrationKey()
            MessageBox.Show("This trial version of Study Cardz contains limited functionality." & ControlChars.NewLine _
                    & ControlChars.NewLine & "To enjoy the full benefits of this program, please visit www.flashdeck.example for more information." _
                    & ControlChars.NewLine & ControlChars.NewLine & "If you decide to purchase Study Cardz, please remember to completely uninstall this trial version before installing the full version.", _
                   "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            closeError = True
            MessageBox.Show(progData.CML_ExText, progData.CML_ExCap, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '**************************************************************************
    End Sub
    ''' <summary>
    ''' Returns "" when the registration value is absent, and Nothing when the registry cannot be
    ''' read after the error box has been shown. Callers must allow for both.
    ''' </summary>
    Private Function getRegistrationKey() As String
        Try
            Dim regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(PROGRAM_REGISTRY_INFO)
            Dim fullKey As String = CStr(regKey.GetValue(progData.REGVALUE_RegistrationKey, ""))
            regKey.Close()
            Return fullKey
        Catch ex As Exception
            MessageBox.Show(progData.GRK_ExText, progData.GRK_ExCap, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    Private Function getProductNumber() As String
        Try
            ' Only the first line of the config file is used. The other lines written by
            ' createProductNumberFile are never read here.
            Dim lineReadQueue() As String = File.ReadAllLines(DATABASE_PATH & DLL_FILE)
            ' The line is parsed as hexadecimal into a Long. Text that is empty or not hexadecimal
            ' throws and falls to the Catch.
            Dim firstNumber As Long = Convert.ToInt64(lineReadQueue(0), 16)
            Dim secondString As String = Convert.ToString(firstNumber)
            ' Takes the characters at indexes 1, 3, 5, 7 and 9 of the decimal string, so that
            ' string needs at least 10 digits. Example: "123456789012345678" gives "24680", and
            ' the reverse below gives "08642".
            secondString = secondString.Substring(1, 1) & secondString.Substring(3, 1) & secondString.Substring(5, 1) & secondString.Substring(7, 1) & secondString.Substring(9, 1)
            Dim finalString As String = StrReverse(secondString)
            Return finalString
        Catch ex As Exception
            ' Any failure writes a fresh config file and tries again. The retry reads new random
            ' data, so a different product number is returned.
            createProductNumberFile()
            Return getProductNumber()
        End Try
    End Function
    Private Sub createProductNumberFile()
        ' Indexes 0 to 20, i.e. 21 lines. The loop below fills every one.
        Dim fillArray(20) As String
        Dim tempHexCode As String
        Dim number As New Random
        Dim n1, n2, n3 As Long
        Dim lineIndex As Integer = 0
        Do
            ' Random.Next excludes the upper bound, so each value is six digits from 100000 to
            ' 999998.
            n1 = number.Next(100000, 999999)
            n2 = number.Next(100000, 999999)
            n3 = number.Next(100000, 999999)
            ' The three numbers are joined as text into an 18-digit decimal string. The largest,
            ' 999998999998999998, still fits in Int64, and Hex stores it as hexadecimal for
            ' getProductNumber to reverse.
            tempHexCode = Hex(Convert.ToInt64(Convert.ToString(n1 & n2 & n3)))
            fillArray(lineIndex) = tempHexCode
            lineIndex += 1
        Loop While (lineIndex <= 20)
        ' Overwrites any existing config file. DATABASE_PATH is joined without a separator, so it
        ' must end with one.
        File.WriteAllLines(DATABASE_PATH & DLL_FILE, fillArray)
    End Sub
    ''' <summary>
    ''' Returns "" when the registry value is missing. The files are then looked up relative to the
    ''' current working directory.
    ''' </summary>
    Private Function getDatabasePath() As String
        Dim storeDirectory As String = ""
        'open a CreateSubKey object in the LRM (local registry of machine) containing our program values
        Dim regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(PROGRAM_REGISTRY_INFO)
        'get database path contained within program registry values
        storeDirectory = CStr(regKey.GetValue(progData.REGVALUE_DatabaseKey, ""))
        regKey.Close() 'close registry key access
        Return storeDirectory
    End Function
    Private Sub setProductNumber()
        Dim regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(PROGRAM_REGISTRY_INFO)
        ' Calls getProductNumber, which may itself regenerate the config file before the value is
        ' stored.
        regKey.SetValue(progData.REGVALUE_ProductNumber, getProductNumber)
        regKey.Close()
    End Sub
    Private Sub setTrialRegistrationKey()
        setRegistrationKey("TRIAL VERSION")
    End Sub
    ''' <summary>
    ''' Overwrites the stored registration key. Both the trial marker and a key entered in
    ''' RegistrationBox go through here.
    ''' </summary>
    Private Sub setRegistrationKey(ByVal regKey As String)
        Dim ourRegistrationKey As RegistryKey = Registry.LocalMachine.CreateSubKey(PROGRAM_REGISTRY_INFO)
        ourRegistrationKey.SetValue(progData.REGVALUE_RegistrationKey, regKey)
        ourRegistrationKey.Close()
    End Sub
    Private Sub validateProgram()
        'set Registry locations
        Dim regProductNumber As String = ""
        Dim regRegistrationKey As String = ""
        Dim regCalcNumber As String = ""

        Dim regKey As RegistryKey
        regKey = Registry.LocalMachine.CreateSubKey(PROGRAM_REGISTRY_INFO)
        regProductNumber = CStr(regKey.GetValue(progData.REGVALUE_ProductNumber, ""))
        regRegistrationKey = CStr(regKey.GetValue(progData.REGVALUE_RegistrationKey, ""))
        regKey.Close()
        ' The expected key digits come from the stored product number, reversed. Example: "08642"
        ' becomes "24680".
        regCalcNumber = StrReverse(regProductNumber)
        Dim incChar(0) As Char
        incChar = regCalcNumber.ToCharArray
        ' Each character is moved back one code point, with "0" wrapping to "9". Example: "24680"
        ' becomes "13579". Characters that are not digits are shifted the same way and can never
        ' match the parsed digits below.
        For i = 0 To incChar.Length - 1
            If incChar(i).Equals(Convert.ToChar("0")) Then
                incChar(i) = Convert.ToChar("9")
            Else
                incChar(i) = Convert.ToChar(Convert.ToInt32(incChar(i)) - 1)
            End If
        Next
        regCalcNumber = Convert.ToString(New String(incChar))
        Try
            Dim calcKey As String = ""
            Dim currentPos As Integer = 0
            ' Reads the registration key at indexes 0, 7, 14, 21 and 28, so the key needs at least
            ' 29 characters. A shorter key makes Substring throw, and so does an empty key or
            ' "TRIAL VERSION".
            For j = 0 To 4
                ' Each picked character is parsed as a number. A character that is not a digit
                ' throws and is treated as a key that does not match.
                calcKey += Convert.ToString(Convert.ToInt32(regRegistrationKey.Substring(currentPos, 1)))
                currentPos += 7
            Next
            ' Any mismatch is turned into an exception so that the failure path below handles
            ' every invalid case in one place.
            If calcKey.Equals(regCalcNumber) = False Then
                Throw New Exception
            End If
        Catch ex As Exception
            Dim requestRegistrationKeyWindow As New RegistrationBox
            requestRegistrationKeyWindow.prodNumber = getProductNumber()
            ' firstRun is False only after a key was entered in this session, so the label marks a
            ' repeated attempt and not the first prompt.
            If firstRun = False Then
                requestRegistrationKeyWindow.invalidLabel.Visible = True
            End If
            If requestRegistrationKeyWindow.ShowDialog = Windows.Forms.DialogResult.OK Then
                firstRun = False
                ' The entered key is stored first, and validateProgram then checks it again from
                ' the registry. This repeats until a key matches or the user cancels.
                setRegistrationKey(requestRegistrationKeyWindow.userRegKey)
                validateProgram()
            Else
                MessageBox.Show(progData.VP_ExText, progData.VP_ExCap, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Cancelling the registration box closes the Content Manager. closeError is not
                ' set here, so the save prompt in FormClosing can still appear.
                Me.Close()
            End If
        End Try
    End Sub
#End Region

#Region "Menu Strip, Title Bar, and Subform Calls"
    ''' <summary>
    ''' All four Help items share this handler, and sender decides which box is shown.
    ''' </summary>
    Private Sub menuHelp_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpCard.Click, menuHelpInstructions.Click, menuHelpSubject.Click, menuHelpAbout.Click
        If sender.Equals(menuHelpInstructions) Then
            Dim messageForm As New HelpMessageBox(progData.helpMenuInstructions, progData.helpInstructions)
            messageForm.ShowDialog()
        ElseIf sender.Equals(menuHelpSubject) Then
            Dim messageForm As New HelpMessageBox(progData.helpMenuSubject, progData.helpSubject)
            messageForm.ShowDialog()
        ElseIf sender.Equals(menuHelpCard) Then
            Dim messageForm As New HelpMessageBox(progData.helpMenuCard, progData.helpCard)
            messageForm.ShowDialog()
        ElseIf sender.Equals(menuHelpAbout) Then
            Dim aboutForm As AboutBox
            Dim fullString As String
            If productFullVersion Then
                ' The About box shows the stored registration key. After load this is "TRIAL
                ' VERSION", because setTrialRegistrationKey runs on every start.
                fullString = getRegistrationKey()
            Else
                fullString = "Trial Version - Product Not Registered"
            End If
            ' getProductNumber is called again here and may regenerate the config file if it can
            ' no longer be read.
            aboutForm = New AboutBox(getProductNumber, fullString)
            aboutForm.ShowDialog()
        End If
    End Sub
    Private Sub contentMenuFile_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFileStart.Click, menuFileSave.Click, menuFileExit.Click
        If sender.Equals(menuFileStart) Then
            startTest_Action(sender, e)
        ElseIf sender.Equals(menuFileSave) Then
            saveContent_Action(sender, e)
        ElseIf sender.Equals(menuFileExit) Then
            exitProgram_Action(sender, e)
        End If
    End Sub
    Private Sub menuEditSubject_Event(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSubjectAdd.Click, menuSubjectDelete.Click, menuSubjectRename.Click
        If sender.Equals(menuSubjectAdd) Then
            ' The menu goes through addSubjectButton_Click and not addSubject_Action, so the trial
            ' subject limit applies to the menu as well.
            addSubjectButton_Click(sender, e)
        ElseIf sender.Equals(menuSubjectDelete) Then
            deleteDeck_Action(sender, e)
        ElseIf sender.Equals(menuSubjectRename) Then
            renameDeck_Action(sender, e)
        End If
    End Sub
    Private Sub menuEditCard_Event(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuCardAdd.Click, menuCardDelete.Click, menuCardEdit.Click
        If sender.Equals(menuCardAdd) Then
            ' The menu goes through addCardButton_Click, so the trial card limit applies to the
            ' menu as well.
            addCardButton_Click(sender, e)
        ElseIf sender.Equals(menuCardDelete) Then
            deleteCard_Action(sender, e)
        ElseIf sender.Equals(menuCardEdit) Then
            editCard_Action(sender, e)
        End If
    End Sub
#End Region

#Region "User-Initiated Events"
    Private Function isUnlocked() As Boolean
        Return True
    End Function
    '/*******************************************************************************
    '// Function name  : addSubjectButton_Click
    '// Description    : Event that is thrown when the user presses the add subject button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub addSubjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addSubjectButton.Click
        Dim deckCount As Integer = 0
        deckCount = allDecks.Count

        ' Trial limit: a subject can be added only while no subject exists, so at most one is
        ' created here.
        If deckCount >= 1 Then
            MessageBox.Show("This trial version of Study Cardz contains limited functionality." & ControlChars.NewLine _
                    & ControlChars.NewLine & "To enjoy the full benefits of this program, please visit www.flashdeck.example for more information.", _
                   "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            addSubject_Action(sender, e)
        End If
    End Sub
    '/*******************************************************************************
    '// Function name  : renameDeckButton_Click
    '// Description    : Event that is thrown when the user presses the rename deck button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub renameDeckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles renameSubjectButton.Click
        renameDeck_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : deleteDeckButton_Click
    '// Description    : Event that is thrown when the user presses the delete deck button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub deleteDeckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteSubjectButton.Click
        deleteDeck_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : addCardButton_Click
    '// Description    : Event that is thrown when the user presses the add card button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub addCardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addCardButton.Click
        ' With no subject, addCard_Action shows the warning for a missing selection, and
        ' the lookup below is never reached.
        If allDecks.Count = 0 Then 'no subject yet, let addCard_Action show its warning
            addCard_Action(sender, e)
            Exit Sub
        End If
        ' Counts the cards of the selected subject.
        Dim cardCount As Integer = allDecks(subjectListBox.SelectedIndex).deckCards.Count

        ' Adding is allowed while there are 4 or fewer cards, so the deck stops at 5. Example: 4
        ' cards allows a 5th; 5 cards shows the trial message.
        If cardCount <= 4 Then
            addCard_Action(sender, e)
        Else
            MessageBox.Show("This trial version of Study Cardz contains limited functionality." & ControlChars.NewLine _
                    & ControlChars.NewLine & "To enjoy the full benefits of this program, please visit www.flashdeck.example for more information.", _
                   "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Exit Sub
    End Sub
    Private Sub editCardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editCardButton.Click
        editCard_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : deleteCardButton_Click
    '// Description    : Event that is thrown when the user presses the delete card button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub deleteCardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteCardButton.Click
        deleteCard_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : startTestButton_Click
    '// Description    : Event that is thrown when the user presses the start button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub startTestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles beginButton.Click
        startTest_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : saveButton_Click
    '// Description    : Event that is thrown when the user presses the save button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click
        saveContent_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : exitButton_Click
    '// Description    : Event that is thrown when the user presses the exit button
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub exitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitButton.Click
        exitProgram_Action(sender, e)
    End Sub
#End Region

#Region "Further UI Refreshes"
    '/*******************************************************************************
    '// Function name  : subjectListBox_SelectedIndexChanged()
    '// Description    : Event that is thrown when the selected index of subjectListBox is changed
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub subjectListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles subjectListBox.SelectedIndexChanged
        updateCardListBox_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : cardListBox_SelectedIndexChanged()
    '// Description    : Event that is thrown when the selected index of cardListBox is changed
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub cardListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cardListBox.SelectedIndexChanged
        updateCurrentDisplayData_Action(sender, e)
    End Sub
#End Region

#Region "Main Application Control Methods"
    '/*******************************************************************************
    '// Function name  : firstTimeLoad_Action()
    '// Description    : Method called when the program detects no data folder or database file. It will create the necessary folder structure to store the database file
    '// Return type    : N/A
    '// Argument       : None
    '*******************************************************************************/
    Private Sub firstTimeLoad_Action()
        Try
            MessageBox.Show("Thank you for trying Study Cardz." & ControlChars.NewLine & ControlChars.NewLine & _
                            "In the future, run Study Cardz from your Start Menu -> All Programs -> Study Cardz" & ControlChars.NewLine & ControlChars.NewLine & _
                            "To uninstall Study Cardz, use your Windows uninstall utility located in the Control Panel", _
                            "Study Cardz V3")
            My.Computer.FileSystem.CreateDirectory(DATABASE_PATH)
            Dim newFileInfo(4) As String
            newFileInfo(0) = "Warning: This folder contains your StudyCardz database file: studyCardzDatabase.xml"
            newFileInfo(1) = ControlChars.NewLine
            newFileInfo(2) = "If the database file is deleted or modified, your previously saved database of subjects and cards will be corrupted and your information could be permanently erased."
            newFileInfo(3) = ControlChars.NewLine
            newFileInfo(4) = "However, if you would like to delete the Study Cardz program, you may safely delete this folder."
            File.WriteAllLines(DATABASE_PATH & "README.TXT", newFileInfo)
        Catch ex As Exception
            closeError = True
            MessageBox.Show("First Time Load Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
    End Sub
    '/*******************************************************************************
    '// Function name  : ContentManager_FormClosing()
    '// Description    : The final method to run at program exit. This method will ask the user to save their data if necessary before closing the form.
    '// Return type    : N/A
    '// Argument       : Variables associated with the FormClosing event
    '*******************************************************************************/
    Private Sub ContentManager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        contentManagerFormClosing_Action(sender, e)
    End Sub
    '/*******************************************************************************
    '// Function name  : addSubject_Action()
    '// Description    : Allows the user to click on "Add Subject" to add a new subject/deck
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub addSubject_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - Allows the user to click on "Add Subject" to add a new subject/deck
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '
        Try

            Dim inputFromUser As String = InputBox("Enter the name of the new subject:", "Add New Subject", "")
            ' InputBox returns "" on Cancel as well as on empty input, so both are ignored. Names
            ' are not checked for duplicates.
            If inputFromUser <> "" Then 'if the user typed in something then...
                ' The new deck is appended. The list refresh then selects the last item, which is
                ' this deck.
                allDecks.Add(New Deck(inputFromUser)) 'create a new deck with no cards
                newSave = True 'set newSave to true
                updateSubjectListBox_Action(sender, e) 'update the subject list box to show the new deck
                updateCardListBox_Action(sender, e) 'update the card list box contents for said deck
            End If

        Catch ex As Exception
        closeError = True
        MessageBox.Show("Add Action Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************
    End Sub
    '/*******************************************************************************
    '// Function name  : renameDeck_Action()
    '// Description    : Allows the user to click on "Rename Subject" 
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub renameDeck_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If subjectListBox.SelectedIndex = -1 Then 'if there is no selected item in the listbox then...
                Exit Sub
            End If
            ' The index is kept because updateSubjectListBox_Action moves the selection to the
            ' last subject.
            Dim currentSel = subjectListBox.SelectedIndex
            Dim currentDeckName As String = allDecks(subjectListBox.SelectedIndex).deckName 'get the currently selected deck name
            Dim inputFromUser As String = InputBox("Enter the new name of Subject: " & currentDeckName, _
                       "Rename Subject", currentDeckName)
            If inputFromUser <> "" Then
                ' Every card stores its deck name in ofDeck. Each card is renamed too so the two
                ' stay equal.
                allDecks(subjectListBox.SelectedIndex).deckName = inputFromUser
                For Each currentCard As Card In allDecks(subjectListBox.SelectedIndex).deckCards
                    currentCard.ofDeck = inputFromUser
                Next
                newSave = True
                updateSubjectListBox_Action(sender, e)
                updateCardListBox_Action(sender, e)
                ' Setting the index raises SelectedIndexChanged again, which refreshes the cards
                ' of the renamed subject.
                subjectListBox.SelectedIndex = currentSel
            End If
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Rename Action Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
    End Sub
    '/*******************************************************************************
    '// Function name  : deleteDeck_Action()
    '// Description    : Allows the user to click on "Delete Subject" to delete a subject
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub deleteDeck_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If subjectListBox.SelectedIndex = -1 Then 'if there is no selected item in the listbox then...
                Exit Sub
            End If
            Dim currentDeckName As String = allDecks(subjectListBox.SelectedIndex).deckName
            Dim deleteResponse As DialogResult = MessageBox.Show("Delete selected subject: " & currentDeckName & "?", _
                                                                 "Delete Subject", MessageBoxButtons.YesNo, _
                                                                 MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            If deleteResponse = Windows.Forms.DialogResult.Yes Then
                ' Removing at the list index relies on subjectListBox holding the decks in the
                ' same order as allDecks. Each refresh rebuilds it that way.
                allDecks.RemoveAt(subjectListBox.SelectedIndex)
                newSave = True
                ' After the refresh the last remaining subject is selected, or none when the list
                ' is empty.
                updateSubjectListBox_Action(sender, e)
                updateCardListBox_Action(sender, e)
            End If
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Delete Subject Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try

    End Sub
    '/*******************************************************************************
    '// Function name  : addCard_Action()
    '// Description    : Allows the user to click on "Create Card" to create a new card for the selected deck
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub addCard_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - Allows the user to click on "Create Card" to create a new card for the selected deck
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '******************************************************************************
        Try
            If subjectListBox.SelectedIndex = -1 Then 'if no subject is selected...
                MessageBox.Show("A subject must be created or selected before a card can be added.", "Invalid Selection Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning) 'display an error
                Exit Sub
            End If
            ' Assumes the subject list order matches allDecks. Both refresh routines keep that
            ' true.
            Dim currentDeck As Deck = allDecks(subjectListBox.SelectedIndex) 'get the currently selected deck
            Dim cardDialog As CardEditorDialog = New CardEditorDialog(currentDeck.deckName) 'open a dialog box using the card editor form
            If cardDialog.ShowDialog = Windows.Forms.DialogResult.OK Then 'if the user clicks "OK" on the cardDialog, then...
                Dim newCard As Card = New Card() 'create a new card instance
                newCard.ofDeck = currentDeck.deckName 'assign the deck to which it belongs
                newCard.question = cardDialog.cardQuestion 'assign the user-created question to newCard
                newCard.answer = cardDialog.cardAnswer 'assign the user-created answer to newCard
                currentDeck.deckCards.Add(newCard) 'add the newCard card instance to the collection for the current deck
                newSave = True 'set newSave to true
                updateCardListBox_Action(sender, e) 'update the numbering and display for the card list box
                ' New cards are appended, so the last list item is the card just added.
                cardListBox.SelectedIndex = cardListBox.Items.Count - 1 'reselect the newly added card
            End If

        Catch ex As Exception
            closeError = True
            MessageBox.Show("Add Card Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************
    End Sub
    '/*******************************************************************************
    '// Function name  : editCard_Action()
    '// Description    : Allows the user to click on "Edit Card" to edit the selected card for the selected deck
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub editCard_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - Allows the user to click on "Edit Card" to edit the selected card for the selected deck
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '******************************************************************************
        Try
            ' Or evaluates both sides, which is harmless here because SelectedIndex never throws.
            If subjectListBox.SelectedIndex = -1 Or cardListBox.SelectedIndex = -1 Then 'if no subject or card is selected...
                MessageBox.Show("Please ensure a subject and a card is selected before you attempt to edit a card.", "Invalid Selection Warning", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The card is taken from the model and not from the list item. Edits below change the
            ' object held in allDecks directly.
            Dim currentCard As Card = allDecks(subjectListBox.SelectedIndex).deckCards(cardListBox.SelectedIndex)
            ' The index is kept because updateCardListBox_Action moves the selection to the last
            ' card.
            Dim currentCardIndex As Integer = cardListBox.SelectedIndex
            Dim cardDialog As CardEditorDialog = New CardEditorDialog(currentCard.ofDeck)
            cardDialog.cardQuestion = currentCard.question
            cardDialog.cardAnswer = currentCard.answer

            If cardDialog.ShowDialog = Windows.Forms.DialogResult.OK Then 'if the user clicks "OK" on the cardDialog, then...
                currentCard.question = cardDialog.cardQuestion
                currentCard.answer = cardDialog.cardAnswer
                newSave = True 'set newSave to true
                updateCardListBox_Action(sender, e)
                cardListBox.SelectedIndex = currentCardIndex
            End If

        Catch ex As Exception
            closeError = True
            MessageBox.Show("Edit Card Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************
    End Sub
    '/*******************************************************************************
    '// Function name  : deleteCard_Action()
    '// Description    : Allows the user to click on "Delete Card" to delete the selected card from the selected deck
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub deleteCard_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - Allows the user to click on "Delete Card" to delete the selected card from the selected deck
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '
        Try
            If subjectListBox.SelectedIndex = -1 Or cardListBox.SelectedIndex = -1 Then
                MessageBox.Show("Please ensure a subject and a card is selected before you attempt to delete a card.", "Invalid Selection Warning", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim deleteResponse As DialogResult
            ' The prompt shows the card's list text, which includes the number assigned during the
            ' last refresh.
            Dim selectedCard As String = cardListBox.SelectedItem.ToString
            deleteResponse = MessageBox.Show("Delete " & selectedCard & "?", "Delete Card", MessageBoxButtons.YesNo, _
                                            MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If deleteResponse = Windows.Forms.DialogResult.Yes Then
                Dim position As Integer = cardListBox.SelectedIndex
                allDecks(subjectListBox.SelectedIndex).deckCards.RemoveAt(position)
                ' TrimExcess only shrinks the list's capacity. It does not change the card order
                ' or count.
                allDecks(subjectListBox.SelectedIndex).deckCards.TrimExcess() 'remove any unused memory slots
                newSave = True
                ' The refresh renumbers the remaining cards from 1 and selects the last one.
                updateCardListBox_Action(sender, e)
            End If
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Delete Card Event Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************

    End Sub
    '/*******************************************************************************
    '// Function name  : startTest_Action()
    '// Description    : Allows the user to click on "Start Test" atter selecting the subject to test
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub startTest_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - Allows the user to click on "Start Test" atter selecting the subject to test
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '
        If subjectListBox.SelectedIndex <> -1 Then 'if a subject is selected, then...
            ' Uses the card list of the selected subject to decide whether a test can start.
            If cardListBox.Items.Count > 0 Then
                ' Either answer continues to the test. Choosing No keeps the unsaved changes in
                ' memory and newSave stays True.
                If newSave Then 'if the user has made changes but not saved...
                    'then, show a Messagebox asking the user if they want to save 
                    Dim saveResponse As DialogResult
                    saveResponse = MessageBox.Show("Save current content data before continuing?", "Save Study Cardz Database", _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If saveResponse = Windows.Forms.DialogResult.Yes Then 'if user hits the "Yes" button then...
                        saveContent_Action(sender, e) 'save...
                    End If
                End If
                Dim testForm As StudyTest = New StudyTest() 'create a new testForm instance
                ' The selected subject's deck is passed, together with the values cached at load.
                testForm.setDeck(allDecks(subjectListBox.SelectedIndex), currentProductNumber, currentRegistrationKey) 'pass the current subject deck to the testForm object
                ' The form is hidden and disabled rather than closed, so FormClosing and its save
                ' prompt do not run when the test starts.
                Me.Visible = False 'make the form not visible
                Me.Enabled = False 'make the form not enabled
                testForm.Show() 'show the Study Test Form
            Else 'if there are no cards then...
                MessageBox.Show("There are no cards in the selected Subject deck." & ControlChars.NewLine & "Please create cards for the selected subject before testing.", _
                                "No Cards In Current Subject", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button1)
            End If
        Else 'if there is no selected subject, then...
            MessageBox.Show("Please select a subject containing cards before attempting to test.", _
                            "No Subject Selected", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information, _
                            MessageBoxDefaultButton.Button1) 'error out
        End If
    End Sub
    '/*******************************************************************************
    '// Function name  : saveContent_Action()
    '// Description    : Allows the user to click on "Save Changes" and the program will save the contents
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub saveContent_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Catch below reuses this variable, so only NullReferenceException is caught. Any
        ' other exception from the save propagates to the caller.
        Dim currentException As New NullReferenceException
        Try
            ' With no subjects, the empty list is written. True means the failure was already
            ' shown, so the success message is skipped and newSave stays True.
            If contentDatabase.saveCurrentDeckSettings(allDecks) Then Exit Sub 'save!
            contentManagerStatusLabel.Text = "Current content successfully saved."
            MessageBox.Show("Current information saved.", "Save Successful", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' newSave is cleared only after the save call returns. A caught failure leaves it
            ' True, so the close prompt still appears.
            newSave = False
        Catch currentException
        End Try
    End Sub
    '/*******************************************************************************
    '// Function name  : exitProgram_Action
    '// Description    : Allows the user to press "Exit" which will either close without saving... or prompt to save changes
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub exitProgram_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    '/*******************************************************************************
    '// Function name  : updateSubjectListBox_Action
    '// Description    : 
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub updateSubjectListBox_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'updates the listbox contents with values from the allDecks collection
            subjectListBox.Items.Clear() 'clear all items from the SubjectListBox
            allDecks.TrimExcess()
            For Each deck As Deck In allDecks 'For each deck in allDecks, copy it to the SubjectListbox
                ' The Deck objects themselves are added. The text shown is whatever Deck.ToString
                ' returns, and the order matches allDecks.
                subjectListBox.Items.Add(deck)
            Next
            ' Selects the last subject, or -1 when there are none.
            subjectListBox.SelectedIndex = subjectListBox.Items.Count - 1
            ' Called directly so the cards refresh even when the index does not change, as when an
            ' empty list stays at -1.
            subjectListBox_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Update SubjectListbox Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************
    End Sub
    '/*******************************************************************************
    '// Function name  : updateCardListBox_Action()
    '// Description    : 
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub updateCardListBox_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - 
        'Argument - 
        'Return type - N/A
        '******************************************************************************
        Try
            cardListBox.Items.Clear() 'remove items from the cardListBox in preparation to refresh it
            If subjectListBox.SelectedIndex = -1 Then 'if no subject is selected, then...
                cardListBox.SelectedIndex = -1
                ' Clears the question and answer boxes when no subject is selected.
                cardListBox_SelectedIndexChanged(sender, e)
                Exit Sub
            Else 'if a deck is selected, then show the listing and contents of said deck in cardListBox
                allDecks(subjectListBox.SelectedIndex).deckCards.TrimExcess()
                ' Card numbers are 1-based and rebuilt on every refresh, so they stay contiguous
                ' after a delete. Example: deleting card 2 of 3 renumbers the old card 3 as 2.
                Dim count As Integer = 1
                For Each currentCard As Card In allDecks(subjectListBox.SelectedIndex).deckCards 'for each card in the selected deck...
                    currentCard.cardID = Convert.ToString(count) 'set card number for display
                    cardListBox.Items.Add(currentCard) 'add the card into the cardlist box
                    count += 1
                Next
                ' Selects the last card, or -1 when the deck is empty, which shows "No Card
                ' Selected."
                cardListBox.SelectedIndex = cardListBox.Items.Count - 1
                cardListBox_SelectedIndexChanged(Nothing, Nothing)
            End If
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Update Card Listbox Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
        '*******************************************************************************
    End Sub
    '/*******************************************************************************
    '// Function name  : updateCurrentDisplayData_Action()
    '// Description    : 
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub updateCurrentDisplayData_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim currentQuestion As String = Nothing
        Dim currentAnswer As String = Nothing
        Try
            ' OrElse skips the second test when no card is selected. Both indexes must be valid
            ' before the lookups below.
            If cardListBox.SelectedIndex = -1 OrElse subjectListBox.SelectedIndex = -1 Then 'if no card or no subject is selected, then...
                currentQuestion = "No Card Selected."
                currentAnswer = "No Card Selected."
            Else 'if a subject and a card is selected then show that card contents
                currentQuestion = allDecks(subjectListBox.SelectedIndex).deckCards(cardListBox.SelectedIndex).question
                currentAnswer = allDecks(subjectListBox.SelectedIndex).deckCards(cardListBox.SelectedIndex).answer
            End If
            currentQuestionTextBox.Text = currentQuestion
            currentAnswerTextBox.Text = currentAnswer
        Catch ex As Exception
            closeError = True
            MessageBox.Show("Display Current Content Error.", "Program Termination Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Me.Close()
        End Try
    End Sub
    '/*******************************************************************************
    '// Function name  : contentManagerFormClosing_Action()
    '// Description    : Event that is thrown upon the closure of the Content Manager form.
    '//                  This function acts as a last line of defense and will give the user
    '//                  a final chance to save their data, otherwise it will exit gracefully
    '//                  or display an error depending on the type of closure.
    '// Return type    : N/A
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub contentManagerFormClosing_Action(ByVal sender As Object, ByVal e As System.EventArgs)
        'Description - This function acts as a last line of defense and will give the user
        '              a final chance to save their data, otherwise it will exit gracefully
        '              or display an error depending on the type of closure.
        'Argument - Variables associated with the Click event
        'Return type - N/A
        '******************************************************************************
        If closeError = False AndAlso newSave Then 'if there is no error, and the user has changed the content, then...
            Dim saveResponse As DialogResult
            ' There is no Cancel choice, and this handler never cancels the close, so the form
            ' always closes after the prompt.
            saveResponse = MessageBox.Show("Save current content data before closing?", "Save Study Cardz Database", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If saveResponse = Windows.Forms.DialogResult.Yes Then
                ' The empty list is written when no subjects remain. This method does not clear newSave.
                contentDatabase.saveCurrentDeckSettings(allDecks) 'save!
            End If
        End If
        If My.Computer.FileSystem.FileExists(DATABASE_PATH & DATABASE_FILE) Then

        End If
        If My.Computer.FileSystem.DirectoryExists(DATABASE_PATH) Then

        End If
        ' Shown on every close, including closes after an error.
        MessageBox.Show("Thank you for evaluating the trial version of Study Cardz." & ControlChars.NewLine & ControlChars.NewLine & _
                        "If you decide to purchase Study Cardz, please remember to completely uninstall this trial version before installing the full version." _
                        , "Study Cardz Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    '/*******************************************************************************
    '// Function name  : contentMenu_ItemClicked
    '// Description    : Supposedly controls what happens when a menu item is selected
    '// Return type    : N/A 
    '// Argument       : Variables associated with the Click event
    '*******************************************************************************/
    Private Sub contentMenu_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles contentMenu.ItemClicked

    End Sub
#End Region

End Class

Imports Microsoft.Win32

''' <summary>
''' The Content Manager's jobs, each driven as a user drives it.
''' </summary>
Public Class ContentManagerTests
    ''' <summary>
    ''' Title of the notice the trial build shows at start, on exit and when a trial limit refuses
    ''' an action.
    ''' </summary>
    Const TRIAL As String = "Study Cardz Trial Version"
    ''' <summary>
    ''' Uninstall key under HKEY_LOCAL_MACHINE where start-up records the product number and the
    ''' registration key.
    ''' </summary>
    Const REGISTRY_KEY As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\Study Cardz"

    <Fact>
    Public Sub Start_WritesConfigStoresTrialKeyAndLoadsDatabase()
        Ui.Run(Sub(ui)
                   ' A one-card deck saved beforehand lets the test see that start-up loads the
                   ' database into both lists.
                   Ui.SaveDatabase(Ui.Deck("Math", "1+1", "2"))
                   Dim cm = ui.Start()
                   ' Start writes the config file and the uninstall key before the manager is
                   ' shown.
                   Assert.True(File.Exists("studyCardzConfig.dll"))
                   Dim key = Registry.LocalMachine.OpenSubKey(REGISTRY_KEY)
                   ' The product number is exactly five digits, and an unregistered copy stores
                   ' the literal TRIAL VERSION as its registration key.
                   Assert.Matches("^\d{5}$", CStr(key.GetValue("ProductNumber")))
                   Assert.Equal("TRIAL VERSION", key.GetValue("RegistrationKey"))
                   ' Subjects are listed as "Subject: name" and cards as "deck Card: n", numbered
                   ' from 1.
                   Assert.Equal({"Subject: Math"}, cm.subjectListBox.Items.Cast(Of Object).Select(Function(d) d.ToString()))
                   Assert.Equal("Math Card: 1", cm.cardListBox.Items(0).ToString())
                   Assert.Equal("Welcome to Study Cardz", cm.contentManagerStatusLabel.Text)
                   ' A normal start shows only the trial notice, with no error or prompt.
                   Assert.Equal({TRIAL}, ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddSubject_IgnoresEmptyName_AndTrialAllowsOne()
        Ui.Run(Sub(ui)
                   Dim cm = ui.Start()
                   ' An empty subject name creates no deck, though its name prompt still appears
                   ' once in the list of shown boxes.
                   ui.Reply("=")
                   cm.addSubjectButton.PerformClick()
                   Assert.Empty(cm.allDecks)
                   ui.Reply("=Math")
                   ' The menu item adds a subject just as the button does, and the new subject
                   ' becomes the selected one.
                   cm.menuSubjectAdd.PerformClick()
                   Assert.Equal("Math", cm.allDecks.Single().deckName)
                   Assert.Equal(0, cm.subjectListBox.SelectedIndex)
                   ' With one subject in place the trial refuses a second before asking for a
                   ' name: the last box is the trial notice, not a third name prompt.
                   cm.addSubjectButton.PerformClick()
                   Assert.Single(cm.allDecks)
                   Assert.Equal({TRIAL, "Add New Subject", "Add New Subject", TRIAL}, ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub RenameSubject_RenamesDeckAndEveryCard()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "q1", "a1", "q2", "a2"))
                   Dim cm = ui.Start()
                   ui.Reply("=Algebra")
                   ' Renaming rewrites the deck name and the ofDeck field of every card, so the
                   ' cards stay tied to their deck.
                   cm.renameSubjectButton.PerformClick()
                   Assert.Equal("Algebra", cm.allDecks(0).deckName)
                   Assert.All(cm.allDecks(0).deckCards, Sub(c) Assert.Equal("Algebra", c.ofDeck))
                   ui.Reply("=Geometry")
                   ' A second rename through the menu also refreshes the text in the subject list.
                   cm.menuSubjectRename.PerformClick()
                   Assert.Equal("Subject: Geometry", cm.subjectListBox.Items(0).ToString())
                   Assert.All(cm.allDecks(0).deckCards, Sub(c) Assert.Equal("Geometry", c.ofDeck))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSubject_AsksFirst()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "q", "a"))
                   Dim cm = ui.Start()
                   ' No to the confirmation keeps the deck; Yes removes it and empties the subject
                   ' list, and each attempt shows the same confirmation box.
                   ui.Reply("No")
                   cm.deleteSubjectButton.PerformClick()
                   Assert.Single(cm.allDecks)
                   ui.Reply("Yes")
                   cm.menuSubjectDelete.PerformClick()
                   Assert.Empty(cm.allDecks)
                   Assert.Equal(0, cm.subjectListBox.Items.Count)
                   Assert.Equal({TRIAL, "Delete Subject", "Delete Subject"}, ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddCard_NeedsSubject_AndTrialAllowsFive()
        Ui.Run(Sub(ui)
                   Dim cm = ui.Start()
                   ' With no subject selected, adding a card is refused and the last box shown is
                   ' the selection warning.
                   cm.addCardButton.PerformClick()
                   Assert.Equal("Invalid Selection Warning", ui.Shown.Last())
                   ui.Reply("=Math")
                   cm.addSubjectButton.PerformClick()
                   For i = 1 To 5
                       ' Copies the loop counter so the handler built in this pass fills in this
                       ' pass's question and answer.
                       Dim n = i
                       ui.Handle(Of CardEditorDialog)(Sub(d) Ui.Fill(d, "q" & n, "a" & n))
                       ' The first card goes through the menu item and the other four through the
                       ' button, covering both paths.
                       If i = 1 Then cm.menuCardAdd.PerformClick() Else cm.addCardButton.PerformClick()
                   Next
                   Assert.Equal({"q1", "q2", "q3", "q4", "q5"}, cm.allDecks(0).deckCards.Select(Function(c) c.question))
                   Assert.Equal("Math", cm.allDecks(0).deckCards(0).ofDeck)
                   ' Each newly added card becomes the selected one, here the fifth at index 4.
                   Assert.Equal(4, cm.cardListBox.SelectedIndex)
                   ' A sixth card is refused by the trial limit of five per subject: the count
                   ' stays 5 and the trial notice is the last box shown.
                   cm.addCardButton.PerformClick()
                   Assert.Equal(5, cm.allDecks(0).deckCards.Count)
                   Assert.Equal(TRIAL, ui.Shown.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub CardEditor_PicksEachTypeWithFileDialog_AndGivesHoverHelp()
        Ui.Run(Sub(ui)
                   ' Empty files are enough because the test only checks the paths stored on the
                   ' cards.
                   File.WriteAllText("pic.bmp", "") : File.WriteAllText("clip.wav", "")
                   Dim pic = Path.GetFullPath("pic.bmp"), clip = Path.GetFullPath("clip.wav")
                   Ui.SaveDatabase(Ui.Deck("Math"))
                   Dim cm = ui.Start()
                   Dim tip As String = Nothing
                   ui.Handle(Of CardEditorDialog)(
                       Sub(d)
                           ui.Reply("=" & pic)
                           d.questionTypeComboBox.SelectedIndex = 1
                           ui.Reply("=" & clip)
                           d.answerTypeComboBox.SelectedIndex = 2
                           ' With a media type chosen, the question box no longer takes typed
                           ' text.
                           Assert.True(d.cardEditorQuestionBox.ReadOnly)
                           Ui.Hover(d.questionTypeComboBox)
                           tip = d.cardEditorToolTip.GetToolTip(d.questionTypeComboBox)
                           d.okButton.PerformClick()
                       End Sub)
                   cm.addCardButton.PerformClick()
                   ui.Handle(Of CardEditorDialog)(
                       Sub(d)
                           ' Index 3, image and sound, takes two picks, each preceded by a box
                           ' answered OK: first the image, then the sound.
                           ui.Reply("OK", "=" & pic, "OK", "=" & clip)
                           d.questionTypeComboBox.SelectedIndex = 3
                           ' Cancelling the file pick for an image answer still stores the image
                           ' prefix, followed by the text "No image file Selected".
                           ui.Reply("Cancel")
                           d.answerTypeComboBox.SelectedIndex = 1
                           d.okButton.PerformClick()
                       End Sub)
                   cm.addCardButton.PerformClick()
                   Dim cards = cm.allDecks(0).deckCards
                   Assert.Equal("{$I" & pic, cards(0).question)
                   Assert.Equal("{$S" & clip, cards(0).answer)
                   ' A combined card stores the image path and the sound path joined by &&& after
                   ' the {$B prefix.
                   Assert.Equal("{$B" & pic & "&&&" & clip, cards(1).question)
                   Assert.Equal("{$INo image file Selected", cards(1).answer)
                   ' Hovering the type list sets a tooltip that begins with the question-type help
                   ' text.
                   Assert.StartsWith("Select the type of question for this card", tip)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditCard_FillsEditorAndStoresOnOk()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "1+1", "2", "2+2", "4"))
                   Dim cm = ui.Start()
                   cm.cardListBox.SelectedIndex = 0
                   Dim before As String = Nothing
                   ui.Handle(Of CardEditorDialog)(Sub(d)
                                                      ' The editor opens already holding the selected
                                                      ' card's question and answer.
                                                      before = d.cardQuestion & "=" & d.cardAnswer
                                                      Ui.Fill(d, "3+3", "6")
                                                  End Sub)
                   cm.editCardButton.PerformClick()
                   Assert.Equal("1+1=2", before)
                   ' OK stores the edit in the deck and refreshes the answer shown in the manager.
                   Assert.Equal("3+3", cm.allDecks(0).deckCards(0).question)
                   Assert.Equal("6", cm.currentAnswerTextBox.Text)
                   ' Leaving through the exit button discards the change, so the stored question
                   ' stays 3+3.
                   ui.Handle(Of CardEditorDialog)(Sub(d)
                                                      d.cardQuestion = "lost"
                                                      d.exitButton.PerformClick()
                                                  End Sub)
                   cm.menuCardEdit.PerformClick()
                   Assert.Equal("3+3", cm.allDecks(0).deckCards(0).question)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteCard_AsksAndRenumbers()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "q1", "a1", "q2", "a2", "q3", "a3"))
                   Dim cm = ui.Start()
                   cm.cardListBox.SelectedIndex = 1
                   ' No keeps all three cards in place.
                   ui.Reply("No")
                   cm.menuCardDelete.PerformClick()
                   Assert.Equal(3, cm.allDecks(0).deckCards.Count)
                   cm.cardListBox.SelectedIndex = 1
                   ui.Reply("Yes")
                   cm.deleteCardButton.PerformClick()
                   ' Deleting the middle card renumbers the rest as 1 and 2 instead of keeping 1
                   ' and 3.
                   Assert.Equal({"q1", "q3"}, cm.allDecks(0).deckCards.Select(Function(c) c.question))
                   Assert.Equal({"Math Card: 1", "Math Card: 2"}, cm.cardListBox.Items.Cast(Of Object).Select(Function(c) c.ToString()))
                   Assert.Equal({TRIAL, "Delete Card", "Delete Card"}, ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewCard_ShowsSelectedCard()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "q1", "a1", "q2", "a2"), Ui.Deck("Art"))
                   Dim cm = ui.Start()
                   cm.subjectListBox.SelectedIndex = 0
                   cm.cardListBox.SelectedIndex = 0
                   Assert.Equal("q1", cm.currentQuestionTextBox.Text)
                   Assert.Equal("a1", cm.currentAnswerTextBox.Text)
                   ' Moving to a subject with no cards puts the "No Card Selected." placeholder in
                   ' both text boxes.
                   cm.subjectListBox.SelectedIndex = 1
                   Assert.Equal("No Card Selected.", cm.currentQuestionTextBox.Text)
                   Assert.Equal("No Card Selected.", cm.currentAnswerTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_WritesDatabaseThatNextStartLoads()
        Ui.Run(Sub(ui)
                   Dim cm = ui.Start()
                   ui.Reply("=Math")
                   cm.addSubjectButton.PerformClick()
                   ui.Handle(Of CardEditorDialog)(Sub(d) Ui.Fill(d, "1+1", "2"))
                   cm.addCardButton.PerformClick()
                   cm.saveButton.PerformClick()
                   Assert.Equal("Save Successful", ui.Shown.Last())
                   ' Reading the file back at once shows that the save is complete before the form
                   ' closes.
                   Assert.Equal("1+1", Ui.LoadDatabase().Single().deckCards.Single().question)
                   cm.Close()
                   ' Closing right after a save shows only the trial notice: with nothing unsaved,
                   ' there is no offer to save.
                   Assert.Equal(TRIAL, ui.Shown.Last())
                   cm = ui.Start()
                   Assert.Equal("Subject: Math", cm.subjectListBox.Items.Cast(Of Object).Single().ToString())
                   ' On a fresh start the first card of the loaded subject is shown straight away.
                   Assert.Equal("1+1", cm.currentQuestionTextBox.Text)
                   ui.Reply("=Algebra")
                   cm.renameSubjectButton.PerformClick()
                   ' The File menu save writes the rename just as the button does.
                   cm.menuFileSave.PerformClick()
                   Assert.Equal("Algebra", Ui.LoadDatabase().Single().deckName)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_OffersToSaveThenThanks()
        Ui.Run(Sub(ui)
                   Dim cm = ui.Start()
                   ui.Reply("=Math")
                   cm.addSubjectButton.PerformClick()
                   ' Yes to the save offer on exit writes the new subject before the form is
                   ' disposed.
                   ui.Reply("Yes")
                   cm.exitButton.PerformClick()
                   Assert.True(cm.IsDisposed)
                   Assert.Equal({TRIAL, "Add New Subject", "Save Study Cardz Database", TRIAL}, ui.Shown)
                   Assert.Equal("Math", Ui.LoadDatabase().Single().deckName)
                   cm = ui.Start()
                   ui.Reply("=Art")
                   cm.renameSubjectButton.PerformClick()
                   ' No discards the rename, so the file still holds Math.
                   ui.Reply("No")
                   cm.menuFileExit.PerformClick()
                   Assert.True(cm.IsDisposed)
                   Assert.Equal("Math", Ui.LoadDatabase().Single().deckName)
                   cm = ui.Start()
                   ' With no changes, closing offers no save and shows only the trial notice,
                   ' hence two trial notices in all.
                   cm.Close()
                   Assert.Equal({TRIAL, TRIAL}, ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub HoverHelp_ShowsInStatusBarAndTooltip()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "q", "a"))
                   Dim cm = ui.Start()
                   Ui.Hover(cm.addSubjectButton)
                   Assert.Equal("Add a new subject.", cm.contentManagerStatusLabel.Text)
                   Assert.Equal("Add a new subject.", cm.contentManagerToolTip.GetToolTip(cm.addSubjectButton))
                   ' The Begin button's help names the selected subject, here the only one.
                   Ui.Hover(cm.beginButton)
                   Assert.Equal("Begin a test of subject: Math", cm.contentManagerStatusLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenu_ShowsHelpBoxesAndAbout()
        Ui.Run(Sub(ui)
                   ' A config line with a known hex value fixes the product number: digits 1, 3,
                   ' 5, 7 and 9 of 123456789012345678 are 2, 4, 6, 8 and 0, which reversed give
                   ' 08642, the rule UnreadableConfig_IsWrittenAnew checks.
                   File.WriteAllLines("studyCardzConfig.dll", {Hex(123456789012345678L)})
                   Dim cm = ui.Start()
                   cm.menuHelpInstructions.PerformClick()
                   cm.menuHelpSubject.PerformClick()
                   cm.menuHelpCard.PerformClick()
                   Dim about = ui.About(cm.menuHelpAbout)
                   Assert.Equal({TRIAL, "Help Menu - Instructions", "Help Menu - Subject", "Help Menu - Card", "Study Cardz - Bluefin Learning Works"}, ui.Shown)
                   ' The About text is the product number followed by the registration key.
                   Assert.Equal("08642 TRIAL VERSION", about)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Yes", False)>
    <InlineData("No", True)>
    Public Sub CorruptDatabase_AsksToReplace_AndCloses(ByVal answer As String, ByVal kept As Boolean)
        Ui.Run(Sub(ui)
                   ' Text that is not a serialized database makes loading fail at start.
                   File.WriteAllText(Ui.DatabaseFile, "not a database")
                   ' Yes to the reformat question deletes the file and No leaves it on disk;
                   ' either way the manager does not stay open.
                   ui.Reply(answer)
                   Dim cm = ui.Start()
                   Ui.Pump()
                   ' The form may end disposed or only hidden, so either state passes.
                   Assert.True(cm.IsDisposed OrElse Not cm.Visible)
                   Assert.Equal("Fatal Termination Error - Deserialization Database Error", ui.Shown(0))
                   Assert.Equal(Not kept, ui.Shown.Contains("Study Cardz Database Reformat"))
                   Assert.Equal(kept, File.Exists(Ui.DatabaseFile))
               End Sub)
    End Sub
End Class

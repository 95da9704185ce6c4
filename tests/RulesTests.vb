Imports Microsoft.Win32

''' <summary>
''' The rules, branches and error paths the jobs rest on.
''' </summary>
Public Class RulesTests

    <Fact>
    Public Sub Tokenizer_DropsNewLinesAndSplitsOnSpaces()
        Dim tk As New StringTokenizer()
        ' Ends are trimmed and each line break, together with the spaces around it, becomes one
        ' space, so two CRLFs and a padded word still leave single spaces.
        Assert.Equal("one two three", tk.deleteNewLines("  one" & vbCrLf & vbCrLf & " two " & vbCrLf & "three"))
        ' A run of spaces counts as one separator, and leading or trailing spaces give no empty
        ' tokens.
        tk.setTokenizer("  ab   cd e ")
        Assert.Equal({"ab", "cd", "e"}, tk.getStringTokens())
        Dim empty As New StringTokenizer()
        ' Empty input still yields one empty token, not an empty array.
        empty.setTokenizer("")
        Assert.Equal({""}, empty.getStringTokens())
    End Sub

    <Fact>
    Public Sub WriteCard_WrapsWholeWordsUnderSixtyCharacters()
        Ui.Run(Sub(ui)
                   ' word10 to word39 are six characters each, seven with the trailing space, so
                   ' eight fit in 56 characters and a ninth would pass 60; thirty words take four
                   ' lines of 8, 8, 8 and 6.
                   Dim words = Enumerable.Range(10, 30).Select(Function(i) "word" & i).ToArray()
                   ' word100 to word180 take eight characters each with their space, so a line
                   ' holds seven (56 characters), not eight (64).
                   Dim many = Enumerable.Range(100, 81).Select(Function(i) "word" & i).ToArray()
                   Dim test = ui.Begin(Ui.Deck("Long", String.Join(" ", words), String.Join(" ", many)))
                   test.stNextButton.PerformClick()
                   Dim lines = Ui.CardLines(test).Skip(1).Where(Function(l) Not String.IsNullOrEmpty(l)).ToArray()
                   Assert.Equal(4, lines.Length)
                   Assert.Equal(String.Join(" ", words.Take(8)) & " ", lines(0))
                   Assert.All(lines, Sub(l) Assert.True(l.Length <= 60))
                   ' Joining the lines back gives the question unchanged, so no word is split or
                   ' lost.
                   Assert.Equal(String.Join(" ", words), String.Concat(lines).TrimEnd())
                   ' 81 words at seven a line need twelve lines: the card's eleven fill up and no error shows.
                   test.stNextButton.PerformClick()
                   Assert.Equal(String.Join(" ", many.Skip(70).Take(7)) & " ", Ui.CardLines(test)(11))
                   Assert.DoesNotContain("Unknown Database Error", ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnreadableConfig_IsWrittenAnew()
        Ui.Run(Sub(ui)
                   ' Content that is not hex cannot be read as the config, so start writes a new
                   ' 21-line file.
                   File.WriteAllText("studyCardzConfig.dll", "not hex")
                   ui.Start()
                   Dim lines = File.ReadAllLines("studyCardzConfig.dll")
                   Assert.Equal(21, lines.Length)
                   ' The product number takes the decimal form of the first line's hex value and
                   ' keeps the digits at indices 1, 3, 5, 7 and 9 in reverse order.
                   Dim digits = Convert.ToInt64(lines(0), 16).ToString()
                   Dim expected = StrReverse(digits(1) & digits(3) & digits(5) & digits(7) & digits(9))
                   Dim key = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Study Cardz")
                   Assert.Equal(expected, key.GetValue("ProductNumber"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CardCodes_WithMissingFilesOrBadForm_GiveTheirMessages()
        Ui.Run(Sub(ui)
                   ' Five cards: a missing image, a missing sound, a combined card with both
                   ' missing, a combined card without the &&& separator, and plain text.
                   Dim test = ui.Begin(Ui.Deck("Codes", "{$I/none.bmp", "a", "{$S/none.wav", "a", "{$B/none.bmp&&&/none.wav", "a", "{$Bno-separator", "a", "ab", "a"))
                   ' Nine clicks show each question and answer of cards 1 to 4, then the fifth
                   ' question.
                   For i = 1 To 9
                       test.stNextButton.PerformClick()
                   Next
                   ' Each faulty code gives its own box, the separator-less combined card counting
                   ' as an unknown database error, and none of them ends the test.
                   Assert.Equal({"Image File Error", "Audio File Error", "Audio/Image File Error", "Unknown Database Error"}, ui.Shown.Skip(2))
                   ' Plain text is drawn word by word, each word followed by a space.
                   Assert.Equal("ab ", Ui.CardLines(test)(1))
                   Assert.Equal("Card: 5 of 5", test.currentStatusLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialCardLimit_CountsTheSelectedSubject()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Full", "1", "1", "2", "2", "3", "3", "4", "4", "5", "5"), Ui.Deck("Empty"))
                   Dim cm = ui.Start()
                   ' The empty subject is under the limit, so the card editor opens; the subject
                   ' with five cards gets the trial notice, so the limit counts only the selected
                   ' subject's cards.
                   cm.subjectListBox.SelectedIndex = 1
                   cm.addCardButton.PerformClick()
                   cm.subjectListBox.SelectedIndex = 0
                   cm.addCardButton.PerformClick()
                   Assert.Equal({"Card Creator - Study Cardz", "Study Cardz Trial Version"}, ui.Shown.Skip(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub BeginTest_TestsTheSelectedSubject()
        Ui.Run(Sub(ui)
                   Ui.SaveDatabase(Ui.Deck("Math", "1+1", "2"), Ui.Deck("Art", "Colour of grass?", "green"))
                   Dim cm = ui.Start()
                   cm.subjectListBox.SelectedIndex = 1
                   ' With the second subject selected, Begin tests Art rather than the first deck.
                   cm.beginButton.PerformClick()
                   Dim test = Ui.Study()
                   test.stNextButton.PerformClick()
                   Assert.Equal("Colour of grass? ", Ui.CardLines(test)(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Database_RoundTripsDecks_AndAnEmptyList_AndToleratesAMissingFile()
        Ui.Run(Sub(ui)
                   Dim decks As New List(Of Deck) From {New Deck("none")}
                   ' A missing database file makes the load return False and leaves the passed
                   ' list as it was.
                   Assert.False(New ContentDatabase("", Ui.DatabaseFile).loadCurrentDeckSettings(decks))
                   Assert.Equal("none", decks.Single().deckName)
                   Ui.SaveDatabase(Ui.Deck("Math", "1+1", "2", "2+2", "4"), Ui.Deck("Art"))
                   Dim loaded = Ui.LoadDatabase()
                   Assert.Equal({"Math", "Art"}, loaded.Select(Function(d) d.deckName))
                   ' Loaded cards keep their order and their numbering.
                   Assert.Equal({"Math Card: 1", "Math Card: 2"}, loaded(0).deckCards.Select(Function(c) c.ToString()))
                   Assert.Equal("4", loaded(0).deckCards(1).answer)
                   ' Saving no decks and loading them back gives an empty list, not a failure.
                   Ui.SaveDatabase()
                   Assert.Empty(Ui.LoadDatabase())
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletedLastSubject_StaysDeletedAfterSaveOrExit()
        Ui.Run(Sub(ui)
                   ' Runs the same check twice: once saving with the button, once saving through
                   ' the offer made on close.
                   For Each viaExit In {False, True}
                       Ui.SaveDatabase(Ui.Deck("Math", "1+1", "2"))
                       Dim cm = ui.Start()
                       ' Yes confirms the delete; the second answer closes the save notice or, on
                       ' close, accepts the offer to save.
                       ui.Reply("Yes", If(viaExit, "Yes", "OK"))
                       cm.deleteSubjectButton.PerformClick()
                       If viaExit Then cm.Close() Else cm.saveButton.PerformClick()
                       ' Either way the file holds no decks, so the deleted last subject does not
                       ' come back.
                       Assert.Empty(Ui.LoadDatabase())
                       cm.Dispose()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FailedSave_KeepsTheChangesUnsaved()
        Ui.Run(Sub(ui)
                   ' A directory at the database path makes the write fail.
                   Directory.CreateDirectory(Ui.DatabaseFile)
                   Dim cm = ui.Start()
                   ui.Reply("=Math")
                   cm.addSubjectButton.PerformClick()
                   cm.saveButton.PerformClick()
                   Assert.Equal("Program Termination Error", ui.Shown.Last())
                   Assert.NotEqual("Current content successfully saved.", cm.contentManagerStatusLabel.Text)
                   cm.Close()
                   ' After the trial notice, the name prompt and the error box, closing still
                   ' offers to save, because the failed save left the changes unsaved.
                   Assert.Equal({"Save Study Cardz Database", "Study Cardz Trial Version"}, ui.Shown.Skip(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationBox_RefusesAWrongKey()
        Ui.Run(Sub(ui)
                   Dim box As New RegistrationBox With {.prodNumber = "08642"}
                   box.Show()
                   For Each b In {box.regBox1, box.regBox2, box.regBox3, box.regBox4, box.regBox5}
                       b.Text = "11111"
                   Next
                   ' Five boxes of 11111 are not a valid key for this number: the invalid label
                   ' shows, the boxes are cleared, and the form stays open without an OK result.
                   box.regOKButton.PerformClick()
                   Assert.True(box.invalidLabel.Visible)
                   Assert.Equal("", box.regBox1.Text & box.regBox5.Text)
                   Assert.NotEqual(DialogResult.OK, box.DialogResult)
                   Assert.False(box.IsDisposed)
               End Sub)
    End Sub
End Class

''' <summary>
''' The Study Test's jobs, started from the Content Manager as the program starts it.
''' </summary>
Public Class StudyTestTests
    ''' <summary>
    ''' Title of the trial notice, shown when a test begins and when a trial limit stops a click.
    ''' </summary>
    Const TRIAL As String = "Study Cardz Trial Version"

    <Fact>
    Public Sub BeginTest_ChecksSubjectAndCards_OffersSave_AndHidesManager()
        Ui.Run(Sub(ui)
                   Dim cm = ui.Start()
                   ' Begin with no subject selected shows a warning, and through the File menu a
                   ' subject with no cards is refused without opening a test window.
                   cm.beginButton.PerformClick()
                   ui.Reply("=Math")
                   cm.addSubjectButton.PerformClick()
                   cm.menuFileStart.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of StudyTest)())
                   ui.Handle(Of CardEditorDialog)(Sub(d) Ui.Fill(d, "q", "a"))
                   cm.addCardButton.PerformClick()
                   ' Yes accepts the offer to save before the test, and OK closes the success box.
                   ui.Reply("Yes", "OK")
                   cm.beginButton.PerformClick()
                   Assert.Equal({TRIAL, "No Subject Selected", "Add New Subject", "No Cards In Current Subject", "Card Creator - Study Cardz",
                                 "Save Study Cardz Database", "Save Successful", TRIAL}, ui.Shown)
                   Assert.Equal("q", Ui.LoadDatabase().Single().deckCards.Single().question)
                   ' The manager is hidden and disabled while the test runs, so only the test
                   ' window takes input.
                   Assert.False(cm.Visible)
                   Assert.False(cm.Enabled)
                   Assert.True(Ui.Study().Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Next_ShowsQuestionThenAnswer_CardByCard()
        Ui.Run(Sub(ui)
                   Dim test = ui.Begin(Ui.Deck("Math", "1+1", "2", "2+2", "4"))
                   ' Before the first Next the card shows an intro line.
                   Assert.Equal("Your subject has been loaded. Press Next to begin. ", Ui.CardLines(test)(1))
                   ' Both buttons lie wholly inside the client area, so neither is cut off at the
                   ' form's size.
                   Assert.True(test.ClientRectangle.Contains(test.stNextButton.Bounds) AndAlso test.ClientRectangle.Contains(test.stQuitButton.Bounds))
                   Dim seen As New List(Of String)
                   ' Each card takes two clicks, question then answer, and the status keeps the
                   ' card number until the next card.
                   For i = 1 To 4
                       test.stNextButton.PerformClick()
                       seen.Add(Ui.CardLines(test)(1) & "| " & test.currentStatusLabel.Text)
                   Next
                   Assert.Equal({"1+1 | Card: 1 of 2", "2 | Card: 1 of 2", "2+2 | Card: 2 of 2", "4 | Card: 2 of 2"}, seen)
               End Sub)
    End Sub

    ''' <summary>
    ''' Writes a file whose first twelve bytes are RIFF, four zero bytes and WAVE, the header the
    ''' WMPLib stub's check accepts as playable.
    ''' </summary>
    Private Shared Function WaveFile(ByVal name As String) As String
        File.WriteAllBytes(name, Text.Encoding.ASCII.GetBytes("RIFF" & New String(ChrW(0), 4) & "WAVEfmt "))
        Return Path.GetFullPath(name)
    End Function

    <Fact>
    Public Sub MediaCards_ShowPictureAndPlaySound()
        Ui.Run(Sub(ui)
                   Dim pic = Path.GetFullPath("pic.bmp")
                   Using b As New Bitmap(4, 4)
                       b.Save(pic)
                   End Using
                   Dim clip = WaveFile("clip.wav")
                   ' The WMPLib stub reports each play and stop on standard output, so capturing
                   ' that stream shows what was played.
                   Dim played As New StringWriter()
                   Dim out = Console.Out
                   Console.SetOut(played)
                   Try
                       Dim test = ui.Begin(Ui.Deck("Media", "{$I" & pic, "{$S" & clip, "{$B" & pic & "&&&" & clip, "done"))
                       ' Mono's PictureBox refuses a second load while the first still runs, so
                       ' the test waits for it as a user's pace does.
                       Dim loaded As Boolean = False
                       ' The handler is added before the click so that a quick load is not missed.
                       AddHandler test.infoPictureBox.LoadCompleted, Sub() loaded = True
                       test.stNextButton.PerformClick()
                       ' Waits at most 200 rounds; the assertions below fail if the image never
                       ' finished loading.
                       For i As Integer = 1 To 200
                           If loaded Then Exit For
                           Ui.Pump(1)
                       Next
                       Assert.True(test.infoPictureBox.Visible)
                       Assert.Equal(pic, test.infoPictureBox.ImageLocation)
                       test.stNextButton.PerformClick()
                       ' A sound answer hides the picture and shows (Sound) in its place while the
                       ' clip starts.
                       Assert.False(test.infoPictureBox.Visible)
                       Assert.Equal("(Sound) ", Ui.CardLines(test)(1))
                       ' The combined card shows the picture again and replays the clip; setting
                       ' the player's URL stops the running play first, which writes the stopped
                       ' line.
                       test.stNextButton.PerformClick()
                       Ui.Pump()
                       Assert.True(test.infoPictureBox.Visible)
                       Assert.Equal("Card: 2 of 2", test.currentStatusLabel.Text)
                   Finally
                       ' Restoring the console in Finally keeps a failed assertion from leaving
                       ' later output captured.
                       Console.SetOut(out)
                   End Try
                   ' One line each for the answer's play, and for the stop and the fresh play on
                   ' the combined question.
                   Assert.Equal({"playing: " & clip, "stopped: " & clip, "playing: " & clip}, played.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
                   Assert.DoesNotContain("Audio Player Error", ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnplayableSound_SaysSoAndReturnsToManager()
        Ui.Run(Sub(ui)
                   ' Plain text fails the stub's header check, so MediaError is posted and arrives
                   ' only after the click has returned.
                   File.WriteAllText("fake.wav", "just text")
                   Dim test = ui.Begin(Ui.Deck("Media", "{$S" & Path.GetFullPath("fake.wav"), "a"))
                   test.stNextButton.PerformClick()
                   Ui.Pump()
                   ' The error box is the last one shown, and the test window closes and hands
                   ' control back to the manager.
                   Assert.Equal("Audio Player Error", ui.Shown.Last())
                   Assert.True(test.IsDisposed)
                   Dim cm = Global.StudyCardz.My.MyProject.Forms.ContentManager
                   Assert.True(cm.Visible AndAlso cm.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialLimits_CapNextAndDisableTheRest()
        Ui.Run(Sub(ui)
                   Dim qa As New List(Of String)
                   For i = 1 To 7
                       qa.Add("q" & i) : qa.Add("a" & i)
                   Next
                   Dim test = ui.Begin(Ui.Deck("Long", qa.ToArray()))
                   ' Eleven clicks reach question 6: ten for the question and answer of cards 1 to
                   ' 5, then one more.
                   For i = 1 To 11
                       test.stNextButton.PerformClick()
                   Next
                   Assert.Equal("q6 ", Ui.CardLines(test)(1))
                   Assert.Equal("Card: 6 of 7", test.currentStatusLabel.Text)
                   Dim shown = ui.Shown.Count
                   ' The twelfth click shows the trial notice exactly once and stays on q6.
                   test.stNextButton.PerformClick()
                   Assert.Equal("q6 ", Ui.CardLines(test)(1))
                   Assert.Equal(TRIAL, ui.Shown.Last())
                   Assert.Equal(shown + 1, ui.Shown.Count)
                   ' In the trial the other navigation controls are all disabled.
                   Assert.False(test.stPreviousButton.Enabled Or test.stShuffleButton.Enabled Or test.stResetButton.Enabled Or test.backgroundComboBox.Enabled Or test.stNavMenu.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub FontList_RedrawsCardInChosenFont()
        Ui.Run(Sub(ui)
                   Dim test = ui.Begin(Ui.Deck("Math", "1+1", "2"))
                   Dim drawn As New List(Of Bitmap)
                   ' Draws the card in the font at index 1 and in the last font, so two different
                   ' entries are compared.
                   For Each index In {1, test.fontComboBox.Items.Count - 1}
                       test.fontComboBox.SelectedIndex = index
                       Dim b As New Bitmap(test.cardLabel.Width, test.cardLabel.Height)
                       test.cardLabel.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
                       drawn.Add(b)
                   Next
                   Assert.True(test.fontComboBox.Items.Count > 2)
                   Dim differ = False
                   For x = 0 To drawn(0).Width - 1
                       For y = 0 To drawn(0).Height - 1
                           ' Any single differing pixel passes: the two fonts only need to render
                           ' differently.
                           differ = differ OrElse drawn(0).GetPixel(x, y) <> drawn(1).GetPixel(x, y)
                       Next
                   Next
                   Assert.True(differ)
               End Sub)
    End Sub

    <Fact>
    Public Sub Quit_ReturnsToManager()
        Ui.Run(Sub(ui)
                   Dim test = ui.Begin(Ui.Deck("Math", "1+1", "2"))
                   Dim cm = Global.StudyCardz.My.MyProject.Forms.ContentManager
                   ' Both the Quit button and the File menu's Quit close the test window and bring
                   ' back an enabled manager.
                   test.stQuitButton.PerformClick()
                   Assert.True(test.IsDisposed)
                   Assert.True(cm.Visible AndAlso cm.Enabled)
                   cm.beginButton.PerformClick()
                   Ui.Study().stFileMenuQuit.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of StudyTest)())
                   Assert.True(cm.Visible AndAlso cm.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenu_ShowsHelpBoxesAndAbout()
        Ui.Run(Sub(ui)
                   Dim test = ui.Begin(Ui.Deck("Math", "1+1", "2"))
                   ' Each help item opens its own box, titled for instructions, images and sounds.
                   test.stHelpInstructions.PerformClick()
                   test.stHelpImage.PerformClick()
                   test.stHelpSound.PerformClick()
                   Dim about = ui.About(test.stHelpAbout)
                   Assert.Equal({"Study Cardz Test - Instructions", "Study Cardz Test - Images", "Study Cardz Test - Sounds", "Study Cardz - Bluefin Learning Works"}, ui.Shown.Skip(2))
                   ' The About text is a five-digit product number followed by TRIAL VERSION.
                   Assert.Matches("^\d{5} TRIAL VERSION$", about)
               End Sub)
    End Sub
End Class

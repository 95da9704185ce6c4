Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs one test on a UI thread of its own, in a temporary working folder of its own, and answers
''' each modal window (MessageBox, InputBox, Card Editor, file dialog) from a queue of answers the
''' test gives. A window with no answer waiting is cancelled. Every modal caption is kept in Shown.
''' </summary>
Public NotInheritable Class Ui
    Public Const DatabaseFile As String = "studyCardzDatabase.xml"
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' How many timer ticks each open modal window has been seen for.
    ''' </summary>
    Private ReadOnly ticks As New Dictionary(Of Form, Integer)

    Private Shared ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly uiThread As Thread = StartUiThread()

    ''' <summary>
    ''' One UI thread serves every test, as the program has one: under Mono the posts of a
    ''' WindowsFormsSynchronizationContext reach only the first thread that used one.
    ''' </summary>
    Private Shared Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                ' As Application.Run does for the program.
                                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                For Each job As Action In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Public Shared Sub Run(ByVal body As Action(Of Ui))
        Dim ui As New Ui()
        Directory.CreateDirectory(ui.Folder)
        Directory.SetCurrentDirectory(ui.Folder)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                     AddHandler timer.Tick, AddressOf ui.AnswerModal
                     timer.Start()
                     Try
                         body(ui)
                     Catch ex As Exception
                         failure = ex
                     End Try
                     ' Closed while the timer still answers, so a window a closing form opens (the
                     ' trial notice) cannot hold the UI thread when a test has failed.
                     ui.answers.Clear()
                     For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                         f.Dispose()
                     Next
                     timer.Dispose()
                     done.Set()
                 End Sub)
        If Not done.Wait(120000) Then failure = New TimeoutException("The UI thread did not finish.")
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(ui.Folder, True)
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Each reply answers one modal window: a button's text presses it ("Yes", "No", "OK"); "=text"
    ''' types text into an InputBox and presses OK, or opens that file in a file dialog.
    ''' </summary>
    Public Sub Reply(ByVal ParamArray replies() As String)
        For Each r As String In replies
            Dim reply As String = r
            answers.Enqueue(
                Sub(f)
                    If reply.StartsWith("=") Then
                        Dim box As Control = f.Controls.OfType(Of TextBox)().Cast(Of Control)().Concat(
                            f.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)).First()
                        If TypeOf box Is ComboBox Then
                            ' A file dialog is first taken to the file's folder, as a user does: Mono's
                            ' dialog may open in a folder that is gone, where it refuses every file.
                            box.Text = Path.GetDirectoryName(reply.Substring(1))
                            Press(f, "Open")
                            Pump(20)
                        End If
                        box.Text = reply.Substring(1)
                        Press(f, If(TypeOf box Is TextBox, "OK", "Open"))
                    Else
                        Press(f, reply)
                    End If
                End Sub)
        Next
    End Sub

    Public Sub Handle(Of T As Form)(ByVal answer As Action(Of T))
        answers.Enqueue(Sub(f) answer(DirectCast(f, T)))
    End Sub

    Public Shared Sub Fill(ByVal editor As CardEditorDialog, ByVal question As String, ByVal answer As String)
        editor.cardQuestion = question
        editor.cardAnswer = answer
        editor.okButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the About box with this menu item and returns its product number and key.
    ''' </summary>
    Public Function About(ByVal item As ToolStripMenuItem) As String
        Dim text As String = Nothing
        Handle(Of AboutBox)(Sub(box)
                                text = box.psnCalcLabel.Text & " " & box.regCalcLabel.Text
                                box.aboutOKButton.PerformClick()
                            End Sub)
        item.PerformClick()
        Return text
    End Function

    Public Shared Sub Press(ByVal f As Form, ByVal text As String)
        f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In ticks.Keys.Where(Function(x) Not x.Visible).ToArray()
            ticks.Remove(f)
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not (f.Modal AndAlso f.Visible) Then Continue For
            Dim seen As Integer = 0
            ticks.TryGetValue(f, seen)
            ticks(f) = seen + 1
            ' A file dialog is answered once it has been open a second, as a user waits for it to
            ' show its folder: an Open pressed sooner blocks Mono's dialog.
            If seen = If(f.GetType().DeclaringType Is GetType(CommonDialog), 20, 0) Then
                Shown.Add(f.Text)
                Dim answer As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Sub(x) x.DialogResult = DialogResult.Cancel)
                ' Posted, so the answer may open a modal window of its own while this timer ticks on.
                f.BeginInvoke(answer, f)
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts the Content Manager as the program does: its default instance, shown.
    ''' </summary>
    Public Function Start() As ContentManager
        Shown.Clear()
        Dim manager As ContentManager = Global.StudyCardz.My.MyProject.Forms.ContentManager
        manager.Show()
        Return manager
    End Function

    ''' <summary>
    ''' Saves these decks, starts the Content Manager and begins a test of the first.
    ''' </summary>
    Public Function Begin(ByVal ParamArray decks() As Deck) As StudyTest
        SaveDatabase(decks)
        Start().beginButton.PerformClick()
        Return Study()
    End Function

    Public Shared Function Study() As StudyTest
        Return Application.OpenForms.OfType(Of StudyTest)().Single()
    End Function

    Public Shared Sub Pump(Optional ByVal rounds As Integer = 10)
        For i As Integer = 1 To rounds
            Application.DoEvents()
            Thread.Sleep(30)
        Next
    End Sub

    ''' <summary>
    ''' Moves the pointer onto the control and waits for its MouseHover.
    ''' </summary>
    Public Shared Sub Hover(ByVal c As Control)
        Cursor.Position = c.PointToScreen(New Point(4, 4))
        Pump(40)
        Cursor.Position = New Point(0, 0)
        Pump(5)
    End Sub

    ''' <summary>
    ''' The text lines the Study Test draws on its card.
    ''' </summary>
    Public Shared Function CardLines(ByVal test As StudyTest) As String()
        Return DirectCast(GetType(StudyTest).GetField("stringLines", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(test), String())
    End Function

    ''' <summary>
    ''' A deck whose cards come in question, answer pairs.
    ''' </summary>
    Public Shared Function Deck(ByVal name As String, ByVal ParamArray qa() As String) As Deck
        Dim cards As New List(Of Card)
        For i As Integer = 0 To qa.Length - 2 Step 2
            cards.Add(New Card(name, qa(i), qa(i + 1), CStr(i \ 2 + 1)))
        Next
        Return New Deck(name, cards)
    End Function

    Public Shared Sub SaveDatabase(ByVal ParamArray decks() As Deck)
        Assert.False(New ContentDatabase("", DatabaseFile).saveCurrentDeckSettings(decks.ToList()))
    End Sub

    Public Shared Function LoadDatabase() As List(Of Deck)
        Dim decks As New List(Of Deck)
        Assert.False(New ContentDatabase("", DatabaseFile).loadCurrentDeckSettings(decks))
        Return decks
    End Function
End Class

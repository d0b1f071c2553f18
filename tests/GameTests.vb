Public Class GameTests

    Private Shared ReadOnly Suits As String() = {"Klöver", "Spader", "Ruter", "Hjärter"}
    ' In rank order, ace high: a value's rank is its index plus 2.
    Private Shared ReadOnly Values As String() = {"2", "3", "4", "5", "6", "7", "8", "9", "10", "Knekt", "Dam", "Kung", "Ess"}

    Private Shared Function Rank(valör As String) As Integer
        Return Array.IndexOf(Values, valör) + 2
    End Function

    ' Clicks Startar and answers each message box that the round opens: "Gissa" with Yes (higher) below 8,
    ' else No, the score with OK. Records the card (suit, value) shown at each box and each answer; returns
    ' the score message.
    Private Shared Function PlayRound(form As Form1, cards As List(Of String()), answers As List(Of Boolean)) As String
        Dim message As String = Nothing
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not TypeOf f Is Form1)
                If box Is Nothing Then Return
                Dim text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                cards.Add({form.tbfärg.Text, form.tbValör.Text})
                Dim button = "OK"
                If text.StartsWith("Är nästa kort högre?") Then
                    answers.Add(Rank(form.tbValör.Text) < 8)
                    button = If(answers.Last(), "Yes", "No")
                Else
                    message = text
                End If
                box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
        form.btStart.PerformClick()
        timer.Dispose()
        Return message
    End Function

    <Fact>
    Public Sub ProgramStartsWithItsWindowAndKeepsRunning()
        Using program = Process.Start("mono", """" & GetType(Form1).Assembly.Location & """")
            Try
                Dim xwininfo As New ProcessStartInfo("xwininfo", "-root -tree") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
                xwininfo.EnvironmentVariables("LC_ALL") = "C.UTF-8" ' prints the title as it is
                Dim shown = False
                For i = 1 To 60
                    Threading.Thread.Sleep(500)
                    Using windows = Process.Start(xwininfo)
                        shown = windows.StandardOutput.ReadToEnd().Contains("""Välj högre eller lägre""")
                    End Using
                    If shown Then Exit For
                Next
                Assert.True(shown)
                Threading.Thread.Sleep(1000)
                Assert.False(program.HasExited)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartarDrawsAndShowsACard()
        Dim cards As New List(Of String())
        Using form As New Form1
            form.Show()
            For round = 1 To 100
                PlayRound(form, cards, New List(Of Boolean))
            Next
        End Using
        Application.DoEvents() ' lets the disposed form's window go
        For Each card In cards
            Assert.Contains(card(0), Suits)
            Assert.Contains(card(1), Values)
        Next
        Assert.Equal(Suits.Length, cards.Select(Function(card) card(0)).Distinct().Count())
        Assert.Equal(Values.Length, cards.Select(Function(card) card(1)).Distinct().Count())
    End Sub

    <Fact>
    Public Sub GuessesAreScoredAceHighAndEachRoundCountsFromZero()
        Using form As New Form1
            form.Show()
            Dim scored = False, countedAfterScore = False
            For round = 1 To 60
                Dim cards As New List(Of String()), answers As New List(Of Boolean)
                Dim message = PlayRound(form, cards, answers)
                ' A box for each card: one "Gissa" a card, then the score with the last card drawn.
                Assert.Equal(answers.Count + 1, cards.Count)
                Dim right = 0
                For i = 1 To answers.Count
                    Dim before = Rank(cards(i - 1)(1)), after = Rank(cards(i)(1))
                    If Not If(answers(i - 1), after > before, after < before) Then Exit For
                    right += 1
                Next
                ' The round ends at the first wrong guess, an equal value among them.
                Assert.Equal(answers.Count - 1, right)
                Assert.Equal("Du svarade rätt : " & right & " gånger", message)
                countedAfterScore = countedAfterScore OrElse scored
                scored = scored OrElse right > 0
            Next
            Assert.True(countedAfterScore, "no round followed one that scored")
        End Using
        Application.DoEvents() ' lets the disposed form's window go
    End Sub

End Class

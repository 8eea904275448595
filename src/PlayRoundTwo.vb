''' <summary>
''' Plays the second phase of a game between the player P, who picks cards by clicking, and the
''' computer player Winston (W), one trick at a time, and chooses Winston's card for each trick.
''' Round2 runs the trick loop: it waits for P's click by pumping events until PlayersTurn is
''' cleared, asks FindCardPlayRnd2 for Winston's card, then scores the trick and gives the lead to
''' its winner. FindCardPlayRnd2 falls back on two lowest-card helpers, which rank cards Seven,
''' Eight, Nine, Jack, Queen, King, Ten, Ace and return an index into Cards, or 0 when nothing
''' matches. Module-level state such as Cards, FirstCard, SecondCard, PlayingFirst, NumTricks and
''' GameStarted carries each trick between these calls. Once the loop ends, TargetReached may finish
''' the game before any round summary is shown.
''' </summary>
Module PlayRoundTwo
    ''' <summary>
    ''' Makes one full pass over entries 1 to 64 for each rank, in the order Seven, Eight, Nine,
    ''' Jack, Queen, King, Ten, Ace, and returns the first hit. For example, if Winston holds the
    ''' Jack and the Ace of WhichSuit, the Jack pass comes first and the Jack is returned. Within
    ''' one rank, the lowest index wins.
    ''' </summary>
    Public Function LowestCardHandSuitW(ByVal WhichSuit As Suits) As Short
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Seven Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Eight Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Nine Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Jack Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Queen Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.King Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Ten Then
                    Return Q
                End If
            End If
        Next
        For Q As Short = 1 To 64
            If Cards(Q).IsAt = Position.HandW And Cards(Q).Suit = WhichSuit Then
                If Cards(Q).Rank = Ranks.Ace Then
                    Return Q
                End If
            End If
        Next
        ' 0 lies outside the scanned indices and means Winston holds no card of WhichSuit.
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same rank order as LowestCardHandSuitW but ignores suit, so a Seven of any suit is
    ''' chosen before any Eight. Among cards of equal rank, the lowest index wins, and 0 means
    ''' Winston's hand is empty.
    ''' </summary>
    Public Function LowestCardHandW() As Short
        Dim I As Short
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Seven Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Eight Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Nine Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Jack Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Queen Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.King Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Ten Then
                    Return I
                End If
            End If
        Next
        For I = 1 To 64
            If Cards(I).IsAt = Position.HandW Then
                If Cards(I).Rank = Ranks.Ace Then
                    Return I
                End If
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Winston either leads, when PlayingFirst is W, or answers the card at FirstCard. Each branch
    ''' tries its preferences in a fixed order and returns the first card that qualifies.
    ''' </summary>
    Public Function FindCardPlayRnd2() As Short
        Dim I As Short
        If PlayingFirst = Players.W Then
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    ' Leading preference: the trump Ace first, then any Ace found by index, then a
                    ' Ten, and otherwise the lowest card.
                    If Cards(I).Rank = Ranks.Ace And Cards(I).Suit = Trumps Then
                        Return I
                    End If
                End If
            Next
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Rank = Ranks.Ace Then
                        Return I
                    End If
                End If
            Next
            ' A Ten of a suit is led only when neither of the two cards at that suit's listed
            ' indices is in P's hand. Diamonds checks 15 and 16, Clubs 31 and 32, Hearts 47 and
            ' 48, and Spades 63 and 64, tried in that order.
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Rank = Ranks.Ten And Cards(I).Suit = Suits.Diamonds Then
                        If Not Cards(15).IsAt = Position.HandP And Not Cards(16).IsAt = Position.HandP Then
                            Return I
                        End If
                    End If
                End If
            Next
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Rank = Ranks.Ten And Cards(I).Suit = Suits.Clubs Then
                        If Not Cards(31).IsAt = Position.HandP And Not Cards(32).IsAt = Position.HandP Then
                            Return I
                        End If
                    End If
                End If
            Next
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Rank = Ranks.Ten And Cards(I).Suit = Suits.Hearts Then
                        If Not Cards(47).IsAt = Position.HandP And Not Cards(48).IsAt = Position.HandP Then
                            Return I
                        End If
                    End If
                End If
            Next
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Rank = Ranks.Ten And Cards(I).Suit = Suits.Spades Then
                        If Not Cards(63).IsAt = Position.HandP And Not Cards(64).IsAt = Position.HandP Then
                            Return I
                        End If
                    End If
                End If
            Next
            Return LowestCardHandW()
        End If
        ' FirstCard holds the led card here. HasSuitLed decides whether Winston follows suit or
        ' plays off-suit.
        If HasSuitLed(Players.W) Then
            For I = 1 To 64
                If Cards(I).IsAt = Position.HandW Then
                    If Cards(I).Suit = Cards(FirstCard).Suit Then
                        ' Compares the numeric values of Ranks and returns the first beating card
                        ' by index, which need not be the smallest card that beats the lead.
                        If Cards(I).Rank > Cards(FirstCard).Rank Then
                            Return I
                        End If
                    End If
                End If
            Next
            ' When no card of the led suit beats the lead, Winston gives up the cheapest card of
            ' that suit by the helper's rank order.
            Return LowestCardHandSuitW(Cards(FirstCard).Suit)
        Else
            ' Off-suit: Winston trumps with the first trump found by index unless trumps were led.
            ' If trumps were led, or Winston holds no trump, he discards his lowest card.
            If Cards(FirstCard).Suit <> Trumps Then
                For I = 1 To 64
                    If Cards(I).IsAt = Position.HandW Then
                        If Cards(I).Suit = Trumps Then
                            Return I
                        End If
                    End If
                Next
            End If
            Return LowestCardHandW()
        End If
    End Function

    ''' <summary>
    ''' Returns at once when no game is running. Otherwise it plays tricks until the counter reaches
    ''' 32, then checks the target score and reports the standings.
    ''' </summary>
    Public Sub Round2()
        Dim whowon As Players
        If GameStarted = False Then
            Exit Sub
        End If
Start2:
        ' The counter is raised before play, so the status bar shows the number of the trick being
        ' played.
        NumTricks = NumTricks + 1
        Table.TSTricks.Text = "Tricks " & NumTricks

        If PlayingFirst = Players.P Then
            Table.TSGenInfo.Text = My.Settings.Pname & " your lead, please click card to play."
            PlayersTurn = True
            ' DoEvents keeps the form handling clicks during this busy wait. The loop ends only
            ' when PlayersTurn, set just above, is cleared elsewhere.
            Do Until PlayersTurn = False
                Application.DoEvents()
            Loop
            PauseIt()
            ' Winston answers P's lead, and in this branch FindCardPlayRnd2 reads the led card
            ' from FirstCard.
            SecondCard = FindCardPlayRnd2()
            PlayCard(Players.W, SecondCard)
        Else
            PauseIt()
            ' Winston leads. The chosen index goes into FirstCard, the same variable
            ' FindCardPlayRnd2 reads as the led card when following.
            FirstCard = FindCardPlayRnd2()
            PauseIt()
            PlayCard(Players.W, FirstCard)
            Table.TSGenInfo.Text = My.Settings.Pname & " your lead, please click card to play."
            PauseIt()
            PlayersTurn = True
            Do Until PlayersTurn = False
                Application.DoEvents()
            Loop
        End If

        whowon = CheckWinner() ' CheckWinner say who won (doesn't count the cards yet).

        If whowon = Players.P Then    ' Player won trick
            ' ScoreLastTrick keeps only the most recent trick's points for each side and is
            ' overwritten each time that side wins a trick.
            ScoreLastTrick(Players.P) = GetTrickScores()
            ShowScoresTricks(Players.P)
            UpdateStatus(My.Settings.Pname & " won trick with points " & ScoreLastTrick(Players.P), 1)
            UpdateStatus("========", 1)
            MoveWinCards(Players.P)
            ' The trick winner leads the next trick, clicked once the pause is over.
            PlayingFirst = Players.P : PlayingSecond = Players.W
            Table.TSGenInfo.Text = My.Settings.Pname & " your turn, please click card to play"
            PauseIt()
        Else                                ' Winston won trick
            ScoreLastTrick(Players.W) = GetTrickScores()
            ShowScoresTricks(Players.W)
            UpdateStatus("Winston won trick with points " & ScoreLastTrick(Players.W), 1)
            UpdateStatus("========", 1)
            MoveWinCards(Players.W)
            ' Clears the wait flag and gives Winston the lead, so the next pass takes the Else
            ' branch: Winston plays first, then the loop waits for P.
            PlayersTurn = False
            PlayingFirst = Players.W : PlayingSecond = Players.P
            PauseIt()
        End If
        ' Jumps back to Start2 for another trick until the counter reads 32 after a trick.
        If NumTricks <> 32 Then
            GoTo Start2
        End If
        ' TargetReached clears GameStarted when the game ends. In that case its game-over message
        ' stands alone and the round summary below is skipped.
        TargetReached()
        If Not GameStarted Then Exit Sub
        ' The three comparisons cover every outcome, so exactly one summary is shown and
        ' ClearItAll runs once after it.
        If TotalScore(Players.P) > TotalScore(Players.W) Then
            MessageBox.Show(My.Settings.Pname & " game not over, but you are in the lead with " & TotalScore(Players.P) & " against " & TotalScore(Players.W) & " for Winston", "Round Won", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClearItAll()
        ElseIf TotalScore(Players.P) < TotalScore(Players.W) Then
            MessageBox.Show(My.Settings.Pname & " game not over, but you have lost the lead with points " & TotalScore(Players.P) & " against " & TotalScore(Players.W) & " for Winston", "Round Won", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClearItAll()
        ElseIf TotalScore(Players.P) = TotalScore(Players.W) Then
            MessageBox.Show(My.Settings.Pname & " game not over, but you are neck and neck with Winston " & TotalScore(Players.P) & " against " & TotalScore(Players.W) & " for Winston", "Round Won", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClearItAll()
        End If
    End Sub

    ''' <summary>
    ''' Ends the game once a player's TotalScore has reached the target; when both have, the higher
    ''' total wins, and equal totals go to Winston. The win is counted and saved. Does nothing
    ''' while neither has reached the target.
    ''' </summary>
    Public Sub TargetReached()
        Dim Winner As String
        ' For example, with a target of 1000, totals of 980 and 1005 go on to pick a winner, while
        ' 980 and 995 return at once.
        If TotalScore(Players.P) < My.Settings.TargetScore And TotalScore(Players.W) < My.Settings.TargetScore Then
            Exit Sub
        End If
        If TotalScore(Players.P) > TotalScore(Players.W) Then
            Winner = My.Settings.Pname
            My.Settings.GamesWonP += 1
        Else
            Winner = "Winston"
            My.Settings.GamesWonW += 1
        End If
        ' Saving the settings here keeps the updated win counters after the application closes.
        My.Settings.Save()
        ' With GameStarted cleared, Round2 exits straight after this call, and any later call to
        ' Round2 returns at once.
        GameStarted = False
        Table.TSGenInfo.Text = My.Settings.Pname & " the game is over, press F2 for a new game."
        MessageBox.Show(Winner & " has won the game with " & TotalScore(Players.P) & " for " & My.Settings.Pname & " against " & TotalScore(Players.W) & " for Winston.", "Game Over", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Module

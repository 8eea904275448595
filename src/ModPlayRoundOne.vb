''' <summary>
''' Round one, and the trick rules that Round2 shares. Round one has no loop like Round2: each
''' trick ends when the player's card is played.
''' </summary>
Module ModPlayRoundOne

    ''' <summary>
    ''' Turns the card face up and moves it to the middle, Winston's above the player's. In round
    ''' one the player's card goes on to finish the trick.
    ''' </summary>
    Sub PlayCard(ByVal Who As Players, ByVal TheCard As Short)
        Dim Target As Point = If(Who = Players.P, New Point(568, 388), New Point(568, 280))
        Dim From As Point = TheCards(TheCard).Location
        Cards(TheCard).IsAt = Position.Played
        TheCards(TheCard).Image = Cards(TheCard).CardImage
        TheCards(TheCard).BringToFront()
        If My.Settings.Animate Then
            ' Full Animation slides the card there in ten steps.
            For S As Short = 1 To 10
                TheCards(TheCard).Location = New Point(From.X + (Target.X - From.X) * S \ 10, From.Y + (Target.Y - From.Y) * S \ 10)
                Application.DoEvents()
                Threading.Thread.Sleep(15)
            Next S
        End If
        TheCards(TheCard).Location = Target
        UpdateStatus(If(Who = Players.P, My.Settings.Pname, "Winston") & " played " & Cards(TheCard).Name, 1)
        PlayCardDown()
        If RoundOne And Who = Players.P Then
            EndTrickRnd1()
        End If
    End Sub

    ''' <summary>
    ''' Winston answers a lead of the player's, the trick is scored and cleared, the winner melds
    ''' once and both players draw. The winner leads the next trick; after the 24th, round two
    ''' begins.
    ''' </summary>
    Private Sub EndTrickRnd1()
        Dim WhoWon As Players
        Dim Loser As Players
        If PlayingFirst = Players.P Then
            PauseIt()
            SecondCard = FindCardPlayRnd2()
            PlayCard(Players.W, SecondCard)
        End If
        PauseIt()
        NumTricks += 1
        Table.TSTricks.Text = "Tricks " & NumTricks

        WhoWon = CheckWinner()
        Loser = If(WhoWon = Players.P, Players.W, Players.P)
        ScoreLastTrick(WhoWon) = GetTrickScores()
        ShowScoresTricks(WhoWon)
        UpdateStatus(If(WhoWon = Players.P, My.Settings.Pname, "Winston") & " won trick with points " & ScoreLastTrick(WhoWon), 1)
        UpdateStatus("========", 1)
        MoveWinCards(WhoWon)

        If WhoWon = Players.P Then
            ' The same dialog instance is shown again after each trick the player wins.
            PlayerMelding = True
            Table.TSGenInfo.Text = My.Settings.Pname & " you won the trick: declare a meld or take your card."
            MeldDeclarations.ShowDialog()
        Else
            MakeMeldWinston()
        End If

        ' The winner draws the top stock card and the loser the next; on the 24th trick the
        ' loser takes the up card.
        DrawCard(WhoWon)
        If NumTricks = 24 Then
            Cards(UpCard).IsAt = If(Loser = Players.P, Position.HandP, Position.HandW)
            RoundOne = False
            RoundTwo = True
            Table.TSRndNum.Text = "Round 2"
        Else
            DrawCard(Loser)
        End If
        SortAllP()
        SortC()
        PlaceStock()

        PlayingFirst = WhoWon : PlayingSecond = Loser
        If RoundTwo Then
            Round2()
        Else
            LeadTrick()
        End If
    End Sub

    ''' <summary>
    ''' Moves the top card of the stock into Who's hand.
    ''' </summary>
    Private Sub DrawCard(ByVal Who As Players)
        For I As Short = 1 To 64
            If Cards(DealOrder(I)).IsAt = Position.Deck Then
                Cards(DealOrder(I)).IsAt = If(Who = Players.P, Position.HandP, Position.HandW)
                Exit Sub
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Starts a round one trick: when Winston leads he plays at once, then the player is asked
    ''' for a card.
    ''' </summary>
    Sub LeadTrick()
        If PlayingFirst = Players.W Then
            PauseIt()
            FirstCard = FindCardPlayRnd2()
            PlayCard(Players.W, FirstCard)
            Table.TSGenInfo.Text = My.Settings.Pname & " Winston has led, please click a card to play."
        Else
            Table.TSGenInfo.Text = My.Settings.Pname & " your lead, please click a card to play."
        End If
        PlayersTurn = True
    End Sub

    ''' <summary>
    ''' True when Who holds a card of the suit led.
    ''' </summary>
    Function HasSuitLed(ByVal Who As Players) As Boolean
        Dim Hand As Position = If(Who = Players.P, Position.HandP, Position.HandW)
        For I As Short = 1 To 64
            If Cards(I).IsAt = Hand AndAlso Cards(I).Suit = Cards(FirstCard).Suit Then
                Return True
            End If
        Next I
        Return False
    End Function

    ''' <summary>
    ''' The second card wins when it is of the suit led and higher, or a trump on a non-trump
    ''' lead. Otherwise the first card wins, so equal cards go to the leader.
    ''' </summary>
    Function CheckWinner() As Players
        Dim SecondWins As Boolean
        If Cards(SecondCard).Suit = Cards(FirstCard).Suit Then
            SecondWins = Cards(SecondCard).Rank > Cards(FirstCard).Rank
        Else
            SecondWins = Cards(SecondCard).Suit = Trumps
        End If
        If SecondWins Then
            Return PlayingSecond
        End If
        Return PlayingFirst
    End Function

    ''' <summary>
    ''' 10 for each Ace and each Ten in the trick.
    ''' </summary>
    Function GetTrickScores() As Integer
        GetTrickScores = 0
        For Each C As Short In {FirstCard, SecondCard}
            If Cards(C).Rank = Ranks.Ace Or Cards(C).Rank = Ranks.Ten Then
                GetTrickScores += 10
            End If
        Next C
    End Function

    ''' <summary>
    ''' Adds ScoreLastTrick for Who to that player's trick total and game score and shows all three
    ''' values on the table.
    ''' </summary>
    Sub ShowScoresTricks(ByVal Who As Players)
        TotalTrickScores(Who) += ScoreLastTrick(Who)
        TotalScore(Who) += ScoreLastTrick(Who)
        With Table
            Select Case Who
                Case Players.P
                    .LblLastTrickP.Text = ScoreLastTrick(Players.P)
                    .LblTotalTricksP.Text = TotalTrickScores(Players.P)
                    .LblGameScoreP.Text = TotalScore(Players.P)
                Case Players.W
                    .LblLastTrickW.Text = ScoreLastTrick(Players.W)
                    .LblTotTricksW.Text = TotalTrickScores(Players.W)
                    .LblGameScoreW.Text = TotalScore(Players.W)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The trick's two cards leave the table for the winner's won pile.
    ''' </summary>
    Sub MoveWinCards(ByVal Who As Players)
        For Each C As Short In {FirstCard, SecondCard}
            Cards(C).IsAt = If(Who = Players.P, Position.WonP, Position.WonW)
            TheCards(C).Visible = False
        Next C
    End Sub

End Module

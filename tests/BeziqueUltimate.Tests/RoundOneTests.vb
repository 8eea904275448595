''' <summary>
''' Plays round one tricks from rigged hands and checks what follows each one. The trick score
''' reaches the labels and the game total, the winner takes the meld step, the stock is drawn in
''' order and the next leader is set. One test shows the meld dialog reopening on its declare list.
''' Another drives CheckWinner and GetTrickScores directly through FirstCard and SecondCard.
''' </summary>
Public Class RoundOneTests

    ''' <summary>
    ''' Expected in Answered only when the player wins a trick, since only then EndTrickRnd1 shows
    ''' MeldDeclarations.
    ''' </summary>
    Private Const MeldDialog As String = "Meld Declaration - Push with mouse here to move"

    <Fact>
    Sub PlayerWinsATrickScoresOffersTheMeldsAndDrawsFirst()
        Run(Sub()
                Dim AceOfTrumps As Short = CardNo(Ranks.Ace, Suits.Hearts)
                Rig(CardNo(Ranks.Nine, Suits.Hearts),
                    {AceOfTrumps, 17, 19, 21, 23, 25, 27, 1},
                    {49, 51, 53, 55, 11, 13, 15, 9})
                ' Taken before the click in DealOrder order, the same scan DrawCard makes, so
                ' Stock(0) goes to the winner and Stock(1) to the loser.
                Dim Stock As Short() = DealOrder.Skip(1).Where(Function(C) Cards(C).IsAt = Position.Deck).ToArray()
                ClickCard(AceOfTrumps)
                ' Winston holds no hearts, so his seven of spades neither follows nor trumps, and
                ' the leader's ace takes the trick for 10.
                Assert.Equal(49, SecondCard)
                Assert.Contains(MeldDialog, Answered)
                Assert.Equal(10, TotalScore(Players.P))
                Assert.Equal("10", TheTable.LblLastTrickP.Text)
                Assert.Equal("10", TheTable.LblTotalTricksP.Text)
                Assert.Equal("10", TheTable.LblGameScoreP.Text)
                Assert.Equal(Position.WonP, Cards(AceOfTrumps).IsAt)
                Assert.False(TheCards(49).Visible)
                Assert.Equal(Position.HandP, Cards(Stock(0)).IsAt)
                Assert.Equal(Position.HandW, Cards(Stock(1)).IsAt)
                Assert.Equal(8, CountAt(Position.HandP))
                Assert.Equal(8, CountAt(Position.HandW))
                Assert.Equal("Stock: 45", TheTable.LblStock.Text)
                Assert.Equal(1, NumTricks)
                Assert.True(PlayersTurn And PlayingFirst = Players.P)
            End Sub)
    End Sub

    <Fact>
    Sub AMarriageCancelledAtTheSuitChoiceReopensOnTheMeldList()
        Run(Sub()
                Dim Dialog As New MeldDeclarations
                Dim ListShown As New List(Of Boolean)
                ' Each time the dialog shows, the handler notes whether FramDeclare is visible and
                ' then clicks CmdMakeMarriage. Two True values mean the second ShowDialog of the
                ' same instance starts on the declare list again.
                AddHandler Dialog.VisibleChanged, Sub()
                                                      If Not Dialog.Visible Then Exit Sub
                                                      ListShown.Add(Dialog.FramDeclare.Visible)
                                                      ClickOn(Dialog.CmdMakeMarriage)
                                                  End Sub
                Dialog.ShowDialog()
                Dialog.ShowDialog()
                ' ShowDialog does not dispose the form on close, so the instance made with New is
                ' disposed here.
                Dialog.Dispose()
                Assert.Equal({True, True}, ListShown)
            End Sub)
    End Sub

    <Fact>
    Sub WinstonLeadsWinsTheTrickAndMeldsHisMarriage()
        Run(Sub()
                Dim KingOfClubs As Short = CardNo(Ranks.King, Suits.Clubs)
                Rig(CardNo(Ranks.Nine, Suits.Hearts),
                    {49, 51, 53, 17, 19, 1, 3, 5},
                    {CardNo(Ranks.Ace, Suits.Spades), KingOfClubs, CardNo(Ranks.Queen, Suits.Clubs), 50, 52, 2, 4, 6})
                PlayingFirst = Players.W
                PlayingSecond = Players.P
                LeadTrick()
                ' Winston leads his ace of spades; the player's seven of spades follows lower, so
                ' the leader wins and scores 10.
                Assert.Equal(CardNo(Ranks.Ace, Suits.Spades), FirstCard)
                Assert.True(PlayersTurn)
                ClickCard(49)
                Assert.DoesNotContain(MeldDialog, Answered)
                Assert.Equal(20, TotalMeldScores(Players.W))
                ' 10 for the trick's ace plus 20 for the king and queen of clubs.
                Assert.Equal(30, TotalScore(Players.W))
                Assert.Equal("20", TheTable.LblTotalMeldsW.Text)
                Assert.True(Cards(KingOfClubs).Marriage(Players.W))
                Assert.Equal(New Point(124, 129), TheCards(KingOfClubs).Location)
                Assert.Same(Cards(KingOfClubs).CardImage, TheCards(KingOfClubs).Image)
                ' Winston won, so he leads the next trick at once.
                Assert.Equal(Players.W, PlayingFirst)
                Assert.Equal(Position.Played, Cards(FirstCard).IsAt)
                Assert.True(PlayersTurn)
            End Sub)
    End Sub

    <Fact>
    Sub TheTrickGoesToTheHigherCardOfTheSuitLedOrToATrumpAndAcesAndTensScore()
        Run(Sub()
                Trumps = Suits.Hearts
                PlayingFirst = Players.P
                PlayingSecond = Players.W
                Dim Winner = Function(Led As Short, Answer As Short)
                                 FirstCard = Led
                                 SecondCard = Answer
                                 Return CheckWinner()
                             End Function
                Assert.Equal(Players.W, Winner(CardNo(Ranks.Seven, Suits.Clubs), CardNo(Ranks.Nine, Suits.Clubs)))
                ' Ten outranks King in Ranks, so the ten led holds against the king.
                Assert.Equal(Players.P, Winner(CardNo(Ranks.Ten, Suits.Clubs), CardNo(Ranks.King, Suits.Clubs)))
                ' Equal aces go to the leader, since the second card must be strictly higher.
                Assert.Equal(Players.P, Winner(CardNo(Ranks.Ace, Suits.Clubs, 1), CardNo(Ranks.Ace, Suits.Clubs, 2)))
                Assert.Equal(Players.W, Winner(CardNo(Ranks.Ace, Suits.Clubs), CardNo(Ranks.Seven, Suits.Hearts)))
                ' A plain ace answering a trump lead loses, and so does an off-suit ace that is
                ' not a trump.
                Assert.Equal(Players.P, Winner(CardNo(Ranks.Seven, Suits.Hearts), CardNo(Ranks.Ace, Suits.Clubs)))
                Assert.Equal(Players.P, Winner(CardNo(Ranks.Seven, Suits.Clubs), CardNo(Ranks.Ace, Suits.Spades)))

                ' Winner is called here only to set FirstCard and SecondCard: an ace and a ten
                ' score 20, a king and a seven nothing.
                Winner(CardNo(Ranks.Ace, Suits.Clubs), CardNo(Ranks.Ten, Suits.Spades))
                Assert.Equal(20, GetTrickScores())
                Winner(CardNo(Ranks.King, Suits.Clubs), CardNo(Ranks.Seven, Suits.Spades))
                Assert.Equal(0, GetTrickScores())
            End Sub)
    End Sub

End Class

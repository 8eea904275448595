''' <summary>
''' Tests the last trick of a deal, the player's follow rules and Winston's card choice, with hearts
''' as trumps throughout. LastTrick plays the player's ace of hearts against Winston's seven of
''' hearts, so the player gains exactly 10. The two score tests differ only in whether that 10 lands
''' on the target. Follow and Hold set FirstCard and the hands directly, then check which click is
''' refused or which card FindCardPlayRnd2 returns.
''' </summary>
Public Class RoundTwoTests

    Private ReadOnly AceOfTrumps As Short = CardNo(Ranks.Ace, Suits.Hearts)

    ''' <summary>
    ''' Sets up the 32nd trick, the player to lead the ace of trumps and Winston to follow. The
    ''' player also holds the seven of clubs, clicked once more when ClickAgain is set.
    ''' </summary>
    Private Sub LastTrick(ByVal ScoreP As Integer, ByVal ScoreW As Integer, Optional ByVal ClickAgain As Boolean = False)
        Rig(CardNo(Ranks.Nine, Suits.Hearts), {AceOfTrumps, CardNo(Ranks.Seven, Suits.Clubs)}, {CardNo(Ranks.Seven, Suits.Hearts)})
        RoundOne = False
        RoundTwo = True
        NumTricks = 31
        PlayingFirst = Players.P
        PlayingSecond = Players.W
        TotalScore(Players.P) = ScoreP
        TotalScore(Players.W) = ScoreW
        CardsToPlay.Enqueue(AceOfTrumps)
        If ClickAgain Then CardsToPlay.Enqueue(CardNo(Ranks.Seven, Suits.Clubs))
        Round2()
    End Sub

    <Fact>
    Sub ReachingTheTargetEndsTheGameAndCountsTheWin()
        Run(Sub()
                Dim WonP As Integer = Settings.GamesWonP
                Dim WonW As Integer = Settings.GamesWonW
                ' Target less 10 plus the ace's 10 lands exactly on the target, so reaching it,
                ' not passing it, ends the game.
                LastTrick(Settings.TargetScore - 10, 0)
                Assert.Equal(Settings.TargetScore, TotalScore(Players.P))
                Assert.Equal(WonP + 1, Settings.GamesWonP)
                Assert.Equal(WonW, Settings.GamesWonW)
                Assert.Equal({"Game Over"}, Answered)
                Assert.False(GameStarted)
                Assert.Contains("F2", TheTable.TSGenInfo.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ADealBelowTheTargetDealsAgainWithTheTotalsKept()
        Run(Sub()
                Dim WonP As Integer = Settings.GamesWonP
                Dim WonW As Integer = Settings.GamesWonW
                ' A click while the trick won pauses does not lead a trick after the last.
                DelayMS = 200
                ' After the trick the player has 10 and Winston 50, both below the target, so a
                ' new deal follows and keeps both totals.
                LastTrick(0, 50, True)
                ' Clearing the queue and resetting DelayMS keeps the unplayed click and the delay
                ' out of later steps.
                CardsToPlay.Clear()
                DelayMS = 0
                Assert.DoesNotContain(PlayerName & " played Seven of Clubs", Global.BeziqueUltimate.My.MyProject.Forms.EventsList.LstEvents.Items.Cast(Of String))
                Assert.Equal({"Round Won"}, Answered)
                Assert.Equal(WonP, Settings.GamesWonP)
                Assert.Equal(WonW, Settings.GamesWonW)
                ' The totals match the trick result because the new deal runs with GameStarted
                ' still True.
                Assert.Equal(10, TotalScore(Players.P))
                Assert.Equal(50, TotalScore(Players.W))
                Assert.True(GameStarted And RoundOne And PlayersTurn)
                Assert.Equal(0, NumTricks)
                Assert.Equal(8, CountAt(Position.HandP))
            End Sub)
    End Sub

    <Fact>
    Sub ThePlayerMustFollowSuitElseTrump()
        Run(Sub()
                Dim SevenOfClubs As Short = CardNo(Ranks.Seven, Suits.Clubs)
                Dim SevenOfSpades As Short = CardNo(Ranks.Seven, Suits.Spades)
                Dim EightOfTrumps As Short = CardNo(Ranks.Eight, Suits.Hearts)
                ' Follow puts the led card on the table and gives the player the turn, as though
                ' Winston had just led it.
                Dim Follow = Sub(Led As Short, Clicked As Short)
                                 FirstCard = Led
                                 Cards(Led).IsAt = Position.Played
                                 PlayersTurn = True
                                 ClickCard(Clicked)
                             End Sub
                Rig(CardNo(Ranks.Nine, Suits.Hearts), {SevenOfClubs, SevenOfSpades, EightOfTrumps}, {})
                RoundOne = False
                RoundTwo = True
                PlayingFirst = Players.W

                ' The player holds the seven of clubs, so both the off-suit seven and the trump
                ' are refused against a club lead.
                Follow(CardNo(Ranks.Ace, Suits.Clubs), SevenOfSpades)
                Follow(CardNo(Ranks.Ace, Suits.Clubs), EightOfTrumps)
                Assert.Equal({"Must follow suit.", "Must follow suit."}, Answered)
                Assert.True(PlayersTurn)
                ' A second click while the first card pauses is not played.
                DelayMS = 200
                CardsToPlay.Enqueue(EightOfTrumps)
                Follow(CardNo(Ranks.Ace, Suits.Clubs), SevenOfClubs)
                CardsToPlay.Clear()
                DelayMS = 0
                Assert.False(PlayersTurn)
                Assert.Equal(SevenOfClubs, SecondCard)
                Assert.Equal(Position.HandP, Cards(EightOfTrumps).IsAt)

                ' The seven of clubs is gone, so against diamonds the player must trump with the
                ' eight of hearts.
                Follow(CardNo(Ranks.Ace, Suits.Diamonds), SevenOfSpades)
                Assert.Equal("Must play Trump when you have one.", Answered.Last())
                Assert.Equal(Position.HandP, Cards(SevenOfSpades).IsAt)
                Follow(CardNo(Ranks.Ace, Suits.Diamonds), EightOfTrumps)
                Assert.Equal(EightOfTrumps, SecondCard)
                ' A single line for the eight shows that the click queued during the earlier pause
                ' was never played.
                Assert.Single(Global.BeziqueUltimate.My.MyProject.Forms.EventsList.LstEvents.Items.Cast(Of String).Where(Function(L) L.EndsWith(" played Eight of Hearts")))

                ' With neither diamonds nor trumps left, any card may follow.
                Follow(CardNo(Ranks.Ace, Suits.Diamonds), SevenOfSpades)
                Assert.Equal(SevenOfSpades, SecondCard)
                ' The ace of diamonds is the led card and not in the hand, so the click changes
                ' nothing and shows no message.
                Follow(CardNo(Ranks.Ace, Suits.Diamonds), CardNo(Ranks.Ace, Suits.Diamonds))
                Assert.True(PlayersTurn)
                Assert.Equal(SevenOfSpades, SecondCard)
                Assert.Equal(3, Answered.Count)
            End Sub)
    End Sub

    ''' <summary>
    ''' Winston's choice with HandW in his hand; Led 0 when he leads.
    ''' </summary>
    Private Function Hold(ByVal Led As Short, ByVal ParamArray HandW As Short()) As Short
        ' NameCards makes every card new, and a new card's IsAt is Deck, the enum's zero, so only
        ' HandW is held.
        NameCards()
        Trumps = Suits.Hearts
        For Each C As Short In HandW
            Cards(C).IsAt = Position.HandW
        Next
        PlayingFirst = If(Led = 0, Players.W, Players.P)
        FirstCard = Led
        Return FindCardPlayRnd2()
    End Function

    <Fact>
    Sub WinstonLeadsHisBestAndFollowsHigherElseLowestElseTrumps()
        Run(Sub()
                Dim AceOfClubs As Short = CardNo(Ranks.Ace, Suits.Clubs)
                Dim KingOfClubs As Short = CardNo(Ranks.King, Suits.Clubs)
                Dim SevenOfClubs As Short = CardNo(Ranks.Seven, Suits.Clubs)
                Dim TenOfDiamonds As Short = CardNo(Ranks.Ten, Suits.Diamonds)
                Dim SevenOfSpades As Short = CardNo(Ranks.Seven, Suits.Spades)
                Dim EightOfTrumps As Short = CardNo(Ranks.Eight, Suits.Hearts)

                ' Leading, he picks an ace: with two, the trump; with no trump, the plain ace; and
                ' with no ace, the ten over a seven.
                Assert.Equal(AceOfTrumps, Hold(0, TenOfDiamonds, AceOfClubs, AceOfTrumps))
                Assert.Equal(AceOfClubs, Hold(0, TenOfDiamonds, AceOfClubs, SevenOfSpades))
                Assert.Equal(TenOfDiamonds, Hold(0, SevenOfSpades, TenOfDiamonds))
                ' Against the nine of clubs both king and ace win, and he plays the king, the
                ' lower of them.
                Assert.Equal(KingOfClubs, Hold(CardNo(Ranks.Nine, Suits.Clubs), SevenOfClubs, KingOfClubs, AceOfClubs))
                ' Unable to beat the ace of clubs, he plays his lowest club rather than trump.
                Assert.Equal(SevenOfClubs, Hold(AceOfClubs, KingOfClubs, SevenOfClubs, EightOfTrumps))
                Assert.Equal(EightOfTrumps, Hold(AceOfClubs, SevenOfSpades, EightOfTrumps))
                ' With no hearts to follow a trump lead, he throws the seven of spades, not the
                ' ten.
                Assert.Equal(SevenOfSpades, Hold(AceOfTrumps, TenOfDiamonds, SevenOfSpades))
            End Sub)
    End Sub

End Class

''' <summary>
''' Drives a full deal through the New Game menu and ClearItAll and checks the counts, the up card
''' and the stock label. It then deals twice more to show that GameStarted alone decides whether the
''' game totals survive. A second test checks where the two sort buttons put the player's cards.
''' </summary>
Public Class DealTests

    <Fact>
    Sub NewGameDealsEightEachTheUpCardAndTheStockAndANewDealKeepsTheTotals()
        Run(Sub()
                GameStarted = False
                Dealer = Players.W
                ' With Dealer W the player leads, so LeadTrick only sets PlayersTurn and no card
                ' has left a hand: 64 less 16 dealt less the up card leaves 47.
                TheTable.NewGameToolStripMenuItem.PerformClick()
                Assert.Equal(8, CountAt(Position.HandP))
                Assert.Equal(8, CountAt(Position.HandW))
                Assert.Equal(47, CountAt(Position.Deck))
                Assert.Equal(Position.TrumpCard, Cards(UpCard).IsAt)
                Assert.Equal(Cards(UpCard).Suit, Trumps)
                Assert.Equal(New Point(4, 180), TheCards(UpCard).Location)
                Assert.Equal("Stock: 47", TheTable.LblStock.Text)
                ' Skip(1) drops the unused index 0, so 64 distinct numbers mean the shuffle is a
                ' permutation of 1 to 64.
                Assert.Equal(64, DealOrder.Skip(1).Distinct().Count())
                Assert.True(RoundOne And GameStarted And PlayersTurn)
                Assert.Equal(Players.P, PlayingFirst)

                ' A new deal of the same game keeps the totals, with Winston now to lead.
                TotalScore(Players.P) = 120
                TotalScore(Players.W) = 90
                ' The first deal set Dealer to P, so here Winston leads at once and plays one of
                ' his eight cards.
                ClearItAll()
                Assert.Equal(120, TotalScore(Players.P))
                Assert.Equal("90", TheTable.LblGameScoreW.Text)
                Assert.Equal(Players.W, PlayingFirst)
                Assert.Equal(Position.Played, Cards(FirstCard).IsAt)
                Assert.Equal(7, CountAt(Position.HandW))

                ' A new game clears them.
                GameStarted = False
                ClearItAll()
                Assert.Equal(0, TotalScore(Players.P) + TotalScore(Players.W))
                Assert.Equal("0", TheTable.LblGameScoreP.Text)
            End Sub)
    End Sub

    <Fact>
    Sub SortSuitsAndSortSetsOrderThePlayersRow()
        Run(Sub()
                Dim Hand As Short() = {CardNo(Ranks.Ace, Suits.Clubs), CardNo(Ranks.Seven, Suits.Spades), CardNo(Ranks.Seven, Suits.Diamonds), CardNo(Ranks.King, Suits.Clubs)}
                Rig(CardNo(Ranks.Nine, Suits.Hearts), Hand, {})
                TheTable.CmdSort.PerformClick()
                ' Suit*8+Rank gives keys 0, 13, 15 and 24 for the seven of diamonds, king of
                ' clubs, ace of clubs and seven of spades.
                Assert.Equal({Hand(2), Hand(3), Hand(0), Hand(1)}, Hand.OrderBy(Function(C) TheCards(C).Left))
                Assert.True(SortingSuits)
                TheTable.BtnSortSame.PerformClick()
                ' Rank*4+Suit gives 0, 3, 21 and 29 for the seven of diamonds, seven of spades,
                ' king of clubs and ace of clubs.
                Assert.Equal({Hand(2), Hand(1), Hand(3), Hand(0)}, Hand.OrderBy(Function(C) TheCards(C).Left))
                Assert.All(Hand, Sub(C) Assert.Equal(589, TheCards(C).Top))
            End Sub)
    End Sub

End Class

''' <summary>
''' Checks start-up, the Register dialog, how card numbers map to names, and shuffling. Each test
''' passes its body to Run, so it executes on the shared STA thread, where a timer answers modal
''' dialogs and records their titles in Answered.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartShowsRegisterThenTheUnregisteredTableWithThePack()
        Run(Sub()
                Dim Started As New Table
                ' Set before Show so that the later assertion checks start-up leaves a saved speed
                ' unchanged.
                Settings.Speed = 60
                Started.Show()
                Try
                    ' The Register dialog opened once, and the timer entered PlayerName and
                    ' pressed OK, which is why the labels below carry that name.
                    Assert.Equal({"Register Bezique"}, Answered)
                    Assert.False(Settings.Registered)
                    Assert.Equal("Un-Registered copy of Bezique.", Started.Text)
                    Assert.Equal(60, Settings.Speed)
                    Assert.Equal(PlayerName, Started.LblPlayer.Text)
                    Assert.Equal("Target: " & Settings.TargetScore, Started.TSTarget.Text)
                    Assert.StartsWith(PlayerName & " welcome to Bezique.", Started.TSGenInfo.Text)
                    ' Index 0 is skipped: pictures 1 to 64 are tagged with their own card number
                    ' and shown face down.
                    Assert.Equal(Enumerable.Range(1, 64), TheCards.Skip(1).Select(Function(P) CInt(P.Tag)))
                    Assert.All(TheCards.Skip(1), Sub(P) Assert.Same(CardBack, P.Image))
                    Assert.All(TheCards.Skip(1), Sub(P) Assert.Same(Started, P.Parent))
                    Assert.All(Cards.Skip(1), Sub(C) Assert.Equal(Position.Deck, C.IsAt))
                Finally
                    Started.Close()
                    ' The card pictures now belong to Started, so the pack goes back on the shared
                    ' table, and Speed and DelayMS return to the zeros the worker set for later
                    ' tests.
                    TheTable.SortPlacePack()
                    Settings.Speed = 0
                    DelayMS = 0
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub RegisterWithAnEmptyBoxKeepsTheSavedName()
        Run(Sub()
                Dim Dialog As New Register
                Dialog.Show()
                ' OK with the name box left empty must neither replace the saved name nor register
                ' the copy.
                Dialog.OKBtn.PerformClick()
                Dialog.Close()
                Assert.Equal(PlayerName, Settings.Pname)
                Assert.False(Settings.Registered)
            End Sub)
    End Sub

    <Fact>
    Sub CardsAreNumberedInSuitBlocksOfTwoOfEachRank()
        Run(Sub()
                NameCards()
                Assert.Equal("Jack of Diamonds", Cards(7).Name)
                Assert.Equal("Jack of Diamonds", Cards(8).Name)
                Assert.Equal("Queen of Spades", Cards(57).Name)
                ' Numbers follow Suit * 16 + Rank * 2 + Copy: 17 is 1 * 16 + 0 * 2 + 1, and 7 and
                ' 8 are the two copies of one card.
                Assert.Equal("Seven of Clubs", Cards(17).Name)
                Assert.Equal("Ten of Hearts", Cards(46).Name)
                For Each Ace As Short In {15, 16, 31, 32, 47, 48, 63, 64}
                    Assert.Equal(Ranks.Ace, Cards(Ace).Rank)
                Next
                ' 64 is 3 * 16 + 7 * 2 + 2, the second Ace in the last suit block.
                Assert.Equal(Suits.Spades, Cards(64).Suit)
            End Sub)
    End Sub

    <Fact>
    Sub ShuffleReordersTheDealButNoCardNumber()
        Run(Sub()
                NameCards()
                PlayShuffle()
                Dim First As Short() = DealOrder.Skip(1).ToArray()
                PlayShuffle()
                ' Sorted, the second deal must be exactly 1 to 64, so no number is lost or
                ' repeated.
                Assert.Equal(Enumerable.Range(1, 64), DealOrder.Skip(1).Select(Function(C) CInt(C)).OrderBy(Function(C) C))
                Assert.NotEqual(First, DealOrder.Skip(1).ToArray())
                Assert.Equal("Ace of Spades", Cards(64).Name)
            End Sub)
    End Sub

End Class

''' <summary>
''' Clears the table and deals, and lays out the hands and the stock.
''' </summary>
Module ModDealClear

    ''' <summary>
    ''' Clears the table and deals a new hand. With GameStarted False this is a new game and the
    ''' game totals and the events list are cleared too; otherwise TotalScore carries on. Round one
    ''' then runs on the player's clicks.
    ''' </summary>
    Sub ClearItAll()
        ' Every card goes back into the pack face down, with all its flags cleared.
        NameCards()
        GetThePicCard()
        For I As Short = 1 To 64
            TheCards(I).Image = CardBack
            TheCards(I).Visible = True
        Next I
        For Who As Short = 1 To 2
            ScoreLastMeld(Who) = 0
            ScoreLastTrick(Who) = 0
            TotalMeldScores(Who) = 0
            TotalTrickScores(Who) = 0
            AlreadyMeldedSingleBZ(Who) = False
            If Not GameStarted Then TotalScore(Who) = 0
        Next Who
        If Not GameStarted Then EventsList.LstEvents.Items.Clear()
        With Table
            .LblLastMeldP.Text = 0 : .LblTotalMeldsP.Text = 0 : .LblLastTrickP.Text = 0 : .LblTotalTricksP.Text = 0
            .LblLastMeldW.Text = 0 : .LblTotalMeldsW.Text = 0 : .LblLastTrickW.Text = 0 : .LblTotTricksW.Text = 0
            .LblGameScoreP.Text = TotalScore(Players.P)
            .LblGameScoreW.Text = TotalScore(Players.W)
        End With

        ' Eight cards each, then the up card, which sets trumps; the other 47 are the stock.
        PlayShuffle()
        For I As Short = 1 To 16
            Cards(DealOrder(I)).IsAt = If(I <= 8, Position.HandP, Position.HandW)
        Next I
        UpCard = DealOrder(17)
        Cards(UpCard).IsAt = Position.TrumpCard
        TheCards(UpCard).Image = Cards(UpCard).CardImage
        TheCards(UpCard).Location = New Point(4, 180)
        TheCards(UpCard).BringToFront()
        Trumps = Cards(UpCard).Suit
        Table.TSTrumps.Text = "Trumps: " & Trumps.ToString
        PlaceStock()
        SortAllP()
        SortC()

        NumTricks = 0
        Table.TSTricks.Text = "Tricks " & NumTricks
        RoundOne = True
        RoundTwo = False
        Table.TSRndNum.Text = "Round 1"
        Table.CmdSort.Visible = True
        Table.BtnSortSame.Visible = True
        GameStarted = True

        ' The player who did not deal leads, and the deal passes to the other player.
        If Dealer = Players.P Then
            PlayingFirst = Players.W : PlayingSecond = Players.P
        Else
            PlayingFirst = Players.P : PlayingSecond = Players.W
        End If
        Dealer = PlayingFirst
        ModPlayRoundOne.LeadTrick()
    End Sub

    ''' <summary>
    ''' Shows the cards still in the stock face down in a pile under LblStock, the next card to
    ''' draw on top, and puts their count on LblStock.
    ''' </summary>
    Sub PlaceStock()
        Dim Count As Short = 0
        For I As Short = 64 To 1 Step -1
            If Cards(DealOrder(I)).IsAt = Position.Deck Then
                TheCards(DealOrder(I)).Image = CardBack
                TheCards(DealOrder(I)).Location = New Point(4 + Count \ 3, Table.LblStock.Bottom + 20 - Count \ 3)
                TheCards(DealOrder(I)).BringToFront()
                Count += 1
            End If
        Next I
        Table.LblStock.Text = "Stock: " & Count
    End Sub

    ''' <summary>
    ''' Lays out the player's hand in the order of the sort button chosen last.
    ''' </summary>
    Sub SortAllP()
        If SortingSuits Then
            SortPSuits()
        Else
            SortPSame()
        End If
    End Sub

    ''' <summary>
    ''' Lays out the player's hand ordered by suit, then rank.
    ''' </summary>
    Sub SortPSuits()
        LayOutHand(Players.P, Function(C) Cards(C).Suit * 8 + Cards(C).Rank)
    End Sub

    ''' <summary>
    ''' Lays out the player's hand ordered by rank, then suit, so sets lie together.
    ''' </summary>
    Sub SortPSame()
        LayOutHand(Players.P, Function(C) Cards(C).Rank * 4 + Cards(C).Suit)
    End Sub

    ''' <summary>
    ''' Lays out Winston's hand face down.
    ''' </summary>
    Sub SortC()
        LayOutHand(Players.W, Function(C) C)
    End Sub

    ''' <summary>
    ''' Lays out a hand in one row from left 104, 40 apart, clear of the bezique rows: the player's
    ''' face up at top 589, Winston's face down at top 27. Melded cards stay where the meld put
    ''' them, Winston's always and the player's in round one.
    ''' </summary>
    Private Sub LayOutHand(ByVal Who As Players, ByVal Order As Func(Of Integer, Integer))
        Dim Lft As Short = 104
        Dim Hand As Position = If(Who = Players.P, Position.HandP, Position.HandW)
        Dim Row = From C In Enumerable.Range(1, 64)
                  Where Cards(C).IsAt = Hand AndAlso (Not Cards(C).Melded Or (Who = Players.P And RoundTwo))
                  Order By Order(C)
        For Each C As Integer In Row
            TheCards(C).Image = If(Who = Players.P, Cards(C).CardImage, CardBack)
            TheCards(C).Location = New Point(Lft, If(Who = Players.P, 589, 27))
            TheCards(C).BringToFront()
            Lft += 40
        Next C
    End Sub

    ''' <summary>
    ''' Plays the card-down sound in the background while sounds are on in Options.
    ''' </summary>
    Sub PlayCardDown()
        If My.Settings.SoundOn Then
            My.Computer.Audio.Play(My.Resources.CardDown, AudioPlayMode.Background)
        End If
    End Sub

End Module

''' <summary>
''' Detects, scores and displays melds for the two players P and W over a 64-card array indexed 1 to
''' 64, where Cards holds each card's state and TheCards holds the picture box that shows it. Each
''' meld routine scans Cards for cards at a given Position and skips any card whose per-player flags
''' show it was already used for that kind of meld. On success it sets those flags and calls one
''' layout routine (SortBezique, SortMarriage, SortFours or SortSeq) to redraw the cards. It then
''' sets ScoreLastMeld, calls ShowScoresMelds to add it to the totals and labels, posts status lines
''' and resets ScoreLastMeld to 0. MakeMeldWinston chains the routines for W in a fixed priority,
''' and each routine returns True when it melded so the chain can stop.
''' </summary>
Module MakeMelds

    ''' <summary>
    ''' Adds ScoreLastMeld for Who to both TotalMeldScores and TotalScore and shows all three values
    ''' in that player's labels on Table. Example: with a last meld of 40 and totals of 100 and 350,
    ''' the labels show 40, 140 and 390. It does not reset ScoreLastMeld; every caller in this
    ''' module sets it to 0 afterwards.
    ''' </summary>
    Sub ShowScoresMelds(ByVal Who As Players)
        With Table
            Select Case Who
                Case Players.P
                    .LblLastMeldP.Text = ScoreLastMeld(Players.P)
                    ' The caller must set ScoreLastMeld first; it is added to both the meld
                    ' total and the game total.
                    TotalMeldScores(Players.P) += ScoreLastMeld(Players.P)
                    .LblTotalMeldsP.Text = TotalMeldScores(Players.P)
                    TotalScore(Players.P) += ScoreLastMeld(Players.P)
                    .LblGameScoreP.Text = TotalScore(Players.P)
                ' Mirrors the P branch using the W labels and array slots; a Who value other than
                ' P or W changes nothing.
                Case Players.W
                    .LblLastMeldW.Text = ScoreLastMeld(Players.W)
                    TotalMeldScores(Players.W) += ScoreLastMeld(Players.W)
                    .LblTotalMeldsW.Text = TotalMeldScores(Players.W)
                    TotalScore(Players.W) += ScoreLastMeld(Players.W)
                    .LblGameScoreW.Text = TotalScore(Players.W)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Makes at most one meld for W per call. Each check returns True only when it melded, and Exit
    ''' Sub stops the chain there, so the order sets priority. Example: if W holds an unused trump
    ''' seven and a diamond marriage, only the seven is scored on this call and the marriage waits
    ''' for a later call.
    ''' </summary>
    Sub MakeMeldWinston()
        'All the Winston Melds.
        If MeldDix(Players.W, Position.HandW) Then Exit Sub
        If MakeMarriage(Players.W, Suits.Diamonds, Position.HandW) Then Exit Sub
        If MakeMarriage(Players.W, Suits.Clubs, Position.HandW) Then Exit Sub
        If MakeMarriage(Players.W, Suits.Hearts, Position.HandW) Then Exit Sub
        If MakeMarriage(Players.W, Suits.Spades, Position.HandW) Then Exit Sub
        If MakeSingleBZ(Players.W, Position.HandW) Then Exit Sub
        If MakeDoubleBZ(Players.W, Position.HandW) Then Exit Sub
        If HasFours(Players.W, Ranks.Ace, Position.HandW) Then Exit Sub
        If HasFours(Players.W, Ranks.King, Position.HandW) Then Exit Sub
        If HasFours(Players.W, Ranks.Queen, Position.HandW) Then Exit Sub
        If HasFours(Players.W, Ranks.Jack, Position.HandW) Then Exit Sub
        If MakeRun(Players.W, Position.HandW) Then Exit Sub

    End Sub

    ''' <summary>
    ''' Draws the bezique cards of Who in one row: cards at the player's hand that have SortBZ set
    ''' and are flagged SingleBZ or DoubleBZ for Who. W's row starts at left 477, top 27, and steps
    ''' 30; P's row starts at left 460, top 589, and steps 20. Example: two P cards land at left 460
    ''' and 480. Cards are placed in index order.
    ''' </summary>
    Sub SortBezique(ByVal Who As Players)
        Dim I As Short
        Dim T As Short
        Dim Lft As Short
        Select Case Who
            Case Players.W
                T = 27
                Lft = 477
                For I = 1 To 64
                    If Cards(I).IsAt = Position.HandW AndAlso (Cards(I).SingleBZ(Players.W) = True Or Cards(I).DoubleBZ(Players.W) = True) AndAlso Cards(I).SortBZ(Who) Then
                        TheCards(I).Image = Cards(I).CardImage
                        TheCards(I).Left = Lft
                        TheCards(I).Top = T
                        TheCards(I).BringToFront()
                        Lft += 30
                    End If
                Next
            Case Players.P
                T = 589
                Lft = 460
                For I = 1 To 64
                    If Cards(I).IsAt = Position.HandP AndAlso (Cards(I).SingleBZ(Players.P) = True Or Cards(I).DoubleBZ(Players.P) = True) AndAlso Cards(I).SortBZ(Who) Then
                        TheCards(I).Image = Cards(I).CardImage
                        TheCards(I).Left = Lft
                        TheCards(I).Top = T
                        TheCards(I).BringToFront()
                        Lft += 20
                    End If
                Next
        End Select
        ' PauseIt runs with DelayMS raised by 200 over the Speed setting so the new row stays on
        ' screen longer; the delay is then put back to Speed for later pauses.
        PlayCardDown()
        DelayMS = My.Settings.Speed + 200
        PauseIt()
        DelayMS = My.Settings.Speed
    End Sub

    ''' <summary>
    ''' Tries four pairings of the fixed indices 7 or 8 with 57 or 58, in the order (7,57), (7,58),
    ''' (8,57), (8,58), and takes the first pair where both cards are at TheWhere and neither is
    ''' already flagged SingleBZ for Who. It scores 40 and allows only one single meld per player.
    ''' </summary>
    Function MakeSingleBZ(ByVal Who As Players, ByVal TheWhere As Position) As Boolean
        MakeSingleBZ = False
        Dim P1 As Short
        Dim P2 As Short
        ' AlreadyMeldedSingleBZ blocks a second single meld for the same player even if the other
        ' pairing is still unused. MakeDoubleBZ also reads it to choose its score.
        If AlreadyMeldedSingleBZ(Who) = True Then Return False
        If Cards(7).IsAt = TheWhere And Cards(57).IsAt = TheWhere Then
            If Cards(7).SingleBZ(Who) = False And Cards(57).SingleBZ(Who) = False Then
                P1 = 7
                P2 = 57
                MakeSingleBZ = True
                GoTo MakeSingle
            End If
        End If
        If Cards(7).IsAt = TheWhere And Cards(58).IsAt = TheWhere Then
            If Cards(7).SingleBZ(Who) = False And Cards(58).SingleBZ(Who) = False Then
                P1 = 7
                P2 = 58
                MakeSingleBZ = True
                GoTo MakeSingle
            End If
        End If
        If Cards(8).IsAt = TheWhere And Cards(57).IsAt = TheWhere Then
            If Cards(8).SingleBZ(Who) = False And Cards(57).SingleBZ(Who) = False Then
                P1 = 8
                P2 = 57
                MakeSingleBZ = True
                GoTo MakeSingle
            End If
        End If
        If Cards(8).IsAt = TheWhere And Cards(58).IsAt = TheWhere Then
            If Cards(8).SingleBZ(Who) = False And Cards(58).SingleBZ(Who) = False Then
                P1 = 8
                P2 = 58
                MakeSingleBZ = True
                GoTo MakeSingle
            End If
        End If
        ' No pairing qualified, so the function returns the False set at its start.
        Exit Function
' Shared tail for whichever pair was chosen: it marks both cards, lays them out, scores them and
' reports the meld.
MakeSingle:
        Cards(P1).Melded = True
        Cards(P2).Melded = True

        Cards(P1).SingleBZ(Who) = True
        Cards(P2).SingleBZ(Who) = True
        AlreadyMeldedSingleBZ(Who) = True

        Cards(P1).SortBZ(Who) = True
        Cards(P2).SortBZ(Who) = True
        SortBezique(Who)
        ' ShowScoresMelds reads ScoreLastMeld, so it must hold 40 before that call. Resetting it
        ' to 0 afterwards matters because MakeMarriage adds to the current value with +=.
        ScoreLastMeld(Who) = 40
        ShowScoresMelds(Who)
        ' W and P differ only in the status text, so the W branch exits early after its own reset
        ' of ScoreLastMeld.
        If Who = Players.W Then
            UpdateStatus("Winston melded Bezique for 40 points.", 1)
            UpdateStatus("========", 1)
            ScoreLastMeld(Who) = 0
            Exit Function
        End If
        UpdateStatus(My.Settings.Pname & " melded Bezique for 40 points.", 1)
        UpdateStatus("========", 1)
        ScoreLastMeld(Who) = 0
    End Function

    ''' <summary>
    ''' Needs all four fixed cards 7, 8, 57 and 58 at TheWhere, each not yet flagged DoubleBZ for
    ''' Who and with NoPin False. The first failing test falls through to Exit Function, which
    ''' returns the Boolean default False. A success sets DoubleBZ, Melded and NoPin on all four, so
    ''' the same four cards cannot qualify again.
    ''' </summary>
    Function MakeDoubleBZ(ByVal Who As Players, ByVal TheWhere As Position) As Boolean
        Dim P1 As Short
        Dim P2 As Short
        Dim P3 As Short
        Dim P4 As Short
        P1 = 7
        P2 = 8
        P3 = 57
        P4 = 58
        If Cards(P1).IsAt = TheWhere And Cards(P2).IsAt = TheWhere And Cards(P3).IsAt = TheWhere And Cards(P4).IsAt = TheWhere Then
            If Cards(P1).DoubleBZ(Who) = False And Cards(P1).NoPin = False Then
                If Cards(P2).DoubleBZ(Who) = False And Cards(P2).NoPin = False Then
                    If Cards(P3).DoubleBZ(Who) = False And Cards(P3).NoPin = False Then
                        If Cards(P4).DoubleBZ(Who) = False And Cards(P4).NoPin = False Then
                            GoTo MakeDouble
                        End If
                    End If
                End If
            End If
        End If
        Exit Function
MakeDouble:
        Cards(P1).DoubleBZ(Who) = True
        Cards(P2).DoubleBZ(Who) = True
        Cards(P4).DoubleBZ(Who) = True
        Cards(P3).DoubleBZ(Who) = True

        Cards(P1).Melded = True
        Cards(P2).Melded = True
        Cards(P4).Melded = True
        Cards(P3).Melded = True
        Cards(P1).NoPin = True
        Cards(P2).NoPin = True
        Cards(P4).NoPin = True
        Cards(P3).NoPin = True
        ' Clears the marriage layout flag on card 57 for Who before SortBezique redraws the four
        ' cards.
        If Cards(P3).SortMarriage(Who) = True Then Cards(P3).SortMarriage(Who) = False
        SortBezique(Who)
        ' The score depends on whether a single meld came first: 460 after a single, 500
        ' otherwise. Example: a single for 40 followed by a double for 460 adds 500 in total, the
        ' same as a direct double.
        If AlreadyMeldedSingleBZ(Who) = True Then
            ScoreLastMeld(Who) = 460
            ShowScoresMelds(Who)
            If Who = Players.P Then
                UpdateStatus(My.Settings.Pname & " scores 460 for Double Bezique", 1)
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
            Else
                UpdateStatus("Winston scores 460 for Double Bezique", 1)
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
            End If
        Else
            ScoreLastMeld(Who) = 500
            ShowScoresMelds(Who)
            If Who = Players.P Then
                UpdateStatus(My.Settings.Pname & " scores 500 for Double Bezique", 1)
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
            Else
                UpdateStatus("Winston scores 500 for Double Bezique", 1)
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Finds the first unmelded trump seven at Where with NoDix False, scanning by index. If the up
    ''' card is not a seven, the seven is exchanged for the up card. Otherwise the seven stays in
    ''' hand, flagged so it cannot be found again. Either way it scores 10 and returns True; it
    ''' returns False when no such seven exists.
    ''' </summary>
    Function MeldDix(ByVal Who As Players, ByVal Where As Position) As Boolean
        ' The delay is raised by 500 for the card animations, and every return path below sets it
        ' back to Speed.
        DelayMS = My.Settings.Speed + 500
        Dim Found As Boolean = False
        Dim Swap7 As Integer
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso (Cards(I).Rank = Ranks.Seven) AndAlso (Cards(I).Suit = Trumps) Then
                If Cards(I).Melded = False And Cards(I).NoDix = False Then
                    Swap7 = I
                    Found = True
                    Exit For
                End If
            End If
        Next I

        If Found Then
            ' When the up card is not a seven, the seven is exchanged for it; otherwise the seven
            ' is only melded for 10.
            If Cards(UpCard).Rank <> Ranks.Seven Then
                Cards(Swap7).MeldedDixSwap = True
                Cards(Swap7).IsAt = Position.TrumpCard
                TheCards(Swap7).Image = Cards(Swap7).CardImage
                TheCards(Swap7).Location = New Point(300, 300)
                TheCards(Swap7).BringToFront()
                ' The old up card moves into the player's hand, and the seven leaves the hand
                ' because its IsAt is now TrumpCard. That is why the swap branch needs no NoDix
                ' flag to stop the same seven from being found again.
                Cards(UpCard).IsAt = Where
                PauseIt()
                If Who = Players.W Then
                    ScoreLastMeld(Players.W) = 10
                    ShowScoresMelds(Players.W)
                    UpdateStatus("Winston swapped 7 Trumps for 10 points.", 1)
                    UpdateStatus("========", 1)
                    SortC()
                End If
                If Who = Players.P Then
                    ScoreLastMeld(Players.P) = 10
                    ShowScoresMelds(Players.P)
                    PlayerMelding = False
                    UpdateStatus(My.Settings.Pname & " swapped 7 Trumps for 10 points.", 1)
                    UpdateStatus("========", 1)
                    SortAllP()
                End If
                ' The seven is moved to the stock position and becomes the new UpCard. Example:
                ' after W swaps, the up card is a seven, so a later call with another trump seven
                ' takes the meld-only branch instead of swapping.
                TheCards(Swap7).Location = New Point(4, 180)
                TheCards(Swap7).BringToFront()
                PlaceStock()
                UpCard = Swap7
                DelayMS = My.Settings.Speed
                Return True
            Else
                ' Meld-only branch: Melded and NoDix keep this seven out of the search on later
                ' calls. The card stays at Where and is shown in the player's meld area.
                Cards(Swap7).Melded = True
                Cards(Swap7).MeldedDixMeld = True
                Cards(Swap7).NoDix = True
                If Who = Players.P Then
                    TheCards(Swap7).Location = New Point(568, 517)
                    TheCards(Swap7).BringToFront()
                    PauseIt()
                    ScoreLastMeld(Players.P) = 10 : ShowScoresMelds(Players.P)
                    UpdateStatus(My.Settings.Pname & " melded 7 Trumps for 10 points.", 1)
                    UpdateStatus("========", 1)
                    SortAllP()
                Else
                    TheCards(Swap7).Location = New Point(300, 120)
                    TheCards(Swap7).Image = Cards(Swap7).CardImage
                    TheCards(Swap7).BringToFront()
                    TheCards(Swap7).Location = New Point(568, 167)
                    TheCards(Swap7).BringToFront()
                    UpdateStatus("Winston melded 7 Trumps for 10 points.", 1)
                    UpdateStatus("========", 1)
                    ScoreLastMeld(Players.W) = 10 : ShowScoresMelds(Players.W)
                    SortC() : PlayerMelding = False
                End If
                DelayMS = My.Settings.Speed
                Return True
            End If
        Else
            DelayMS = My.Settings.Speed
            Return False
        End If
    End Function

    ''' <summary>
    ''' Redraws every married card of Who at Where, 20 apart. For P the row starts at left 104 with
    ''' top 486; for W it starts at left 104 with top 129.
    ''' </summary>
    Sub SortMarriage(ByVal Who As Players, ByVal Where As Position)
        Dim LftP As Short
        Dim TopW As Short
        Dim I As Short
        Dim LftW As Integer
        Dim TopP As Integer
        TopW = 129
        LftW = 104
        TopP = 486
        LftP = 104
        ' Both players' coordinates are kept, but only the pair that matches Who moves. Cards are
        ' placed in index order, so the king and queen of one suit may be split by cards of
        ' another suit married earlier.
        For I = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Marriage(Who) = True Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Visible = True
                If Who = Players.P Then TheCards(I).Left = LftP
                If Who = Players.W Then TheCards(I).Left = LftW
                If Who = Players.P Then TheCards(I).Top = TopP
                If Who = Players.W Then TheCards(I).Top = TopW
                TheCards(I).BringToFront()
                TheCards(I).Update()

                If Who = Players.P Then
                    LftP += 20
                End If

                If Who = Players.W Then
                    LftW += 20
                End If
            End If
        Next I
        ' Every married card for Who at Where is redrawn, including those from earlier marriages,
        ' so the row is rebuilt from left 104 each time.
        PlayCardDown()
    End Sub

    ''' <summary>
    ''' Looks for the first king of TheSuit at Where that is not married for Who, has NoMarriage
    ''' False and is not in Who's sequence, then for a queen that passes the same tests. It scores
    ''' 40 when TheSuit is Trumps and 20 otherwise, and returns False when either card is missing.
    ''' </summary>
    Function MakeMarriage(ByVal Who As Players, ByVal TheSuit As Suits, ByVal Where As Position) As Boolean
        Dim P1 As Short
        Dim P2 As Short
        MakeMarriage = False

        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Rank = Ranks.King And Cards(I).Suit = TheSuit Then
                If Cards(I).Marriage(Who) = False And Cards(I).NoMarriage = False And Cards(I).Sequence(Who) = False Then
                    P1 = I
                    Exit For
                End If
            End If
        Next I

        ' P1 stays 0 when no king qualifies, because the scan starts at index 1. So 0 safely means
        ' "not found".
        If P1 = 0 Then Return False

        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Rank = Ranks.Queen And Cards(I).Suit = TheSuit Then
                If Cards(I).Marriage(Who) = False And Cards(I).NoMarriage = False And Cards(I).Sequence(Who) = False Then
                    P2 = I
                    Exit For
                End If
            End If
        Next I
        ' Same 0 test for the queen. When this test passes, both indices are positive and the If
        ' below always holds.
        If P2 = 0 Then Return False

        If P1 > 0 And P2 > 0 Then
            Cards(P2).Melded = True
            Cards(P2).Marriage(Who) = True
            ' NoMarriage is set on both cards, so neither can join another marriage, even for the
            ' other player.
            Cards(P2).NoMarriage = True
            Cards(P2).SortMarriage(Who) = True
            Cards(P1).Melded = True
            Cards(P1).Marriage(Who) = True
            Cards(P1).NoMarriage = True
            Cards(P1).SortMarriage(Who) = True
            SortMarriage(Who, Where)
            If TheSuit = Trumps Then
                ' The += depends on ScoreLastMeld being 0 beforehand, which each meld routine in
                ' this module ensures by resetting it after scoring. Example: starting from 0 a
                ' trump marriage adds 40, and the status reports 40.
                ScoreLastMeld(Who) += 40
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " melded Marriage for 40 points.", 1)
                    UpdateStatus("========", 1)
                Else
                    UpdateStatus("Winston melded Marriage for 40 points.", 1)
                    UpdateStatus("========", 1)
                End If
                ScoreLastMeld(Who) = 0
                ' Both hands are re-sorted after the marriage cards are drawn, whichever player
                ' melded.
                SortAllP()
                SortC()
                Return True
            Else
                ScoreLastMeld(Who) += 20
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " melded Marriage for 20 points.", 1)
                    UpdateStatus("========", 1)
                Else
                    UpdateStatus("Winston melded Marriage for 20 points.", 1)
                    UpdateStatus("========", 1)
                End If
                ScoreLastMeld(Who) = 0
                SortAllP()
                SortC()
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Counts cards of TheRank at Where with NoFours False, of any suit, and jumps to GotFours as
    ''' soon as the count reaches 4. It then flags exactly four such cards, the lowest indices
    ''' first, lays them out and scores 100 for aces, 80 for kings, 60 for queens or 40 for jacks.
    ''' </summary>
    Function HasFours(ByVal Who As Players, ByVal TheRank As Ranks, ByVal Where As Position) As Boolean
        ' The longer delay stays in force through the layout and is restored at the end of
        ' SortFours.
        DelayMS = My.Settings.Speed + 250

        Dim CountFours As Byte = 0
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Rank = TheRank AndAlso Cards(I).NoFours = False Then
                CountFours += 1
                If CountFours >= 4 Then
                    GoTo GotFours
                End If
            End If
        Next I

        ' This point is reached only when the loop ends without finding four; the GoTo skips this
        ' check when four are found. The delay is restored here because SortFours will not run.
        If CountFours < 4 Then
            DelayMS = My.Settings.Speed
            Return False
        End If
' X counts the cards flagged so far. Example with five kings present: the first four by index are
' flagged, X reaches 4 on the fourth and the loop exits, so the fifth keeps NoFours False.
GotFours:
        Dim X As Byte
        X = 1
        ' The rank blocks differ in which other layout flags they clear, so the cards leave the
        ' layout of an earlier meld. The per-rank flag (Jacks, Queens, Kings or Aces) is what
        ' SortFours uses to place them.
        If TheRank = Ranks.Jack Then
            For I As Short = 1 To 64
                If Cards(I).IsAt = Where And Cards(I).Rank = Ranks.Jack And Cards(I).NoFours = False Then
                    Cards(I).Melded = True
                    Cards(I).NoFours = True
                    Cards(I).Jacks(Who) = True
                    Cards(I).SortFours(Who) = True
                    Cards(I).SortBZ(Who) = False
                    If X = 4 Then Exit For
                    X += 1
                End If
            Next I
        End If

        X = 1
        If TheRank = Ranks.Queen Then
            For I As Short = 1 To 64
                If Cards(I).IsAt = Where And Cards(I).Rank = Ranks.Queen And Cards(I).NoFours = False Then
                    Cards(I).Melded = True
                    Cards(I).NoFours = True
                    Cards(I).Queens(Who) = True
                    Cards(I).SortFours(Who) = True
                    Cards(I).SortMarriage(Who) = False
                    Cards(I).SortBZ(Who) = False
                    If X = 4 Then Exit For
                    X += 1
                End If
            Next I
        End If

        X = 1
        If TheRank = Ranks.King Then
            For I As Short = 1 To 64
                If Cards(I).IsAt = Where And Cards(I).Rank = Ranks.King And Cards(I).NoFours = False Then
                    Cards(I).Melded = True
                    Cards(I).NoFours = True
                    Cards(I).Kings(Who) = True
                    Cards(I).SortFours(Who) = True
                    Cards(I).SortMarriage(Who) = False
                    If X = 4 Then Exit For
                    X += 1
                End If
            Next I
        End If

        X = 1
        If TheRank = Ranks.Ace Then
            For I As Short = 1 To 64
                If Cards(I).IsAt = Where And Cards(I).Rank = Ranks.Ace And Cards(I).NoFours = False Then
                    Cards(I).Melded = True
                    Cards(I).NoFours = True
                    Cards(I).Aces(Who) = True
                    Cards(I).SortFours(Who) = False
                    If X = 4 Then Exit For
                    X += 1
                End If
            Next I
        End If

        SortFours(Who, Where)

        ' Each handled rank resets ScoreLastMeld and returns True. Only the four ranks listed here
        ' are scored.
        Select Case TheRank
            Case Ranks.Ace
                ScoreLastMeld(Who) = 100
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " receives 100 for 4 Aces.", 1)
                End If
                If Who = Players.W Then
                    UpdateStatus("Winston receives 100 for 4 Aces.", 1)
                End If
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
                SortAllP()
                SortC()
                Return True
            Case Ranks.King
                ScoreLastMeld(Who) = 80
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " receives 80 for 4 Kings.", 1)
                End If
                If Who = Players.W Then

                    UpdateStatus("Winston receives 80 for 4 Kings.", 1)
                End If
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
                SortAllP()
                SortC()
                Return True
            Case Ranks.Queen
                ScoreLastMeld(Who) = 60
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " receives 60 for 4 Queens.", 1)
                End If
                If Who = Players.W Then
                    UpdateStatus("Winston receives 60 for 4 Queens.", 1)
                End If
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
                SortAllP()
                SortC()
                Return True
            Case Ranks.Jack
                ScoreLastMeld(Who) = 40
                ShowScoresMelds(Who)
                If Who = Players.P Then
                    UpdateStatus(My.Settings.Pname & " receives 40 for 4 Jacks.", 1)
                End If
                If Who = Players.W Then
                    UpdateStatus("Winston receives 40 for 4 Jacks.", 1)
                End If
                UpdateStatus("========", 1)
                ScoreLastMeld(Who) = 0
                SortAllP()
                SortC()
                Return True
        End Select
        ' Reached only when TheRank is not one of the four ranks handled above; no score is added.
        DelayMS = My.Settings.Speed
        Return False
    End Function

    ''' <summary>
    ''' Lays out every card flagged in a fours meld for Who at Where in one row: jacks, then queens,
    ''' kings and aces, 20 apart, starting at left 104 with top 377 for P or top 231 for W. LftF
    ''' carries on across the groups. Example: four jacks from an earlier meld and four new kings
    ''' put the jacks at 104 to 164 and the kings at 184 to 244.
    ''' </summary>
    Sub SortFours(ByVal Who As Players, ByVal Where As Position)
        Dim LftF As Short = 0
        Dim TopF As Short = 0
        If Who = Players.P Then
            LftF = 104
            TopF = 377
        Else
            LftF = 104
            TopF = 231
        End If

        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Jacks(Who) = True Then
                TheCards(I).Location = New Point(LftF, TopF)
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Visible = True
                TheCards(I).BringToFront()
                LftF += 20
            End If
        Next I

        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Queens(Who) = True Then
                TheCards(I).Location = New Point(LftF, TopF)
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Visible = True
                TheCards(I).BringToFront()
                LftF += 20
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Kings(Who) = True Then
                TheCards(I).Location = New Point(LftF, TopF)
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Visible = True
                TheCards(I).BringToFront()
                LftF += 20
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Aces(Who) = True Then
                TheCards(I).Location = New Point(LftF, TopF)
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Visible = True
                TheCards(I).BringToFront()
                LftF += 20
            End If
        Next I
        PlayCardDown()
        ' Restores the normal delay that HasFours raised before calling this routine.
        DelayMS = My.Settings.Speed
    End Sub

    ''' <summary>
    ''' Draws Who's sequence cards at Where in the order ace, ten, king, queen, jack, 20 apart. P's
    ''' row starts at left 403, top 377, and W's row at left 477, top 27. PauseIt runs after each
    ''' card, so they appear one at a time.
    ''' </summary>
    Sub SortSeq(ByVal Who As Players, ByVal Where As Position)
        Dim LftS As Short
        Dim TopS As Short
        If Who = Players.P Then
            LftS = 403
            TopS = 377
        Else
            LftS = 477
            TopS = 27
        End If
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Sequence(Who) = True And Cards(I).Rank = Ranks.Ace Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Top = TopS
                TheCards(I).Left = LftS
                TheCards(I).BringToFront()
                LftS += 20
                PauseIt()
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Sequence(Who) = True And Cards(I).Rank = Ranks.Ten Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Top = TopS
                TheCards(I).Left = LftS
                TheCards(I).BringToFront()
                LftS += 20
                PauseIt()
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Sequence(Who) = True And Cards(I).Rank = Ranks.King Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Top = TopS
                TheCards(I).Left = LftS
                TheCards(I).BringToFront()
                LftS += 20
                PauseIt()
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Sequence(Who) = True And Cards(I).Rank = Ranks.Queen Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Top = TopS
                TheCards(I).Left = LftS
                TheCards(I).BringToFront()
                LftS += 20
                PauseIt()
            End If
        Next I
        For I As Short = 1 To 64
            If Cards(I).IsAt = Where AndAlso Cards(I).Sequence(Who) = True And Cards(I).Rank = Ranks.Jack Then
                TheCards(I).Image = Cards(I).CardImage
                TheCards(I).Top = TopS
                TheCards(I).Left = LftS
                TheCards(I).BringToFront()
                LftS += 20
                PauseIt()
            End If
        Next I
        PlayCardDown()
    End Sub

    ''' <summary>
    ''' Needs one trump card of each of jack, queen, king, ten and ace at Where, each not in a
    ''' sequence for Who and with NoRuns False. It scores 250 and returns True after marking all
    ''' five and drawing them with SortSeq.
    ''' </summary>
    Function MakeRun(ByVal Who As Players, ByVal Where As Position) As Boolean
        Dim Aces As Short
        Dim Tens As Short
        Dim Kings As Short
        Dim Queens As Short
        Dim Jacks As Short

        Aces = 0
        Tens = 0
        Kings = 0
        Queens = 0
        Jacks = 0
        ' Each matching card overwrites the index for its rank, so when two copies of a rank
        ' qualify, the one with the higher index is used.
        For X As Short = 1 To 64
            If Cards(X).IsAt = Where AndAlso Cards(X).Sequence(Who) = False And Cards(X).NoRuns = False And Cards(X).Suit = Trumps Then
                If Cards(X).Rank = Ranks.Jack Then Jacks = X
                If Cards(X).Rank = Ranks.Queen Then Queens = X
                If Cards(X).Rank = Ranks.King Then Kings = X
                If Cards(X).Rank = Ranks.Ten Then Tens = X
                If Cards(X).Rank = Ranks.Ace Then Aces = X
            End If
        Next X

        ' A rank still at 0 has no qualifying card, because indices start at 1, so no run is
        ' possible.
        If Jacks = 0 Or Queens = 0 Or Kings = 0 Or Tens = 0 Or Aces = 0 Then
            Return False
        End If

        If Aces > 0 And Tens > 0 And Queens > 0 And Kings > 0 And Jacks > 0 Then
            Cards(Jacks).Melded = True
            Cards(Jacks).Sequence(Who) = True
            Cards(Jacks).NoRuns = True
            ' Only the jack gets SortRun. The queen, king, jack and ace lose the marriage or fours
            ' layout flags that earlier melds may have set on them.
            Cards(Jacks).SortRun(Who) = True
            Cards(Jacks).SortFours(Who) = False

            Cards(Queens).Melded = True
            Cards(Queens).Sequence(Who) = True
            Cards(Queens).NoRuns = True
            Cards(Queens).SortMarriage(Who) = False
            Cards(Queens).SortFours(Who) = False

            Cards(Kings).Melded = True
            Cards(Kings).Sequence(Who) = True
            Cards(Kings).NoRuns = True
            Cards(Kings).SortMarriage(Who) = False
            Cards(Kings).SortFours(Who) = False

            Cards(Tens).Melded = True
            Cards(Tens).Sequence(Who) = True
            Cards(Tens).NoRuns = True

            Cards(Aces).Melded = True
            Cards(Aces).Sequence(Who) = True
            Cards(Aces).NoRuns = True
            Cards(Aces).SortFours(Who) = False

            ' SortSeq reads the Sequence flags set above, so it must run after all five cards are
            ' marked.
            SortSeq(Who, Where)

            ScoreLastMeld(Who) = 250
            ShowScoresMelds(Who)
            If Who = Players.P Then
                UpdateStatus(My.Settings.Pname & " scores 250 for a Sequence.", 1)
            End If
            If Who = Players.W Then
                UpdateStatus("Winston scores 250 for a Sequence.", 1)
            End If
            UpdateStatus("========", 1)
            ' Resetting to 0 keeps the += in MakeMarriage correct for the next meld. Both hands
            ' are then re-sorted.
            ScoreLastMeld(Who) = 0
            SortAllP()
            SortC()
            Return True
        End If
        Return False
    End Function

End Module

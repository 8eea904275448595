''' <summary>
''' The state shared by the table, the deal, both rounds and the melds, and the set-up of the pack.
''' </summary>
Module ModVarsSetUp

    ' P and W are 1 and 2, so they index the per-player arrays directly.
    Public Enum Players
        P = 1
        W = 2
    End Enum

    Public Enum Suits
        Diamonds
        Clubs
        Hearts
        Spades
    End Enum

    ' In trick-strength order, so ranks compare with ">".
    Public Enum Ranks
        Seven
        Eight
        Nine
        Jack
        Queen
        King
        Ten
        Ace
    End Enum

    Public Enum Position
        Deck
        HandP
        HandW
        TrumpCard
        Played
        WonP
        WonW
    End Enum

    ''' <summary>
    ''' One card of the two packs. The per-player flags are indexed by Players.
    ''' </summary>
    Public Class PlayingCard
        Public Property IsAt As Position
        Public Property Suit As Suits
        Public Property Rank As Ranks
        Public Property Name As String
        Public Property CardImage As Image
        Public Property Melded As Boolean
        Public Property NoPin As Boolean
        Public Property NoDix As Boolean
        Public Property NoMarriage As Boolean
        Public Property NoFours As Boolean
        Public Property NoRuns As Boolean
        Public Property MeldedDixSwap As Boolean
        Public Property MeldedDixMeld As Boolean
        Public SingleBZ(2) As Boolean
        Public DoubleBZ(2) As Boolean
        Public SortBZ(2) As Boolean
        Public Marriage(2) As Boolean
        Public SortMarriage(2) As Boolean
        Public Jacks(2) As Boolean
        Public Queens(2) As Boolean
        Public Kings(2) As Boolean
        Public Aces(2) As Boolean
        Public SortFours(2) As Boolean
        Public Sequence(2) As Boolean
        Public SortRun(2) As Boolean
    End Class

    ' Cards, TheCards and DealOrder use indexes 1 to 64.
    Public Cards(64) As PlayingCard
    Public TheCards(64) As PictureBox
    Public Card As PictureBox
    Public CardBack As Image
    ' The card numbers in the order PlayShuffle set for the next deal.
    Public DealOrder(64) As Short

    Public Trumps As Suits
    Public UpCard As Short
    Public NumTricks As Short
    Public PlayersTurn As Boolean
    Public GameStarted As Boolean
    Public RoundOne As Boolean
    Public RoundTwo As Boolean
    Public PlayingFirst As Players
    Public PlayingSecond As Players
    Public FirstCard As Short
    Public SecondCard As Short
    Public Dealer As Players
    Public DelayMS As Integer
    Public PlayerMelding As Boolean
    Public SortingSuits As Boolean

    ' Per player, indexed by Players.
    Public ScoreLastMeld(2) As Integer
    Public ScoreLastTrick(2) As Integer
    Public TotalMeldScores(2) As Integer
    Public TotalTrickScores(2) As Integer
    Public TotalScore(2) As Integer
    Public AlreadyMeldedSingleBZ(2) As Boolean

    ''' <summary>
    ''' Makes all 64 cards anew with their suit, rank and name. The suits come in blocks of 16 in
    ''' the order Diamonds, Clubs, Hearts, Spades, and within a block two of each rank in rank
    ''' order: 7 and 8 are the jacks of diamonds, 15 and 16 the aces of diamonds.
    ''' </summary>
    Sub NameCards()
        For I As Short = 1 To 64
            Cards(I) = New PlayingCard
            Cards(I).Suit = (I - 1) \ 16
            Cards(I).Rank = ((I - 1) Mod 16) \ 2
            Cards(I).Name = Cards(I).Rank.ToString & " of " & Cards(I).Suit.ToString
        Next I
    End Sub

    ''' <summary>
    ''' Gives each card its face from My.Resources; both copies of a card share one face.
    ''' </summary>
    Sub GetThePicCard()
        For I As Short = 1 To 64
            Cards(I).CardImage = My.Resources.ResourceManager.GetObject(Cards(I).Rank.ToString & Cards(I).Suit.ToString)
        Next I
    End Sub

    ''' <summary>
    ''' Shuffles the order in which the cards will be dealt. No card changes its number.
    ''' </summary>
    Sub PlayShuffle()
        Dim J As Short
        Dim Swap As Short
        For I As Short = 1 To 64
            DealOrder(I) = I
        Next I
        For I As Short = 64 To 2 Step -1
            J = Int(Rnd() * I) + 1
            Swap = DealOrder(I)
            DealOrder(I) = DealOrder(J)
            DealOrder(J) = Swap
        Next I
    End Sub

    ''' <summary>
    ''' Waits DelayMS milliseconds while the form goes on handling events.
    ''' </summary>
    Sub PauseIt()
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        Do While Waited.ElapsedMilliseconds < DelayMS
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Adds a line to the events list that View Cards Played shows. Every caller passes 1.
    ''' </summary>
    Sub UpdateStatus(ByVal Line As String, ByVal ListNo As Short)
        EventsList.LstEvents.Items.Add(Line)
    End Sub

End Module

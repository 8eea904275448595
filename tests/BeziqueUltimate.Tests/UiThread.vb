Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs each test on one STA thread, where the game's default form instances live, with the
''' table loaded as the program loads it. A timer answers the dialogs that the game shows: the
''' Register dialog gets a name, the meld dialog is cancelled and a message box is closed; while
''' Round2 waits for the player, it clicks the next of CardsToPlay.
''' </summary>
Module UiThread

    Public Const PlayerName As String = "Tester"
    Public ReadOnly CardsToPlay As New Queue(Of Short)
    ' The titles of the dialogs answered, in order.
    Public ReadOnly Answered As New List(Of String)
    Private ReadOnly Jobs As New Concurrent.BlockingCollection(Of Action)
    Private Worker As Thread

    ReadOnly Property Settings As Global.BeziqueUltimate.My.MySettings
        Get
            Return Global.BeziqueUltimate.My.MySettings.Default
        End Get
    End Property

    ReadOnly Property TheTable As Table
        Get
            Return Global.BeziqueUltimate.My.MyProject.Forms.Table
        End Get
    End Property

    Sub Run(ByVal Body As Action)
        SyncLock Jobs
            If Worker Is Nothing Then
                Worker = New Thread(AddressOf Work) With {.IsBackground = True}
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Dim Failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Done As New ManualResetEventSlim
        Jobs.Add(Sub()
                     Try
                         Answered.Clear()
                         Body()
                     Catch Ex As Exception
                         Failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Ex)
                     End Try
                     Done.Set()
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    Private Sub Work()
        Dim Answerer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Answerer.Tick, AddressOf Answer
        Answerer.Start()
        Settings.SoundOn = False
        Settings.Animate = False
        TheTable.Show()
        Settings.Speed = 0
        DelayMS = 0
        For Each Job As Action In Jobs.GetConsumingEnumerable()
            Job()
        Next
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not Dialog.Visible Or Not Dialog.Modal Then Continue For
            Answered.Add(Dialog.Text)
            If TypeOf Dialog Is Register Then
                CType(Dialog, Register).TxtName.Text = PlayerName
                CType(Dialog, Register).OKBtn.PerformClick()
            ElseIf TypeOf Dialog Is MeldDeclarations Then
                CType(Dialog, MeldDeclarations).BtnCloseDeclarations.PerformClick()
            Else
                Dialog.Close()
            End If
            Exit Sub
        Next
        If PlayersTurn And CardsToPlay.Count > 0 Then
            ClickCard(CardsToPlay.Dequeue())
        End If
    End Sub

    ''' <summary>
    ''' Clicks a card's picture on the table as the player would.
    ''' </summary>
    Sub ClickCard(ByVal Number As Short)
        ClickOn(TheCards(Number))
    End Sub

    Sub ClickOn(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The number of a card: 1 or 2 for the copy.
    ''' </summary>
    Function CardNo(ByVal Rank As Ranks, ByVal Suit As Suits, Optional ByVal Copy As Short = 1) As Short
        Return Suit * 16 + Rank * 2 + Copy
    End Function

    ''' <summary>
    ''' Deals a new game with the player to lead, then gives the hands the cards named; the others
    ''' go to the stock.
    ''' </summary>
    Sub Rig(ByVal Up As Short, ByVal HandP As Short(), ByVal HandW As Short())
        GameStarted = False
        Dealer = Players.W
        ClearItAll()
        For I As Short = 1 To 64
            Cards(I).IsAt = Position.Deck
        Next
        For Each C As Short In HandP
            Cards(C).IsAt = Position.HandP
        Next
        For Each C As Short In HandW
            Cards(C).IsAt = Position.HandW
        Next
        UpCard = Up
        Cards(Up).IsAt = Position.TrumpCard
        Trumps = Cards(Up).Suit
    End Sub

    Function CountAt(ByVal Where As Position) As Integer
        Return Cards.Skip(1).Count(Function(C) C.IsAt = Where)
    End Function

End Module

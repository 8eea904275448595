Public Class Table

    ''' <summary>
    ''' MyBase.OnPaint is not called, so handlers attached to the Paint event are not raised. The
    ''' gradient runs from (0,0) to (Width,23) and covers the whole client area.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)

        Dim LGB As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 23), Color.DarkGreen, Color.MediumSpringGreen)
        e.Graphics.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()

    End Sub

    Private Sub BtnSortSame_Click(sender As System.Object, e As System.EventArgs) Handles BtnSortSame.Click

        ModDealClear.SortPSame()
        ' SortingSuits records which sort the player chose last. CmdSort sets it True, and True is
        ' also the default at load.
        ModVarsSetUp.SortingSuits = False

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        If MessageBox.Show("Are you sure you wish to exit?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Settings are saved before closing. End then stops the process at once, so nothing
            ' runs after this.
            My.Settings.Save()
            Me.Close()
            Application.Exit()
            End
        End If

    End Sub

    Private Sub NewGameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewGameToolStripMenuItem.Click

        If ModVarsSetUp.GameStarted Then
            If MessageBox.Show("You are in the middle of a game. Really start a new one?", "Really start New Game?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ModVarsSetUp.GameStarted = False
                TSTarget.Text = "Target Score:- " & My.Settings.TargetScore
                ModDealClear.ClearItAll()
            Else
                Exit Sub
            End If
        End If

        ' This runs when no game is in progress and also after the player confirms. DelayMS is
        ' re-read so that a speed changed in Options takes effect for the new game.
        ModVarsSetUp.GameStarted = False
        TSTarget.Text = "Target Score:- " & My.Settings.TargetScore
        ModDealClear.ClearItAll()
        ModVarsSetUp.DelayMS = My.Settings.Speed
    End Sub

    Private Sub CmdSort_Click(sender As System.Object, e As System.EventArgs) Handles CmdSort.Click

        ModDealClear.SortPSuits()
        ModVarsSetUp.SortingSuits = True

    End Sub

    Sub SortPlacePack()

        Dim X As Short
        Dim Y As Short

        Y = 350
        X = 400


        ' Cards, TheCards and the picture Tag all use indexes 1 to 64. card_Click reads the Tag to
        ' find the matching Cards entry, so the three must stay aligned.
        For M As Integer = 1 To 64

            ModVarsSetUp.Card = New PictureBox
            ModVarsSetUp.Cards(M).IsAt = ModVarsSetUp.Position.Deck
            ModVarsSetUp.Card.Location = New Point(X, Y)
            ' X and Y are Short, so subtracting 0.75 rounds back to a whole pixel: 400 - 0.75 =
            ' 399.25 becomes 399. Each card therefore sits 1 pixel up and left of the one before,
            ' and card 64 ends at (337, 287).
            X = X - 0.75
            Y = Y - 0.75
            ModVarsSetUp.Card.Image = ModVarsSetUp.CardBack  'empty backs in pack
            ModVarsSetUp.Card.Size = New System.Drawing.Size(72, 96)
            ModVarsSetUp.Card.Tag = M
            ModVarsSetUp.Card.Parent = Me
            AddHandler ModVarsSetUp.Card.Click, AddressOf card_Click
            ModVarsSetUp.TheCards(M) = ModVarsSetUp.Card

        Next M


    End Sub

    Private Sub Table_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'If not registered get user details, variable in settings
        If My.Settings.Registered = False Then
            Dim FrmReg As New Register
            FrmReg.ShowDialog()
        End If

        'Set up game
        ModVarsSetUp.NameCards()
        'get card images, done here so i only run code to load pics in 1 place
        ModVarsSetUp.GetThePicCard()

        ModVarsSetUp.PlayShuffle()  'If not played game then shuffle whole pack BUT don't show

        LblPlayer.Text = My.Settings.Pname
        LblPScores.Text = My.Settings.Pname
        TSTrumps.Text = "Trumps"

        ModVarsSetUp.SortingSuits = True
        'Check to see if game has been registered
        If My.Settings.Registered = True Then
            Me.Text = "Registered copy of Bezique."
        Else
            Me.Text = "Un-Registered copy of Bezique."
        End If

        TSTarget.Text = "Target: " & My.Settings.TargetScore
        TSGenInfo.Text = My.Settings.Pname & " welcome to Bezique. Press F2 for new game or change Options first."
        ' Only values 1 to 6 pick a back. Any other value leaves CardBack as it was. CardBack must
        ' be set before Dummy and SortPlacePack use it.
        If My.Settings.TheCardBack = 1 Then
            ModVarsSetUp.CardBack = My.Resources.Back1
        End If

        If My.Settings.TheCardBack = 2 Then
            ModVarsSetUp.CardBack = My.Resources.Back2
        End If

        If My.Settings.TheCardBack = 3 Then
            ModVarsSetUp.CardBack = My.Resources.Back3
        End If

        If My.Settings.TheCardBack = 4 Then
            ModVarsSetUp.CardBack = My.Resources.Back4
        End If

        If My.Settings.TheCardBack = 5 Then
            ModVarsSetUp.CardBack = My.Resources.Back5
        End If

        If My.Settings.TheCardBack = 6 Then
            ModVarsSetUp.CardBack = My.Resources.Back6
        End If

        If My.Settings.SoundOn = False Then
            Options.RadioButtonNoSound.Checked = True
        Else : Options.RadioButtonAllSounds.Checked = True
        End If

        If My.Settings.Animate = False Then
            Options.RadioButtonAniOff.Checked = True
        Else
            Options.RadiobuttonAniOn.Checked = True
        End If

        If My.Settings.Speed = 200 Then
            Options.RadioButtonMedium.Checked = True
        End If

        If My.Settings.Speed = 400 Then
            Options.RadioButtonSlow.Checked = True
        End If

        If My.Settings.Speed = 60 Then
            Options.RadioButtonFast.Checked = True
        End If

        ' The form is shown before SortPlacePack creates the 64 card pictures on it.
        Me.Show()

        ModVarsSetUp.DelayMS = My.Settings.Speed

        Me.Dummy.Image = ModVarsSetUp.CardBack
        Me.Dummy.Update()

        'place the pack, setting a parent then disposing didn't work
        SortPlacePack()

        Randomize()
        ' Rnd(1) returns a value from 0 up to but not including 1, so the expression falls between
        ' 1 and 2 before it is stored in Dealer.
        ModVarsSetUp.Dealer = Rnd(1) + 1
    End Sub


    ''' <summary>
    ''' Returns True as soon as one card in the player's hand is a trump. If the loop finds none,
    ''' the function falls through to the default False.
    ''' </summary>
    Private Function HasTrumps() As Boolean

        '*****************************************************
        'Does player have trumps
        '*****************************************************
        For I As Int16 = 1 To 64
            If Cards(I).IsAt = Position.HandP AndAlso Cards(I).Suit = Trumps Then
                Return True 'player hasTrumps
            End If
        Next I

    End Function

    ''' <summary>
    ''' This is the only click handler on the 64 pack pictures. It is attached in SortPlacePack.
    ''' </summary>
    Private Sub card_Click(ByVal sender As Object, ByVal e As EventArgs)
        'if game not started get outta here
        If PlayersTurn = False Or GameStarted = False Then
            Exit Sub
        End If

        '*****************************************************
        'only place where player instigates/makes moves
        '*****************************************************
        Dim localcard As Int16 = sender.Tag 'can get card number from tag on pic

        'make sure only playable cards chosen
        'CHECK FIRST
        'Stock
        If Cards(localcard).IsAt = Position.Deck Then
            MessageBox.Show(My.Settings.Pname & " this is the Stock and a card will be delivered automatically to you after each trick!", "Do not click here", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Winston
        If Cards(localcard).IsAt = Position.HandW Then
            MessageBox.Show(My.Settings.Pname & " You really musn't try to look at Winston's card you know !", "Tut Tut", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'ANY card, will return in next bit if player tries to play trump 
        If Cards(localcard).IsAt = Position.TrumpCard And Not NumTricks = 12 Then
            MessageBox.Show(My.Settings.Pname & " This is the UpCard " & Cards(UpCard).Name & " and the suit is trumps and it can be swapped at Melding time.", "Up card for last trick", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If PlayersTurn = False Then
            Exit Sub
        End If
        '**********************************************************

        'SELECT card player wishes to play
        '**********************************************************
        '1st card in this round/trick
        If RoundTwo Then
            If PlayingFirst = Players.P And Cards(localcard).IsAt = Position.HandP Then
                FirstCard = localcard
                Cards(FirstCard).IsAt = Position.Played 'saved it so card will always show even after rub out
                PlayersTurn = False
                PauseIt()
                ModPlayRoundOne.PlayCard(Players.P, localcard)
                ' In round two the hand is re-sorted after every play. Round one below does not
                ' re-sort.
                ModDealClear.SortAllP()

            ElseIf Cards(localcard).IsAt = Position.HandP Then
                '2nd card in this round/trick

                'if the card is wrong suit and there is a suit available and a trump get outta here
                If HasSuitLed(Players.P) AndAlso Cards(localcard).Suit <> Cards(FirstCard).Suit Then
                    MessageBox.Show(My.Settings.Pname & " You have a card of the same suit and must play it.", "Must follow suit.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                'if player hasn't got the same suit and has trump BUT tries to play off suit then get outta here
                If Not HasSuitLed(Players.P) And HasTrumps() And Cards(localcard).Suit <> Trumps Then
                    MessageBox.Show(My.Settings.Pname & " You have a Trump and must play it.", "Must play Trump when you have one.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'CHECK FOR SAME SUIT  
                'player has same suit so play that
                If HasSuitLed(Players.P) AndAlso Cards(localcard).Suit = Cards(FirstCard).Suit Then
                    SecondCard = localcard
                    Cards(SecondCard).IsAt = Position.Played
                    PlayersTurn = False
                    PauseIt()
                    ModPlayRoundOne.PlayCard(Players.P, localcard)
                    ModDealClear.SortAllP()

                'CHECK FOR PLAYED TRUMP IF CANT FOLLOW SUIT
                'player played Trump
                ElseIf Not HasSuitLed(Players.P) And HasTrumps() And Cards(localcard).Suit = Trumps Then
                    SecondCard = localcard
                    Cards(SecondCard).IsAt = Position.Played
                    PlayersTurn = False
                    PauseIt()
                    ModPlayRoundOne.PlayCard(Players.P, localcard)
                    ModDealClear.SortAllP()

                'CHECK FOR PLAYED ANY CARD IF CANT FOLLOW SUIT 
                ElseIf Not HasSuitLed(Players.P) And Not HasTrumps() Then
                    SecondCard = localcard
                    Cards(SecondCard).IsAt = Position.Played
                    PlayersTurn = False
                    PauseIt()
                    ModPlayRoundOne.PlayCard(Players.P, localcard)
                    ModDealClear.SortAllP()
                End If

            End If

        End If


        'save card they selected
        'Didn't want you to be able to play trump as 1st card or summit non trump suit unless u have suit led so have these restrictions built in.
        'no need to.
        If RoundOne Then
            ' Round one enforces no follow-suit or trump rules. Any card still in the hand may be
            ' played, whether leading or following.
            If PlayersTurn And Cards(localcard).IsAt = Position.HandP Then
                PlayersTurn = False
                If PlayingFirst = Players.P Then
                    FirstCard = localcard
                    Cards(FirstCard).IsAt = Position.Played 'saved it so card will always show even after rub out
                    PauseIt()
                Else 'playing second
                    SecondCard = localcard
                    Cards(SecondCard).IsAt = Position.Played
                    PauseIt()
                End If 'playing first
                ModPlayRoundOne.PlayCard(Players.P, localcard)
            End If 'player his go and clicks
        End If  'which round


    End Sub



    Private Sub OptionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.ShowDialog()
    End Sub

    Private Sub HelpF1ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HelpF1ToolStripMenuItem.Click
        Help1.ShowDialog()
    End Sub

    Private Sub ViewCardsPlayedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewCardsPlayedToolStripMenuItem.Click
        EventsList.ShowDialog()
    End Sub

    Private Sub ViewStatisticsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewStatisticsToolStripMenuItem.Click
        MessageBox.Show(My.Settings.Pname & " you have won " & (My.Settings.GamesWonP) & " against Winston winning " & My.Settings.GamesWonW, "Games won statistics", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub DeleteStatisticsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteStatisticsToolStripMenuItem.Click
        If MessageBox.Show(My.Settings.Pname & " are you sure you wish to delete all the statistics?", "Delete Statistics?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Both counters are reset together and saved at once, so the reset persists across
            ' runs.
            My.Settings.GamesWonP = 0
            My.Settings.GamesWonW = 0
            My.Settings.Save()
        Else : Exit Sub
        End If
    End Sub

    Private Sub SpecialOfferToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SpecialOfferToolStripMenuItem.Click
        SpecialOffer.ShowDialog()
    End Sub

End Class

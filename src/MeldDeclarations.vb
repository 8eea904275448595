''' <summary>
''' Lets the human player declare a meld from a dialog and passes each choice to MakeMelds, always
''' for player P and the HandP position. Each meld button follows one pattern. It calls a MakeMelds
''' function that returns a Boolean. On True it closes the dialog and clears the shared
''' ModVarsSetUp.PlayerMelding flag. On False it leaves the dialog open, shows an error naming the
''' player from My.Settings.Pname, and shows the meld list panel FramDeclare again. A marriage takes
''' two clicks: one button swaps the meld list for the FramMarriage suit panel, and a suit button
''' then makes the call.
''' </summary>
Public Class MeldDeclarations

    Private Sub CmdDix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDix.Click
        ' A True result from MeldDix is taken as a finished meld. Only then does melding end, so a
        ' False keeps PlayerMelding set and the dialog open for another choice or the cancel
        ' button.
        If MakeMelds.MeldDix(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            ' The message tells the player the two ways forward: pick another meld, or cancel out
            ' through BtnCloseDeclarations.
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Seven to swap or meld. Please try again or click 'Cancel and Take Card'", "No Seven available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' This is the cancel path, the way out without making a meld. Hiding the suit panel and
    ''' restoring the meld list stops a reshown instance from opening partway through a marriage.
    ''' Clearing PlayerMelding ends the melding step, as the other handlers do on success.
    ''' </summary>
    Private Sub BtnCloseDeclarations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseDeclarations.Click
        FramMarriage.Visible = False
        FramDeclare.Visible = True
        BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Me.Close()
    End Sub

    Private Sub CmdMakeMarriage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMakeMarriage.Click
        ' This is the first step of a marriage and calls nothing in MakeMelds. The meld list is
        ' hidden and the suit panel is shown. BringToFront raises the panel above the other
        ' controls in z-order so it is not hidden behind them.
        FramDeclare.Visible = False
        FramMarriage.Visible = True
        FramMarriage.BringToFront()
    End Sub

    Private Sub CmdDiamonds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDiamonds.Click
        ' The four suit handlers are the same except for the Suits value passed to MakeMarriage.
        ' On success both panels are reset, so if this instance is shown again it opens at the
        ' meld list and not at the suit panel.
        If MakeMelds.MakeMarriage(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Suits.Diamonds, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramMarriage.Visible = False
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Marriage in Diamonds. Please try again or click 'Cancel and Take Card'", "No Marriage in Diamonds available", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After a failure the suit panel is closed as well. The player goes back to the full
            ' meld list and does not stay on the suit choice, so trying another suit means
            ' clicking the marriage button again.
            FramMarriage.Visible = False
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdClubs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClubs.Click
        ' Same flow as Diamonds, with Suits.Clubs.
        If MakeMelds.MakeMarriage(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Suits.Clubs, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramMarriage.Visible = False
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Marriage in Clubs. Please try again or click 'Cancel and Take Card'", "No Marriage in Clubs available", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramMarriage.Visible = False
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdHearts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHearts.Click
        ' Same flow as Diamonds, with Suits.Hearts.
        If MakeMelds.MakeMarriage(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Suits.Hearts, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramMarriage.Visible = False
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Marriage in Hearts. Please try again or click 'Cancel and Take Card'", "No Marriage in Hearts available", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramMarriage.Visible = False
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdSpades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSpades.Click
        ' Same flow as Diamonds, with Suits.Spades.
        If MakeMelds.MakeMarriage(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Suits.Spades, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramMarriage.Visible = False
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Marriage in Spades. Please try again or click 'Cancel and Take Card'", "No Marriage in Spades available", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramMarriage.Visible = False
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdFourQueens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFourQueens.Click
        ' The four-of-a-kind handlers share one body and differ only in the Ranks value given to
        ' HasFours. Their failure path resets FramDeclare alone, because these buttons never open
        ' the suit panel.
        If MakeMelds.HasFours(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Ranks.Queen, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            FramDeclare.Visible = True
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a four Queens. Please try again or click 'Cancel and Take Card'", "No four Queens available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdFourKings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFourKings.Click
        ' Here FramDeclare is set before Close and not after, unlike the Queens handler. The same
        ' state results: the meld list is visible and PlayerMelding is cleared.
        If MakeMelds.HasFours(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Ranks.King, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            FramDeclare.Visible = True
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a four Kings. Please try again or click 'Cancel and Take Card'", "No four Kings available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdFourAces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFourAces.Click
        ' Aces use the same HasFours call as the other ranks, with Ranks.Ace.
        If MakeMelds.HasFours(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Ranks.Ace, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            FramDeclare.Visible = True
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a four Aces. Please try again or click 'Cancel and Take Card'", "No four Aces available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdFourJacks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFourJacks.Click
        ' Jacks use the same HasFours call as the other ranks, with Ranks.Jack.
        If MakeMelds.HasFours(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Ranks.Jack, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            FramDeclare.Visible = True
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a four Jacks. Please try again or click 'Cancel and Take Card'", "No four Jacks available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdDBezique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDBezique.Click
        ' MakeDoubleBZ takes only the player and position, with no suit or rank. On success the
        ' dialog closes without touching either panel. The panel reset happens only on failure.
        If MakeMelds.MakeDoubleBZ(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a double Bezique. Please try again or click 'Cancel and Take Card'", "No Double Bezique.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSequence.Click
        ' MakeRun is checked the same way. The message calls this meld a Sequence in Trumps, so
        ' any trump choice is left to MakeRun and not passed from here.
        If MakeMelds.MakeRun(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Sequence in Trumps. Please try again or click 'Cancel and Take Card'", "No run in Trumps available.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

    Private Sub CmdBezique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBezique.Click
        ' Single Bezique follows the Double Bezique pattern: a True result closes the dialog and
        ' ends melding, and a False reshows the meld list.
        If MakeMelds.MakeSingleBZ(BeziqueUltimate.ModVarsSetUp.Players.P, BeziqueUltimate.ModVarsSetUp.Position.HandP) = True Then
            Me.Close()
            BeziqueUltimate.ModVarsSetUp.PlayerMelding = False
        Else
            MessageBox.Show(My.Settings.Pname & " sorry, you do not seem to have a Single Bezique. Please try again or click 'Cancel and Take Card'", "No Single Bezique.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FramDeclare.Visible = True
        End If
    End Sub

End Class

''' <summary>
''' Checks two menu paths. One is the Options dialog saving each choice to the settings and onto the
''' table. The other is View Cards Played listing the lines that UpdateStatus wrote for a trick.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub OptionsOkSavesEveryChoiceAndShowsIt()
        Run(Sub()
                Dim Dialog As Options = Global.BeziqueUltimate.My.MyProject.Forms.Options
                Dialog.Show()
                Try
                    Dialog.PlayerName.Text = "Bob"
                    Dialog.RadioButtonFast.Checked = True
                    Dialog.RadioButtonCard3.Checked = True
                    Dialog.RadioButtonNoSound.Checked = True
                    Dialog.RadioButtonAniOff.Checked = True
                    Dialog.RBTarget500.Checked = True
                    Dialog.OKBtn.PerformClick()
                    Assert.Equal("Bob", Settings.Pname)
                    Assert.Equal(60, Settings.Speed)
                    Assert.Equal(3, Settings.TheCardBack)
                    Assert.False(Settings.SoundOn)
                    Assert.False(Settings.Animate)
                    Assert.Equal(500, Settings.TargetScore)
                    Assert.Equal("Bob", TheTable.LblPlayer.Text)
                    Assert.Equal("Target Score: 500", TheTable.TSTarget.Text)
                    ' Back three is the green one.
                    Assert.Equal(Color.FromArgb(26, 122, 42), CType(CardBack, Bitmap).GetPixel(36, 48))
                Finally
                    Dialog.Close()
                    ' Restoring in Finally returns the name, speed and target to the values other
                    ' tests expect, even when an assertion fails.
                    Settings.Pname = PlayerName
                    Settings.Speed = 0
                    Settings.TargetScore = 1000
                    Settings.Save()
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub ViewCardsPlayedListsTheTrickAndANewGameEmptiesIt()
        Run(Sub()
                Dim Events As ListBox = Global.BeziqueUltimate.My.MyProject.Forms.EventsList.LstEvents
                UpdateStatus("from an earlier game", 1)
                Rig(CardNo(Ranks.Nine, Suits.Hearts), {17, 49, 51, 53}, {CardNo(Ranks.Ace, Suits.Clubs), 3, 5, 9})
                ' The stale line is gone after Rig, so every line checked below comes from this
                ' trick.
                Assert.Equal(0, Events.Items.Count)
                ' Card 17 is the seven of clubs; Winston's ace of clubs beats it in the suit led,
                ' and the ace's 10 is the whole trick score.
                ClickCard(17)
                TheTable.ViewCardsPlayedToolStripMenuItem.PerformClick()
                Assert.Equal({"Cards Played"}, Answered)
                ' Take(4) stops at the separator because Winston, having won, melds and leads the
                ' next trick, which adds more lines.
                Assert.Equal({PlayerName & " played Seven of Clubs", "Winston played Ace of Clubs", "Winston won trick with points 10", "========"},
                             Events.Items.Cast(Of String).Take(4))
            End Sub)
    End Sub

End Class

''' <summary>
''' Lets the player choose a card back, name, sound, speed, animation and target score, then stores
''' the choices in My.Settings and shows some of them on the Table form. Options_Load copies the
''' saved settings into the radio buttons and the name box when the form opens. The card-back
''' handlers only change the preview picture. Nothing is written until OK is clicked, so closing the
''' form any other way leaves the stored settings unchanged.
''' </summary>
Public Class Options

    Private Sub RadioButtonCard1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard1.CheckedChanged
        ' The handler does not test Checked, so it also runs when this button is cleared. It only
        ' updates the preview; the chosen back is applied and saved in OKBtn_Click.
        PictureBoxCards.Image = My.Resources.Back1
    End Sub

    Private Sub RadioButtonCard2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard2.CheckedChanged
        PictureBoxCards.Image = My.Resources.Back2
    End Sub

    Private Sub RadioButtonCard3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard3.CheckedChanged
        PictureBoxCards.Image = My.Resources.Back3
    End Sub

    Private Sub RadioButtonCard4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard4.CheckedChanged
        PictureBoxCards.Image = My.Resources.Back4
    End Sub

    Private Sub RadioButtonCard5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard5.CheckedChanged
        PictureBoxCards.Image = My.Resources.Back5
    End Sub

    Private Sub RadioButtonCard6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCard6.CheckedChanged
        PictureBoxCards.Image = My.Resources.Back6
    End Sub

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        'The card backs
        If RadioButtonCard1.Checked = True Then
            My.Settings.TheCardBack = 1
            ' CardBack gets the same resource as the preview, so it matches the number saved in
            ' TheCardBack. These numbers 1 to 6 must match the tests in Options_Load. If no card
            ' button is checked, no branch runs and both values keep their previous contents.
            CardBack = My.Resources.Back1
            My.Settings.Save()
        End If
        If RadioButtonCard2.Checked = True Then
            My.Settings.TheCardBack = 2
            CardBack = My.Resources.Back2
            My.Settings.Save()
        End If
        If RadioButtonCard3.Checked = True Then
            My.Settings.TheCardBack = 3
            CardBack = My.Resources.Back3
            My.Settings.Save()
        End If
        If RadioButtonCard4.Checked = True Then
            My.Settings.TheCardBack = 4
            CardBack = My.Resources.Back4
            My.Settings.Save()
        End If
        If RadioButtonCard5.Checked = True Then
            My.Settings.TheCardBack = 5
            CardBack = My.Resources.Back5
            My.Settings.Save()
        End If
        If RadioButtonCard6.Checked = True Then
            My.Settings.TheCardBack = 6
            CardBack = My.Resources.Back6
            My.Settings.Save()
        End If
        'Save Card Back no other way
        My.Settings.Save()
        'Name of Player
        My.Settings.Pname = PlayerName.Text
        ' Both Table labels are set here so the open table shows the new name at once. An empty
        ' name box is stored and shown as it is.
        Table.LblPlayer.Text = My.Settings.Pname
        Table.LblPScores.Text = My.Settings.Pname
        My.Settings.Save()
        'Sounds
        If RadioButtonNoSound.Checked = True Then
            ' Any state other than No Sound being checked saves SoundOn as True.
            My.Settings.SoundOn = False
            My.Settings.Save()
        Else
            My.Settings.SoundOn = True
            My.Settings.Save()
        End If

        My.Settings.Save()
        'Speed
        If RadioButtonFast.Checked = True Then
            ' Fast, slow and medium are stored as 60, 400 and 200, and Options_Load and Table_Load
            ' test these exact numbers, so change all three places together. Any other stored
            ' value leaves the designer default Medium checked, and OK then saves 200.
            My.Settings.Speed = 60
            My.Settings.Save()
        ElseIf RadioButtonSlow.Checked = True Then
            My.Settings.Speed = 400
            My.Settings.Save()
        ElseIf RadioButtonMedium.Checked = True Then
            My.Settings.Speed = 200
            My.Settings.Save()
        End If
        My.Settings.Save()
        'Animation
        If RadioButtonAniOff.Checked = True Then
            ' As with sound, anything other than Off being checked saves Animate as True.
            My.Settings.Animate = False
            My.Settings.Save()
        Else
            My.Settings.Animate = True
            My.Settings.Save()
        End If
        'Target Score Option
        If RBTarget1000.Checked = True Then
            ' Only 1000 and 500 are handled. If neither button is checked, TargetScore and the
            ' Table label keep their old values.
            My.Settings.TargetScore = 1000
            My.Settings.Save()
            ' The label shows the new value, for example "Target Score: 1000" after choosing 1000.
            Table.TSTarget.Text = "Target Score: " & My.Settings.TargetScore
        End If
        If RBTarget500.Checked = True Then
            My.Settings.TargetScore = 500
            My.Settings.Save()
            Table.TSTarget.Text = "Target Score: " & My.Settings.TargetScore
        End If
        My.Settings.Save()
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked on a card button raises its CheckedChanged handler, so the preview
        ' already shows the saved back when the form opens.
        PlayerName.Text = My.Settings.Pname
        ' Animate and SoundOn are Boolean, so exactly one of the two tests in each pair is true.
        ' That checks one button of the pair, and its group partner is cleared.
        If My.Settings.Animate = True Then
            RadiobuttonAniOn.Checked = True
        End If
        If My.Settings.Animate = False Then
            RadioButtonAniOff.Checked = True
        End If
        'Set up speed
        If My.Settings.Speed = 200 Then
            RadioButtonMedium.Checked = True
        End If
        If My.Settings.Speed = 60 Then
            RadioButtonFast.Checked = True
        End If
        If My.Settings.Speed = 400 Then
            RadioButtonSlow.Checked = True
        End If
        'Set up cardbacks
        If My.Settings.TheCardBack = 1 Then
            RadioButtonCard1.Checked = True
        End If
        If My.Settings.TheCardBack = 2 Then
            RadioButtonCard2.Checked = True
        End If
        If My.Settings.TheCardBack = 3 Then
            RadioButtonCard3.Checked = True
        End If
        If My.Settings.TheCardBack = 4 Then
            RadioButtonCard4.Checked = True
        End If
        If My.Settings.TheCardBack = 5 Then
            RadioButtonCard5.Checked = True
        End If
        If My.Settings.TheCardBack = 6 Then
            RadioButtonCard6.Checked = True
        End If
        If My.Settings.SoundOn = True Then
            RadioButtonAllSounds.Checked = True
        End If
        If My.Settings.SoundOn = False Then
            RadioButtonNoSound.Checked = True
        End If

    End Sub

    Private Sub RadioButtonMedium_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMedium.CheckedChanged
    End Sub

    Private Sub RadioButtonNoSound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonNoSound.CheckedChanged
    End Sub
End Class

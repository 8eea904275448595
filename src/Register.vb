''' <summary>
''' Shown at every start while the copy is not registered. It asks for the player's name and
''' registers nothing.
''' </summary>
Public Class Register

    ''' <summary>
    ''' OKBtn has DialogResult OK, so the form closes once this returns. An empty box keeps the
    ''' saved name.
    ''' </summary>
    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        If TxtName.Text <> "" Then
            My.Settings.Pname = TxtName.Text
            My.Settings.Save()
        End If
    End Sub

End Class

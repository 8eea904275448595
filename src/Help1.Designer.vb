<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblRules = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblRules
        '
        Me.LblRules.Name = "LblRules"
        Me.LblRules.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LblRules.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRules.Location = New System.Drawing.Point(12, 12)
        Me.LblRules.Size = New System.Drawing.Size(676, 400)
        Me.LblRules.TabIndex = 0
        Me.LblRules.Text = "Bezique is played with two packs of 32 cards, ranked 7, 8, 9, Jack, Queen, King, Ten, Ace. You and Winston are dealt 8 cards each, and the next card is turned up: its suit is trumps." & vbCrLf & vbCrLf & "Round one: play any card. The trick goes to the higher card of the suit led, or to a trump; equal cards go to the leader. Each Ace and Ten won in a trick scores 10. The winner may declare one meld, then draws from the stock, and the loser draws the next card. The winner leads next." & vbCrLf & vbCrLf & "Melds: Dix (7 of trumps, swapped for the up card or melded) 10; Marriage (King and Queen of a suit) 20; Marriage in trumps 40; Bezique (Queen of Spades and Jack of Diamonds) 40; Double Bezique 500; four Aces 100; four Kings 80; four Queens 60; four Jacks 40; Sequence (Ace, Ten, King, Queen and Jack of trumps) 250." & vbCrLf & vbCrLf & "Round two: when the stock is gone the last 8 tricks are played without melds. You must follow suit if you can, and play a trump if you cannot." & vbCrLf & vbCrLf & "Deals go on until a player reaches the target score, 1000 or 500 as chosen in Options: the higher score then wins the game."
        '
        'BtnClose
        '
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.BackColor = System.Drawing.Color.LawnGreen
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Location = New System.Drawing.Point(300, 422)
        Me.BtnClose.Size = New System.Drawing.Size(100, 28)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'Help1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Goldenrod
        Me.ClientSize = New System.Drawing.Size(700, 460)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.LblRules)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bezique Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblRules As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class

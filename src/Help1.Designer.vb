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
        Me.TxtHelp = New System.Windows.Forms.TextBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtHelp
        '
        Me.TxtHelp.BackColor = System.Drawing.Color.PeachPuff
        Me.TxtHelp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHelp.Location = New System.Drawing.Point(12, 12)
        Me.TxtHelp.Multiline = True
        Me.TxtHelp.Name = "TxtHelp"
        Me.TxtHelp.ReadOnly = True
        Me.TxtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtHelp.Size = New System.Drawing.Size(560, 400)
        Me.TxtHelp.TabIndex = 1
        Me.TxtHelp.TabStop = False
        Me.TxtHelp.Text = "HOW TO PLAY BID EUCHRE" & vbCrLf & vbCrLf & _
            "The cards: two packs of 24, the Nine, Ten, Jack, Queen, King and Ace of Diamonds, Clubs, Hearts and Spades: 48 cards, 12 to each player." & vbCrLf & vbCrLf & _
            "The players: you sit South and play with your partner, North, against West and East. Set the four names in Options." & vbCrLf & vbCrLf & _
            "The deal: the first dealer is chosen by a cut of the cards; after that the deal passes to the next player in turn. Your cards are shown face up at the bottom of the table." & vbCrLf & vbCrLf & _
            "Bidding: each player bids once, starting with the player after the dealer. A bid is the number of tricks, 1 to 12, that the bidder's team will take, with a trump suit or No Trumps; or you may pass. Every bid must be higher than all the bids before it. Make yours in the bid box: click the tricks and the trumps (or I PASS), then Make Bid. The highest bid sets the trumps and the team's bid. If everyone passes, the hand is played without trumps and scores nothing." & vbCrLf & vbCrLf & _
            "The bowers: with a trump suit, the Jacks of trumps are the right bowers, the highest cards. The Jacks of the other suit of the same colour (Diamonds and Hearts, Clubs and Spades) are the left bowers, the next highest, and count as trumps. Then come the Ace, King, Queen, Ten and Nine of trumps." & vbCrLf & vbCrLf & _
            "Playing: the player after the dealer leads the first trick. Click a card to play it. You must follow the suit that was led if you can. The highest card of the suit led takes the trick, unless trumps are played: then the highest trump takes it. Click Carry On (or press Enter) to clear the trick; its winner leads the next." & vbCrLf & vbCrLf & _
            "Scoring: if the bidding team takes at least the tricks it bid, each team scores the tricks it took. If not, the bidding team loses the number it bid and the other team scores its tricks." & vbCrLf & vbCrLf & _
            "The target score: the first team to reach the target score set in Options (10 to 100) wins the game. Game Statistics shows the games won and lost, or erases them." & vbCrLf & vbCrLf & _
            "Keys: F1 Help, F2 deal a new hand, F4 Options. On the start screen, Escape starts a new game." & vbCrLf & vbCrLf & _
            "Click Close to return."
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(497, 422)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 27)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Help1
        '
        Me.AcceptButton = Me.BtnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.TxtHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bid Euchre Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtHelp As System.Windows.Forms.TextBox
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class

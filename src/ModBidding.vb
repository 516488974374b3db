Module ModBidding

    ''' <summary>
    ''' Each seat bids once, in the order South, West, North, East, starting with FirstBidder.
    ''' South bids in the bid box; the computer seats bid from their hands. The highest bid sets
    ''' Trumps and its team's bid. PlayerLeading is left as it is.
    ''' </summary>
    Public Sub GetTheBids(ByVal FirstBidder As Players)
        Dim Bidder As Players = FirstBidder
        Dim Winner As Players = Players.NoPlayer

        For Turn As Byte = 1 To 4
            If Bidder = Players.South Then
                UpdateStatus(My.Settings.PlayersName + " your turn to bid. Please make your bid in the bid box.", 1)
                PlayerHasBid = False
                Table.BidBox.Visible = True
                Table.BidBox.BringToFront()
                ' Make Bid (BtnMakeBid_Click) stores South's bid and sets PlayerHasBid.
                Do Until PlayerHasBid = True
                    Application.DoEvents()
                Loop
                ' Make Bid has already shown a pass.
                If PlayerBids(Players.South) > 0 Then ShowBid(Bidder)
            Else
                ComputerBid(Bidder)
                ShowBid(Bidder)
                PauseIt()
            End If
            Bidder = CType(Bidder Mod 4 + 1, Players)
        Next

        ' PlayerBids(0) is always 0, so Winner stays NoPlayer when all four pass.
        For Seat As Players = Players.South To Players.East
            If PlayerBids(Seat) > PlayerBids(Winner) Then Winner = Seat
        Next

        If Winner = Players.NoPlayer Then
            Trumps = Suits.NoSuit
            UpdateStatus("Everyone passed. This hand is played without trumps and scores nothing.", 1)
            Exit Sub
        End If

        Trumps = BidSuit(Winner)
        If Winner = Players.South Or Winner = Players.North Then
            TeambidP = PlayerBids(Winner)
            TeamBidW = 0
            Table.LblPTeamBid.Text = "Bid " + TeambidP.ToString
        Else
            TeamBidW = PlayerBids(Winner)
            TeambidP = 0
            Table.LblWteamBid.Text = "Bid " + TeamBidW.ToString
        End If
        Table.LblTrumps.Text = SuitName(Trumps)
        UpdateStatus(SeatName(Winner) + " wins the bidding with " + PlayerBids(Winner).ToString + " " + SuitName(Trumps), 1)

        ' The bowers and South's hand follow the new trumps.
        InitializeCards()
        SortHand(Players.South)
    End Sub

    ''' <summary>
    ''' A computer seat bids the most tricks its hand promises, for a suit or No Trumps, only when
    ''' that tops every bid so far; otherwise it passes (0).
    ''' </summary>
    Private Sub ComputerBid(ByVal Who As Players)
        Dim BestCount As Short = 0
        Dim BestSuit As Suits = Suits.NoSuit

        For Suit As Suits = Suits.NoSuit To Suits.Spades
            Dim Count As Short = TricksInHand(Who, Suit)
            If Count > BestCount Then
                BestCount = Count
                BestSuit = Suit
            End If
        Next
        ' Bidding takes place before trumps are set.
        Trumps = Suits.NoSuit
        InitializeCards()

        PlayerBids(Who) = 0
        If BestCount > PlayerBids.Max() Then
            PlayerBids(Who) = BestCount
            BidSuit(Who) = BestSuit
        End If
    End Sub

    ''' <summary>
    ''' With a trump suit: the cards that would be trumps, bowers included, and the aces of the
    ''' other suits. With No Trumps: the aces and kings. Leaves the cards set up for TrumpSuit.
    ''' </summary>
    Private Function TricksInHand(ByVal Who As Players, ByVal TrumpSuit As Suits) As Short
        Dim Count As Short = 0

        Trumps = TrumpSuit
        InitializeCards()
        For I As Short = 1 To 48
            If Cards(I).Position = Who Then
                If TrumpSuit = Suits.NoSuit Then
                    If Cards(I).Rank >= Ranks.King Then Count += 1
                ElseIf Cards(I).TheSuit = Trumps Or Cards(I).Rank = Ranks.Ace Then
                    Count += 1
                End If
            End If
        Next

        Return Count
    End Function

    ''' <summary>
    ''' Shows a seat's bid or pass on its bid label and in the status area.
    ''' </summary>
    Private Sub ShowBid(ByVal Who As Players)
        Dim BidText As String = "PASS"

        If PlayerBids(Who) > 0 Then BidText = PlayerBids(Who).ToString + " " + SuitName(BidSuit(Who))
        Select Case Who
            Case Players.South
                Table.LblPBid.Text = BidText
            Case Players.West
                Table.LblWBid.Text = BidText
            Case Players.North
                Table.LblBidN.Text = BidText
            Case Players.East
                Table.LblBidE.Text = BidText
        End Select
        UpdateStatus(SeatName(Who) + " bids " + BidText, 1)
    End Sub

    Private Function SuitName(ByVal Suit As Suits) As String
        If Suit = Suits.NoSuit Then Return "No Trumps"
        Return Suit.ToString
    End Function

    Private Function SeatName(ByVal Who As Players) As String
        Select Case Who
            Case Players.South
                Return My.Settings.PlayersName
            Case Players.West
                Return My.Settings.WestName
            Case Players.North
                Return My.Settings.PartnerName
            Case Else
                Return My.Settings.EastName
        End Select
    End Function

End Module

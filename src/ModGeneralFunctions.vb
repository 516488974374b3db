Option Explicit On

Module ModGeneralFunctions
    Public Sub SortHand(ByVal WhichBot As Players)

        Select Case WhichBot
            Case Players.East
                Dim V As Short
                Dim i As Short

                ' Bot hands are drawn face down. East and West stack downward from y=119 in steps
                ' of 20, so East's third card sits at (600, 159).
                V = 119
                For i = 1 To 48
                    If Cards(i).Position = CardWhere.HandE Then
                        TheCards(i).Location = New System.Drawing.Point(600, V)
                        TheCards(i).Image = My.Resources.CardBack
                        TheCards(i).Visible = True
                        ' Cards are brought to the front in index order, so each later card
                        ' overlaps the one before it.
                        TheCards(i).BringToFront()
                        TheCards(i).Visible = True
                        V = V + 20
                    End If
                Next
            Case Players.West
                Dim V As Short
                Dim i As Short

                V = 119
                For i = 1 To 48
                    If Cards(i).Position = CardWhere.HandW Then
                        TheCards(i).Location = New System.Drawing.Point(60, V)
                        TheCards(i).Visible = True
                        TheCards(i).BringToFront()
                        TheCards(i).Image = My.Resources.CardBack
                        TheCards(i).Update()
                        V = V + 20
                    End If
                Next
            Case Players.North
                Dim H As Short
                Dim i As Short

                ' North's hand runs left to right from x=190 in steps of 30 along y=50; the fourth
                ' card lands at x=280.
                H = 190
                For i = 1 To 48
                    If Cards(i).Position = CardWhere.HandN Then
                        TheCards(i).Location = New System.Drawing.Point(H, 50)
                        TheCards(i).Image = My.Resources.CardBack
                        TheCards(i).Visible = True
                        TheCards(i).BringToFront()
                        TheCards(i).Visible = True
                        H = H + 30
                    End If
                Next
            Case Players.South
                Dim H As Short
                Dim i As Short

                ' Once a trump suit is set, South's layout is handed to the suit-specific sorter
                ' on Table and nothing below runs.
                If Trumps = Suits.Diamonds Then Table.SortHandSDiamondsTrumps() : Exit Sub
                If Trumps = Suits.Hearts Then Table.SortHandSHeartsTrumps() : Exit Sub
                If Trumps = Suits.Clubs Then Table.SortHandSClubsTrumps() : Exit Sub
                If Trumps = Suits.Spades Then Table.SortHandSSpadesTrumps() : Exit Sub

                ' With no trumps, South's cards are shown face up along y=562 from x=154 in steps
                ' of 40, in card index order rather than sorted order.
                H = 154
                For i = 1 To 48
                    If Cards(i).Position = CardWhere.HandS Then
                        TheCards(i).Location = New System.Drawing.Point(H, 562)
                        TheCards(i).Image = Cards(i).CardImage
                        TheCards(i).Visible = True
                        TheCards(i).BringToFront()
                        TheCards(i).Visible = True
                        ' Update repaints each card at once instead of waiting for the message
                        ' loop.
                        TheCards(i).Update()
                        H = H + 40
                    End If
                Next
        End Select

    End Sub
    ''' <summary>
    ''' Returns True only when two right bowers of any suit have been played and Who holds a left
    ''' bower; otherwise False.
    ''' </summary>
    Public Function CheckCanPlayLeftBower(ByVal Who As Players) As Boolean


        'Return false if the startsuitBower is the trumps suit, and the 
        'the players has it in hand, if the other is unplayed
        'and if the only other Left Bower is still to be played
        Dim Counter As Byte = 0
        Dim i As Short

        For i = 1 To 48

            'Find out how many Right Bowers have
            If Cards(i).Value = CardValues.RightBower Then
                If Cards(i).CardPlayed Then
                    Counter = Counter + 1
                    ' Two decks hold two of every card, so a count of 2 means both copies have
                    ' been played, and the scan can stop there.
                    If Counter = 2 Then Exit For
                End If
            End If

        Next
        'Ok if one card left or none then find
        If Counter = 2 Then
            'Find the Left Bower
            For i = 1 To 48
                ' Stops at the first left bower found in Who's hand; holding both copies gives the
                ' same result.
                If Cards(i).Position = Who Then
                    'If found a Left Bower then improve
                    'the chances of picking up the trumps
                    If Cards(i).Value = CardValues.LeftBower Then
                        Return True
                    End If
                End If
            Next
        End If

        'Have tries many options. Give up
        Return False

    End Function
    ''' <summary>
    ''' Returns the index of the first right bower in the bot's hand, or 0 when none is held; 0 is
    ''' never a card index because the cards run from 1 to 48.
    ''' </summary>
    Public Function CheckForRightBower(ByVal WhichBot As Players) As Short

        Dim i As Short

        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Value = CardValues.RightBower Then Return i
            End If
        Next

        'Someone forgot to call the function
        'Bad Bad bot!
        Return 0

    End Function
    ''' <summary>
    ''' Compares against the global StartSuit, so it is only meaningful once a lead card has been
    ''' played.
    ''' </summary>
    Public Function PlayerHasStartSuit(ByVal Who As Players) As Boolean

        'Does the player have the Start playing suit
        PlayerHasStartSuit = False
        Dim i As Short

        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = StartSuit Then
                    'Yes the return
                    PlayerHasStartSuit = True
                    Exit For
                End If
            End If
        Next

    End Function
    Public Function CheckLeftBowerPlayed(ByVal WhichSuit As ModVariables.Suits) As Boolean

        'Walks the cards to see if the left bower has been played
        'Actually the trumps suit would not be passed - rather the startsuitbower is NOT trumps
        Dim Counter As Byte = 0
        Dim i As Short

        For i = 1 To 48

            If Cards(i).TheSuit = WhichSuit Then
                If Cards(i).Value = CardValues.LeftBower Then
                    If Cards(i).CardPlayed Then
                        Counter = Counter + 1
                        ' True only once both copies of this suit's left bower have been played;
                        ' one copy gone still gives False.
                        If Counter = 2 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next

        Return False

    End Function
    Public Function CheckRightBowerPlayed(ByVal WhichSuit As ModVariables.Suits) As Boolean

        'Walks the cards to see if the right bower has been played
        'Actually the trumps suit would be passed
        Dim Counter As Byte = 0
        Dim i As Short

        For i = 1 To 48

            If Cards(i).TheSuit = WhichSuit Then
                If Cards(i).Value = CardValues.RightBower Then
                    If Cards(i).CardPlayed Then
                        Counter = Counter + 1
                        ' True only once both copies of this suit's right bower have been played.
                        If Counter = 2 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next

        Return False

    End Function

    Public Function CheckPlayAceTrumps(ByVal WhichBot As Players, ByVal WhichSuit As Suits) As Short

        'Checks that no Left or Right Bower still to be played
        'then returns what ace of whichsuit the bot sholud play
        'Otherwise returns 0
        Dim i As Integer
        Dim Ii As Short
        ' The outer scan only checks that the bot holds some card of WhichSuit and that WhichSuit
        ' is trumps; the inner scan returns the first ace found. Returns 0 when WhichSuit is not
        ' trumps, when either bower still has a copy unplayed, or when no ace is held.
        For Ii = 1 To 48
            If Cards(Ii).Position = WhichBot Then
                If Cards(Ii).TheSuit = WhichSuit Then
                    If WhichSuit = Trumps Then
                        If CheckLeftBowerPlayed(WhichSuit) And CheckRightBowerPlayed(WhichSuit) Then
                            For i = 1 To 48
                                If Cards(i).Position = WhichBot Then
                                    If Cards(i).TheSuit = WhichSuit Then
                                        If Cards(i).Rank = Ranks.Ace Then Return i
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If

            End If

        Next

        Return 0

    End Function
    Public Function CheckKingsGone(ByVal WhichSuit As Suits) As Boolean

        'Returns true if all kings of whichsuit have been played
        CheckKingsGone = False
        Dim Counter As Byte = 0

        Dim i As Short
        For i = 1 To 48

            If Cards(i).TheSuit = WhichSuit Then
                If Cards(i).Rank = Ranks.King Then
                    If Cards(i).CardPlayed Then
                        Counter = Counter + 1
                        ' Both kings of the suit must be played; with one still out this returns
                        ' False.
                        If Counter = 2 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next

        Return False

    End Function
    Public Function CheckQueensGone(ByVal WhichSuit As Suits) As Boolean

        'Returns true if all queens of whichsuit have been played
        CheckQueensGone = False

        Dim Counter As Byte = 0

        Dim i As Short
        For i = 1 To 48

            If Cards(i).TheSuit = WhichSuit Then
                If Cards(i).CardPlayed Then
                    If Cards(i).Rank = Ranks.Queen Then
                        Counter = Counter + 1
                        If Counter = 2 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next

        Return False

    End Function
    Public Function CheckAcesGone(ByVal WhichSuit As Suits) As Boolean

        'Returns true if all aces of whichsuit have been played
        CheckAcesGone = False
        Dim Counter As Byte = 0
        Dim i As Short
        For i = 1 To 48

            If Cards(i).TheSuit = WhichSuit Then
                If Cards(i).CardPlayed Then
                    If Cards(i).Rank = Ranks.Ace Then
                        Counter = Counter + 1
                        If Counter = 2 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next

        Return False

    End Function
    Public Function CheckPlayKingTrumps(ByVal WhichBot As Players, ByVal WhichSuit As Suits) As Short

        'Checks that no Left or Right and no ace still to be played
        'then returns what king of whichsuit the bot should play
        'Otherwise returns 0
        Dim i As Integer
        Dim Ii As Short
        ' Same guard as CheckPlayAceTrumps, and in addition both aces of WhichSuit must be gone
        ' before a king is returned.
        For Ii = 1 To 48

            If Cards(Ii).Position = WhichBot Then
            If Cards(Ii).TheSuit = WhichSuit Then
                If WhichSuit = Trumps Then
                    If CheckLeftBowerPlayed(WhichSuit) And CheckRightBowerPlayed(WhichSuit) Then
                        If CheckAcesGone(WhichSuit) Then
                            For i = 1 To 48
                                If Cards(i).Position = WhichBot Then
                                    If Cards(i).TheSuit = WhichSuit Then
                                        If Cards(i).Rank = Ranks.King Then Return i
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            End If

        Next

        Return 0

    End Function
    Public Function CheckPlayTenTrumps(ByVal WhichBot As Players, ByVal WhichSuit As Suits) As Short


        Dim i As Integer
        Dim Ii As Short
        For Ii = 1 To 48

            If Cards(Ii).Position = WhichBot Then
            If Cards(Ii).TheSuit = WhichSuit Then
                If WhichSuit = Trumps Then
                    If CheckLeftBowerPlayed(WhichSuit) And CheckRightBowerPlayed(WhichSuit) Then
                        ' A ten is returned only once both copies of the ace, king and queen of
                        ' trumps and both bowers have been played.
                        If CheckAcesGone(WhichSuit) And CheckKingsGone(WhichSuit) And CheckQueensGone(WhichSuit) Then
                            For i = 1 To 48
                                If Cards(i).Position = WhichBot Then
                                    If Cards(i).TheSuit = WhichSuit Then
                                        If Cards(i).Rank = Ranks.Ten Then Return i
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            End If

        Next

        Return 0

    End Function

    Public Function CheckPlayQueenTrumps(ByVal WhichBot As Players, ByVal WhichSuit As Suits) As Short

        'Checks that no Left or Right and no Aces, Kings still to be played
        'then returns what queen of whichsuit the bot sholud play
        'Otherwise returns 0
        Dim i As Integer
        Dim Ii As Short
        For Ii = 1 To 48

            If Cards(Ii).Position = WhichBot Then
            If Cards(Ii).TheSuit = WhichSuit Then
                If WhichSuit = Trumps Then
                    If CheckLeftBowerPlayed(WhichSuit) And CheckRightBowerPlayed(WhichSuit) Then
                        ' Both aces and both kings of trumps, along with both bowers, must be gone
                        ' before a queen is returned.
                        If CheckAcesGone(WhichSuit) And CheckKingsGone(WhichSuit) Then
                            For i = 1 To 48
                                If Cards(i).Position = WhichBot Then
                                    If Cards(i).TheSuit = WhichSuit Then
                                        If Cards(i).Rank = Ranks.Queen Then Return i
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            End If

        Next

        Return 0

    End Function

    ''' <summary>
    ''' Returns the index of the first king of WhichSuit held, and only after both aces have been
    ''' played; otherwise the function's default of 0 is returned.
    ''' </summary>
    Public Function CanPlayKingNT(ByVal Who As Players, ByVal WhichSuit As Suits) As Short

        'This routine checks that if a bot plays a King of whichsuit the trick will be won
        'by that card. In other words Whichsuit can not be trumps, and all aces of WhichSuit
        'have been played
        'Use when the written suit is a lead suit

        Dim i As Integer
        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then
                    If CheckAcesGone(WhichSuit) Then
                        If Cards(i).Rank = Ranks.King Then
                            'Yes the return
                            CanPlayKingNT = i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' No check on played cards: any ace of WhichSuit held is returned, first index first, and 0
    ''' when none is held.
    ''' </summary>
    Public Function CanPlayAcesNT(ByVal Who As Players, ByVal WhichSuit As Suits) As Short

        'This routine checks that if a bot plays a Ace of whichsuit the trick will be won
        'by that card.
        'Use when the written suit is a lead suit

        Dim i As Integer
        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then
                    If Cards(i).Rank = Ranks.Ace Then
                        'Yes the return
                        CanPlayAcesNT = i
                        Exit For
                    End If
                End If
            End If
        Next

    End Function
    Public Function CanPlayQueenNT(ByVal Who As Players, ByVal WhichSuit As Suits) As Short

        'This routine checks that if a bot plays a Queen of whichsuit the trick will be won
        'by that card. In other words Whichsuit can not be trumps, 
        'Use when the written suit is a lead suit

        Dim i As Integer

        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then
                    ' A queen is returned only once both aces and both kings of WhichSuit have
                    ' been played.
                    If CheckAcesGone(WhichSuit) And CheckKingsGone(WhichSuit) Then
                        If Cards(i).Rank = Ranks.Queen Then
                            'Yes the return
                            CanPlayQueenNT = i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

    End Function
    Public Function CanPlayJackNT(ByVal Who As Players, ByVal WhichSuit As Suits) As Short

        'This routine checks that if a bot plays a Jack of whichsuit the trick will be won
        'by that card. In other words Whichsuit can not be trumps, 
        'Use when the written suit is a lead suit

        Dim i As Integer

        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then
                    ' A jack is returned only once both aces, kings and queens of WhichSuit have
                    ' been played.
                    If CheckAcesGone(WhichSuit) And CheckKingsGone(WhichSuit) And CheckQueensGone(WhichSuit) Then
                        If Cards(i).Rank = Ranks.Jack Then
                            'Yes the return
                            CanPlayJackNT = i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Ranks are tried from Nine up to Ace, skipping trump cards, and the first match wins. Returns
    ''' 0 when every card held is a trump or the hand is empty.
    ''' </summary>
    Public Function GetLowestCardHandNoTrumps(ByVal WhichBot As Players) As Short

        'Returns the lowest card held by the player in the lowest rank
        Dim i As Short
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Nine Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        'Ten
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ten Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        'Jack
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Jack Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        'Queen
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Queen Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        'King
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.King Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        'Ace
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ace Then
                    If Not Cards(i).TheSuit = Trumps Then Return i
                End If
            End If
        Next

        Return 0

    End Function
    ''' <summary>
    ''' Jacks are tried last, after aces, so a jack is returned only when the hand holds no card of
    ''' any other rank. Trumps are not excluded here.
    ''' </summary>
    Public Function GetLowestCardHand(ByVal WhichBot As Players) As Short

        'Returns the lowest card held by the player in the lowest rank
        Dim i As Short
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Nine Then
                    Return i
                End If
            End If
        Next

        'Ten
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ten Then
                    Return i
                End If
            End If
        Next

        'Queen
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Queen Then
                    Return i
                End If
            End If
        Next

        'King
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.King Then
                    Return i
                End If
            End If
        Next

        'Ace
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ace Then
                    Return i
                End If
            End If
        Next

        'Jack
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Jack Then
                    Return i
                End If
            End If
        Next

        Return 0

    End Function
    Public Function GetLowestCardHandSuit(ByVal WhichBot As Players, ByVal WhichSuit As Suits) As Short

        'Returns the lowest card held by the player in the lowest rank
        'which is of WhichSUit
        Dim i As Short

        'Nine
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Nine Then
                    If Cards(i).TheSuit = WhichSuit Then Return i
                End If
            End If
        Next

        'Ten
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ten Then
                    If Cards(i).TheSuit = WhichSuit Then Return i
                End If
            End If
        Next

        'Jack
        If Trumps = Suits.NoSuit Then
            For i = 1 To 48
                If Cards(i).Position = WhichBot Then
                    If Cards(i).Rank = Ranks.Jack Then
                        If Not WhichSuit = Trumps Then
                            If Cards(i).TheSuit = WhichSuit Then Return i
                        End If
                    End If
                End If
            Next
        End If

        'Queen
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Queen Then
                    If Cards(i).TheSuit = WhichSuit Then Return i
                End If
            End If
        Next

        'King
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.King Then
                    If Cards(i).TheSuit = WhichSuit Then Return i
                End If
            End If
        Next

        'Ace
        For i = 1 To 48
            If Cards(i).Position = WhichBot Then
                If Cards(i).Rank = Ranks.Ace Then
                    If Cards(i).TheSuit = WhichSuit Then Return i
                End If
            End If
        Next

        'Jack
        If Not Trumps = Suits.NoSuit Then
            For i = 1 To 48
                If Cards(i).Position = WhichBot Then
                    If Cards(i).Rank = Ranks.Jack Then
                        If Cards(i).TheSuit = WhichSuit Then Return i
                    End If
                End If
            Next
        End If


        Return 0

    End Function
    ''' <summary>
    ''' Scans upward from index 1 and returns the first card of WhichSuit whose Value exceeds
    ''' WhichCard's, which need not be the highest such card. WhichCard must be a valid index from 1
    ''' to 48; when nothing beats it, the default of 0 is returned.
    ''' </summary>
    Public Function GetHighestCardBeatPrevious(ByVal Who As Players, ByVal WhichCard As Short, ByVal WhichSuit As Suits) As Short

        'Returns the first card held by the player of WhichSuit
        'that beats WhichCard, otherwise 0
        Dim i As Short

        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then
                    If Cards(i).Value > Cards(WhichCard).Value Then Return i
                End If
            End If
        Next

    End Function
    Public Function GetCardBeatPrevious(ByVal WhichBot As Players, ByVal WhichCard As Short, ByVal WhichSuit As Suits) As Short

        'Returns a card held by the player of WhichSuit
        'that beats WhichCard, otherwise 0
        'Always looking for a high card
        Dim i As Short
        ' Scans from index 48 down, so when several cards beat WhichCard, the one with the highest
        ' index is returned, not the one with the highest Value.
        For i = 48 To 1 Step -1
            If Cards(i).Position = WhichBot Then
                If Cards(i).TheSuit = WhichSuit Then
                    If Cards(i).Value > Cards(WhichCard).Value Then Return i
                End If
            End If
        Next

    End Function

    Public Function FirstBeatsThird() As Boolean

        'Returns true if the first card played beats the third card

        If StartSuit = ThirdSuit Then
            ' Strict greater-than, so two equal values (the two copies of one card) never count as
            ' the first card winning; the later card takes the tie.
            If Cards(StartCard).Value > Cards(ThirdCard).Value Then Return True Else Return False

        Else

            'The next are trumps in hand
            If Trumps = Suits.NoSuit Then If Not SecondSuit = StartSuit Then Return True
            ' A trump on a non-trump lead always beats the lead.
            If Not StartSuit = Trumps Then If ThirdSuit = Trumps Then Return False
            ' A trump lead beats any non-trump third card, whatever its rank.
            If StartSuit = Trumps Then If Not ThirdSuit = Trumps Then Return True
            If Not StartSuit = Trumps Then
                If Not ThirdSuit = Trumps Then
                    ' Neither card is trumps and the third did not follow the lead suit, so it
                    ' cannot win.
                    If Not ThirdSuit = StartSuit Then
                        Return True
                    End If
                End If
            End If

        End If



        Return False

    End Function
    Public Function FirstBeatsSecond() As Boolean

        'Returns true if the first card played beats the second card

        If StartSuit = SecondSuit Then
            ' Strict greater-than, so when the second card is the other copy of the lead card, the
            ' first card does not win.
            If Cards(StartCard).Value > Cards(SecondCard).Value Then Return True Else Return False

        Else

            'The next are trumps in hand
            If Trumps = Suits.NoSuit Then If Not SecondSuit = StartSuit Then Return True
            If Not Trumps = Suits.NoSuit Then
                ' Only reached when a trump suit is set, so the trump tests below never compare
                ' against NoSuit.
                If Not StartSuit = Trumps Then If SecondSuit = Trumps Then Return False
                If StartSuit = Trumps Then If Not SecondSuit = Trumps Then Return True
                If Not StartSuit = Trumps Then
                    If Not SecondSuit = Trumps Then
                        ' Neither card is trumps and the second card is off suit, so the lead
                        ' holds.
                        If Not SecondSuit = StartSuit Then
                            Return True
                        End If
                    End If
                End If
            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' The count is at most 48, so a Byte never overflows.
    ''' </summary>
    Public Function NumberInSuit(ByVal Who As Players, ByVal WhichSuit As Suits) As Byte

        Dim Counter As Byte = 0
        Dim i As Short
        For i = 1 To 48
            If Cards(i).Position = Who Then
                If Cards(i).TheSuit = WhichSuit Then Counter = Counter + 1
            End If
        Next

        Return Counter

    End Function
    Public Sub UpdateStatus(ByVal s As String, Optional ByVal WhiteSpace As Integer = 1)

        Table.StatusArea.AppendText(s)
        ' Moving the caret to the end before ScrollToCaret keeps the newest message in view.
        Table.StatusArea.SelectionStart = Len(Table.StatusArea.Text)
        Table.StatusArea.ScrollToCaret()
        ' A WhiteSpace of 0 or less appends no line break, so the next message continues on the
        ' same line.
        If WhiteSpace > 0 Then For i As Integer = 1 To WhiteSpace Step 1 : Table.StatusArea.AppendText(vbCrLf) : Next i
        ' Forces the log to repaint now, since callers may pause straight afterwards.
        Table.StatusArea.Update()

    End Sub
    Public Sub HasPlayedNotice(ByVal WhichPlayer As Players, ByVal WhichCard As Short)

        ' The pause for a play notice runs with DelayMS at 250, and DelayMS is set back to 150 on
        ' the way out, even if no branch matched.
        DelayMS = 250
        ' Exactly one branch runs per call; a Players value other than these four writes nothing
        ' and does not pause.
        If WhichPlayer = Players.South Then UpdateStatus(My.Settings.PlayersName & " has played " & Cards(WhichCard).DisplayName, 1) : PauseIt()
        If WhichPlayer = Players.West Then UpdateStatus(My.Settings.WestName & " has played " & Cards(WhichCard).DisplayName, 1) : PauseIt()
        ' North is announced under the partner's name.
        If WhichPlayer = Players.North Then UpdateStatus(My.Settings.PartnerName & " has played " & Cards(WhichCard).DisplayName, 1) : PauseIt()
        If WhichPlayer = Players.East Then UpdateStatus(My.Settings.EastName & " has played " & Cards(WhichCard).DisplayName, 1) : PauseIt()
        DelayMS = 150
    End Sub


End Module

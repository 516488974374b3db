''' <summary>
''' Picks and plays the card each computer player puts on the current trick, moves it on screen, and
''' keeps track of which card and player are winning the trick. PlayFirstCard, PlaySecondCard,
''' PlayThirdCard and PlayFourCard each choose one card from fixed lists of checks for their seat
''' and pass it to PlayTheCard. PlayTheCard marks the card played, announces it, animates it through
''' MoveCardPlayed, and updates the shared winner state. All routines share module-level state: the
''' trick's card indices and suits, Trumps, HighestCardPlayedSoFar and PlayerHighestCardPlayed. The
''' later seats read what the earlier ones stored, so the four pickers must run in seat order for
''' each trick.
''' </summary>
Module ModActualPlay

    ''' <summary>
    ''' Animates one played card in two steps for the given seat, marks it played, and then re-sorts
    ''' that seat's hand. Each case differs only in its two screen points and in which hand it
    ''' sorts.
    ''' </summary>
    Public Sub MoveCardPlayed(ByVal WhichBot As Players, ByVal WhichCard As Short)
        ' DelayMS stays at 250 for the whole move and is set to 150 at the end, so the higher
        ' value only holds while this routine runs.
        DelayMS = 250


        Select Case WhichBot

            Case Players.West
                ' The control's image is replaced with the card's own image before it moves, so
                ' the card is shown face up on the table.
                TheCards(WhichCard).Image = Cards(WhichCard).CardImage
                TheCards(WhichCard).BringToFront()
                ' The first point sits near West's hand and the second in West's spot on the
                ' trick. BringToFront after each move keeps the card above the cards it passes
                ' over.
                TheCards(WhichCard).Location = New Point(192, 320)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                TheCards(WhichCard).Location = New Point(270, 303)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                ' CardPlayed is set before SortHand so the hand re-sort already treats this card
                ' as gone.
                Cards(WhichCard).CardPlayed = True
                CardSndSlow()
                PauseIt()
                ' Only the hand of the seat that played is sorted again.
                SortHand(Players.West)

            ' North's card goes first to a point near the top hand, then a little down into the
            ' trick area.
            Case Players.North
                TheCards(WhichCard).Image = Cards(WhichCard).CardImage
                TheCards(WhichCard).BringToFront()
                TheCards(WhichCard).Location = New Point(350, 160)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                TheCards(WhichCard).Location = New Point(370, 190)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                Cards(WhichCard).CardPlayed = True
                CardSndSlow()
                PauseIt()
                SortHand(Players.North)

            ' East's card starts right of the trick and moves left into East's spot.
            Case Players.East
                TheCards(WhichCard).Image = Cards(WhichCard).CardImage
                TheCards(WhichCard).BringToFront()
                TheCards(WhichCard).Location = New Point(480, 300)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                TheCards(WhichCard).Location = New Point(463, 303)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                Cards(WhichCard).CardPlayed = True
                CardSndSlow()
                PauseIt()
                SortHand(Players.East)

            ' South's card starts below the trick and moves up into South's spot.
            Case Players.South
                TheCards(WhichCard).Image = Cards(WhichCard).CardImage
                TheCards(WhichCard).BringToFront()
                TheCards(WhichCard).Location = New Point(350, 460)
                TheCards(WhichCard).BringToFront()
                PauseIt()
                TheCards(WhichCard).Location = New Point(370, 404) ' 393,403 was too big a gap
                TheCards(WhichCard).BringToFront()
                PauseIt()
                Cards(WhichCard).CardPlayed = True
                CardSndSlow()
                PauseIt()
                SortHand(Players.South)

        End Select
        ' 150 is the value DelayMS keeps between card moves.
        DelayMS = 150
    End Sub

    ''' <summary>
    ''' Records one played card and updates who is winning the trick. PlayingWhatPosition is the
    ''' seat order in the trick, 1 for the lead through 4. Any other number still moves the card but
    ''' changes no trick state. No-trump deals compare Rank and trump deals compare Value. A card
    ''' can only take the lead by following the suit of the current best card with a higher value,
    ''' or, in a trump deal, by being the first trump on a non-trump lead.
    ''' </summary>
    Public Sub PlayTheCard(ByVal WhichBot As Players, ByVal WhatCard As Short, ByVal PlayingWhatPosition As Byte)

        ' The card leaves its holder before the notice and the animation, so later hand searches
        ' no longer find it.
        Cards(WhatCard).Position = CardWhere.TheDeck
        Cards(WhatCard).CardPlayed = True

        ' Each case passes its own seat. A seat outside these four gets no notice, but the card
        ' still moves below.
        Select Case WhichBot

            Case Players.South
                HasPlayedNotice(Players.South, WhatCard)

            Case Players.West
                HasPlayedNotice(Players.West, WhatCard)

            Case Players.North
                HasPlayedNotice(Players.North, WhatCard)

            Case Players.East
                HasPlayedNotice(Players.East, WhatCard)
        End Select

        ' The animation and hand re-sort run before the winner bookkeeping, so the screen shows
        ' the card before any later logic.
        MoveCardPlayed(WhichBot, WhatCard)

        ' No-trump deal: only cards of the same suit as the current best can win, ranked by Rank.
        If Trumps = Suits.NoSuit Then
            ' The lead always becomes the best card so far, owned by PlayerLeading, and StartSuit
            ' fixes the suit for the rest of the trick.
            If PlayingWhatPosition = 1 Then
                StartCard = WhatCard
                StartSuit = Cards(WhatCard).TheSuit
                HighestCardPlayedSoFar = StartCard
                PlayerHighestCardPlayed = PlayerLeading


            ElseIf PlayingWhatPosition = 2 Then
                SecondCard = WhatCard
                SecondSuit = Cards(WhatCard).TheSuit
                ' The second card wins only if it follows the lead suit and outranks it. For
                ' example, a lead of Rank 5 and a same-suit second card of Rank 7 makes the second
                ' seat the winner, while any off-suit card changes nothing.
                If SecondSuit = StartSuit Then
                    If Cards(SecondCard).Rank > Cards(StartCard).Rank Then
                        HighestCardPlayedSoFar = SecondCard
                        PlayerHighestCardPlayed = PlayingSecond
                        ' Exit Sub skips the trump-deal block below, which needs the new winner
                        ' left as it is.
                        Exit Sub
                    End If
                End If

            ElseIf PlayingWhatPosition = 3 Then
                ThirdCard = WhatCard
                ThirdSuit = Cards(WhatCard).TheSuit
                ' The third card is compared with the current best card, not with the lead, so it
                ' must beat whichever of the first two is ahead.
                If ThirdSuit = Cards(HighestCardPlayedSoFar).TheSuit Then
                    If Cards(ThirdCard).Rank > Cards(HighestCardPlayedSoFar).Rank Then
                        HighestCardPlayedSoFar = ThirdCard
                        PlayerHighestCardPlayed = PlayingThird
                        Exit Sub
                    End If
                End If

            ElseIf PlayingWhatPosition = 4 Then
                FourthCard = WhatCard
                FourthSuit = Cards(WhatCard).TheSuit
                ' Same test for the last card against the current best of the first three.
                If FourthSuit = Cards(HighestCardPlayedSoFar).TheSuit Then
                    If Cards(FourthCard).Rank > Cards(HighestCardPlayedSoFar).Rank Then
                        HighestCardPlayedSoFar = FourthCard
                        PlayerHighestCardPlayed = PlayingFourth
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Trump deal: the same comparisons use Value, and a trump can win a trick that was led in
        ' another suit. This block only runs when Trumps compares above Suits.NoSuit.
        If Trumps > Suits.NoSuit Then
            If PlayingWhatPosition = 1 Then
                StartCard = WhatCard
                StartSuit = Cards(WhatCard).TheSuit
                HighestCardPlayedSoFar = StartCard
                PlayerHighestCardPlayed = PlayerLeading


            ElseIf PlayingWhatPosition = 2 Then
                SecondCard = WhatCard
                SecondSuit = Cards(WhatCard).TheSuit
                ' A higher Value in the lead suit wins and exits at once, so the trump check below
                ' only runs when that comparison fails.
                If SecondSuit = StartSuit Then
                    If Cards(SecondCard).Value > Cards(StartCard).Value Then
                        HighestCardPlayedSoFar = SecondCard
                        PlayerHighestCardPlayed = PlayingSecond
                        Exit Sub
                    End If
                End If
                ' A ruff: the second card is a trump on a non-trump lead, so it wins whatever its
                ' Value.
                If Not StartSuit = Trumps And SecondSuit = Trumps Then
                    HighestCardPlayedSoFar = SecondCard
                    PlayerHighestCardPlayed = PlayingSecond
                End If


            ElseIf PlayingWhatPosition = 3 Then
                ThirdCard = WhatCard
                ThirdSuit = Cards(WhatCard).TheSuit
                ' The third card's suit is checked against the current best. If the second seat
                ' ruffed with a spade on a heart lead, a higher heart from the third seat fails
                ' both tests and the second seat keeps the trick. Only a higher spade would take
                ' it.
                If ThirdSuit = Cards(HighestCardPlayedSoFar).TheSuit Then
                    If Cards(ThirdCard).Value > Cards(HighestCardPlayedSoFar).Value Then
                        HighestCardPlayedSoFar = ThirdCard
                        PlayerHighestCardPlayed = PlayingThird
                        Exit Sub
                    End If
                End If
                ' The first trump on a trick whose best card is not a trump takes the lead.
                If Not Cards(HighestCardPlayedSoFar).TheSuit = Trumps And ThirdSuit = Trumps Then
                    HighestCardPlayedSoFar = ThirdCard
                    PlayerHighestCardPlayed = PlayingThird
                End If


            ElseIf PlayingWhatPosition = 4 Then
                FourthCard = WhatCard
                FourthSuit = Cards(WhatCard).TheSuit
                ' As for the third seat, the last card must either beat the current best in its
                ' suit or be the first trump on the trick.
                If FourthSuit = Cards(HighestCardPlayedSoFar).TheSuit Then
                    If Cards(FourthCard).Value > Cards(HighestCardPlayedSoFar).Value Then
                        HighestCardPlayedSoFar = FourthCard
                        PlayerHighestCardPlayed = PlayingFourth
                        Exit Sub
                    End If
                End If
                If Not Cards(HighestCardPlayedSoFar).TheSuit = Trumps And FourthSuit = Trumps Then
                    HighestCardPlayedSoFar = FourthCard
                    PlayerHighestCardPlayed = PlayingFourth
                End If


            End If

        End If
    End Sub
    ''' <summary>
    ''' Chooses the lead card for Who, trying a fixed series of checks in order; the first check
    ''' that returns an index above 0 is played as seat 1. Each hit stores StartCard and StartSuit
    ''' and exits, so the order of the checks is the lead preference.
    ''' </summary>
    Public Sub PlayFirstCard(ByVal Who As Players)
        ' Each of the four seat pickers calls InitializeCards before choosing.
        InitializeCards()

        ' No-trump lead: any ace first, then the highest card left in a suit whose higher cards
        ' are gone.
        If Trumps = Suits.NoSuit Then

            ' Suits.NoSuit is passed, so the ace check is not tied to one suit here.
            StartCard = CanPlayAcesNT(Who, Suits.NoSuit)
            If StartCard > 0 Then
                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If

            ' A king is led only once CheckAcesGone reports that suit's aces gone. Suits are tried
            ' in the order diamonds, clubs, hearts, spades.
            If CheckAcesGone(Suits.Diamonds) Then
                StartCard = CanPlayKingNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Clubs) Then
                StartCard = CanPlayKingNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Hearts) Then
                StartCard = CanPlayKingNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Spades) Then
                StartCard = CanPlayKingNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

            ' 2nd level 
            If CheckAcesGone(Suits.Diamonds) And CheckKingsGone(Suits.Diamonds) Then
                ' A queen is led only when both aces and kings of the suit are gone. VB's And
                ' evaluates both checks even when the first is False.
                StartCard = CanPlayQueenNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Clubs) And CheckKingsGone(Suits.Clubs) Then
                StartCard = CanPlayQueenNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Hearts) And CheckKingsGone(Suits.Hearts) Then
                StartCard = CanPlayQueenNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Spades) And CheckKingsGone(Suits.Spades) Then
                StartCard = CanPlayQueenNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

            ' 3rd level 

            If CheckAcesGone(Suits.Diamonds) And CheckKingsGone(Suits.Diamonds) And CheckQueensGone(Suits.Diamonds) Then
                ' A jack needs the ace, king and queen checks all True for its suit. All three
                ' calls run each time because And does not short-circuit.
                StartCard = CanPlayJackNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Clubs) And CheckKingsGone(Suits.Clubs) And CheckQueensGone(Suits.Clubs) Then
                StartCard = CanPlayJackNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Hearts) And CheckKingsGone(Suits.Hearts) And CheckQueensGone(Suits.Hearts) Then
                StartCard = CanPlayJackNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
            If CheckAcesGone(Suits.Spades) And CheckKingsGone(Suits.Spades) And CheckQueensGone(Suits.Spades) Then
                StartCard = CanPlayJackNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If


            ' With no safe high card, the lowest card in the hand is led.
            StartCard = GetLowestCardHand(Who)
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If

            ' Last resort: the lowest-numbered card index from 1 to 48 that Who still holds.
            For C As Short = 1 To 48
                If Cards(C).Position = Who Then
                    StartCard = C
                    StartSuit = Cards(C).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            Next
            ' Shown only when Who holds no card at all in the no-trump path.
            MsgBox(" if you are here then first player with NO trumps could not find a card to play")
        End If
        ' Trump lead: the right bower is tried first, then side-suit aces in an order that depends
        ' on the trump suit.
        If Not Trumps = Suits.NoSuit Then
            StartCard = CheckForRightBower(Who)
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If

            ' With diamonds trump, side aces are tried in the order clubs, spades, hearts.
            ' CanPlayAcesNT is the same check used in no-trump deals, here limited to one suit.
            If Trumps = Suits.Diamonds Then
                StartCard = CanPlayAcesNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

            ' With clubs trump the order is diamonds, spades, hearts.
            If Trumps = Suits.Clubs Then
                StartCard = CanPlayAcesNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

            ' With hearts trump the order is diamonds, spades, clubs.
            If Trumps = Suits.Hearts Then
                StartCard = CanPlayAcesNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Spades)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

            ' With spades trump the order is diamonds, hearts, clubs.
            If Trumps = Suits.Spades Then
                StartCard = CanPlayAcesNT(Who, Suits.Diamonds)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Hearts)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
                StartCard = CanPlayAcesNT(Who, Suits.Clubs)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If
        End If

        '' trumps

        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            ' Only the pass where ThisSuit equals Trumps calls the check, and StartCard is not
            ' above 0 on entry because every earlier hit exited, so this loop tries just the trump
            ' ace.
            If ThisSuit = Trumps Then
                StartCard = CheckPlayAceTrumps(Who, ThisSuit)
            End If
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next

        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If ThisSuit = Trumps Then
                ' Same pattern as the trump ace loop, now for the trump king, then in the next two
                ' loops the trump queen and the trump ten. Each loop calls its check only on the
                ' pass that matches Trumps.
                StartCard = CheckPlayKingTrumps(Who, ThisSuit)
            End If
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next

        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If ThisSuit = Trumps Then
                StartCard = CheckPlayQueenTrumps(Who, ThisSuit)
            End If
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next

        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If ThisSuit = Trumps Then
                StartCard = CheckPlayTenTrumps(Who, ThisSuit)
            End If
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next

        ' 4 Aces
        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If Not ThisSuit = Trumps Then
                ' StartCard keeps its value between passes. On the trump pass no check is made,
                ' and the value left over is not above 0, because any hit before this loop has
                ' already exited.
                StartCard = CanPlayAcesNT(Who, ThisSuit)
            End If
            If StartCard > 0 Then

                StartSuit = Cards(StartCard).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next

        ' 4 kings
        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If Not ThisSuit = Trumps Then
                ' Kings of the side suits are tried in diamonds-to-spades order. Unlike the ace
                ' loop, the test sits inside the If, so the trump pass does nothing.
                StartCard = CanPlayKingNT(Who, ThisSuit)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

        Next

        ' 4 queens
        For ThisSuit As Suits = Suits.Diamonds To Suits.Spades
            If Not ThisSuit = Trumps Then
                ' Side-suit queens follow the same pattern as the kings loop.
                StartCard = CanPlayQueenNT(Who, ThisSuit)
                If StartCard > 0 Then

                    StartSuit = Cards(StartCard).TheSuit
                    PlayTheCard(Who, StartCard, 1)
                    Exit Sub
                End If
            End If

        Next

        ' The left bower is led only after every trump honour and every side ace, king and queen
        ' check has failed.
        StartCard = CheckCanPlayLeftBower(Who)
        If StartCard > 0 Then

            StartSuit = Cards(StartCard).TheSuit
            PlayTheCard(Who, StartCard, 1)
            Exit Sub
        End If

        ' The lowest card that is not a trump is preferred, so trumps are kept. If only trumps
        ' remain, the next call returns the lowest card of any suit.
        StartCard = GetLowestCardHandNoTrumps(Who)
        If StartCard > 0 Then

            StartSuit = Cards(StartCard).TheSuit
            PlayTheCard(Who, StartCard, 1)
            Exit Sub
        End If
        StartCard = GetLowestCardHand(Who)
        If StartCard > 0 Then

            StartSuit = Cards(StartCard).TheSuit
            PlayTheCard(Who, StartCard, 1)
            Exit Sub
        End If

        ' Final fallback: the first card index Who still holds.
        For C As Short = 1 To 48
            If Cards(C).Position = Who Then
                StartCard = C
                StartSuit = Cards(C).TheSuit
                PlayTheCard(Who, StartCard, 1)
                Exit Sub
            End If
        Next
        ' Reached only when Who holds none of cards 1 to 48.
        MsgBox(" if you are here then first player with trumps could not find a card to play")
    End Sub

    ''' <summary>
    ''' Chooses the card for the seat after the leader. It reads StartCard and StartSuit, so
    ''' PlayFirstCard must already have run for this trick. Each hit plays the card as seat 2 and
    ''' exits.
    ''' </summary>
    Public Sub PlaySecondCard(ByVal Who As Players)
        InitializeCards()
        If Trumps = Suits.NoSuit Then

            ' Following suit: against a lead ace the seat throws its lowest card of the suit
            ' instead of trying to beat it.
            If PlayerHasStartSuit(Who) Then
                If Cards(StartCard).Rank = Ranks.Ace Then
                    SecondCard = GetLowestCardHandSuit(Who, StartSuit)
                    If SecondCard > 0 Then
                        SecondSuit = StartSuit
                        PlayTheCard(Who, SecondCard, 2)
                        Exit Sub
                    End If
                End If
                ' Otherwise it plays whatever GetHighestCardBeatPrevious returns for beating the
                ' lead in the lead suit, and if that returns nothing it plays its lowest card of
                ' the suit.
                SecondCard = GetHighestCardBeatPrevious(Who, StartCard, StartSuit)
                If SecondCard > 0 Then
                    SecondSuit = StartSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
                SecondCard = GetLowestCardHandSuit(Who, StartSuit)
                If SecondCard > 0 Then
                    SecondSuit = StartSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If

            Else
                ' Void in the lead suit in a no-trump deal: the lowest card of any suit is
                ' discarded, since no card can win.
                SecondCard = GetLowestCardHand(Who)
                If SecondCard > 0 Then
                    SecondSuit = Cards(SecondCard).TheSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
                For C As Integer = 1 To 48
                    If Cards(C).Position = Who Then
                        SecondCard = C
                        SecondSuit = Cards(C).TheSuit
                        PlayTheCard(Who, SecondCard, 2)
                        Exit Sub
                    End If
                Next
            End If
            ' Reached only if Who held no card in the no-trump path.
            MsgBox(" if you are here then second player with NO trumps could not find a card to play")
        End If

        If Not Trumps = Suits.NoSuit Then


            If PlayerHasStartSuit(Who) Then
                ' Against a led right bower the seat plays low in the lead suit instead of trying
                ' to beat it.
                If Cards(StartCard).Value = CardValues.RightBower Then
                    SecondCard = GetLowestCardHandSuit(Who, StartSuit)
                    If SecondCard > 0 Then
                        SecondSuit = Cards(SecondCard).TheSuit
                        PlayTheCard(Who, SecondCard, 2)
                        Exit Sub
                    End If
                End If
                ' SecondSuit is read back from the chosen card instead of copied from StartSuit.
                SecondCard = GetHighestCardBeatPrevious(Who, StartCard, StartSuit)
                If SecondCard > 0 Then
                    SecondSuit = Cards(SecondCard).TheSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
                SecondCard = GetLowestCardHandSuit(Who, StartSuit)
                If SecondCard > 0 Then
                    SecondSuit = Cards(SecondCard).TheSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
            End If

            ' Reached when the seat cannot or does not follow suit. On a non-trump lead it ruffs
            ' with its lowest trump, which PlayTheCard then counts as winning.
            If Not StartSuit = Trumps Then

                SecondCard = GetLowestCardHandSuit(Who, Trumps)
                If SecondCard > 0 Then
                    SecondSuit = Cards(SecondCard).TheSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
            End If
            ' No trump to ruff with, or a trump lead the seat could not follow: it discards the
            ' lowest non-trump, then the lowest card of any suit, then the first card it holds.
            SecondCard = GetLowestCardHandNoTrumps(Who)
            If SecondCard > 0 Then
                SecondSuit = Cards(SecondCard).TheSuit
                PlayTheCard(Who, SecondCard, 2)
                Exit Sub
            End If
            SecondCard = GetLowestCardHand(Who)
            If SecondCard > 0 Then
                SecondSuit = Cards(SecondCard).TheSuit
                PlayTheCard(Who, SecondCard, 2)
                Exit Sub
            End If
            For C As Integer = 1 To 48
                If Cards(C).Position = Who Then
                    SecondCard = C
                    SecondSuit = Cards(C).TheSuit
                    PlayTheCard(Who, SecondCard, 2)
                    Exit Sub
                End If
            Next
            ' Reached only if Who held no card in the trump path.
            MsgBox(" if you are here then second player with trumps could not find a card to play")
        End If
    End Sub

    ''' <summary>
    ''' Chooses the card for the third seat using the first two cards of the trick. It relies on
    ''' StartCard, SecondCard and their suits already being set. FirstBeatsSecond decides whether
    ''' the lead is still ahead.
    ''' </summary>
    Public Sub PlayThirdCard(ByVal Who As Players)
        InitializeCards()
        If Trumps = Suits.NoSuit Then

            If PlayerHasStartSuit(Who) Then
                ' If the second card is ahead and followed suit, the seat tries to beat it in the
                ' lead suit. If the lead is still ahead, or the second card was off suit, it plays
                ' its lowest card of the lead suit.
                If Not FirstBeatsSecond() Then
                    If SecondSuit = StartSuit Then
                        ThirdCard = GetCardBeatPrevious(Who, SecondCard, StartSuit)
                        If ThirdCard > 0 Then
                            ThirdSuit = Cards(ThirdCard).TheSuit
                            PlayTheCard(Who, ThirdCard, 3)
                            Exit Sub
                        End If
                    End If
                End If
                ThirdCard = GetLowestCardHandSuit(Who, StartSuit)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If

            Else
                ' Void in a no-trump deal: lowest card of any suit, then the first card held.
                ThirdCard = GetLowestCardHand(Who)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If
                For C As Short = 1 To 48
                    If Cards(C).Position = Who Then
                        ThirdCard = C
                        ThirdSuit = Cards(C).TheSuit
                        PlayTheCard(Who, ThirdCard, 3)
                        Exit Sub
                    End If
                Next
            End If
            MsgBox(" if you are here then third player with NO trumps could not find a card to play")
        End If


        If Not Trumps = Suits.NoSuit Then

            If PlayerHasStartSuit(Who) Then
                ' Trump deal while following suit uses the same rule as the no-trump branch.
                If Not FirstBeatsSecond() Then
                    If SecondSuit = StartSuit Then
                        ThirdCard = GetCardBeatPrevious(Who, SecondCard, StartSuit)
                        If ThirdCard > 0 Then
                            ThirdSuit = Cards(ThirdCard).TheSuit
                            PlayTheCard(Who, ThirdCard, 3)
                            Exit Sub
                        End If
                    End If
                End If
                ThirdCard = GetLowestCardHandSuit(Who, StartSuit)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If
            End If
            ' Cannot follow: while the lead is still ahead the seat discards the lowest non-trump,
            ' then the lowest card of any suit, keeping its trumps.
            If FirstBeatsSecond() Then
                ThirdCard = GetLowestCardHandNoTrumps(Who)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If
                ThirdCard = GetLowestCardHand(Who)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If
            Else
                ' The second seat is ahead and ruffed, so the seat tries to overtrump in trumps.
                ' Otherwise it discards its lowest card, then the first card it holds.
                If SecondSuit = Trumps Then
                    ThirdCard = GetCardBeatPrevious(Who, SecondCard, Trumps)
                    If ThirdCard > 0 Then
                        ThirdSuit = Cards(ThirdCard).TheSuit
                        PlayTheCard(Who, ThirdCard, 3)
                        Exit Sub
                    End If
                End If
                ThirdCard = GetLowestCardHand(Who)
                If ThirdCard > 0 Then
                    ThirdSuit = Cards(ThirdCard).TheSuit
                    PlayTheCard(Who, ThirdCard, 3)
                    Exit Sub
                End If
                For C As Integer = 1 To 48
                    If Cards(C).Position = Who Then
                        ThirdCard = C
                        ThirdSuit = Cards(ThirdCard).TheSuit
                        PlayTheCard(Who, ThirdCard, 3)
                        Exit Sub
                    End If
                Next
            End If
            ' Reached only if Who held no card in the trump path.
            MsgBox(" if you are here then third player with trumps could not find a card to play")
        End If
    End Sub

    ''' <summary>
    ''' Chooses the last card of the trick from the three already played. It needs StartCard,
    ''' SecondCard, ThirdCard and their suits from this trick. Each hit plays the card as seat 4 and
    ''' exits.
    ''' </summary>
    Public Sub PlayFourCard(ByVal Who As Players)

        InitializeCards()
        If Trumps = Suits.NoSuit Then

            If PlayerHasStartSuit(Who) Then
                ' No-trump deal while following suit: if the lead beats both other cards, the seat
                ' plays its lowest card of the lead suit.
                If FirstBeatsSecond() And FirstBeatsThird() Then
                    FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                    If FourthCard > 0 Then
                        FourthSuit = Cards(FourthCard).TheSuit
                        PlayTheCard(Who, FourthCard, 4)
                        Exit Sub
                    End If
                Else
                    ' When both other cards followed suit, the seat tries to beat whichever of
                    ' them has the higher Rank. If one of them was off suit, or neither attempt
                    ' succeeds, it falls to its lowest card of the lead suit.
                    If Cards(SecondCard).TheSuit = StartSuit And Cards(ThirdCard).TheSuit = StartSuit Then
                        If Cards(SecondCard).Rank > Cards(ThirdCard).Rank Then
                            FourthCard = GetCardBeatPrevious(Who, SecondCard, StartSuit)
                            If FourthCard > 0 Then
                                FourthSuit = Cards(FourthCard).TheSuit
                                PlayTheCard(Who, FourthCard, 4)
                                Exit Sub
                            End If
                        End If
                        If Cards(ThirdCard).Rank > Cards(SecondCard).Rank Then
                            FourthCard = GetCardBeatPrevious(Who, ThirdCard, StartSuit)
                            If FourthCard > 0 Then
                                FourthSuit = Cards(FourthCard).TheSuit
                                PlayTheCard(Who, FourthCard, 4)
                                Exit Sub
                            End If
                        End If
                    End If

                    ' Otherwise follow suit with the lowest card of the lead suit.
                    FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                    If FourthCard > 0 Then
                        FourthSuit = Cards(FourthCard).TheSuit
                        PlayTheCard(Who, FourthCard, 4)
                        Exit Sub
                    End If
                End If

            Else
                ' Void in a no-trump deal: lowest card of any suit.
                FourthCard = GetLowestCardHand(Who)
                If FourthCard > 0 Then
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            End If
            ' Fallback for both the following and the void cases in the no-trump branch: the first
            ' card index Who still holds.
            For C As Short = 1 To 48
                If Cards(C).Position = Who Then
                    FourthCard = C
                    FourthSuit = Cards(C).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            Next
            MsgBox(" if you are here then fourth player with NO trumps could not find a card to play")
        End If


        If Not Trumps = Suits.NoSuit Then
            If PlayerHasStartSuit(Who) Then
                ' If the right bower was played by any earlier seat, the seat plays low in the
                ' lead suit. This test uses Or, so all three cards are checked.
                If Cards(StartCard).Value = CardValues.RightBower Or Cards(SecondCard).Value = CardValues.RightBower Or Cards(ThirdCard).Value = CardValues.RightBower Then
                    FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                    If FourthCard > 0 Then
                        FourthSuit = Cards(FourthCard).TheSuit
                        PlayTheCard(Who, FourthCard, 4)
                        Exit Sub
                    End If
                End If
                ' All three followed suit: the card with the strictly highest Value decides. For
                ' example, Values 10, 5, 8 leave the lead ahead, so the seat plays low. Values 5,
                ' 10, 8 make it try to beat the second card. On ties none of the three tests match
                ' and it plays low.
                If StartSuit = SecondSuit And ThirdSuit = StartSuit Then
                    If Cards(StartCard).Value > Cards(SecondCard).Value And Cards(StartCard).Value > Cards(ThirdCard).Value Then
                        FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                        If FourthCard > 0 Then
                            FourthSuit = Cards(FourthCard).TheSuit
                            PlayTheCard(Who, FourthCard, 4)
                            Exit Sub
                        End If
                    End If
                    If Cards(SecondCard).Value > Cards(StartCard).Value And Cards(SecondCard).Value > Cards(ThirdCard).Value Then
                        FourthCard = GetCardBeatPrevious(Who, SecondCard, StartSuit)
                        If FourthCard > 0 Then
                            FourthSuit = Cards(FourthCard).TheSuit
                            PlayTheCard(Who, FourthCard, 4)
                            Exit Sub
                        End If
                    End If
                    If Cards(ThirdCard).Value > Cards(StartCard).Value And Cards(ThirdCard).Value > Cards(SecondCard).Value Then
                        FourthCard = GetCardBeatPrevious(Who, ThirdCard, StartSuit)
                        If FourthCard > 0 Then
                            FourthSuit = Cards(FourthCard).TheSuit
                            PlayTheCard(Who, FourthCard, 4)
                            Exit Sub
                        End If
                    End If
                    ' This step plays the lowest card of the lead suit without the > 0 test the
                    ' other steps use.
                    FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub

                End If
                ' Second followed and third did not: if the third is not a trump, the seat tries
                ' to beat whichever of the first two has the higher Value.
                If StartSuit = SecondSuit And Not ThirdSuit = StartSuit Then
                    If Not Cards(ThirdCard).TheSuit = Trumps Then
                        If Cards(StartCard).Value > Cards(SecondCard).Value Then
                            FourthCard = GetCardBeatPrevious(Who, StartCard, StartSuit)
                            If FourthCard > 0 Then
                                FourthSuit = Cards(FourthCard).TheSuit
                                PlayTheCard(Who, FourthCard, 4)
                                Exit Sub
                            End If
                        End If
                        If Cards(SecondCard).Value > Cards(StartCard).Value Then
                            FourthCard = GetCardBeatPrevious(Who, SecondCard, StartSuit)
                            If FourthCard > 0 Then
                                FourthSuit = Cards(FourthCard).TheSuit
                                PlayTheCard(Who, FourthCard, 4)
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                ' Third followed and second did not: with neither the second card nor the lead a
                ' trump, the seat tries to beat the lead when it is ahead of the third card.
                If StartSuit = ThirdSuit And Not SecondSuit = StartSuit Then
                    If Not Cards(SecondCard).TheSuit = Trumps And Not StartSuit = Trumps Then
                        If Cards(StartCard).Value > Cards(ThirdCard).Value Then
                            FourthCard = GetCardBeatPrevious(Who, StartCard, StartSuit)
                            If FourthCard > 0 Then
                                FourthSuit = Cards(FourthCard).TheSuit
                                PlayTheCard(Who, FourthCard, 4)
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                ' This check leaves out the third card's suit, so it also runs when the third seat
                ' played a trump. It again tries to beat the lead when the lead is not a trump and
                ' is ahead of the second card.
                If StartSuit = SecondSuit And Not ThirdSuit = StartSuit Then
                    If Cards(StartCard).Value > Cards(SecondCard).Value And Not StartSuit = Trumps Then
                        FourthCard = GetCardBeatPrevious(Who, StartCard, StartSuit)
                        If FourthCard > 0 Then
                            FourthSuit = Cards(FourthCard).TheSuit
                            PlayTheCard(Who, FourthCard, 4)
                            Exit Sub
                        End If
                    End If
                End If
                ' If nothing above played, the seat follows with its lowest card of the lead suit.
                FourthCard = GetLowestCardHandSuit(Who, StartSuit)
                If FourthCard > 0 Then
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            End If
            ' Trump lead that the seat cannot follow: it cannot win, so it discards its lowest
            ' card.
            If StartSuit = Trumps Then
                FourthCard = GetLowestCardHand(Who)
                If FourthCard > 0 Then
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            End If

            ' No trump on the table and the lead still ahead: discard the lowest card.
            If Not StartSuit = Trumps And Not SecondSuit = Trumps And Not ThirdSuit = Trumps Then
                If FirstBeatsSecond() And FirstBeatsThird() Then
                    FourthCard = GetLowestCardHand(Who)
                    If FourthCard > 0 Then
                        FourthSuit = Cards(FourthCard).TheSuit
                        PlayTheCard(Who, FourthCard, 4)
                        Exit Sub
                    End If
                End If
            End If

            ' Only the second seat ruffed, so the seat tries to overtrump the second card.
            If Not StartSuit = Trumps And SecondSuit = Trumps And Not ThirdSuit = Trumps Then
                FourthCard = GetCardBeatPrevious(Who, SecondCard, Trumps)
                If FourthCard > 0 Then
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            End If

            ' Only the third seat ruffed, so the seat tries to overtrump the third card.
            If Not StartSuit = Trumps And Not SecondSuit = Trumps And ThirdSuit = Trumps Then
                FourthCard = GetCardBeatPrevious(Who, ThirdCard, Trumps)
                If FourthCard > 0 Then
                    FourthSuit = Cards(FourthCard).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            End If

            ' Remaining cases, such as two earlier ruffs or no card able to win, discard the
            ' lowest non-trump first, then the lowest card of any suit.
            FourthCard = GetLowestCardHandNoTrumps(Who)
            If FourthCard > 0 Then
                FourthSuit = Cards(FourthCard).TheSuit
                PlayTheCard(Who, FourthCard, 4)
                Exit Sub
            End If
            FourthCard = GetLowestCardHand(Who)
            If FourthCard > 0 Then
                FourthSuit = Cards(FourthCard).TheSuit
                PlayTheCard(Who, FourthCard, 4)
                Exit Sub
            End If
            ' Final fallback in the trump path: the first card index Who still holds.
            For C As Short = 1 To 48
                If Cards(C).Position = Who Then
                    FourthCard = C
                    FourthSuit = Cards(C).TheSuit
                    PlayTheCard(Who, FourthCard, 4)
                    Exit Sub
                End If
            Next
        End If
        ' Sits after both branches, so it shows whenever no step in either branch played a card.
        MsgBox(" if you are here then fourth player with trumps could not find a card to play")
    End Sub


End Module

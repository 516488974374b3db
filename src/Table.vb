Imports System.Drawing.Drawing2D

Public Class Table

    ''' <summary>
    ''' Paints a green gradient behind the controls. MyBase.OnPaint is not called, so handlers
    ''' attached to the form's Paint event do not run.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim gr As Graphics = e.Graphics
        Dim LGB As New LinearGradientBrush(New Point(0, 0), _
          New Point(Me.Width, 23), Color.DarkGreen, _
          Color.MediumSpringGreen)
        gr.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub


    ''' <summary>
    ''' Every close passes through this prompt, including Close() from the Exit menu and from
    ''' GetHandPoints.
    ''' </summary>
    Private Sub Table_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'If game not fully played quit
        Select Case MessageBox.Show(My.Settings.PlayersName + " are you sure you want to leave the game?", "Bid Euchre", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                ' End stops the process at once, without returning to the message loop.
                End

            Case Windows.Forms.DialogResult.No
                ' Cancelling keeps the form and any hand in progress open.
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' South may play any card when leading or when holding no card of StartSuit. A False return
    ''' makes card_Click ignore the click, so the player simply picks again. Only TheSuit is
    ''' compared.
    ''' </summary>
    Public Function Validate_PlayerCard(ByVal TheIndex As Short) As Boolean
        'Determine if player's card follows suit. 
        'Return false if it could have been played

        'If player is leading return true
        If PlayerLeading = Players.South Then
            Return True
        End If

        If Cards(TheIndex).TheSuit = StartSuit Then
            Return True
        Else
            'AHHH, it's not the suit we need. Does the player have the suit we need?
            If PlayerHasStartSuit(Players.South) Then
                'YES, he has the start suit, this is wrong!
                'Sorry, you must play your Start Suit. Try Again. You still have the start suit!
                Return False
            Else 'it's ok to play other suit if required.
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Lays out only South's cards, in five passes: Diamonds, Clubs other than Jacks, Club Jacks,
    ''' Hearts, Spades. Each pass walks Cards 1 to 48, so within a group the index order is the
    ''' display order.
    ''' </summary>
    Public Sub SortHandSClubsTrumps()
        'Sort main players hand from lowest to highest, with Right suits to Trumps aswell as OneEyes
        Dim SortIndex As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short
        Dim M As Short

        ' The first card goes at x = 100 and each next one 40 pixels to the right. A full 12-card
        ' hand ends at x = 100 + 11 * 40 = 540, all at y = 562.
        SortIndex = 100

        For I = 1 To 48

            If Cards(I).Position = CardWhere.HandS Then
                If Cards(I).TheSuit = Suits.Diamonds Then

                    TheCards(I).Location = New Point(SortIndex, 562)
                    TheCards(I).Image = Cards(I).CardImage
                    TheCards(I).BringToFront()
                    TheCards(I).Visible = True
                    TheCards(I).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next I

        For J = 1 To 48
            If Cards(J).Position = CardWhere.HandS Then

                If Cards(J).TheSuit = Suits.Clubs Then

                    If Cards(J).Rank <> Ranks.Jack Then
                        TheCards(J).Location = New Point(SortIndex, 562)
                        TheCards(J).Image = Cards(J).CardImage
                        TheCards(J).BringToFront()
                        TheCards(J).Visible = True
                        TheCards(J).Update()

                        SortIndex = SortIndex + 40
                    End If

                End If
            End If
        Next J


        For K = 1 To 48
            If Cards(K).Position = CardWhere.HandS Then
                If Cards(K).TheSuit = Suits.Clubs Then
                    If Cards(K).Rank = Ranks.Jack Then
                        TheCards(K).Location = New Point(SortIndex, 562)
                        TheCards(K).Image = Cards(K).CardImage
                        TheCards(K).BringToFront()
                        TheCards(K).Visible = True
                        TheCards(K).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next K

        For L = 1 To 48
            If Cards(L).Position = CardWhere.HandS Then

                If Cards(L).TheSuit = Suits.Hearts Then
                    TheCards(L).Location = New Point(SortIndex, 562)
                    TheCards(L).Image = Cards(L).CardImage
                    TheCards(L).BringToFront()
                    TheCards(L).Visible = True
                    TheCards(L).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next L

        For M = 1 To 48
            If Cards(M).Position = CardWhere.HandS Then

                If Cards(M).TheSuit = Suits.Spades Then
                    TheCards(M).Location = New Point(SortIndex, 562)
                    TheCards(M).Image = Cards(M).CardImage
                    TheCards(M).BringToFront()
                    TheCards(M).Visible = True
                    TheCards(M).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next M

    End Sub

    ''' <summary>
    ''' Order here: Diamonds other than Jacks, Diamond Jacks, Clubs, Hearts, Spades. Only the trump
    ''' suit is split by Jack. Other Jacks stay in their suit's index order.
    ''' </summary>
    Public Sub SortHandSDiamondsTrumps()
        'Sort main players hand from lowest to highest, with Right suits to Trumps aswell as OneEyes
        Dim SortIndex As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short
        Dim M As Short

        SortIndex = 100

        For I = 1 To 48

            If Cards(I).Position = CardWhere.HandS Then
                If Cards(I).TheSuit = Suits.Diamonds Then
                    If Cards(I).Rank <> Ranks.Jack Then
                        TheCards(I).Location = New Point(SortIndex, 562)
                        TheCards(I).Image = Cards(I).CardImage
                        TheCards(I).BringToFront()
                        TheCards(I).Visible = True
                        TheCards(I).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next I


        For J = 1 To 48
            If Cards(J).Position = CardWhere.HandS Then

                If Cards(J).TheSuit = Suits.Diamonds Then
                    If Cards(J).Rank = Ranks.Jack Then

                        TheCards(J).Location = New Point(SortIndex, 562)
                        TheCards(J).Image = Cards(J).CardImage
                        TheCards(J).BringToFront()
                        TheCards(J).Visible = True
                        TheCards(J).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next J

        For K = 1 To 48
            If Cards(K).Position = CardWhere.HandS Then
                If Cards(K).TheSuit = Suits.Clubs Then

                    TheCards(K).Location = New Point(SortIndex, 562)
                    TheCards(K).Image = Cards(K).CardImage
                    TheCards(K).BringToFront()
                    TheCards(K).Visible = True
                    TheCards(K).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next K

        For L = 1 To 48
            If Cards(L).Position = CardWhere.HandS Then

                If Cards(L).TheSuit = Suits.Hearts Then
                    TheCards(L).Location = New Point(SortIndex, 562)
                    TheCards(L).Image = Cards(L).CardImage
                    TheCards(L).BringToFront()
                    TheCards(L).Visible = True
                    TheCards(L).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next L

        For M = 1 To 48
            If Cards(M).Position = CardWhere.HandS Then

                If Cards(M).TheSuit = Suits.Spades Then
                    TheCards(M).Location = New Point(SortIndex, 562)
                    TheCards(M).Image = Cards(M).CardImage
                    TheCards(M).BringToFront()
                    TheCards(M).Visible = True
                    TheCards(M).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next M

    End Sub

    ''' <summary>
    ''' Order here: Diamonds, Clubs, Hearts, Spades other than Jacks, Spade Jacks.
    ''' </summary>
    Public Sub SortHandSSpadesTrumps()
        'Sort main players hand from lowest to highest, with Right suits to Trumps aswell as OneEyes
        Dim SortIndex As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short
        Dim M As Short

        SortIndex = 100

        For I = 1 To 48

            If Cards(I).Position = CardWhere.HandS Then
                If Cards(I).TheSuit = Suits.Diamonds Then

                    TheCards(I).Location = New Point(SortIndex, 562)
                    TheCards(I).Image = Cards(I).CardImage
                    TheCards(I).BringToFront()
                    TheCards(I).Visible = True
                    TheCards(I).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next I

        For J = 1 To 48
            If Cards(J).Position = CardWhere.HandS Then

                If Cards(J).TheSuit = Suits.Clubs Then

                    TheCards(J).Location = New Point(SortIndex, 562)
                    TheCards(J).Image = Cards(J).CardImage
                    TheCards(J).BringToFront()
                    TheCards(J).Visible = True
                    TheCards(J).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next J

        For K = 1 To 48
            If Cards(K).Position = CardWhere.HandS Then

                If Cards(K).TheSuit = Suits.Hearts Then
                    TheCards(K).Location = New Point(SortIndex, 562)
                    TheCards(K).Image = Cards(K).CardImage
                    TheCards(K).BringToFront()
                    TheCards(K).Visible = True
                    TheCards(K).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next K

        For L = 1 To 48
            If Cards(L).Position = CardWhere.HandS Then

                If Cards(L).TheSuit = Suits.Spades Then
                    If Cards(L).Rank <> Ranks.Jack Then
                        TheCards(L).Location = New Point(SortIndex, 562)
                        TheCards(L).Image = Cards(L).CardImage
                        TheCards(L).BringToFront()
                        TheCards(L).Visible = True
                        TheCards(L).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next L

        For M = 1 To 48
            If Cards(M).Position = CardWhere.HandS Then

                If Cards(M).TheSuit = Suits.Spades Then
                    If Cards(M).Rank = Ranks.Jack Then
                        TheCards(M).Location = New Point(SortIndex, 562)
                        TheCards(M).Image = Cards(M).CardImage
                        TheCards(M).BringToFront()
                        TheCards(M).Visible = True
                        TheCards(M).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next M

    End Sub

    ''' <summary>
    ''' Order here: Diamonds, Clubs, Hearts other than Jacks, Heart Jacks, Spades.
    ''' </summary>
    Public Sub SortHandSHeartsTrumps()
        'Sort main players hand from lowest to highest, with Right suits to Trumps aswell as OneEyes
        Dim SortIndex As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short
        Dim M As Short

        SortIndex = 100

        For I = 1 To 48

            If Cards(I).Position = CardWhere.HandS Then
                If Cards(I).TheSuit = Suits.Diamonds Then

                    TheCards(I).Location = New Point(SortIndex, 562)
                    TheCards(I).Image = Cards(I).CardImage
                    TheCards(I).BringToFront()
                    TheCards(I).Visible = True
                    TheCards(I).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next I

        For J = 1 To 48
            If Cards(J).Position = CardWhere.HandS Then

                If Cards(J).TheSuit = Suits.Clubs Then

                    TheCards(J).Location = New Point(SortIndex, 562)
                    TheCards(J).Image = Cards(J).CardImage
                    TheCards(J).BringToFront()
                    TheCards(J).Visible = True
                    TheCards(J).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next J

        For K = 1 To 48
            If Cards(K).Position = CardWhere.HandS Then

                If Cards(K).TheSuit = Suits.Hearts Then
                    If Cards(K).Rank <> Ranks.Jack Then

                        TheCards(K).Location = New Point(SortIndex, 562)
                        TheCards(K).Image = Cards(K).CardImage
                        TheCards(K).BringToFront()
                        TheCards(K).Visible = True
                        TheCards(K).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next K

        For L = 1 To 48
            If Cards(L).Position = CardWhere.HandS Then

                If Cards(L).TheSuit = Suits.Hearts Then
                    If Cards(L).Rank = Ranks.Jack Then

                        TheCards(L).Location = New Point(SortIndex, 562)
                        TheCards(L).Image = Cards(L).CardImage
                        TheCards(L).BringToFront()
                        TheCards(L).Visible = True
                        TheCards(L).Update()

                        SortIndex = SortIndex + 40
                    End If
                End If
            End If
        Next L

        For M = 1 To 48
            If Cards(M).Position = CardWhere.HandS Then

                If Cards(M).TheSuit = Suits.Spades Then
                    TheCards(M).Location = New Point(SortIndex, 562)
                    TheCards(M).Image = Cards(M).CardImage
                    TheCards(M).BringToFront()
                    TheCards(M).Visible = True
                    TheCards(M).Update()

                    SortIndex = SortIndex + 40
                End If
            End If
        Next M

    End Sub

    Private Sub card_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'A card has been clicked so get which one from tag and act apropiately 

        Dim CardIndex As Integer

        ' PlayersTurn is True only during South's wait loops in DealTheCards, so clicks at any
        ' other time are ignored.
        If PlayersTurn = False Then Exit Sub 'not our turn so why did we click first place?

        ' Tag holds the card index 1 to 48 that SortPlacePack set.
        CardIndex = sender.Tag

        'Sorry must play the right card, you click the wrong one !
        If Cards(CardIndex).Position <> CardWhere.HandS Then 'cant choose to play a card you 've already played
            'whoops, you've already played this card.
            Exit Sub
        End If

        'Check if card can be played legitimately according to rules
        If Validate_PlayerCard(CShort(CardIndex)) = False Then Exit Sub

        ' The ElseIf order matters. DealTheCards assigns every slot before South's before it waits
        ' for this click, so the first test that matches is South's current slot. Later slots may
        ' still hold South from an earlier trick, but they are never reached.
        If PlayerLeading = Players.South Then
            StartCard = CShort(CardIndex)
            StartSuit = Cards(CardIndex).TheSuit
            Cards(CardIndex).CardPlayed = True
            ' Moving the played card back to TheDeck takes it out of South's hand, so a later
            ' click on it exits at the HandS check.
            Cards(CardIndex).Position = CardWhere.TheDeck
            PlayTheCard(Players.South, CShort(CardIndex), 1)
            ' Setting PlayerHasPlayed releases the DoEvents wait in DealTheCards. It comes after
            ' the slot card and suit are stored.
            PlayerHasPlayed = True

        ElseIf PlayingSecond = Players.South Then
            SecondCard = CShort(CardIndex)
            SecondSuit = Cards(CardIndex).TheSuit
            Cards(CardIndex).CardPlayed = True
            Cards(CardIndex).Position = CardWhere.TheDeck
            PlayTheCard(Players.South, CShort(CardIndex), 2)
            PlayerHasPlayed = True

        ElseIf PlayingThird = Players.South Then
            ThirdCard = CShort(CardIndex)
            ThirdSuit = Cards(CardIndex).TheSuit
            Cards(CardIndex).CardPlayed = True
            Cards(CardIndex).Position = CardWhere.TheDeck
            PlayTheCard(Players.South, CShort(CardIndex), 3)
            PlayerHasPlayed = True

        ElseIf PlayingFourth = Players.South Then
            FourthCard = CShort(CardIndex)
            FourthSuit = Cards(CardIndex).TheSuit
            Cards(CardIndex).CardPlayed = True
            Cards(CardIndex).Position = CardWhere.TheDeck
            PlayTheCard(Players.South, CShort(CardIndex), 4)
            PlayerHasPlayed = True
        End If
    End Sub

    ''' <summary>
    ''' Creates one PictureBox per card, all sharing card_Click, with TheCards(I) and Cards(I)
    ''' sharing index I. Each call adds another 48 controls and handlers. It is called only from
    ''' Table_Load.
    ''' </summary>
    Public Sub SortPlacePack()
        Dim I As Integer

        For I = 1 To 48
            'Create a new PictureBox.
            Card = New PictureBox
            ' Every card starts in TheDeck so GetSingleCard can draw it.
            Cards(I).Position = CardWhere.TheDeck
            Card.Image = My.Resources.CardBack
            Card.Size = New Size(71, 96)
            'Make the Tag property's value the card's index.
            Card.Tag = I

            'Set its Parent Property so it is on this form.
            Card.Parent = Me

            'All the cards will use the same event handler.
            AddHandler Card.Click, AddressOf card_Click

            'Place each card in a control array.
            TheCards(I) = Card
            ' Cards stay hidden until the deal and sort routines show them.
            TheCards(I).Visible = False
        Next I

    End Sub

    Private Sub Table_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This is the main form load event

        UpdateStatus(My.Settings.PlayersName + " Welcome to a new session of Bid Euchre. Cards are shuffled Press F2 or use menu to deal.", 1)
        'Shuffle the cards 
        InitializeCards()
        LblTargetScoreII.Text = " Target " + My.Settings.TargetScore.ToString
        HandNumber = 0
        LblRndNumber.Text = "Round No. " + HandNumber.ToString
        LblSname.Text = My.Settings.PlayersName
        LblName.Text = My.Settings.PartnerName
        lblWname.Text = My.Settings.WestName
        LblEName.Text = My.Settings.EastName
        LblTargetScore.Text = "Target Score: " + My.Settings.TargetScore.ToString
        ' TheCards is filled only here. ClearGameStillOn and the sort routines index into it.
        SortPlacePack()


    End Sub

    ''' <summary>
    ''' Resets everything that belongs to one hand: bids, tricks, trick slots, suits and labels.
    ''' Team scores, HandNumber and Dealer are kept, so the dealer rotation continues.
    ''' </summary>
    Private Sub ClearGameStillOn()
        'If your hand and rotation of dealer still continues though you have dealer by cut.
        'Just initialise in the usual manner for a new game.
        Trumps = Suits.NoSuit
        TeamBidW = 0
        TeambidP = 0
        InitializeCards()
        StatusArea.Clear()

        ' Hides every card and returns it to TheDeck, unplayed, so the next deal can draw all 48.
        For I As Short = 1 To 48
            TheCards(I).Visible = False
            Cards(I).Position = CardWhere.TheDeck
            Cards(I).CardPlayed = False
        Next

        ' These are the flags polled by the DoEvents waits in DealTheCards. Clearing them stops a
        ' leftover True from skipping the next wait.
        ActionCompleted = False
        HighestCardPlayedSoFar = 0
        PlayerHighestCardPlayed = Players.NoPlayer
        PlayerHasBid = False
        PlayerHasPlayed = False
        CarryOn = False
        StartSuit = Suits.NoSuit
        SecondSuit = Suits.NoSuit
        ThirdSuit = Suits.NoSuit
        FourthSuit = Suits.NoSuit
        PlayersTurn = False
        StartCard = 0
        SecondCard = 0
        ThirdCard = 0
        FourthCard = 0

        For I As Players = Players.South To Players.East
            PlayerBids(I) = 0
            Tricks(I) = 0
            BidSuit(I) = Suits.NoSuit
        Next

        LblPBid.Text = "Bid"
        LblBidN.Text = "Bid"
        LblBidE.Text = "Bid"
        LblWBid.Text = "Bid"
        LblPTricks.Text = "Tricks"
        LblETricks.Text = "Tricks"
        LblWTricks.Text = "Tricks"
        LblNTricks.Text = "Tricks"
        LblPTeamBid.Text = "Bid"
        LblWteamBid.Text = "Bid"
        PTeamTricks = 0
        WTeamTricks = 0
        LblWTeamTricks.Text = "Tricks"
        LblYourTeamTricks.Text = "Tricks"

        CmdNextTrick.Visible = False
        LblTrumps.Text = "Trumps"
    End Sub
    Private Sub ClearTable()
        'Before dealing again. clear out the previous hands tricks and bids

        If GameStarted = True Then
            'If the game had not ended we just continue having got a cut for dealer (already cleared)
            'However we must restart the bidding with a new dealer due to changeover of points
            'So imitate the start of the game and start dealer rotation once again as with all game starts

            ClearGameStillOn()
        End If

        ' Both branches clear the hand. Only a finished game, with GameStarted False as
        ' GetHandPoints sets it when a target is reached, also zeroes the scores and HandNumber.
        If GameStarted = False Then
            'check if game has started(or ended.) If it's ended we have to start dealer  points and all again
            'If the game had ended we must start a new game since the points had been up or surpassed target score

            ClearGameStillOn()

            'Game had ended (one way or the either) clear everything and start up again
            WTeamScores = 0 'left opponents team score 
            LblWTeamScore.Text = "Score:"
            PTeamScores = 0 'game score of players team
            LblYourTeamScore.Text = "Score"
            LblRndNumber.Text = "Round No."
            HandNumber = 0 'number of hand played

        End If
    End Sub
    Private Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 1) As Integer
        Dim X As Integer 'dummy variable for random number function
        Dim Rand As New Random(System.DateTime.Now.Millisecond)

        'by swapping minnumber and maxnumber
        If (MinNumber > MaxNumber) Then
            X = MinNumber 'temp storage of min number
            MinNumber = MaxNumber
            MaxNumber = X
        End If

        ' Random.Next excludes its upper bound, hence the +1: RandomNumber(4, 1) returns 1, 2, 3
        ' or 4. The generator is seeded with the current millisecond, so two calls within the same
        ' millisecond return the same number.
        Return Rand.Next(MinNumber, MaxNumber + 1)
    End Function
    Private Function GetSingleCard() As Short
        Dim Count As Boolean = False
        Dim X As Integer
        Dim Y As Short

        ' Keeps drawing until it hits a card still in TheDeck. It must only be called while at
        ' least one card is there, or the loop never ends. The 48 draws of one deal empty the deck
        ' exactly.
        Do While (Count = False)
            RandomNumber(48, 1)
            X = CInt(Rnd() * 48)
            ' Rnd returns 0 up to but not including 1, so CInt(Rnd() * 48) rounds to 0 through 48.
            ' For example, 0.99 * 48 = 47.52 becomes 48. Zero compares equal to Nothing and is
            ' skipped, which keeps the index in 1 to 48.
            If X = Nothing Then Continue Do
            If Cards(X).Position = CardWhere.TheDeck Then
                Y = CShort(X)
                Count = True
                Exit Do
            Else
                Continue Do
            End If
        Loop
        'One dealt one from cards deck so another hand must have it
        Return Y

    End Function

    '***************************************
    Private Sub MoveCardSouth()
        'most intracate animation for your hand
        'each card dealt starts in middle of screen and moves up to your hand
        'while also ending up flat on your plam

        Dim HisCard As Integer

        ' DelayMS is lowered to 5 for the dealing moves and restored to 150 at the end.
        DelayMS = 5
        HisCard = GetSingleCard()
        ' Position is set before SortHand so the new card is included. South's hand is laid out
        ' again after every card dealt to it.
        Cards(HisCard).Position = CardWhere.HandS
        'Animate the dealing from all angles of cards from middle screen
        'always end up lowest card to their right
        If My.Settings.AnimOn Then
            TheCards(HisCard).Visible = True
            TheCards(HisCard).Location = New Point(355, 315)
            TheCards(HisCard).BringToFront()
            PauseIt()

            TheCards(HisCard).Location = New Point(355, 400)
            TheCards(HisCard).BringToFront()
            PauseIt()
        End If

        SortHand(Players.South)

        'sound of cardslide
        If My.Settings.SoundOn Then CardSndSlow()

        DelayMS = 150
    End Sub
    Private Sub SortDeck()
        Dim FirstX As Short = 315
        Dim FirstY As Short = 368
        Dim HisCard As Short

        ' Deck cards are hidden first, then shown face down one by one in index order.
        ' BringToFront leaves the highest index on top.
        For HisCard = 1 To 48
            If Cards(HisCard).Position = CardWhere.TheDeck Then
                TheCards(HisCard).Visible = False
            End If
        Next HisCard
        For HisCard = 1 To 48
            'The above will bear face towards you
            If Cards(HisCard).Position = CardWhere.TheDeck Then
                'Animate messy pack, always ending up frozen on the next card half hidden to the left of all of the remainder 
                TheCards(HisCard).Image = My.Resources.CardBack
                TheCards(HisCard).Width = 71
                TheCards(HisCard).Height = 96
                TheCards(HisCard).Update()

                ' FirstY supplies the x coordinate and FirstX the y, so the stack starts at (368,
                ' 315).
                TheCards(HisCard).Location = New Point(FirstY, FirstX)

                TheCards(HisCard).Visible = True
                TheCards(HisCard).BringToFront()
                TheCards(HisCard).Update()

                'make sure all cards end up centre screen
                FirstY = CShort(FirstY + 0.75)
                ' CShort rounds, so 315 + 0.75 = 315.75 becomes 316. Each card in the stack sits
                ' one pixel right of and below the previous one.
                FirstX = CShort(FirstX + 0.75)
                TheCards(HisCard).Visible = True
            End If
        Next HisCard

    End Sub
    '***************************************
    Private Sub MoveCardWest()
        'most intracate animation for your hand
        'each card dealt starts in middle of screen and moves up to your hand
        'while also ending up flat on your plam

        Dim HisCard As Integer

        DelayMS = 5
        HisCard = GetSingleCard()
        Cards(HisCard).Position = CardWhere.HandW

        'Animate the dealing from all angles of cards from middle screen
        'always end up lowest card to their right
        If My.Settings.AnimOn Then
            TheCards(HisCard).Visible = True
            TheCards(HisCard).Location = New Point(355, 315)
            TheCards(HisCard).BringToFront()
            PauseIt()

            TheCards(HisCard).Visible = True
            TheCards(HisCard).Location = New Point(176, 259)
            TheCards(HisCard).BringToFront()
            PauseIt()
        End If

        'sound of cardslide
        If My.Settings.SoundOn Then CardSndSlow()

        SortHand(Players.West)

        DelayMS = 150
    End Sub

    '***************************************
    Private Sub MoveCardNorth()
        'most intracate animation for your hand
        'each card dealt starts in middle of screen and moves up to your hand
        'while also ending up flat on your plam


        Dim HisCard As Integer

        DelayMS = 5
        HisCard = GetSingleCard()
        Cards(HisCard).Position = CardWhere.HandN

        'Animate the dealing from all angles of cards from middle screen
        'always end up lowest card to their right
        If My.Settings.AnimOn Then
            TheCards(HisCard).Visible = True
            TheCards(HisCard).Location = New Point(355, 315)
            TheCards(HisCard).BringToFront()
            PauseIt()

            TheCards(HisCard).Location = New Point(355, 200)
            TheCards(HisCard).BringToFront()
            PauseIt()
        End If

        SortHand(Players.North)

        'sound of cardslide
        If My.Settings.SoundOn Then CardSndSlow()

        DelayMS = 150
    End Sub

    '***************************************
    Private Sub MoveCardEast()
        'most intracate animation for your hand
        'each card dealt starts in middle of screen and moves up to your hand
        'while also ending up flat on your plam

        Dim HisCard As Integer

        DelayMS = 5
        HisCard = GetSingleCard()
        Cards(HisCard).Position = CardWhere.HandE

        'Animate the dealing from all angles of cards from middle screen
        'always end up lowest card to their right
        If My.Settings.AnimOn Then
            TheCards(HisCard).Visible = True
            TheCards(HisCard).Location = New Point(355, 315)
            TheCards(HisCard).BringToFront()
            PauseIt()

            TheCards(HisCard).Location = New Point(450, 315)
            TheCards(HisCard).BringToFront()
            PauseIt()
        End If

        SortHand(Players.East)

        'sound of cardslide
        If My.Settings.SoundOn Then CardSndSlow()

        DelayMS = 150
    End Sub
    ''' <summary>
    ''' Credits the trick to PlayerHighestCardPlayed and makes that player lead the next trick.
    ''' Tricks indices are 1 South, 2 West, 3 North, 4 East. If it is NoPlayer nothing is counted
    ''' and the leader does not change.
    ''' </summary>
    Private Sub ShowTheTricks()
        'Work out who won the last hand 

        Select Case PlayerHighestCardPlayed

            Case Players.West
                'The players west and partner win the hand trick and score 1 point towards the round
                UpdateStatus(My.Settings.WestName + " won that trick - see scores to right", 1)
                Tricks(Players.West) += 1 'left opponent got the trick.
                WTeamTricks += 1 'if not parnered by same player this is her partner
                LblWTeamTricks.Text = " Tricks: " + WTeamTricks.ToString

                LblWTricks.Text = "Tricks: " + Tricks(Players.West).ToString

                PlayerLeading = Players.West

            Case Players.East
                'The players east and partner win the hand trick and score 1 point towards the round
                UpdateStatus(My.Settings.EastName + " won that trick - see scores to right", 1)
                Tricks(Players.East) += 1 'right opponent got the trick.
                WTeamTricks += 1 'if not parnered by same player this is her partner
                LblWTeamTricks.Text = " Tricks: " + WTeamTricks.ToString

                LblETricks.Text = "Tricks: " + Tricks(Players.East).ToString

                PlayerLeading = Players.East
            Case Players.South
                'The players south and partner win the hand trick and score 1 point towards the round
                UpdateStatus(My.Settings.PlayersName + " won that trick - see scores to right", 1)
                Tricks(Players.South) += 1 'lplayer got the trick.
                PTeamTricks += 1 'if not parnered by same player this is her partner
                LblYourTeamTricks.Text = " Tricks: " + PTeamTricks.ToString

                LblPTricks.Text = "Tricks: " + Tricks(Players.South).ToString

                PlayerLeading = Players.South

            Case Players.North
                'The players south and partner win the hand trick and score 1 point towards the round
                UpdateStatus(My.Settings.PartnerName + " won that trick - see scores to right", 1)
                Tricks(Players.North) += 1 'lplayer got the trick.
                PTeamTricks += 1 'if not parnered by same player this is her partner
                LblYourTeamTricks.Text = " Tricks: " + PTeamTricks.ToString

                LblNTricks.Text = "Tricks: " + Tricks(Players.North).ToString

                PlayerLeading = Players.North

        End Select

    End Sub
    Public Sub DealTheCards()
        ' New Game waits until the hand is over, so no second deal starts inside this one.
        NewGameToolStripMenuItem.Enabled = False

        SortDeck()

        'Sound Sound of shuffling of cards
        PlayShuffle()

        'clear previous hand win, lose stuff
        ClearTable()


        ' Randomize reseeds Rnd from the system timer before GetSingleCard draws with it.
        Randomize()
        ' The dealer is cut at random only when GameStarted is False. Otherwise the deal passes in
        ' the order East, South, West, North, then back to East. The player after the dealer in
        ' that order bids and leads first.
        If GameStarted = False Then
            'New game so do cut for dealer first time only
            Dealer = CType(RandomNumber(4, 1), Players)

            If Dealer = Players.East Then
                PlayerLeading = Players.South
                UpdateStatus("Dealer has been chosen with cut of cards and is " + My.Settings.EastName + " . Bidding first is " + My.Settings.PlayersName, 1)
            ElseIf Dealer = Players.South Then
                PlayerLeading = Players.West
                UpdateStatus("Dealer has been chosen with cut of cards and is " + My.Settings.PlayersName + " . Bidding first is " + My.Settings.WestName, 1)
            ElseIf Dealer = Players.West Then
                PlayerLeading = Players.North
                UpdateStatus("Dealer has been chosen with cut of cards and is " + My.Settings.WestName + " . Bidding first is " + My.Settings.PartnerName, 1)
            ElseIf Dealer = Players.North Then
                PlayerLeading = Players.East
                UpdateStatus("Dealer has been chosen with cut of cards and is " + My.Settings.PartnerName + " . Bidding first is " + My.Settings.EastName, 1)
            End If
        Else
            'Get tbe dealer rotation still in force one to your left each rotation ( player's right)
            'If a new game is being played but (the previous game has ended dealer rotation starts again)
            If Dealer = Players.East Then
                Dealer = Players.South
                PlayerLeading = Players.West
                UpdateStatus("Dealer by rotation is " + My.Settings.PlayersName + " . Bidding first is " + My.Settings.WestName, 1)
            ElseIf Dealer = Players.South Then
                Dealer = Players.West
                PlayerLeading = Players.North
                UpdateStatus("Dealer by rotation is " + My.Settings.WestName + " . Bidding first is " + My.Settings.PartnerName, 1)
            ElseIf Dealer = Players.West Then
                Dealer = Players.North
                PlayerLeading = Players.East
                UpdateStatus("Dealer by rotation is " + My.Settings.PartnerName + " . Bidding first is " + My.Settings.EastName, 1)
            ElseIf Dealer = Players.North Then
                Dealer = Players.East
                PlayerLeading = Players.South
                UpdateStatus("Dealer by rotation " + My.Settings.EastName + " . Bidding first is " + My.Settings.PlayersName, 1)
            End If
        End If

        'there is now a hand, so we can change the title
        GameStarted = True

        'biggest change add one to the number of hands/rounds played
        HandNumber += 1
        ' HandNumber counts hands across the game. ClearTable zeroes it only when GameStarted is
        ' False.
        LblRndNumber.Text = " Round No. " + HandNumber.ToString


        'start dealing using Dealer settings
        If Dealer = Players.West Then
            For I As Byte = 1 To 12
                MoveCardNorth()
                MoveCardEast()
                MoveCardSouth()
                MoveCardWest()
            Next
        Else
            If Dealer = Players.North Then
                'start dealing using Dealer settings
                For J As Byte = 1 To 12
                    MoveCardEast()
                    MoveCardSouth()
                    MoveCardWest()
                    MoveCardNorth()
                Next
            Else
                If Dealer = Players.East Then
                    For K As Byte = 1 To 12
                        MoveCardSouth()
                        MoveCardWest()
                        MoveCardNorth()
                        MoveCardEast()
                    Next
                Else
                    For L As Byte = 1 To 12
                        MoveCardWest()
                        MoveCardNorth()
                        MoveCardEast()
                        MoveCardSouth()
                    Next
                End If
            End If
        End If

        'Get the  bids, south inputing human player others are automatically generated by computer
        GetTheBids(PlayerLeading)

        'upto dozen plays of the cards
        For L As Short = 1 To 12


            ' Each branch plays the seats in the order South, West, North, East, starting from the
            ' leader. Computer seats play directly. South's turn waits in a DoEvents loop, which
            ' keeps the form responsive, until card_Click sets PlayerHasPlayed.
            If PlayerLeading = Players.South Then
                'I lead
                PlayersTurn = True
                UpdateStatus(My.Settings.PlayersName + " your turn to play a card. Please click on card to play.", 1)
                Do Until PlayerHasPlayed = True
                    'all card events handled in card click fucntion
                    Application.DoEvents()
                Loop

                PlayerHasPlayed = False
                PlayersTurn = False
                PauseIt()
                PlayingSecond = Players.West
                PlaySecondCard(Players.West)
                PauseIt()
                PlayingThird = Players.North
                PlayThirdCard(Players.North)
                PauseIt()
                PlayingFourth = Players.East
                PlayFourCard(Players.East)
                PauseIt()

                ' ShowTheTricks sets PlayerLeading to the trick winner before the next pass of the
                ' loop reads it.
                ShowTheTricks()
                'decide here what happens to the last trick

                CmdNextTrick.Visible = True
                CmdNextTrick.BringToFront()
                CmdNextTrick.Update()
                ' Waits for Carry On so the trick stays on the table until the player moves on.
                ' CmdNextTrick is also the form's AcceptButton, so Enter does the same.
                Do
                    Application.DoEvents()
                Loop Until ActionCompleted = True
                ActionCompleted = False

                If L = 12 Then Exit For

            ElseIf PlayerLeading = Players.West Then
                'west leads

                PlayFirstCard(Players.West)
                PlayingSecond = Players.North
                PlaySecondCard(Players.North)
                PlayingThird = Players.East
                PlayThirdCard(Players.East)
                PlayingFourth = Players.South
                'this is South (Registered Player) so stop until he plays a card
                'South inputing human player others are automatically generated by computer
                'all other players come to code slot for others, with west or partner as first players
                PlayersTurn = True
                UpdateStatus(My.Settings.PlayersName + " your turn to play a card. Please click on card to play.", 1)
                Do Until PlayerHasPlayed = True
                    'all card events handled in card click fucntion
                    Application.DoEvents()

                Loop

                PlayerHasPlayed = False
                PlayersTurn = False
                PauseIt()


                ShowTheTricks()
                'decide here what happens to the last trick

                CmdNextTrick.Visible = True
                CmdNextTrick.BringToFront()
                CmdNextTrick.Update()
                Do
                    Application.DoEvents()
                Loop Until ActionCompleted = True
                ActionCompleted = False

                If L = 12 Then Exit For

            ElseIf PlayerLeading = Players.North Then

                'isPlayerLeading is set to 3 then this is his partner so partner leads
                PlayFirstCard(Players.North)
                PlayingSecond = Players.East
                PlaySecondCard(Players.East)
                PlayingThird = Players.South
                PlayersTurn = True
                UpdateStatus(My.Settings.PlayersName + " your turn to play a card. Please click on card to play.", 1)
                Do Until PlayerHasPlayed = True
                    'all card events handled in card click fucntion
                    Application.DoEvents()

                Loop

                PlayerHasPlayed = False
                PlayersTurn = False
                PauseIt()
                PlayingFourth = Players.West
                PlayFourCard(Players.West)
                ShowTheTricks()
                'decide here what happens to the last trick

                CmdNextTrick.Visible = True
                CmdNextTrick.BringToFront()
                CmdNextTrick.Update()
                Do
                    Application.DoEvents()
                Loop Until ActionCompleted = True
                ActionCompleted = False

                If L = 12 Then Exit For
            ElseIf PlayerLeading = Players.East Then

                PlayFirstCard(Players.East)
                PlayingSecond = Players.South
                PlayersTurn = True
                UpdateStatus(My.Settings.PlayersName + " your turn to play a card. Please click on card to play.", 1)
                Do Until PlayerHasPlayed = True
                    'all card events handled in card click fucntion
                    Application.DoEvents()

                Loop

                PlayerHasPlayed = False
                PlayersTurn = False
                PauseIt()
                PlayingThird = Players.West
                PlayThirdCard(Players.West)
                PlayingFourth = Players.North
                PlayFourCard(Players.North)

                ShowTheTricks()
                'decide here what happens to the last trick

                CmdNextTrick.Visible = True
                CmdNextTrick.BringToFront()
                CmdNextTrick.Update()
                Do
                    Application.DoEvents()
                Loop Until ActionCompleted = True
                ActionCompleted = False

                If L = 12 Then Exit For
            End If
        Next

        ' Scores the hand after the 12 tricks. GetHandPoints starts the next hand by calling
        ' DealTheCards, so each new hand runs nested inside the previous hand's call.
        NewGameToolStripMenuItem.Enabled = True
        GetHandPoints()

    End Sub
    ''' <summary>
    ''' Handles South's bid. A pass records 0. Otherwise a trick count and a trump choice are both
    ''' required, and the count must beat every other bid. Each rejection clears the relevant
    ''' buttons and leaves PlayerHasBid False so South can try again.
    ''' </summary>
    Private Sub BtnMakeBid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles BtnMakeBid.Click

        '4 players two teams' bidding 
        ' make my bid by clicking 1 - 12 tricks
        ' make my bid by clicking trump suit.
        '
        'Get from bid box the radio boxes and then set
        'the bid value and trump suit Players 2-4 will be the computer players

        If RBIpass.Checked = True Then
            ' 0 marks a pass in PlayerBids.
            PlayerBids(Players.South) = 0
            PlayerHasBid = True

            LblPBid.Text = My.Settings.PlayersName + "PASS"

            UpdateStatus(My.Settings.PlayersName + " has passed", 1)
            BidBox.Visible = False
            Me.Visible = True
            RBTricks1.Checked = False
            RBTricks2.Checked = False
            RBTricks3.Checked = False
            RBTricks4.Checked = False
            RBTricks5.Checked = False
            RBTricks6.Checked = False
            RBTricks7.Checked = False
            RBTricks8.Checked = False
            RBTricks9.Checked = False
            RBTricks10.Checked = False
            RBTricks11.Checked = False
            RBTricks12.Checked = False
            RBDiamonds.Checked = False
            RBNoTrumps.Checked = False
            RBSpades.Checked = False
            RBHearts.Checked = False
            RBClubs.Checked = False
            RBIpass.Checked = False
            Exit Sub
        End If

        ' Not False is -1 in Visual Basic, so 7 And Not RBIpass.Checked is 7 And -1, which is 7.
        ' The pass branch has already exited above, so each of these lines stores the chosen trick
        ' count unchanged.
        If RBTricks1.Checked = True Then PlayerBids(Players.South) = CShort(1 And Not RBIpass.Checked)
        If RBTricks2.Checked = True Then PlayerBids(Players.South) = CShort(2 And Not RBIpass.Checked)
        If RBTricks3.Checked = True Then PlayerBids(Players.South) = CShort(3 And Not RBIpass.Checked)
        If RBTricks4.Checked = True Then PlayerBids(Players.South) = CShort(4 And Not RBIpass.Checked)
        If RBTricks5.Checked = True Then PlayerBids(Players.South) = CShort(5 And Not RBIpass.Checked)
        If RBTricks6.Checked = True Then PlayerBids(Players.South) = CShort(6 And Not RBIpass.Checked)
        If RBTricks7.Checked = True Then PlayerBids(Players.South) = CShort(7 And Not RBIpass.Checked)
        If RBTricks8.Checked = True Then PlayerBids(Players.South) = CShort(8 And Not RBIpass.Checked)
        If RBTricks9.Checked = True Then PlayerBids(Players.South) = CShort(9 And Not RBIpass.Checked)
        If RBTricks10.Checked = True Then PlayerBids(Players.South) = CShort(10 And Not RBIpass.Checked)
        If RBTricks11.Checked = True Then PlayerBids(Players.South) = CShort(11 And Not RBIpass.Checked)
        If RBTricks12.Checked = True Then PlayerBids(Players.South) = CShort(12 And Not RBIpass.Checked)

        If PlayerBids(Players.South) > 0 Then
            ' A bid must be strictly higher than every other player's bid. An equal bid is
            ' rejected, so a 7 against an existing 7 fails.
            If PlayerBids(Players.West) >= PlayerBids(Players.South) Or PlayerBids(Players.East) >= PlayerBids(Players.South) Or PlayerBids(Players.North) >= PlayerBids(Players.South) Then
                Result = MBox(My.Settings.PlayersName + " there is already a higher or equal bid, please try again or Pass", "Right", "", "", 1, "Try Again")
                PlayerHasBid = False
                RBTricks1.Checked = False
                RBTricks2.Checked = False
                RBTricks3.Checked = False
                RBTricks4.Checked = False
                RBTricks5.Checked = False
                RBTricks6.Checked = False
                RBTricks7.Checked = False
                RBTricks8.Checked = False
                RBTricks9.Checked = False
                RBTricks10.Checked = False
                RBTricks11.Checked = False
                RBTricks12.Checked = False
                Me.Visible = True
                Exit Sub
            End If
        End If

        ' A trick count without a suit or No Trumps is rejected.
        If PlayerBids(Players.South) > 0 Then
            If RBDiamonds.Checked = False And _
               RBHearts.Checked = False And _
               RBClubs.Checked = False And _
                RBSpades.Checked = False And _
                 RBNoTrumps.Checked = False Then
                Result = MBox(My.Settings.PlayersName + " your must choose a trump suit or No Trumps. Make your tricks bid again and choose a trump.", _
                              "Right", "", "", 1, "Must Choose Trump with tricks.")
                PlayerHasBid = False
                RBTricks1.Checked = False
                RBTricks2.Checked = False
                RBTricks3.Checked = False
                RBTricks4.Checked = False
                RBTricks5.Checked = False
                RBTricks6.Checked = False
                RBTricks7.Checked = False
                RBTricks8.Checked = False
                RBTricks9.Checked = False
                RBTricks10.Checked = False
                RBTricks11.Checked = False
                RBTricks12.Checked = False
                Me.Visible = True
                Exit Sub
            End If
        End If

        ' A suit without a trick count is rejected.
        If PlayerBids(Players.South) = 0 Then
            If RBDiamonds.Checked = True Or _
               RBHearts.Checked = True Or _
               RBClubs.Checked = True Or _
                RBSpades.Checked = True Or _
                 RBNoTrumps.Checked = True Then
                PlayerHasBid = False
                Result = MBox(My.Settings.PlayersName + " you must bid some tricks as well as a trumps suit", _
                              "Right", "", "", 1, "Try Again or Pass")
                PlayerHasBid = False
                RBDiamonds.Checked = False
                RBNoTrumps.Checked = False
                RBSpades.Checked = False
                RBHearts.Checked = False
                RBClubs.Checked = False
                Me.Visible = True
                Exit Sub
            End If
        End If

        ' RBIpass is always unchecked here because a pass exits above, so this catches a click
        ' with nothing chosen.
        If PlayerBids(Players.South) = 0 And RBIpass.Checked = False Then
            PlayerHasBid = False
            Result = MBox(My.Settings.PlayersName + " you must bid to make some tricks or click on Pass", _
                          "Right", "", "", 1, "Try Again")
            Exit Sub
        End If

        If RBDiamonds.Checked = True Then
            BidSuit(Players.South) = Suits.Diamonds
            RBIpass.Checked = False
        ElseIf RBClubs.Checked = True Then
            RBIpass.Checked = False
            BidSuit(Players.South) = Suits.Clubs
        ElseIf RBHearts.Checked = True Then
            RBIpass.Checked = False
            BidSuit(Players.South) = Suits.Hearts
        ElseIf RBSpades.Checked = True Then
            RBIpass.Checked = False
            BidSuit(Players.South) = Suits.Spades
        ElseIf RBNoTrumps.Checked = True Then
            RBIpass.Checked = False
            ' No Trumps is stored as Suits.NoSuit, the same value ClearGameStillOn gives Trumps
            ' when none is set.
            BidSuit(Players.South) = Suits.NoSuit
        End If
        LblPBid.Text = "Bid " + PlayerBids(Players.South).ToString
        PlayerHasBid = True
        RBTricks1.Checked = False
        RBTricks2.Checked = False
        RBTricks3.Checked = False
        RBTricks4.Checked = False
        RBTricks5.Checked = False
        RBTricks6.Checked = False
        RBTricks7.Checked = False
        RBTricks8.Checked = False
        RBTricks9.Checked = False
        RBTricks10.Checked = False
        RBTricks11.Checked = False
        RBTricks12.Checked = False

        RBDiamonds.Checked = False
        RBNoTrumps.Checked = False
        RBSpades.Checked = False
        RBHearts.Checked = False
        RBClubs.Checked = False

        BidBox.Visible = False


        Me.Visible = True
    End Sub

    Private Sub NewGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewGameToolStripMenuItem.Click
        DealTheCards()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        OptionsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Setting ActionCompleted does not end the wait in DealTheCards at once. That loop only
    ''' resumes after this handler returns, so the whole clear-up below runs first.
    ''' </summary>
    Private Sub CmdNextTrick_Click(sender As Object, e As EventArgs) Handles CmdNextTrick.Click
        'Wait here after playing last card until you press button to move on
        'so that all cards are on the table long enough to see
        'Once you press the butotn all players are moved to new trick and the player who won it leads

        DelayMS = 300

        ' Each trick's highest card comparison starts again from 0.
        HighestCardPlayedSoFar = 0

        ActionCompleted = True
        CmdNextTrick.Visible = False

        ' Cards are turned face down and gathered at (371, 320), with all but StartCard hidden.
        ' StartCard then slides toward the winner's side and is hidden too.
        TheCards(StartCard).Image = My.Resources.CardBack
        PauseIt()
        TheCards(SecondCard).Image = My.Resources.CardBack
        PauseIt()
        TheCards(ThirdCard).Image = My.Resources.CardBack
        PauseIt()
        TheCards(FourthCard).Image = My.Resources.CardBack
        PauseIt()

        TheCards(StartCard).Location = New Point(371, 320)
        PauseIt()
        'Turn visible to false all but start3 card which will be removed if starts a winning sequence
        TheCards(SecondCard).Location = New Point(371, 320)
        TheCards(SecondCard).Visible = False
        TheCards(ThirdCard).Location = New Point(371, 320)
        TheCards(ThirdCard).Visible = False
        TheCards(FourthCard).Location = New Point(371, 320)
        TheCards(FourthCard).Visible = False


        ' PlayerHighestCardPlayed is reset to NoPlayer in the branch that matches. ShowTheTricks
        ' has already used it.
        If PlayerHighestCardPlayed = Players.West Then
            TheCards(StartCard).Location = New Point(200, 300)
            PauseIt()
            TheCards(StartCard).Location = New Point(40, 280)
            PauseIt()
            TheCards(StartCard).Visible = False
            PlayerHighestCardPlayed = Players.NoPlayer
        Else
            If PlayerHighestCardPlayed = Players.North Then
                TheCards(StartCard).Location = New Point(390, 160)
                PauseIt()
                TheCards(StartCard).Location = New Point(390, 80)
                PauseIt()
                TheCards(StartCard).Visible = False
                PlayerHighestCardPlayed = Players.NoPlayer
            Else
                If PlayerHighestCardPlayed = Players.East Then
                    TheCards(StartCard).Location = New Point(580, 295)
                    PauseIt()
                    TheCards(StartCard).Location = New Point(620, 300)
                    PauseIt()
                    TheCards(StartCard).Visible = False
                    PlayerHighestCardPlayed = Players.NoPlayer
                Else
                    If PlayerHighestCardPlayed = Players.South Then
                        TheCards(StartCard).Location = New Point(361, 534)
                        PauseIt()
                        TheCards(StartCard).Location = New Point(330, 590)
                        PauseIt()
                        TheCards(StartCard).Visible = False
                        PlayerHighestCardPlayed = Players.NoPlayer
                    End If
                End If
            End If
        End If
        'Having moved the winner of this trick back all cards appear as played
        'Since only visible cards (unplayed) are cycled through, this is necessary and cards cannot be played again
        Cards(StartCard).CardPlayed = True
        Cards(SecondCard).CardPlayed = True
        Cards(ThirdCard).CardPlayed = True
        Cards(FourthCard).CardPlayed = True

        'Return cards to unplayed state for next trick
        StartCard = 0
        ' Zeroed slot indices mean no card is in any slot until the next trick fills them.
        SecondCard = 0
        ThirdCard = 0
        FourthCard = 0
        DelayMS = 150
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        ' Close raises FormClosing, so the player is asked once to confirm leaving.
        Close()
    End Sub
    ''' <summary>
    ''' Scores one hand from the bidding team's side. On a made bid both teams add the tricks they
    ''' took. For example, with a bid of 7, 8 tricks taken by the bidders and 4 by you, the scores
    ''' change by +8 and +4. On a failed bid the bidders lose their bid and the other team adds its
    ''' tricks. When neither TeamBidW nor TeambidP is above 0, nothing is scored and no new hand is
    ''' dealt from here.
    ''' </summary>
    Private Sub GetHandPoints()
        '                              Work out the points for the hand 
        ' points used in calculation of TrickScores
        ' call in procedure that totals up and convert to actual points 
        ' determine if hand was won or lost
        Dim Ot As Short 'opponent tricks
        Dim Pt As Short 'your hand tricks
        'Get Team points total for bid & trick 
        Ot = 0
        Pt = 0

        If TeamBidW > 0 Then
            Ot = Tricks(Players.West) + Tricks(Players.East)
            Pt = Tricks(Players.North) + Tricks(Players.South)

            'Opposing team won their bid and receives a point for it
            If Ot >= TeamBidW Then
                WTeamScores += Ot
                'new game score also must be dispalayed for record keeping
                LblWTeamScore.Text = "Score: " + WTeamScores.ToString

                PTeamScores += Pt
                LblYourTeamScore.Text = "Score: " + PTeamScores.ToString

                Result = MBox("Your opponents made their bid and receive points " + Ot.ToString + _
                              " with your team scoring " + Pt.ToString + ".", "Right", "", "", 1, "Won Their Bid")
                ' Only the team whose score just rose is checked against TargetScore. Reaching it
                ' adds a saved win and asks whether to play again.
                If WTeamScores >= My.Settings.TargetScore Then
                    My.Settings.NumGamesWonWTeam += 1
                    ' Save writes the win counts to the user settings so they are still there
                    ' after the program exits.
                    My.Settings.Save()
                    Result = MBox("Your opponents also won the game having reached the target score. Play another game or exit?", "Play", "Exit", "", 1, "Play again?")
                    ' Message 0 starts a new game with GameStarted False, which zeroes the scores
                    ' and cuts again for dealer. Any other value closes the form, and that goes
                    ' through the FormClosing prompt.
                    If Message = 0 Then
                        'yes please , do play
                        GameStarted = False 'Game has ended and so restart the whole game only

                        DealTheCards()
                        Exit Sub
                    Else
                        Close()
                    End If
                End If
                ' Without a finished game the next hand is dealt with the same scores and the
                ' dealer rotated.
                DealTheCards()
            Else
                'Your opponents did not achieve their bid
                'the bid is deducted from their score 
                WTeamScores -= TeamBidW
                'new game score also must be dispalayed for record keeping
                LblWTeamScore.Text = "Score: " + WTeamScores.ToString
                ' PTeamTricks counts the same South and North tricks as Pt, both built up in
                ' ShowTheTricks.
                PTeamScores += PTeamTricks
                LblYourTeamScore.Text = "Score: " + PTeamScores.ToString
                Result = MBox("Your opponents did not make their bid and lose points " + TeamBidW.ToString + _
                              " but your team receive points " + Pt.ToString + ".", "Right", "", "", 1, "They lost the bid")
                If PTeamScores >= My.Settings.TargetScore Then
                    My.Settings.NumGamesWonPTeam += 1
                    My.Settings.Save()
                    Result = MBox("Your team also won the game having reached the target score. Play another game or exit?", "Play", "Exit", "", 1, "Play again?")
                    If Message = 0 Then
                        'yes please , do play
                        GameStarted = False 'Game has ended and so restart the whole game only
                        DealTheCards()
                        Exit Sub
                    Else
                        Close()
                    End If
                End If
                DealTheCards()
            End If
        End If

        ' Same scoring as above with the two teams swapped.
        If TeambidP > 0 Then
            Ot = Tricks(Players.West) + Tricks(Players.East)
            Pt = Tricks(Players.North) + Tricks(Players.South)
            'Your team won their bid and receives a point for it
            If Pt >= TeambidP Then
                'new game score also must be dispalayed for record keeping
                PTeamScores += Pt
                LblYourTeamScore.Text = "Score: " + PTeamScores.ToString

                WTeamScores += Ot
                LblWTeamScore.Text = "Score: " + WTeamScores.ToString

                Result = MBox("You team made the bid and receive points " + Pt.ToString + _
                              " with their team scoring " + Ot.ToString + ".", "Right", "", "", 1, "You win")
                If PTeamScores >= My.Settings.TargetScore Then
                    My.Settings.NumGamesWonPTeam += 1
                    My.Settings.Save()
                    Result = MBox("Congratulations - you also won the game having reached the target score. Play another game or exit?", _
                                  "Play Again", "Exit", "", 2, "Play again?")
                    If Message = 0 Then
                        'yes please , do play
                        GameStarted = False 'Game has ended and so restart the whole game only
                        DealTheCards()
                        Exit Sub
                    Else
                        Close()
                    End If
                End If
                DealTheCards()
            Else
                'Your team did not achieve their bid
                'the bid is deducted from your score 
                PTeamScores -= TeambidP
                LblYourTeamScore.Text = "Score: " + PTeamScores.ToString
                WTeamScores += Ot
                LblWTeamScore.Text = "Score: " + WTeamScores.ToString
                Result = MBox("You team did not make the bid and lose points " + TeambidP.ToString + _
                              " but their team receive trick points " + Ot.ToString + ".", "Right", "", "", 1, "They lost the bid")
                If WTeamScores >= My.Settings.TargetScore Then
                    My.Settings.NumGamesWonWTeam += 1
                    My.Settings.Save()
                    Result = MBox("unfortunately their team also won the game having reached the" + _
                                  " target score. Play another game or exit?", "Play", "Exit", "", 1, "Play again?")
                    If Message = 0 Then
                        'yes please , do play
                        GameStarted = False 'Game has ended and so restart the whole game only
                        DealTheCards()
                        Exit Sub
                    Else
                        Close()
                    End If
                End If
                DealTheCards()
            End If
        End If
    End Sub

    Private Sub BidEuchreHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BidEuchreHelpToolStripMenuItem.Click
        Help1.ShowDialog()
    End Sub

    Private Sub ViewGamesOneAndLostToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewGamesOneAndLostToolStripMenuItem.Click
        'Find out from settings how many times each team won

        Result = MBox(My.Settings.PlayersName + " your team has won games " + My.Settings.NumGamesWonPTeam.ToString +
                      " against opposing team winning " + My.Settings.NumGamesWonWTeam.ToString, _
                              "Right", "", "", 1, "Game Statistics.")

    End Sub

    Private Sub EraseGameStatisticsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EraseGameStatisticsToolStripMenuItem.Click
        'Erase the games won and lost for your team and theirs

        Result = MBox(My.Settings.PlayersName + " are you sure you wish to erase all results of games won and lost?",
                      "Yes", "No", "", 2, "Really Erase?")
        ' Only Message 0, the first button, erases the counts. Save makes the reset persist.
        If Message = 0 Then
            My.Settings.NumGamesWonWTeam = 0
            My.Settings.NumGamesWonPTeam = 0
            My.Settings.Save()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
End Class

''' <summary>
''' Plays tricks and scores hands against the shared game state, checking who holds each trick, how
''' the trick is credited, and how the scores and the next deal follow. One test runs a whole trick
''' through the table's own loop, with South passing the bid and clicking a legal card. The others
''' set the hands and the trick state directly, play cards through PlayTheCard, PlayFourCard or the
''' table's clicks, and then read StartCard to FourthCard, PlayerHighestCardPlayed and Tricks.
''' ScoreTheHand runs the table's scoring step and answers its messages until the next hand reaches
''' bidding.
''' </summary>
Public Class PlayTests

    <Fact>
    Public Sub SouthAndTheComputerSeatsPlayATrickWhichItsWinnerTakesAndCarryOnClears()
        OnUiThread(
            Sub()
                Game.Table.Show()
                Dim Clicked As Boolean = False
                Dim Trick() As Short = Nothing
                PlayUntilStopped(AddressOf Game.Table.DealTheCards,
                    Function()
                        ' PlayerHasBid keeps South from passing twice while the bid box is still
                        ' showing after the click.
                        If Game.Table.BidBox.Visible And Not PlayerHasBid Then
                            Game.Table.RBIpass.Checked = True
                            ClickLater(Game.Table.BtnMakeBid)
                        ElseIf PlayersTurn And Not Clicked Then
                            ' South clicks a card of the lead suit, or any card when it has none.
                            Dim Legal As Short = CShort(Enumerable.Range(1, 48).First(Function(I) Cards(I).Position = CardWhere.HandS AndAlso Game.Table.Validate_PlayerCard(CShort(I))))
                            ClickLater(TheCards(Legal))
                            Clicked = True
                        ElseIf Game.Table.CmdNextTrick.Visible And Trick Is Nothing Then
                            Trick = {StartCard, SecondCard, ThirdCard, FourthCard}
                            ' The trick holds four different card numbers, each moved out of its
                            ' hand into TheDeck once played.
                            Assert.Equal(4, Trick.Distinct().Count())
                            Assert.All(Trick, Sub(C) Assert.Equal(CardWhere.TheDeck, Cards(C).Position))
                            ' Exactly one trick has been credited, in both the seat totals and the
                            ' team totals.
                            Assert.Equal(1, Tricks.Sum(Function(T) T))
                            Assert.Equal(1, PTeamTricks + WTeamTricks)
                            ' The winner leads the next trick.
                            Assert.Equal(1, Tricks(PlayerLeading))
                            ClickLater(Game.Table.CmdNextTrick)
                        ElseIf Trick IsNot Nothing AndAlso Trick.All(Function(C) Not TheCards(C).Visible) Then
                            Throw New StopGame
                        End If
                        Return False
                    End Function)
            End Sub)
    End Sub

    ' West leads, then North, East and South; each card comes from its seat's hand.
    Private Function PlayATrick(ByVal ParamArray Trick() As Short) As Players()
        Dim Highest As New List(Of Players)
        ' Order lists the seats in the same order as PlayerLeading to PlayingFourth, so the Nth
        ' card of the trick is played by the seat that plays Nth.
        Dim Order() As Players = {Players.West, Players.North, Players.East, Players.South}
        PlayerLeading = Players.West
        PlayingSecond = Players.North
        PlayingThird = Players.East
        PlayingFourth = Players.South
        For Position As Byte = 1 To 4
            ' Every card is given out before any is played, so each is in its seat's hand when
            ' played. CardWhere's hand values equal the seat values, so the cast picks the right
            ' hand.
            Give(CType(Order(Position - 1), CardWhere), Trick(Position - 1))
        Next
        For Position As Byte = 1 To 4
            PlayTheCard(Order(Position - 1), Trick(Position - 1), Position)
            Highest.Add(PlayerHighestCardPlayed)
        Next
        Return Highest.ToArray()
    End Function

    <Fact>
    Public Sub WithTrumpsATrumpTakesTheLeadAndTheBowersTopTheTrumpsAndTheTrickIsCredited()
        OnUiThread(
            Sub()
                ClearHands()
                Trumps = Suits.Hearts
                InitializeCards()
                ' With Hearts as trumps, West leads the Ace of Spades and North's Nine of Hearts
                ' trumps it. East's Jack of Diamonds, the left bower, tops that, and South's Jack
                ' of Hearts, the right bower, tops all.
                Dim Highest = PlayATrick(CardOf(Ranks.Ace, Suits.Spades), CardOf(Ranks.Nine, Suits.Hearts), CardOf(Ranks.Jack, Suits.Diamonds), CardOf(Ranks.Jack, Suits.Hearts))
                Assert.Equal({Players.West, Players.North, Players.East, Players.South}, Highest)

                Tricks(Players.South) = 0
                PTeamTricks = 0
                ' ShowTheTricks credits the trick to the seat holding it and makes that seat lead
                ' next.
                TableStep("ShowTheTricks")
                Assert.Equal(1, Tricks(Players.South))
                Assert.Equal(1, PTeamTricks)
                Assert.Equal(Players.South, PlayerLeading)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutTrumpsOnlyAHigherCardOfTheLeadSuitTakesTheTrick()
        OnUiThread(
            Sub()
                ClearHands()
                Trumps = Suits.NoSuit
                InitializeCards()
                ' With no trumps, the King of Hearts beats the led Nine. The Ace of Spades is off
                ' suit and cannot take the trick, and the Ten of Hearts is lower than the King, so
                ' North holds the trick from the second card on.
                Dim Highest = PlayATrick(CardOf(Ranks.Nine, Suits.Hearts), CardOf(Ranks.King, Suits.Hearts), CardOf(Ranks.Ace, Suits.Spades), CardOf(Ranks.Ten, Suits.Hearts))
                Assert.Equal({Players.West, Players.North, Players.North, Players.North}, Highest)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutTrumpsTheFourthSeatFollowsSuitAfterASecondSeatBeatTheLeadAndTheThirdDiscarded()
        OnUiThread(
            Sub()
                ClearHands()
                Trumps = Suits.NoSuit
                InitializeCards()
                PlayerLeading = Players.South
                PlayingSecond = Players.West
                PlayingThird = Players.North
                PlayingFourth = Players.East
                ' The trick so far: South led the Nine of Hearts, West beat it with the King,
                ' North discarded a spade, and West holds the trick.
                StartCard = CardOf(Ranks.Nine, Suits.Hearts)
                StartSuit = Suits.Hearts
                SecondCard = CardOf(Ranks.King, Suits.Hearts)
                SecondSuit = Suits.Hearts
                ThirdCard = CardOf(Ranks.Nine, Suits.Spades)
                ThirdSuit = Suits.Spades
                HighestCardPlayedSoFar = SecondCard
                PlayerHighestCardPlayed = Players.West
                ' East holds two hearts and a club, so it has the lead suit to follow.
                Give(CardWhere.HandE, CardOf(Ranks.Ace, Suits.Hearts), CardOf(Ranks.Ten, Suits.Hearts), CardOf(Ranks.Nine, Suits.Clubs))

                PlayFourCard(Players.East)
                ' East plays the Ten of Hearts, not the Ace, and the card leaves its hand.
                Assert.Equal(CardOf(Ranks.Ten, Suits.Hearts), FourthCard)
                Assert.Equal(CardWhere.TheDeck, Cards(FourthCard).Position)
                Assert.Equal(CardOf(Ranks.Nine, Suits.Hearts), StartCard)
            End Sub)
    End Sub

    <Fact>
    Public Sub SouthsCardOffTheLeadSuitIsIgnoredWhileSouthHoldsTheLeadSuit()
        OnUiThread(
            Sub()
                ClearHands()
                Trumps = Suits.NoSuit
                InitializeCards()
                Dim Heart As Short = CardOf(Ranks.Ten, Suits.Hearts)
                Dim Spade As Short = CardOf(Ranks.Nine, Suits.Spades)
                Give(CardWhere.HandS, Heart, Spade)
                SortHand(Players.South)
                PlayerLeading = Players.West
                PlayingSecond = Players.South
                StartCard = CardOf(Ranks.King, Suits.Hearts)
                StartSuit = Suits.Hearts
                HighestCardPlayedSoFar = StartCard
                PlayersTurn = True
                PlayerHasPlayed = False

                ' A spade clicked while South holds a heart is ignored: the card stays in the hand
                ' and PlayerHasPlayed stays False.
                ClickLater(TheCards(Spade))
                WaitFor(Function() True)
                Application.DoEvents()
                Assert.Equal(CardWhere.HandS, Cards(Spade).Position)
                Assert.False(PlayerHasPlayed)

                ClickLater(TheCards(Heart))
                WaitFor(Function() PlayerHasPlayed)
                ' The heart is taken as the second card, since South plays second after West.
                Assert.Equal(Heart, SecondCard)
                Assert.Equal(CardWhere.HandS, Cards(Spade).Position)
                PlayersTurn = False
            End Sub)
    End Sub

    <Fact>
    Public Sub MakeBidDoesNotAskToLeaveTheTable()
        OnUiThread(
            Sub()
                Dim Asked As Boolean = False
                Dim Ticks As Integer = 0
                ' ShowDialog does not return while the table is open, so the pass and the checks
                ' happen in the callback.
                PlayUntilStopped(Sub() Game.Table.ShowDialog(),
                    Function()
                        ' Any message box that shows is answered No and recorded; Make Bid should
                        ' bring none.
                        If AnswerMessageBox("No") Then Asked = True
                        If Not Game.Table.Visible Then Return False
                        Ticks += 1
                        ' The first tick shows the bid box and passes; ten more ticks give a
                        ' question time to appear before the test stops.
                        If Ticks = 1 Then
                            Game.Table.BidBox.Visible = True
                            Game.Table.RBIpass.Checked = True
                            ClickLater(Game.Table.BtnMakeBid)
                        ElseIf Ticks > 10 Then
                            Throw New StopGame
                        End If
                        Return False
                    End Function)
                Assert.True(PlayerHasBid)
                Assert.False(Asked)
            End Sub)
    End Sub

    ' Scores the hand that was just played and returns its messages, stopping when the next hand
    ' is dealt and South is asked to bid.
    Private Function ScoreTheHand() As List(Of String)
        Dim Messages As New List(Of String)
        Game.Table.Show()
        ' GameStarted is set and South deals, so after scoring the next hand is dealt by West, as
        ' the scoring test checks.
        GameStarted = True
        Dealer = Players.South
        PlayUntilStopped(Sub() TableStep("GetHandPoints"),
            Function()
                If Game.FrmMessageBox.Visible Then
                    Messages.Add(Game.FrmMessageBox.RTBMessage.Text)
                    ClickLater(Game.FrmMessageBox.BtnOne)
                ElseIf Game.Table.BidBox.Visible Then
                    Throw New StopGame
                End If
                Return False
            End Function)
        Game.Table.BidBox.Visible = False
        Return Messages
    End Function

    <Fact>
    Public Sub EachTeamsMadeOrFailedBidIsScoredAndTheNextHandIsDealt()
        OnUiThread(
            Sub()
                ' Our bid, their bid, tricks South, West, North and East, then the scores.
                For Each HandPlayed As Short() In {
                        New Short() {7, 0, 4, 2, 4, 2, 8, 4},
                        New Short() {9, 0, 4, 2, 4, 2, -9, 4},
                        New Short() {0, 7, 2, 4, 2, 4, 4, 8},
                        New Short() {0, 9, 2, 4, 2, 4, 4, -9}}
                    TeambidP = HandPlayed(0)
                    TeamBidW = HandPlayed(1)
                    ' The row's four trick counts go to Tricks(1) to Tricks(4), South to East.
                    Array.Copy(HandPlayed, 2, Tricks, 1, 4)
                    PTeamTricks = Tricks(Players.South) + Tricks(Players.North)
                    PTeamScores = 0
                    WTeamScores = 0
                    Dim Messages = ScoreTheHand()
                    Assert.Single(Messages)
                    Assert.Equal({HandPlayed(6), HandPlayed(7)}, {PTeamScores, WTeamScores})
                    Assert.Equal("Score: " + HandPlayed(6).ToString, Game.Table.LblYourTeamScore.Text)
                    Assert.Equal("Score: " + HandPlayed(7).ToString, Game.Table.LblWTeamScore.Text)
                    Assert.Equal(Players.West, Dealer)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ReachingTheTargetCountsAndSavesTheWinAndPlayAgainStartsANewGame()
        OnUiThread(
            Sub()
                ' A bid of 7 made with 8 tricks takes our score from 95 to 103, reaching the
                ' target.
                TeambidP = 7
                TeamBidW = 0
                Array.Copy(New Short() {4, 2, 4, 2}, 0, Tricks, 1, 4)
                PTeamScores = 95
                WTeamScores = 40
                Dim Messages = ScoreTheHand()
                ' A second message tells of the game won; answering it with its first button
                ' starts a new game.
                Assert.Equal(2, Messages.Count)
                Assert.Contains("you also won the game", Messages(1))
                Settings.Reload()
                Assert.Equal(1, Settings.NumGamesWonPTeam)
                ' The new game starts both scores at 0 and deals its first hand.
                Assert.Equal(0, PTeamScores + WTeamScores)
                Assert.Equal(1, HandNumber)
            End Sub)
    End Sub

    <Fact>
    Public Sub InitializeCardsMakesTheTrumpJacksRightBowersAndTheSameColourJacksLeftBowers()
        Dim SameColour As New Dictionary(Of Suits, Suits) From {
            {Suits.Diamonds, Suits.Hearts}, {Suits.Hearts, Suits.Diamonds}, {Suits.Clubs, Suits.Spades}, {Suits.Spades, Suits.Clubs}}
        ' Card 1's Position and CardPlayed are set here to show that InitializeCards leaves them
        ' alone.
        Cards(1).Position = CardWhere.HandW
        Cards(1).CardPlayed = True
        ' NoSuit is tried too; with it every Jack keeps its own suit and plain value.
        For Each Trump As Suits In {Suits.NoSuit, Suits.Diamonds, Suits.Clubs, Suits.Hearts, Suits.Spades}
            Trumps = Trump
            InitializeCards()
            For Each Suit As Suits In SameColour.Keys
                For Pack As Short = 1 To 2
                    Dim Jack As PlayingCard = Cards(CardOf(Ranks.Jack, Suit, Pack))
                    If Suit = Trump Then
                        Assert.Equal(CardValues.RightBower, Jack.Value)
                        Assert.Equal(Trump, Jack.TheSuit)
                    ElseIf Trump <> Suits.NoSuit AndAlso Suit = SameColour(Trump) Then
                        Assert.Equal(CardValues.LeftBower, Jack.Value)
                        Assert.Equal(Trump, Jack.TheSuit)
                    Else
                        Assert.Equal(CardValues.Jack, Jack.Value)
                        Assert.Equal(Suit, Jack.TheSuit)
                    End If
                Next
            Next
        Next
        Assert.Equal("Queen of Hearts", Cards(CardOf(Ranks.Queen, Suits.Hearts, 2)).DisplayName)
        Assert.NotNull(Cards(48).CardImage)
        Assert.Equal(CardWhere.HandW, Cards(1).Position)
        Assert.True(Cards(1).CardPlayed)
    End Sub

End Class

''' <summary>
''' Drives the table's deal and the bidding on the UI thread, then checks the shared game state in
''' ModVariables. Each test starts a blocking game call, DealTheCards or GetTheBids, while a polling
''' callback watches the forms, sets the bid box's choices, clicks buttons and asserts. A deal is
''' ended by throwing StopGame from that callback once its checks have run. South's bid reaches
''' GetTheBids only through Make Bid, which GetTheBids waits for with DoEvents, so clicks are
''' scheduled to happen later rather than made inside the callback.
''' </summary>
Public Class DealAndBidTests

    <Fact>
    Public Sub DealingGivesTwelveCardsToEachSeatWithSouthsFaceUpAndTheOthersFaceDown()
        OnUiThread(
            Sub()
                Game.Table.Show()
                ' Every card was played in the hand before.
                For I As Short = 1 To 48
                    ' Marking all 48 as played lets the checks below show that dealing clears
                    ' CardPlayed on each card instead of keeping the last hand's flags.
                    Cards(I).CardPlayed = True
                Next
                ' The callback runs on every tick, so the F2 action is created only once.
                ' PressedNewGame is set only when that action runs, and it holds the checks back
                ' until F2 has really been sent.
                Dim NewGame As Timer = Nothing
                Dim PressedNewGame As Boolean = False
                PlayUntilStopped(AddressOf Game.Table.DealTheCards,
                    Function()
                        If Not Game.Table.BidBox.Visible Then Return False
                        ' F2 (New Game) while South is asked to bid deals no second hand inside this one.
                        If NewGame Is Nothing Then NewGame = Acting(
                            Function()
                                ' The message carries Keys.F2 for the table's handle and goes
                                ' through PreProcessMessage, the path a key press takes to the
                                ' form's shortcuts.
                                Dim F2 As Windows.Forms.Message = Windows.Forms.Message.Create(Game.Table.Handle, &H100, New IntPtr(Keys.F2), IntPtr.Zero)
                                PressedNewGame = True
                                Game.Table.PreProcessMessage(F2)
                                Return True
                            End Function)
                        If Not PressedNewGame Then Return False
                        For Each Seat As CardWhere In {CardWhere.HandS, CardWhere.HandW, CardWhere.HandN, CardWhere.HandE}
                            ' 48 cards dealt over four seats gives 12 each.
                            Assert.Equal(12, Cards.Count(Function(C) C.Position = Seat))
                        Next
                        For I As Short = 1 To 48
                            Assert.False(Cards(I).CardPlayed)
                            Assert.True(TheCards(I).Visible)
                            Assert.Equal(Cards(I).Position = CardWhere.HandS, TheCards(I).Image Is Cards(I).CardImage)
                        Next
                        Assert.Equal(12, Enumerable.Range(1, 48).Where(Function(I) Cards(I).Position = CardWhere.HandS).Select(Function(I) TheCards(I).Left).Distinct().Count())
                        Assert.NotEqual(Players.NoPlayer, Dealer)
                        ' HandNumber is still 1 after F2, so the key dealt no second hand inside
                        ' this one.
                        Assert.Equal(1, HandNumber)
                        Throw New StopGame
                    End Function)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheNextHandIsDealtByTheNextSeatAndBidFirstByTheOneAfter()
        OnUiThread(
            Sub()
                Dim Dealers As New List(Of Players)
                Game.Table.Show()
                For Hand As Integer = 1 To 2
                    ' The wait below ends when the bid box becomes visible, so the box is hidden
                    ' before each deal. If it were left showing from the first hand, the second
                    ' deal would be stopped at once.
                    Game.Table.BidBox.Visible = False
                    PlayUntilStopped(AddressOf Game.Table.DealTheCards,
                        Function()
                            If Not Game.Table.BidBox.Visible Then Return False
                            Dealers.Add(Dealer)
                            ' The first bidder sits after the dealer: a dealer of East (4) gives 4
                            ' Mod 4 + 1 = 1, South.
                            Assert.Equal(CType(Dealer Mod 4 + 1, Players), PlayerLeading)
                            Throw New StopGame
                        End Function)
                Next
                Assert.Equal(CType(Dealers(0) Mod 4 + 1, Players), Dealers(1))
                Assert.Equal(2, HandNumber)
            End Sub)
    End Sub

    <Fact>
    Public Sub SoundsPlayOnlyWithSoundOnAndDealingMovesShowOnlyWithAnimationOn()
        OnUiThread(
            Sub()
                ' The sound device records to a file while this test runs.
                Dim Recording As String = IO.Path.Combine(IO.Path.GetTempPath(), "bideuchre-sound.raw")
                Dim Device As String = IO.Path.Combine(IO.Path.GetTempPath(), "bideuchre-asound.conf")
                ' ALSA's file plugin writes whatever is played to the Recording file and sends it
                ' on to a null device, so the file exists only if a sound was played.
                IO.File.WriteAllText(Device, "pcm.!default { type file; slave.pcm { type null }; file """ + Recording + """; format ""raw"" }" + vbLf)
                Dim NullDevice As String = Environment.GetEnvironmentVariable("ALSA_CONFIG_PATH")
                Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Device)
                Try
                    Game.Table.Show()
                    For Each Chosen As Boolean In {False, True}
                        IO.File.Delete(Recording)
                        Game.Table.BidBox.Visible = False
                        Settings.SoundOn = Chosen
                        Settings.AnimOn = Chosen
                        Dim SawTheDealMove As Boolean = False
                        PlayUntilStopped(AddressOf Game.Table.DealTheCards,
                            Function()
                                If Game.Table.BidBox.Visible Then Throw New StopGame
                                ' Skip(1) leaves out Cards(0), which the game's loops from 1 to 48
                                ' never touch. A card seen still in the deck on some tick means
                                ' the deal was shown card by card.
                                If Cards.Skip(1).Any(Function(C) C.Position = CardWhere.TheDeck) Then SawTheDealMove = True
                                Return False
                            End Function)
                        PlayerLeading = Players.West
                        PlayTheCard(Players.West, CShort(Array.FindIndex(Cards, Function(C) C.Position = CardWhere.HandW)), 1)

                        Dim Waited As Stopwatch = Stopwatch.StartNew()
                        Do Until IO.File.Exists(Recording) Or Waited.ElapsedMilliseconds > 2000
                            Application.DoEvents()
                        Loop
                        Assert.Equal(Chosen, IO.File.Exists(Recording))
                        Assert.Equal(Chosen, SawTheDealMove)
                    Next
                Finally
                    Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", NullDevice)
                End Try
            End Sub)
    End Sub

    ' South's hand round the table, with the Jacks of Hearts and Diamonds in place of the Nine
    ' and King of Diamonds.
    Private Sub DealSouthTheRedJacks()
        DealRoundTheTable()
        Give(CardWhere.HandS, CardOf(Ranks.Jack, Suits.Hearts), CardOf(Ranks.Jack, Suits.Diamonds))
        Give(CardWhere.HandN, CardOf(Ranks.Nine, Suits.Diamonds), CardOf(Ranks.King, Suits.Diamonds))
        SortHand(Players.South)
    End Sub

    <Fact>
    Public Sub SouthsBidOfSevenHeartsSetsTrumpsAndOurTeamsBidAndTheBowersJoinTheHearts()
        OnUiThread(
            Sub()
                DealSouthTheRedJacks()
                ' The ticker waits for the bid box, chooses 7 Hearts and clicks Make Bid later,
                ' while GetTheBids is waiting in its DoEvents loop for South's bid.
                Dim Ticker As Timer = Acting(
                    Function()
                        If Not Game.Table.BidBox.Visible Then Return False
                        Game.Table.RBTricks7.Checked = True
                        Game.Table.RBHearts.Checked = True
                        ClickLater(Game.Table.BtnMakeBid)
                        Return True
                    End Function)
                ' South bids first, so West, North and East could only bid by counting more than 7
                ' tricks; none does here, and South's 7 Hearts wins.
                GetTheBids(Players.South)
                Ticker.Stop()

                Assert.Equal(Suits.Hearts, Trumps)
                Assert.Equal(7, TeambidP)
                Assert.Equal(0, TeamBidW)
                Assert.Equal("7 Hearts", Game.Table.LblPBid.Text)
                Assert.Equal("Bid 7", Game.Table.LblPTeamBid.Text)
                ' GetTheBids sets Trumps to Hearts before calling InitializeCards. That makes the
                ' Jack of Hearts the right bower and the Jack of Diamonds, the same colour, the
                ' left bower.
                Assert.Equal(CardValues.RightBower, Cards(CardOf(Ranks.Jack, Suits.Hearts)).Value)
                Assert.Equal(CardValues.LeftBower, Cards(CardOf(Ranks.Jack, Suits.Diamonds)).Value)

                ' South's hand: the hearts, then both bowers, then the spades.
                Dim Left As Func(Of Ranks, Suits, Integer) = Function(Rank, Suit) TheCards(CardOf(Rank, Suit)).Left
                ' SortHand runs after the trumps are set, so both bowers are placed after the King
                ' of Hearts and before the Jack of Spades.
                For Each Bower As Suits In {Suits.Hearts, Suits.Diamonds}
                    Assert.True(Left(Ranks.Jack, Bower) > Left(Ranks.King, Suits.Hearts))
                    Assert.True(Left(Ranks.Jack, Bower) < Left(Ranks.Jack, Suits.Spades))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub TheBidBoxRefusesEachWrongBidWithAMessageAndAComputerBidWinsAfterSouthPasses()
        OnUiThread(
            Sub()
                DealRoundTheTable()
                Dim Table As Table = Game.Table
                ' West bids 6 Diamonds before South; then South tries each of these.
                Dim Choices() As Action = {
                    Sub() Return,
                    Sub() Table.RBHearts.Checked = True,
                    Sub() Table.RBTricks8.Checked = True,
                    Sub()
                        Table.RBTricks6.Checked = True
                        Table.RBHearts.Checked = True
                    End Sub,
                    Sub() Table.RBIpass.Checked = True}
                Dim Messages As New List(Of String)
                Dim Made As Integer = 0
                Dim Ticker As Timer = Acting(
                    Function()
                        If Game.FrmMessageBox.Visible Then
                            Messages.Add(Game.FrmMessageBox.RTBMessage.Text)
                            Assert.False(Game.FrmMessageBox.BtnTwo.Visible)
                            ClickLater(Game.FrmMessageBox.BtnOne)
                        ElseIf Table.BidBox.Visible And Made = Messages.Count Then
                            Assert.False(PlayerHasBid)
                            Choices(Made)()
                            ClickLater(Table.BtnMakeBid)
                            Made += 1
                        End If
                        Return Made = Choices.Length
                    End Function)
                ' Bidding goes West, North, East, then South, since each bidder is followed by
                ' Bidder Mod 4 + 1.
                GetTheBids(Players.West)
                Ticker.Stop()

                Assert.Equal(4, Messages.Count)
                Assert.Contains("you must bid to make some tricks or click on Pass", Messages(0))
                Assert.Contains("you must bid some tricks as well as a trumps suit", Messages(1))
                Assert.Contains("your must choose a trump suit or No Trumps", Messages(2))
                Assert.Contains("there is already a higher or equal bid", Messages(3))
                ' East's hand is worth 6 too, which does not top West's 6, so East passes.
                Assert.Equal({0S, 6S, 0S, 0S}, PlayerBids.Skip(1).ToArray())
                Assert.Equal(Suits.Diamonds, Trumps)
                Assert.Equal(6, TeamBidW)
                Assert.Equal(0, TeambidP)
                Assert.Equal("6 Diamonds", Table.LblWBid.Text)
                Assert.Equal("PASS", Table.LblBidE.Text)
                Assert.Equal("Bid 6", Table.LblWteamBid.Text)
            End Sub)
    End Sub

End Class

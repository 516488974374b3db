Module ModVariables

    ' The four seats in playing order. PlayerBids, Tricks and BidSuit are indexed by these values.
    Public Enum Players
        NoPlayer = 0
        South = 1
        West = 2
        North = 3
        East = 4
    End Enum

    ' Where a card lies. Each hand has the value of its seat in Players.
    Public Enum CardWhere
        TheDeck = 0
        HandS = 1
        HandW = 2
        HandN = 3
        HandE = 4
    End Enum

    ' NoSuit is both an unset suit and No Trumps.
    Public Enum Suits
        NoSuit = 0
        Diamonds = 1
        Clubs = 2
        Hearts = 3
        Spades = 4
    End Enum

    Public Enum Ranks
        Nine = 1
        Ten
        Jack
        Queen
        King
        Ace
    End Enum

    ' The worth of a card in a hand with trumps; the bowers top every other card.
    Public Enum CardValues
        Nine = 1
        Ten
        Jack
        Queen
        King
        Ace
        LeftBower
        RightBower
    End Enum

    Public Structure PlayingCard
        Public Position As CardWhere
        Public CardPlayed As Boolean
        Public TheSuit As Suits
        Public Rank As Ranks
        Public Value As CardValues
        Public CardImage As Image
        Public DisplayName As String
    End Structure

    ' Cards 1 to 48 and the picture of each on the table, sharing an index.
    Public Cards(48) As PlayingCard
    Public TheCards(48) As PictureBox
    Public Card As PictureBox

    Public PlayerBids(4) As Short
    Public Tricks(4) As Short
    Public BidSuit(4) As Suits

    Public Trumps As Suits
    Public StartSuit, SecondSuit, ThirdSuit, FourthSuit As Suits
    Public StartCard, SecondCard, ThirdCard, FourthCard As Short
    Public HighestCardPlayedSoFar As Short
    Public PlayerHighestCardPlayed As Players
    Public PlayerLeading, PlayingSecond, PlayingThird, PlayingFourth As Players
    Public Dealer As Players
    Public DelayMS As Integer = 150

    Public PlayerHasPlayed, PlayersTurn, ActionCompleted, PlayerHasBid, CarryOn, GameStarted As Boolean

    Public TeamBidW, TeambidP As Short
    Public PTeamTricks, WTeamTricks As Short
    Public PTeamScores, WTeamScores As Short
    Public HandNumber As Short

    ''' <summary>
    ''' Gives each card its suit, rank, value, face and name under the current Trumps: two packs of
    ''' 24, Nine to Ace in each suit. The Jacks of trumps are the right bowers; the Jacks of the
    ''' other suit of the same colour are the left bowers and count as trumps. Position and
    ''' CardPlayed are left as they are.
    ''' </summary>
    Public Sub InitializeCards()
        Dim SuitLetters() As String = {"", "D", "C", "H", "S"}
        Dim RankLetters() As String = {"", "9", "10", "J", "Q", "K", "A"}
        Dim PartnerSuit() As Suits = {Suits.NoSuit, Suits.Hearts, Suits.Spades, Suits.Diamonds, Suits.Clubs}

        For I As Short = 1 To 48
            Dim InPack As Integer = (I - 1) Mod 24
            Dim Suit As Suits = CType(InPack \ 6 + 1, Suits)
            Dim Rank As Ranks = CType(InPack Mod 6 + 1, Ranks)

            Cards(I).Rank = Rank
            Cards(I).TheSuit = Suit
            Cards(I).Value = CType(Rank, CardValues)
            Cards(I).DisplayName = Rank.ToString & " of " & Suit.ToString
            If Cards(I).CardImage Is Nothing Then
                Cards(I).CardImage = CType(My.Resources.ResourceManager.GetObject(SuitLetters(Suit) & RankLetters(Rank)), Image)
            End If

            If Trumps <> Suits.NoSuit And Rank = Ranks.Jack Then
                If Suit = Trumps Then
                    Cards(I).Value = CardValues.RightBower
                ElseIf Suit = PartnerSuit(Trumps) Then
                    Cards(I).Value = CardValues.LeftBower
                    Cards(I).TheSuit = Trumps
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Waits DelayMS milliseconds, letting the form repaint and take clicks meanwhile.
    ''' </summary>
    Public Sub PauseIt()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do While Watch.ElapsedMilliseconds < DelayMS
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    Public Sub CardSndSlow()
        If My.Settings.SoundOn Then My.Computer.Audio.Play(My.Resources.CardSlide, AudioPlayMode.Background)
    End Sub

    Public Sub PlayShuffle()
        If My.Settings.SoundOn Then My.Computer.Audio.Play(My.Resources.Shuffle, AudioPlayMode.Background)
    End Sub

End Module

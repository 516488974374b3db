' The forms and the game's state are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Thrown from a player's timer to leave a game loop that waits for the player, once the test has
''' seen what it came for.
''' </summary>
Public Class StopGame
    Inherits Exception
End Class

''' <summary>
''' Runs the game's forms as a player does: each test on a thread of its own, with a timer that
''' acts while the game waits for a click or shows a dialog.
''' </summary>
Module Player

    ' A failure in a click that ClickLater made, passed on at the next tick.
    Private ClickFailure As Exception

    ' The game's own default form instances, one set for each thread.
    Public ReadOnly Property Game As BidEuchreII.My.MyProject.MyForms
        Get
            Return BidEuchreII.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As BidEuchreII.My.MySettings
        Get
            Return BidEuchreII.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Runs a test on a fresh thread with the settings at their defaults, animation off, and
    ''' closes its forms after it.
    ''' </summary>
    Public Sub OnUiThread(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Dim UiThread As New Threading.Thread(
            Sub()
                Try
                    For Each Setting As Configuration.SettingsProperty In Settings.Properties
                        Settings(Setting.Name) = Convert.ChangeType(Setting.DefaultValue, Setting.PropertyType)
                    Next
                    Settings.Save()
                    Settings.AnimOn = False
                    GameStarted = False
                    Body()
                Catch ex As Exception
                    Failure = ex
                Finally
                    For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                        Open.Dispose()
                    Next
                End Try
            End Sub)
        UiThread.SetApartmentState(Threading.ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        If Not UiThread.Join(120000) Then Throw New Xunit.Sdk.XunitException("the test did not finish in two minutes")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Calls Act every 20 ms while the game pumps messages, until Act returns True.
    ''' </summary>
    Public Function Acting(ByVal Act As Func(Of Boolean)) As Timer
        Dim Ticker As New Timer With {.Interval = 20}
        AddHandler Ticker.Tick,
            Sub()
                Ticker.Stop()
                If Not Act() Then Ticker.Start()
            End Sub
        Ticker.Start()
        Return Ticker
    End Function

    ''' <summary>
    ''' Clicks through the message queue, as a player's click arrives, so that a dialog the click
    ''' opens does not hold up the timer.
    ''' </summary>
    Public Sub ClickLater(ByVal Target As Control)
        Target.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    If TypeOf Target Is IButtonControl Then
                        CType(Target, IButtonControl).PerformClick()
                    Else
                        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
                    End If
                Catch ex As Exception
                    ClickFailure = ex
                End Try
            End Sub))
    End Sub

    ''' <summary>
    ''' Answers an open MessageBox (or MsgBox) with the button of that caption; returns False when
    ''' none is open.
    ''' </summary>
    Public Function AnswerMessageBox(ByVal Caption As String) As Boolean
        For Each Open As Form In Application.OpenForms
            If Open.Visible And Open.GetType.Name.Contains("MessageBox") And Not TypeOf Open Is FrmMessageBox Then
                For Each Child As Control In Open.Controls
                    If TypeOf Child Is Button And Child.Text.Replace("&", "") = Caption Then
                        ClickLater(Child)
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs a game step that waits for the player, as Act plays, until Act throws StopGame.
    ''' </summary>
    Public Sub PlayUntilStopped(ByVal GameStep As Action, ByVal Act As Func(Of Boolean))
        Dim Ticker As Timer = Acting(Act)
        Try
            GameStep()
            Throw New Xunit.Sdk.XunitException("the game did not wait for the player")
        Catch ex As StopGame
        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is StopGame
        Finally
            Ticker.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The table on screen, loaded, with every card back in the deck, unplayed.
    ''' </summary>
    Public Sub ClearHands()
        Game.Table.Show()
        For I As Short = 1 To 48
            Cards(I).Position = CardWhere.TheDeck
            Cards(I).CardPlayed = False
        Next
    End Sub

    ''' <summary>
    ''' The index of a card: the cards run Nine to Ace in Diamonds, Clubs, Hearts and Spades, a
    ''' pack of 24 and then the second pack.
    ''' </summary>
    Public Function CardOf(ByVal Rank As Ranks, ByVal Suit As Suits, Optional ByVal Pack As Short = 1) As Short
        Return CShort((Pack - 1) * 24 + (Suit - 1) * 6 + Rank)
    End Function

    ''' <summary>
    ''' Pumps the form's messages, as the game's own waits do, until Condition holds.
    ''' </summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        Do Until Condition()
            If Waited.ElapsedMilliseconds > 30000 Then Throw New Xunit.Sdk.XunitException("waited 30 s in vain")
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>
    ''' Card I goes to seat (I - 1) Mod 4 + 1, so each seat holds three of every suit; as after a
    ''' deal, there are no bids and no trumps yet.
    ''' </summary>
    Public Sub DealRoundTheTable()
        ClearHands()
        Array.Clear(PlayerBids, 0, PlayerBids.Length)
        TeambidP = 0
        TeamBidW = 0
        Trumps = Suits.NoSuit
        For I As Short = 1 To 48
            Cards(I).Position = CType((I - 1) Mod 4 + 1, CardWhere)
        Next
        InitializeCards()
    End Sub

    ' Runs one of the table's own private steps, as the game's loop does.
    Public Sub TableStep(ByVal Name As String)
        GetType(Table).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Game.Table, Nothing)
    End Sub

    Public Sub Give(ByVal Seat As CardWhere, ByVal ParamArray Indexes() As Short)
        For Each I As Short In Indexes
            Cards(I).Position = Seat
        Next
    End Sub

End Module

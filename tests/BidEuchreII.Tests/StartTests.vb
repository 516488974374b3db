''' <summary>
''' Checks the start screen and leaving the table by driving the forms as a player would, each test
''' inside OnUiThread so that it starts from default settings and its forms are disposed after.
''' Clicks that start the game's waiting loops are made under a timer from Acting or
''' PlayUntilStopped, which inspects the screen on each tick and ends the wait by throwing StopGame
''' or by answering the message box.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsOnTheStartScreenWithItsNoticeAndButtons()
        OnUiThread(
            Sub()
                Dim Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim Application As New BidEuchreII.My.MyApplication
                ' OnCreateMainForm and MainForm are not public, so reflection with the non-public
                ' flags builds the form the application opens with.
                Application.GetType.GetMethod("OnCreateMainForm", Hidden).Invoke(Application, Nothing)
                Assert.IsType(Of EBTable)(Application.GetType.GetProperty("MainForm", Hidden).GetValue(Application))

                Game.EBTable.Show()
                Assert.Contains("New Game", Game.EBTable.LblStartNotice.Text)
                For Each StartButton As Button In {Game.EBTable.EBNewGame, Game.EBTable.EBOptions, Game.EBTable.HelpBtn, Game.EBTable.EBExit}
                    Assert.True(StartButton.Visible)
                    Assert.NotNull(StartButton.Image)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheStartScreen()
        OnUiThread(
            Sub()
                Game.EBTable.Show()
                Game.EBTable.EBExit.PerformClick()
                Application.DoEvents()
                Assert.False(Game.EBTable.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewGameOpensTheTableWhichGreetsThePlayer()
        OnUiThread(
            Sub()
                Game.EBTable.Show()
                PlayUntilStopped(AddressOf Game.EBTable.EBNewGame.PerformClick,
                    Function()
                        If Not Game.Table.Visible Then Return False
                        Assert.Contains("Your Name Welcome to a new session of Bid Euchre", Game.Table.StatusArea.Text)
                        Assert.False(Game.EBTable.Visible)
                        Throw New StopGame
                    End Function)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingTheTableAndAnsweringNoKeepsItOpen()
        OnUiThread(
            Sub()
                Dim Asked As Integer = 0
                Game.Table.Show()
                Dim Ticker As Timer = Acting(
                    Function()
                        ' Returning False keeps the timer ticking while the exit click blocks, and
                        ' answering No lets that click return.
                        If AnswerMessageBox("No") Then Asked += 1
                        Return False
                    End Function)
                Game.Table.ExitToolStripMenuItem.PerformClick()
                Ticker.Stop()
                Assert.True(Asked > 0)
                Assert.True(Game.Table.Visible)
            End Sub)
    End Sub

End Class

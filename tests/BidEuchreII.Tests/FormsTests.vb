''' <summary>
''' Opens the windows of the start screen and the table, fills in or reads them, and checks what
''' they save and show. Each test arms an Acting ticker that waits for a window to appear, reads it
''' and clicks its buttons later, then clicks the menu item or button that opens it. The asserts run
''' once that click has returned. ChangeOptions and MenuMessages wrap this for the Options form and
''' for chains of FrmMessageBox questions. Settings.Reload makes the asserts read the stored
''' settings rather than unsaved edits.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub HelpTellsHowToPlayAndCloses()
        OnUiThread(
            Sub()
                Game.EBTable.Show()
                Dim HelpText As String = ""
                Dim Ticker As Timer = Acting(
                    Function()
                        If Not Game.Help1.Visible Then Return False
                        HelpText = Game.Help1.TxtHelp.Text
                        ClickLater(Game.Help1.BtnClose)
                        Return True
                    End Function)
                ' The asserts below run only after the ticker has read the help text and closed
                ' the window.
                Game.EBTable.HelpBtn.PerformClick()
                Assert.Contains("left bowers", HelpText)
                Assert.Contains("F4 Options", HelpText)
                Assert.False(Game.Help1.Visible)
            End Sub)
    End Sub

    ' Fills in the Options form that the start screen opens, then clicks its Save or Cancel.
    Private Sub ChangeOptions(ByVal Fill As Action(Of OptionsForm), ByVal Finish As String, Optional ByRef Refused As Boolean = False)
        Dim WasRefused As Boolean = False
        ' Stage 0 fills in the form and finishes it, stage 1 waits for a refusal message, and
        ' stage 2 cancels the Options form that a refusal leaves open.
        Dim Stage As Integer = 0
        Dim Ticker As Timer = Acting(
            Function()
                Dim Options As OptionsForm = Application.OpenForms.OfType(Of OptionsForm).FirstOrDefault()
                If Stage = 0 And Options IsNot Nothing Then
                    Fill(Options)
                    ClickLater(If(Finish = "Save", CType(Options.OptionsOK, Control), Options.OptionsCancel))
                    Stage = 1
                ElseIf Stage = 1 And AnswerMessageBox("OK") Then
                    WasRefused = True
                    Stage = 2
                ElseIf Stage = 2 And Options IsNot Nothing Then
                    ' A refused Save leaves the Options form open; cancelling it lets the click on
                    ' EBOptions return.
                    ClickLater(Options.OptionsCancel)
                    Return True
                End If
                Return False
            End Function)
        Game.EBTable.Show()
        Game.EBTable.EBOptions.PerformClick()
        Ticker.Stop()
        Refused = WasRefused
        ' Reload reads the settings back from storage, dropping any value that was changed but not
        ' saved.
        Settings.Reload()
    End Sub

    <Fact>
    Public Sub OptionsSavesTheNamesTargetSoundAndAnimationAndShowsThemOnTheTable()
        OnUiThread(
            Sub()
                ChangeOptions(
                    Sub(Options)
                        Options.PlayerNameTxtBox.Text = "Ann"
                        Options.PartnerNameTxtBox.Text = "Bob"
                        Options.WestNameTxtBox.Text = "Cy"
                        Options.EastNameTxtBox.Text = "Di"
                        Options.TargetScoreTxt.Text = "50"
                        Options.RBSoundOff.Checked = True
                        Options.RBAniOn.Checked = True
                    End Sub, "Save")
                ' Saved values reach both My.Settings and the table's name labels.
                Assert.Equal({"Ann", "Bob", "Cy", "Di"}, {Settings.PlayersName, Settings.PartnerName, Settings.WestName, Settings.EastName})
                Assert.Equal(50, Settings.TargetScore)
                Assert.False(Settings.SoundOn)
                Assert.True(Settings.AnimOn)
                Assert.Equal({"Ann", "Bob", "Cy", "Di"}, {Game.Table.LblSname.Text, Game.Table.LblName.Text, Game.Table.lblWname.Text, Game.Table.LblEName.Text})
                ' The target shows twice on the table: once after "Target: " and once on its own.
                Assert.Equal("Target: 50", Game.Table.LblTargetScore.Text)
                Assert.Equal("50", Game.Table.LblTargetScoreII.Text)
                Assert.True(Game.EBTable.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionsRefusesATargetOutside10To100AndCancelDropsTheChanges()
        OnUiThread(
            Sub()
                ChangeOptions(
                    Sub(Options)
                        Options.PlayerNameTxtBox.Text = "Zed"
                        Options.TargetScoreTxt.Text = "60"
                        Options.RBSoundOff.Checked = True
                    End Sub, "Cancel")
                ' Cancel keeps the stored name, target and sound choice, so none of the edits
                ' survive.
                Assert.Equal("Your Name", Settings.PlayersName)
                Assert.Equal(100, Settings.TargetScore)
                Assert.True(Settings.SoundOn)

                ' 5 lies below 10, 101 lies above 100, and "abc" is not a number, so each Save is
                ' refused with a message.
                For Each Target As String In {"5", "101", "abc"}
                    Dim Refused As Boolean
                    ' The label is read before the refused Save, so the assert shows that the Save
                    ' did not change it.
                    Dim Shown As String = Game.Table.LblTargetScoreII.Text
                    ChangeOptions(Sub(Options) Options.TargetScoreTxt.Text = Target, "Save", Refused)
                    Assert.True(Refused, Target)
                    Assert.Equal(100, Settings.TargetScore)
                    Assert.Equal(Shown, Game.Table.LblTargetScoreII.Text)
                Next
            End Sub)
    End Sub

    ' Clicks a table menu item and answers each message that follows with the button of that
    ' caption, returning the messages and whether their second button showed.
    Private Function MenuMessages(ByVal Item As ToolStripMenuItem, ByVal ParamArray Answers() As String) As List(Of Tuple(Of String, Boolean))
        Dim Seen As New List(Of Tuple(Of String, Boolean))
        Dim Ticker As Timer = Acting(
            Function()
                Dim Box As FrmMessageBox = Game.FrmMessageBox
                ' Once every answer has been given, the ticker ignores any further message box.
                If Not Box.Visible Or Seen.Count >= Answers.Length Then Return False
                Seen.Add(Tuple.Create(Box.RTBMessage.Text, Box.BtnTwo.Visible))
                ' Each answer is matched against the first button's caption; any other answer
                ' clicks the second button.
                ClickLater(If(Answers(Seen.Count - 1) = Box.BtnOne.Text, Box.BtnOne, Box.BtnTwo))
                Return Seen.Count = Answers.Length
            End Function)
        Game.Table.Show()
        Item.PerformClick()
        Ticker.Stop()
        Return Seen
    End Function

    <Fact>
    Public Sub GameStatisticsShowTheGamesWonAndLostAndEraseOnlyAfterYes()
        OnUiThread(
            Sub()
                Settings.NumGamesWonPTeam = 3
                Settings.NumGamesWonWTeam = 2
                Dim Shown = MenuMessages(Game.Table.ViewGamesOneAndLostToolStripMenuItem, "Right")
                Assert.Contains("your team has won games 3 against opposing team winning 2", Shown(0).Item1)

                Shown = MenuMessages(Game.Table.EraseGameStatisticsToolStripMenuItem, "No")
                ' Erasing the statistics asks with two buttons, Yes and No.
                Assert.True(Shown(0).Item2)
                Assert.Equal(3, Settings.NumGamesWonPTeam)

                ' A one-button message after a two-button one shows one button.
                Shown = MenuMessages(Game.Table.ViewGamesOneAndLostToolStripMenuItem, "Right")
                ' FrmMessageBox hides its second and third buttons as it closes, so a two-button
                ' question leaves no extra button on the next message.
                Assert.False(Shown(0).Item2)

                MenuMessages(Game.Table.EraseGameStatisticsToolStripMenuItem, "Yes")
                ' Reload shows that the zeros were saved, not only set in memory.
                Settings.Reload()
                Assert.Equal(0, Settings.NumGamesWonPTeam)
                Assert.Equal(0, Settings.NumGamesWonWTeam)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameAndVersion()
        OnUiThread(
            Sub()
                Dim Shown As String = ""
                Dim Ticker As Timer = Acting(
                    Function()
                        If Not Game.AboutBox1.Visible Then Return False
                        Shown = Game.AboutBox1.LabelProductName.Text + " " + Game.AboutBox1.LabelVersion.Text
                        ClickLater(Game.AboutBox1.OKButton)
                        Return True
                    End Function)
                Game.Table.Show()
                Game.Table.AboutToolStripMenuItem.PerformClick()
                ' ProductName and Version come from the assembly's information, which
                ' AboutBox1_Load puts on its labels.
                Assert.Equal("Bid Euchre Version 2.0.0.0", Shown)
                Assert.False(Game.AboutBox1.Visible)
            End Sub)
    End Sub

End Class

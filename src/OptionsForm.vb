''' <summary>
''' Lets the player edit the four seat names, the target score and the sound and animation switches,
''' filling the controls from My.Settings on Load and writing them back on OK. OK saves the names
''' and copies them onto the Table form before it checks the score, so a rejected score still keeps
''' the new names. Cancel reloads the stored settings and closes the form.
''' </summary>
Public Class OptionsForm
    Private Sub OptionsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsOK.Click
        'We want the player details to change instantly if the player changes the settings...
        My.Settings.PlayersName = PlayerNameTxtBox.Text
        My.Settings.PartnerName = PartnerNameTxtBox.Text
        My.Settings.WestName = WestNameTxtBox.Text
        My.Settings.EastName = EastNameTxtBox.Text
        My.Settings.Save()
        'We need to change all of the player details on the table...
        Table.LblEName.Text = My.Settings.EastName
        Table.LblName.Text = My.Settings.PartnerName
        Table.lblWname.Text = My.Settings.WestName
        Table.LblSname.Text = My.Settings.PlayersName
        'Now the target score...
        If Not IsNumeric(TargetScoreTxt.Text) OrElse TargetScoreTxt.Text < 10 OrElse TargetScoreTxt.Text > 100 Then
            MsgBox(My.Settings.PlayersName + " " + "your target score must be a number between 10 and 100")
            Exit Sub
        End If
        ' Any value that passes the check fits in a Byte, but a fraction also passes: "12.5"
        ' becomes 12, because CByte rounds halves to the even number.
        My.Settings.TargetScore = CByte(TargetScoreTxt.Text)
        My.Settings.Save()
        Table.LblTargetScore.Text = "Target: " + CStr(My.Settings.TargetScore)
        'we need to show the target score on the table...
        Table.LblTargetScoreII.Text = CStr(My.Settings.TargetScore)
        'Sound and Animation... 
        If RBSoundON.Checked = True Then
            My.Settings.SoundOn = True
        Else
            My.Settings.SoundOn = False
        End If
        If RBAniOn.Checked = True Then
            My.Settings.AnimOn = True
        Else
            My.Settings.AnimOn = False
        End If
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub OptionsCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsCancel.Click
        ' Reload reads the stored values back, dropping any in-memory setting changes that were
        ' not saved.
        My.Settings.Reload()
        Me.Close()
    End Sub

    Private Sub OptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PlayerNameTxtBox.Text = My.Settings.PlayersName
        PartnerNameTxtBox.Text = My.Settings.PartnerName
        WestNameTxtBox.Text = My.Settings.WestName
        EastNameTxtBox.Text = My.Settings.EastName
        TargetScoreTxt.Text = CStr(My.Settings.TargetScore)
        If My.Settings.AnimOn = True Then
            RBAniOn.Checked = True
        Else
            RBAniOn.Checked = False
        End If
        If My.Settings.SoundOn = True Then
            RBSoundON.Checked = True
        Else
            RBSoundON.Checked = False
        End If
    End Sub

    Private Sub TargetScoreTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TargetScoreTxt.TextChanged

    End Sub
End Class

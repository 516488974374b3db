''' <summary>
''' Main menu form whose buttons open the game table or options modally while the menu is hidden,
''' show help, or exit the application.
''' </summary>
Public Class EBTable

    Private Sub EBNewGame_Click(sender As Object, e As EventArgs) Handles EBNewGame.Click
        Using GameTable As New Table
            Me.Hide()
            Table.ShowDialog()
            Table.BringToFront()
        End Using
    End Sub
    Private Sub EBExit_Click(sender As Object, e As EventArgs) Handles EBExit.Click
        Application.Exit()
    End Sub
    Private Sub EBOptions_Click(sender As Object, e As EventArgs) Handles EBOptions.Click
        Using OptionsPopUp As New OptionsForm
            Me.Hide()
            ' ShowDialog blocks until options close, so the menu reappears only afterwards.
            OptionsPopUp.ShowDialog()
            Me.Show()
        End Using
    End Sub

    Private Sub HelpBtn_Click(sender As Object, e As EventArgs) Handles HelpBtn.Click
        Help1.ShowDialog()
    End Sub

    Private Sub EBTable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = True
    End Sub

    Private Sub EBNewGame_KeyDown(sender As Object, e As KeyEventArgs) Handles EBNewGame.KeyDown

        If e.KeyCode = Keys.Return Then

            ' Enter triggers nothing here unless the form has an AcceptButton assigned.
            If Me.AcceptButton IsNot Nothing Then
                Me.AcceptButton.PerformClick()
            End If
        End If
    End Sub

End Class

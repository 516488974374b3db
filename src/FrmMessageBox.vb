Public Class FrmMessageBox

    ' Message tells MBox's caller which button was clicked: 0 for the first, 1 and 2 for the others.
    Private Sub BtnOne_Click(sender As Object, e As EventArgs) Handles BtnOne.Click
        Message = 0
        Me.Close()
    End Sub

    Private Sub BtnTwo_Click(sender As Object, e As EventArgs) Handles BtnTwo.Click
        Message = 1
        Me.Close()
    End Sub

    Private Sub BtnThree_Click(sender As Object, e As EventArgs) Handles BtnThree.Click
        Message = 2
        Me.Close()
    End Sub

    ' MBox only ever shows the second and third buttons, so they are hidden again for the next
    ' message.
    Private Sub FrmMessageBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        BtnTwo.Visible = False
        BtnThree.Visible = False
    End Sub
End Class

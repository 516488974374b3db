Module ModMessagMsgBox
    Public Message, Result As Short
    Public Const TITLE As String = "Thai Dummy"
    Public Const ERRORMSG As String = "Error"
    ' parameters  MBox 
    'MsgBox.Text, MsgBox.Button1, MsgBox.Button2, MsgBox.Button3, MsgBox.Icon, MsgBox.Title
    Public Function MBox(ByVal Mtxt As String, ByVal Mbut0 As String, ByVal Mbut1 As String, ByVal Mbut2 As String,
                         ByVal Micon As Integer, ByVal Mtitle As String) As Integer

        With FrmMessageBox

            .RTBMessage.Text = Mtxt
            .LblTitle.Text = "   " & Mtitle
            .BtnOne.Text = Mbut0
            .BtnTwo.Text = Mbut1
            .BtnThree.Text = Mbut2

            ' select picturebox
            If Micon = 1 Then
                ' Any other Micon value shows no image; the form's default instance would otherwise
                ' keep the previous call's.
                .PictureBox1.Image = My.Resources.MSGBInfo
            ElseIf Micon = 2 Then
                .PictureBox1.Image = My.Resources.MsgboxQuestion
            Else
                .PictureBox1.Image = Nothing
            End If

            'Show ok or cancel buttons 
            If Not (Mbut1 = "") Then
                .BtnTwo.Visible = True
            End If
            ' A Nothing caption equals "" in Visual Basic, so it counts as empty; an empty caption
            ' leaves the button's visibility unchanged.
            If Not (Mbut2 = "") Then
                .BtnThree.Visible = True
            End If
        End With

        'MsgBox ShoW
        FrmMessageBox.ShowDialog()
    End Function

End Module

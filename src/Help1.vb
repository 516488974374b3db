' How to play: the help window of the start screen and the table's Help menu. Close, Escape and
' Enter close it through BtnClose's DialogResult.
Public Class Help1

End Class

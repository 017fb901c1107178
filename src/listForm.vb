''' <summary>
''' Main window: the user writes in contentText, and the emoji picker inserts its codes there.
''' </summary>
Public Class listForm
    ''' <summary>
    ''' Opens the picker; a click on one of its cells inserts that cell's code at contentText's caret.
    ''' </summary>
    Private Sub emojiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emojiButton.Click
        emoji.Show()
    End Sub
End Class

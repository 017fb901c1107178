Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Mono's Windows Forms is not safe with forms made on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class EmojiTests
    ''' <summary>Shows listForm and opens the picker with its button, as the user does.</summary>
    Private Shared Function OpenPicker(ByVal text As String) As Global.Mymixi.emoji
        Dim main = Global.Mymixi.My.MyProject.Forms.listForm
        main.Show()
        main.contentText.Text = text
        main.emojiButton.PerformClick()
        Return Global.Mymixi.My.MyProject.Forms.emoji
    End Function

    ''' <summary>Raises PictureBox1's MouseClick as a left click at (x, y) would.</summary>
    Private Shared Sub ClickAt(ByVal picker As Global.Mymixi.emoji, ByVal x As Integer, ByVal y As Integer)
        Dim onMouseClick = GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        onMouseClick.Invoke(picker.PictureBox1, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub ClickOnCellReplacesSelectionAndClosesPicker()
        Dim picker = OpenPicker("abcdef")
        Dim contentText = Global.Mymixi.My.MyProject.Forms.listForm.contentText
        contentText.Select(2, 2)
        ClickAt(picker, 100, 50)
        Assert.Equal("ab[m:137]ef", contentText.Text)
        Assert.True(picker.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClickOutsideCellsShowsNoticeAndKeepsPickerOpen()
        Dim picker = OpenPicker("abc")
        Dim notice As String = Nothing
        ' The notice is modal: close it from a timer so that the run never waits for a person.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms
                                            If f.Modal Then
                                                notice = f.Text
                                                f.Close()
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            ClickAt(picker, 200, 230)
        End Using
        Assert.Equal("絵文字", notice)
        Assert.Equal("abc", Global.Mymixi.My.MyProject.Forms.listForm.contentText.Text)
        Assert.True(picker.Visible)
        Assert.Equal("11,12", picker.TextBox1.Text)
        picker.Close()
    End Sub
End Class

''' <summary>
''' Number-pad keys 1, 2 and 3 each show the matching level form and hide this selector; any other
''' key is ignored and the selector stays shown.
''' </summary>
Public Class LevelSelect

    Private Sub LevelSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.NumPad1 Then
            Level1.Show()
            Me.Hide()
        ElseIf e.KeyCode = Keys.NumPad2 Then
            Level2.Show()
            Me.Hide()
        ElseIf e.KeyCode = Keys.NumPad3 Then
            Level3.Show()
            Me.Hide()
        Else
        End If

    End Sub
End Class

''' <summary>
''' Title screen: Space shows the character selection form, and the X key or the X button ends the
''' whole program at once.
''' </summary>
Public Class Start

    Private Sub Start_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Space Then
        Charselect.Show()

        ElseIf e.KeyCode = Keys.X Then
            End
        Else
        End If

    End Sub

    Private Sub X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X.Click
        End
    End Sub
End Class

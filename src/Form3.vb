Public Class Form3

    ''' <summary>
    ''' Hides this window and the panel, Form2, after Form2.zalraLin runs.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Form2.zalraLin()
        Me.Hide()
        Form2.Hide()
    End Sub

    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        Label5.Cursor = Cursors.Hand
    End Sub
End Class

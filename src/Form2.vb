''' <summary>
''' Companion panel beside the widget; its label opens the upgrade dialog, Form3.
''' </summary>
Public Class Form2

    Public Sub zalraLin()
        Process.Start("http://www.zalralin.com")
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Form3.Show()
    End Sub
End Class

''' <summary>
''' Shows which player lost, using Form1.whoLost when the form loads; the button closes this form
''' first and then has Form1 restart the game.
''' </summary>
Public Class FinishedGameForm

    Private Sub FinishedGameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "You lost the game, " & Form1.whoLost
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
        ' A new game starts with 5 lives each.
        Form1.RestartGame()
    End Sub
End Class

''' <summary>
''' Shows a life-lost message naming Form1.whoLost, then on Button1 closes itself and calls
''' Form1.ResumeGame.
''' </summary>
Public Class LostLifeForm

    Private Sub LostLifeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' whoLost is read only at load, so it must be set before this form is shown.
        Label1.Text = "You lost a life, " & Form1.whoLost
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
        Form1.ResumeGame()

    End Sub
End Class

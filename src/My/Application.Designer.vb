Namespace My

    Partial Friend Class MyApplication

        'Form1 is the arena, and the game ends when it closes.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Laser_Tag.Form1
        End Sub
    End Class
End Namespace

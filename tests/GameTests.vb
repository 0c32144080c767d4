Imports System.Reflection
Imports Laser_Tag.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms' default instances through their own events: keys through Form1's KeyDown
''' and KeyUp, the timers through their Tick, and the small forms' buttons.
''' </summary>
Public Class GameTests
    ''' <summary>
    ''' Form1's default instance, created anew by the constructor for each test, so no test sees
    ''' another's positions, lives or lasers.
    ''' </summary>
    Private ReadOnly Game As Laser_Tag.Form1

    Public Sub New()
        ' Setting a My.Forms default instance to Nothing disposes it, and the next read creates a
        ' fresh form, so all three forms start from their designer state.
        MyProject.Forms.LostLifeForm = Nothing
        MyProject.Forms.FinishedGameForm = Nothing
        MyProject.Forms.Form1 = Nothing
        Game = MyProject.Forms.Form1
        ' Showing the form raises its Load event, so any setup done there has run before a test
        ' starts.
        Game.Show()
    End Sub

    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        ' The protected On* methods raise the matching events, so handlers bound with Handles run
        ' exactly as they would for real input. BindingFlags.NonPublic is what lets GetMethod find
        ' these protected members inherited from Control and Timer.
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Private Sub Press(ByVal key As Keys)
        Raise(Game, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Private Sub Release(ByVal key As Keys)
        Raise(Game, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    Private Sub Tick(Optional ByVal times As Integer = 1)
        For n = 1 To times
            Raise(Game.Timer1, "OnTick", EventArgs.Empty)
        Next
    End Sub

    Private Function Lasers() As List(Of Control)
        Dim found As New List(Of Control)
        For Each thing As Control In Game.Controls
            ' Lasers are recognised only by a Name containing "Laser", so a count here includes
            ' every such control, whichever player fired it.
            If thing.Name.Contains("Laser") Then found.Add(thing)
        Next
        Return found
    End Function

    ' Puts both players in the open row under PictureBox21, Player2 to the left facing Player1,
    ' and fires Player2's laser until it hits.
    Private Sub HitPlayer1()
        ' Both players sit 8 px below PictureBox21's bottom edge, and Player1 is 60 px right of
        ' Player2, which puts them on the same row for the laser to cross.
        Dim row = Game.PictureBox21.Bottom + 8
        Game.Player2.Location = New Point(Game.PictureBox21.Right + 10, row)
        Game.Player1.Location = New Point(Game.Player2.Right + 60, row)
        Press(Keys.F)
        For n = 1 To 20
            ' Timer1 is found stopped after a hit, so the loop ends as soon as the hit lands; 20
            ' ticks is only a cap.
            If Not Game.Timer1.Enabled Then Exit For
            Tick()
        Next
    End Sub

    ' Fires three lasers for each player while the timers are stopped, so they all stay on the form.
    Private Sub FireVolley()
        For n = 1 To 3
            ' A Timer2 tick reopens the fire gate, so each pass adds one laser per player.
            Raise(Game.Timer2, "OnTick", EventArgs.Empty)
            Press(Keys.L)
            Press(Keys.F)
        Next
        Assert.Equal(7, Lasers().Count)
    End Sub

    <Fact>
    Public Sub StartOpensForm1AsTheMainForm()
        ' The instance built by the constructor is dropped, so the form that Run creates as the
        ' main form is the same default instance that the test reads.
        MyProject.Forms.Form1 = Nothing
        Dim form1 = MyProject.Forms.Form1
        Dim app = MyProject.Application
        Dim mainForm As Form = Nothing, image1 As Image = Nothing, image2 As Image = Nothing
        Dim opened As EventHandler = Sub()
                                         mainForm = app.ApplicationContext.MainForm
                                         ' The image1 check records only the first idle pass after
                                         ' the form is shown. Closing the main form then ends Run.
                                         If image1 Is Nothing AndAlso mainForm.Visible Then
                                             image1 = form1.Player1.Image
                                             image2 = form1.Player2.Image
                                             mainForm.Close()
                                         End If
                                     End Sub
        AddHandler System.Windows.Forms.Application.Idle, opened
        app.Run(New String() {})
        ' Application.Idle is a shared event, so the handler must be removed or it would fire
        ' during later tests.
        RemoveHandler System.Windows.Forms.Application.Idle, opened
        Assert.Same(form1, mainForm)
        ' At the start, both images are 21 by 22; a turn swaps this to 22 by 21.
        Assert.Equal(New Size(21, 22), image1.Size)
        Assert.Equal(New Size(21, 22), image2.Size)
    End Sub

    <Fact>
    Public Sub MoveStepsWhileHeldAndStopsAtWallsAndEdges()
        Dim start = Game.Player1.Location
        Press(Keys.Left)
        Tick()
        ' One tick with Left held moves Player1 2 px to the left. After the key is released, the
        ' next tick leaves it where it is.
        Assert.Equal(start.X - 2, Game.Player1.Left)
        Release(Keys.Left)
        Tick()
        Assert.Equal(start.X - 2, Game.Player1.Left)

        ' PictureBox17 stands just left of Player1's start: held Left stops there.
        For n = 1 To 20
            Press(Keys.Left)
            Tick()
        Next
        ' Player1 moves in 2 px steps, so the range allows it to stop a little short of, or just
        ' past, the wall's right edge.
        Assert.InRange(Game.Player1.Left, Game.PictureBox17.Right - 2, Game.PictureBox17.Right + 1)

        Game.Player1.Location = New Point(1, Game.PictureBox21.Bottom + 8)
        Press(Keys.Left)
        Tick(5)
        ' Player1 starts at x = 1, and five 2 px steps stop at 0 instead of going below it.
        Assert.Equal(0, Game.Player1.Left)
        Assert.Equal(5, Game.myDirection1)
    End Sub

    <Fact>
    Public Sub TurnNeedsTheSameKeyReleasedAndPressedAgain()
        Press(Keys.Up)
        Release(Keys.Up)
        Press(Keys.Up)
        Assert.Equal(3, Game.p1Angle)
        Assert.Equal(New Size(22, 21), Game.Player1.Image.Size)

        Press(Keys.Down)
        ' Pressing Down while Up is still held does not change the angle.
        Assert.Equal(3, Game.p1Angle)
        Assert.Equal(4, Game.myDirection1)

        Release(Keys.Up)
        Press(Keys.Right)
        Press(Keys.Up)
        ' Pressing Right between releasing Up and pressing it again leaves the angle unchanged.
        Assert.Equal(3, Game.p1Angle)
        Assert.Equal(New Size(22, 21), Game.Player1.Image.Size)
    End Sub

    <Fact>
    Public Sub FireSendsOneLaserPerGateThatMovesUntilAWall()
        ' Player1 starts facing left, against PictureBox17.
        Press(Keys.L)
        Dim first = Lasers().Single()
        ' The laser appears flush against Player1's left side. Because PictureBox17 is right
        ' there, one tick removes it.
        Assert.Equal(Game.Player1.Left, first.Right)
        Tick()
        Assert.Empty(Lasers())

        Press(Keys.Up)
        Release(Keys.Up)
        Press(Keys.Up)
        Release(Keys.Up)
        Press(Keys.L)
        ' A laser was already fired since the last Timer2 tick, so this L press adds no laser.
        Assert.Empty(Lasers())
        Raise(Game.Timer2, "OnTick", EventArgs.Empty)
        Press(Keys.L)
        ' The second L press also adds nothing, because only one laser is allowed per Timer2 tick.
        Press(Keys.L)
        Dim laser = Lasers().Single()
        Assert.Equal(Game.Player1.Top, laser.Bottom)
        Dim top = laser.Top
        Tick()
        ' A laser fired upward moves 5 px for each Timer1 tick.
        Assert.Equal(top - 5, laser.Top)
    End Sub

    <Fact>
    Public Sub HitCostsALifeAndOkResumes()
        Dim start1 = Game.Player1.Location, start2 = Game.Player2.Location
        Press(Keys.Up)
        Release(Keys.Up)
        Press(Keys.Up)
        HitPlayer1()

        Assert.False(Game.Timer1.Enabled)
        Assert.False(Game.Timer2.Enabled)
        Assert.Equal(4, Game.p1Lives)
        Assert.Equal(5, Game.p2Lives)
        Assert.Equal("Lives: 4", Game.Label1.Text)
        Assert.True(MyProject.Forms.LostLifeForm.Visible)
        Assert.Equal("You lost a life, player 1!", MyProject.Forms.LostLifeForm.Label1.Text)

        ' The lasers fired while paused must all be gone once OK is clicked.
        FireVolley()
        MyProject.Forms.LostLifeForm.Button1.PerformClick()
        Assert.Equal(start1, Game.Player1.Location)
        Assert.Equal(start2, Game.Player2.Location)
        Assert.Equal(1, Game.p1Angle)
        Assert.Equal(New Size(21, 22), Game.Player1.Image.Size)
        Assert.Empty(Lasers())
        Assert.True(Game.Timer1.Enabled)
        Assert.True(Game.Timer2.Enabled)
        ' Resuming restores positions, the angle and the image, but keeps the lost life.
        Assert.Equal(4, Game.p1Lives)
    End Sub

    <Fact>
    Public Sub LastLifeEndsTheGameAndPlayAgainRestarts()
        Dim start1 = Game.Player1.Location, start2 = Game.Player2.Location
        Release(Keys.S)
        Release(Keys.Left)
        ' With one life left, the next hit ends the game instead of opening LostLifeForm.
        Game.p1Lives = 1
        HitPlayer1()

        Assert.False(Game.Timer1.Enabled)
        Assert.False(Game.Timer2.Enabled)
        Assert.True(MyProject.Forms.FinishedGameForm.Visible)
        Assert.Equal("You lost the game, player 1!", MyProject.Forms.FinishedGameForm.Label1.Text)

        FireVolley()
        MyProject.Forms.FinishedGameForm.Button1.PerformClick()
        ' Play again restores 5 lives to each player and puts everything back in place.
        Assert.Equal(5, Game.p1Lives)
        Assert.Equal(5, Game.p2Lives)
        Assert.Equal(start1, Game.Player1.Location)
        Assert.Equal(start2, Game.Player2.Location)
        Assert.Empty(Lasers())
        Assert.False(Game.SPressed Or Game.LeftPressed)
        Assert.True(Game.Timer1.Enabled)
        Assert.True(Game.Timer2.Enabled)
    End Sub
End Class

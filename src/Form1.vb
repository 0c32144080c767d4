''' <summary>
''' Runs a two-player arena game on one form: each player drives a figure with four keys and fires
''' lasers that fly straight until they meet a wall, leave the form or hit a player. KeyDown and
''' KeyUp set shared fields such as direction codes, facing angles and key flags, turn the figures'
''' images and create lasers. Timer1's tick reads those fields to push players off walls, move
''' players by 2 pixels and lasers by 5, and take lives on hits. Timer2 reopens the fire locks that
''' the shooting methods close. Lasers are PictureBoxes added at run time and found again only by
''' the text "Laser" at characters 2 to 6 of their names, and RestartGame and ResumeGame put
''' positions, angles, flags, lasers and timers back to a starting state.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Direction codes read by Timer1: 1 moves left, 2 right, 3 up, 4 down, each by 2 pixels per
    ''' tick, and 5 means stand still. KeyDown sets 1 to 4, while KeyUp, the edge checks and the
    ''' collision checks set 5.
    ''' </summary>
    Public myDirection1 As Integer, myDirection2 As Integer
    ''' <summary>
    ''' Set by Checkp1Collision and Checkp2Collision when a player touches a wall or the other
    ''' player. The movement step in Timer1 skips one move while it is True and clears it only in
    ''' directions 1 to 4, so under direction 5 it stays True until the player next tries to move.
    ''' </summary>
    Public p1Intersect As Boolean, p2Intersect As Boolean
    ''' <summary>
    ''' The eight direction flags turn True on KeyUp and are read by the next KeyDown to decide
    ''' whether to turn the figure. LPressed and FPressed are the fire locks of players 1 and 2, set
    ''' by the shooting methods and cleared by Timer2.
    ''' </summary>
    Public LeftPressed As Boolean, RightPressed As Boolean, UpPressed As Boolean, DownPressed As Boolean, APressed As Boolean, DPressed As Boolean, WPressed As Boolean, SPressed As Boolean, LPressed As Boolean, FPressed As Boolean
    ''' <summary>
    ''' Facing angle per player: 1 left, 2 right, 3 up, 4 down, matching the laser tags L, R, U and
    ''' D. Each turn rotates the current image from the old angle to the new one, so the angle has
    ''' to keep describing the image as it is now; the rotatedImage fields only hold the image while
    ''' it is being turned.
    ''' </summary>
    Public p1Angle As Integer, p2Angle As Integer, rotatedImage1 As Image, rotatedImage2 As Image
    Public i As Integer 'number of lasers, used as a name for the laser object
    ''' <summary>
    ''' Set to 5 by RestartGame, lowered by one per laser hit in Timer1 and shown on Label1 and
    ''' Label2 at the end of each Timer1 tick.
    ''' </summary>
    Public p1Lives As Integer, p2Lives As Integer
    ''' <summary>
    ''' Text naming the player who was just hit, written before LostLifeForm or FinishedGameForm is
    ''' shown.
    ''' </summary>
    Public whoLost As String
    ''' <summary>
    ''' Captured once in Form1_Load and used by RestartGame and ResumeGame to put both players back.
    ''' </summary>
    Public startLocation1 As Point, startLocation2 As Point

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The players' places in the designer are where every game and every life starts.
        startLocation1 = Player1.Location
        startLocation2 = Player2.Location
        ' RestartGame moves the players to the start locations, so these must be read before it is
        ' called; otherwise the fields would still be (0, 0).
        RestartGame()
    End Sub

    ''' <summary>
    ''' Each tick runs in a fixed order: collisions, laser hits, form edges, player movement, then
    ''' laser movement and the lives labels. Collisions come before movement so that a player found
    ''' touching a wall this tick is stopped before it could take another 2-pixel step into it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Collission detection between walls
        Checkp1Collision(PictureBox2)
        Checkp1Collision(PictureBox4)
        Checkp1Collision(PictureBox7)
        Checkp1Collision(PictureBox8)
        Checkp1Collision(PictureBox11)
        Checkp1Collision(PictureBox12)
        Checkp1Collision(PictureBox13)
        Checkp1Collision(PictureBox14)
        Checkp1Collision(PictureBox15)
        Checkp1Collision(PictureBox16)
        Checkp1Collision(PictureBox17)
        Checkp1Collision(PictureBox18)
        Checkp1Collision(PictureBox19)
        Checkp1Collision(PictureBox20)
        Checkp1Collision(PictureBox21)
        Checkp1Collision(PictureBox22)
        Checkp1Collision(PictureBox23)
        Checkp1Collision(PictureBox24)
        Checkp1Collision(PictureBox25)
        Checkp1Collision(PictureBox26)
        ' Players also collide with each other: Player2 is tested as an obstacle for Player1 here,
        ' and Player1 for Player2 below, so each is pushed by its own check.
        Checkp1Collision(Player2)
        Checkp2Collision(PictureBox2)
        Checkp2Collision(PictureBox4)
        Checkp2Collision(PictureBox7)
        Checkp2Collision(PictureBox8)
        Checkp2Collision(PictureBox11)
        Checkp2Collision(PictureBox12)
        Checkp2Collision(PictureBox13)
        Checkp2Collision(PictureBox14)
        Checkp2Collision(PictureBox15)
        Checkp2Collision(PictureBox16)
        Checkp2Collision(PictureBox17)
        Checkp2Collision(PictureBox18)
        Checkp2Collision(PictureBox19)
        Checkp2Collision(PictureBox20)
        Checkp2Collision(PictureBox21)
        Checkp2Collision(PictureBox22)
        Checkp2Collision(PictureBox23)
        Checkp2Collision(PictureBox24)
        Checkp2Collision(PictureBox25)
        Checkp2Collision(PictureBox26)
        Checkp2Collision(Player1)
        'End of Collission detection between walls

        'Detection of when lasers hit the wall
        For Each thing In New ArrayList(Controls)
            If TypeOf thing Is PictureBox Then 'check the type of the object thing
                ' Lasers are found by name alone: any PictureBox whose characters 2 to 6 read
                ' "Laser", as in "p1Laser3". Every PictureBox on the form therefore needs a name
                ' of at least 7 characters, or SubString throws. The prefix is not looked at, so a
                ' laser from either player can hit either player, its shooter included.
                If thing.Name.SubString(2, 5) = "Laser" Then 'check if thing is "Laser"
                    ' This wall list must match the Checkp1Collision and Checkp2Collision calls
                    ' above. A wall in only one list stops players but not lasers, or the reverse.
                    ' Walls are tested before players, so a laser touching both a wall and a
                    ' player is removed without costing a life.
                    If thing.Bounds.IntersectsWith(PictureBox2.Bounds) Or thing.Bounds.IntersectsWith(PictureBox4.Bounds) Or thing.Bounds.IntersectsWith(PictureBox7.Bounds) Or thing.Bounds.IntersectsWith(PictureBox8.Bounds) Or thing.Bounds.IntersectsWith(PictureBox11.Bounds) Or thing.Bounds.IntersectsWith(PictureBox12.Bounds) Or thing.Bounds.IntersectsWith(PictureBox13.Bounds) Or thing.Bounds.IntersectsWith(PictureBox14.Bounds) Or thing.Bounds.IntersectsWith(PictureBox15.Bounds) Or thing.Bounds.IntersectsWith(PictureBox16.Bounds) Or thing.Bounds.IntersectsWith(PictureBox17.Bounds) Or thing.Bounds.IntersectsWith(PictureBox18.Bounds) Or thing.Bounds.IntersectsWith(PictureBox19.Bounds) Or thing.Bounds.IntersectsWith(PictureBox20.Bounds) Or thing.Bounds.IntersectsWith(PictureBox21.Bounds) Or thing.Bounds.IntersectsWith(PictureBox22.Bounds) Or thing.Bounds.IntersectsWith(PictureBox23.Bounds) Or thing.Bounds.IntersectsWith(PictureBox24.Bounds) Or thing.Bounds.IntersectsWith(PictureBox25.Bounds) Or thing.Bounds.IntersectsWith(PictureBox26.Bounds) Then
                        ' A laser that meets any wall is taken off the form and disposed, so it is
                        ' neither drawn nor moved again.
                        thing.Tag = "" 'reset "Tag"
                        thing.Visible = False 'make invisible
                        Me.Controls.Remove(thing) 'remove thing
                        thing.Dispose()
                    ElseIf thing.Location.Y > Me.Height Or thing.Location.Y < 0 Or thing.Location.X > Me.Width Or thing.Location.X < 0 Then 'if the laser gets to the outside of the Form
                        thing.Tag = "" 'reset "Tag"
                        thing.Visible = False 'make invisible
                        Me.Controls.Remove(thing) 'remove thing
                        thing.Dispose()
                    ElseIf thing.Bounds.IntersectsWith(Player1.Bounds) Then 'if laser hits p1
                        ' Stopping both timers freezes the game while the message form is up. The
                        ' laser that hit is not removed here; ResumeGame and RestartGame clear all
                        ' lasers. The rest of this tick still runs, so a second laser that
                        ' overlaps a player in the same pass takes another life.
                        Timer1.Enabled = False
                        Timer2.Enabled = False
                        p1Lives = p1Lives - 1
                        ' At 0 lives the game is over: the fifth hit takes p1Lives from 1 to 0 and
                        ' shows FinishedGameForm instead of LostLifeForm.
                        If p1Lives <= 0 Then
                            whoLost = "player 1!"
                            FinishedGameForm.Show()
                        Else
                            whoLost = "player 1!"
                            LostLifeForm.Show()
                        End If
                    ElseIf thing.Bounds.IntersectsWith(Player2.Bounds) Then 'if laser hits p2
                        Timer1.Enabled = False
                        Timer2.Enabled = False
                        p2Lives = p2Lives - 1
                        If p2Lives <= 0 Then
                            whoLost = "player 2!"
                            FinishedGameForm.Show()
                        Else
                            whoLost = "player 2!"
                            LostLifeForm.Show()
                        End If
                    End If
                End If
            End If
        Next
        'End of detection of when lasers hit the wall

        'Handling gettings players to edges of the Form
        If Player1.Location.X < 0 Then
            Player1.Location = New Point(Player1.Location.X + 1, Player1.Location.Y)
            myDirection1 = 5
        End If
        If Player1.Location.Y < 0 Then
            Player1.Location = New Point(Player1.Location.X, Player1.Location.Y + 1)
            myDirection1 = 5
        End If
        If Player1.Location.X > 1164 Then
            Player1.Location = New Point(Player1.Location.X - 1, Player1.Location.Y)
            myDirection1 = 5
        End If
        If Player1.Location.Y > 603 Then
            Player1.Location = New Point(Player1.Location.X, Player1.Location.Y - 1)
            myDirection1 = 5
        End If
        If Player2.Location.X < 0 Then
            Player2.Location = New Point(Player2.Location.X + 1, Player2.Location.Y)
            myDirection2 = 5
        End If
        If Player2.Location.Y < 0 Then
            Player2.Location = New Point(Player2.Location.X, Player2.Location.Y + 1)
            myDirection2 = 5
        End If
        If Player2.Location.X > 1164 Then
            Player2.Location = New Point(Player2.Location.X - 1, Player2.Location.Y)
            myDirection2 = 5
        End If
        If Player2.Location.Y > 603 Then
            Player2.Location = New Point(Player2.Location.X, Player2.Location.Y - 1)
            myDirection2 = 5
        End If
        'End of handling gettings players to edges of the Form

        'Handling of players' movement and the checking of "Intersect" variables and making
        Select Case myDirection1
            Case 1
                If p1Intersect = False Then
                    Player1.Left -= 2
                End If
                p1Intersect = False
            Case 2
                If p1Intersect = False Then
                    Player1.Left += 2
                End If
                p1Intersect = False
            Case 3
                If p1Intersect = False Then
                    Player1.Top -= 2
                End If
                p1Intersect = False
            Case 4
                If p1Intersect = False Then
                    Player1.Top += 2
                End If
                p1Intersect = False
            ' Direction 5 leaves the player where it is and does not clear the intersect flag.
            Case 5
                Player1.Location = New Point(Player1.Location)
        End Select
        Select Case myDirection2
            Case 1
                If p2Intersect = False Then
                    Player2.Left -= 2
                End If
                p2Intersect = False
            Case 2
                If p2Intersect = False Then
                    Player2.Left += 2
                End If
                p2Intersect = False
            Case 3
                If p2Intersect = False Then
                    Player2.Top -= 2
                End If
                p2Intersect = False
            Case 4
                If p2Intersect = False Then
                    Player2.Top += 2
                End If
                p2Intersect = False
            Case 5
                Player2.Location = New Point(Player2.Location)
        End Select
        'End of handling of players' movement and the checking of "Intersect" variables and making

        'Loop through everything on the screen and move all lasers
        For Each thing In Controls 'loop through everything on the screen
            If thing.Tag = "L" Then 'the tag of a laser is "L" when it has to go left
                thing.Left = thing.Left - 5
            ElseIf thing.Tag = "R" Then 'the tag of a laser is "R" when it has to go right
                thing.Left = thing.Left + 5
            ElseIf thing.Tag = "U" Then 'the tag of a laser is "U" when it has to go up
                thing.Top = thing.Top - 5
            ElseIf thing.Tag = "D" Then 'the tag of a laser is "D" when it has to go down
                thing.Top = thing.Top + 5
            End If
        Next
        'End of moving all lasers
        Label1.Text = "Lives: " & p1Lives
        Label2.Text = "Lives: " & p2Lives
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Timer is for the shooting of the laser
        If LPressed = True Then
            LPressed = False
        End If
        If FPressed = True Then
            FPressed = False
        End If
        'End of Timer for the shooting of the Laser
    End Sub

    ''' <summary>
    ''' Each key sets its player's direction at once, so holding a key keeps the player moving
    ''' through the key's repeats. The figure turns only when the same key is pressed again after
    ''' its own release, with no other direction key pressed in between, because each direction
    ''' press clears the other seven flags of both players. Example: Player1 faces left, Up is
    ''' pressed and moves it up still facing left; after Up is released and pressed again, the
    ''' figure turns to angle 3.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                myDirection1 = 1
                RightPressed = False
                UpPressed = False
                DownPressed = False
                APressed = False
                DPressed = False
                WPressed = False
                SPressed = False
                If LeftPressed = True Then
                    ' Already facing left, so the image is left as it is.
                    If p1Angle = 1 Then

                    ElseIf p1Angle = 2 Then
                        ' RotateFlip turns the bitmap in place and the assignment hands it back to
                        ' Player1, so rotatedImage1 is only a working reference. RotateNoneFlipXY
                        ' is a half turn, here from right to left.
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.RotateNoneFlipXY)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 3 Then
                        rotatedImage1 = Player1.Image
                        ' Rotate270FlipNone turns 270 degrees clockwise, a quarter turn
                        ' anticlockwise, which takes a figure facing up to facing left.
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 4 Then
                        rotatedImage1 = Player1.Image
                        ' A quarter turn clockwise takes a figure facing down to facing left.
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player1.Image = rotatedImage1
                    End If
                    ' The angle is set after the turn so it keeps describing the image, and the
                    ' flag is cleared so the next turn again needs a release first.
                    p1Angle = 1
                    LeftPressed = False
                Else
                End If
            Case Keys.Right
                myDirection1 = 2
                LeftPressed = False
                UpPressed = False
                DownPressed = False
                APressed = False
                DPressed = False
                WPressed = False
                SPressed = False
                ' Same scheme as Left: each branch turns the image from the current angle to
                ' facing right, and angle 2 needs no turn.
                If RightPressed = True Then
                    If p1Angle = 1 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.RotateNoneFlipXY)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 2 Then
                    ElseIf p1Angle = 3 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 4 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player1.Image = rotatedImage1
                    End If
                    p1Angle = 2
                    RightPressed = False
                Else
                End If
            Case Keys.Up
                myDirection1 = 3
                LeftPressed = False
                RightPressed = False
                DownPressed = False
                APressed = False
                DPressed = False
                WPressed = False
                SPressed = False
                ' Turns to facing up: clockwise from left, anticlockwise from right, a half turn
                ' from down.
                If UpPressed = True Then
                    If p1Angle = 1 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 2 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 3 Then
                    ElseIf p1Angle = 4 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Player1.Image = rotatedImage1
                    End If
                    p1Angle = 3
                    UpPressed = False
                Else
                End If
            Case Keys.Down
                myDirection1 = 4
                LeftPressed = False
                RightPressed = False
                UpPressed = False
                APressed = False
                DPressed = False
                WPressed = False
                SPressed = False
                ' Turns to facing down: anticlockwise from left, clockwise from right, a half turn
                ' from up.
                If DownPressed = True Then
                    If p1Angle = 1 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 2 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 3 Then
                        rotatedImage1 = Player1.Image
                        rotatedImage1.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Player1.Image = rotatedImage1
                    ElseIf p1Angle = 4 Then

                    End If
                    p1Angle = 4
                    DownPressed = False
                Else
                End If
            ' Player 2's keys mirror player 1's, with A, D, W and S for left, right, up and down,
            ' and use p2Angle and Player2's image. Like player 1's keys, they clear the other
            ' player's flags too.
            Case Keys.A 'player 2 movement
                myDirection2 = 1
                LeftPressed = False
                RightPressed = False
                UpPressed = False
                DownPressed = False
                DPressed = False
                WPressed = False
                SPressed = False
                If APressed = True Then
                    If p2Angle = 1 Then

                    ElseIf p2Angle = 2 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.RotateNoneFlipXY)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 3 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 4 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player2.Image = rotatedImage2
                    End If
                    p2Angle = 1
                    APressed = False
                Else
                End If
            Case Keys.D
                myDirection2 = 2
                LeftPressed = False
                RightPressed = False
                UpPressed = False
                DownPressed = False
                APressed = False
                WPressed = False
                SPressed = False
                If DPressed = True Then
                    If p2Angle = 1 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.RotateNoneFlipXY)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 2 Then

                    ElseIf p2Angle = 3 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 4 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player2.Image = rotatedImage2
                    End If
                    p2Angle = 2
                    DPressed = False
                Else
                End If
            Case Keys.W
                myDirection2 = 3
                LeftPressed = False
                RightPressed = False
                UpPressed = False
                DownPressed = False
                APressed = False
                DPressed = False
                SPressed = False
                If WPressed = True Then
                    If p2Angle = 1 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 2 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 3 Then

                    ElseIf p2Angle = 4 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Player2.Image = rotatedImage2
                    End If
                    p2Angle = 3
                    WPressed = False
                Else
                End If
            Case Keys.S
                myDirection2 = 4
                LeftPressed = False
                RightPressed = False
                UpPressed = False
                DownPressed = False
                APressed = False
                DPressed = False
                WPressed = False
                If SPressed = True Then
                    If p2Angle = 1 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 2 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 3 Then
                        rotatedImage2 = Player2.Image
                        rotatedImage2.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Player2.Image = rotatedImage2
                    ElseIf p2Angle = 4 Then

                    End If
                    p2Angle = 4
                    SPressed = False
                Else
                End If
            ' L and F only try to fire; the fire locks decide whether a laser is made.
            Case Keys.L 'Shooting lasers
                Shootp1Laser()
            Case Keys.F
                Shootp2Laser()
        End Select
    End Sub

    ''' <summary>
    ''' Releasing any of a player's direction keys stops that player, even if another of its keys is
    ''' still down, until a KeyDown sets a new direction. It also arms that key's flag, so the key's
    ''' next press turns the figure.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Left
                myDirection1 = 5
                LeftPressed = True
            Case Keys.Right
                myDirection1 = 5
                RightPressed = True
            Case Keys.Up
                myDirection1 = 5
                UpPressed = True
            Case Keys.Down
                myDirection1 = 5
                DownPressed = True
            Case Keys.A
                myDirection2 = 5
                APressed = True
            Case Keys.D
                myDirection2 = 5
                DPressed = True
            Case Keys.W
                myDirection2 = 5
                WPressed = True
            Case Keys.S
                myDirection2 = 5
                SPressed = True
        End Select
    End Sub

    ''' <summary>
    ''' Each of the four blocks tests the player's top-left corner against a band around the
    ''' obstacle and, when it falls inside, nudges the player 1 pixel (right, left, up, down in that
    ''' order), stops it with direction 5 and sets p1Intersect. The blocks run one after another on
    ''' the already nudged position, so their pushes can add up or cancel; the stop and the flag are
    ''' what keep the player from stepping further in.
    ''' </summary>
    Public Sub Checkp1Collision(ByRef src As System.Windows.Forms.PictureBox)
        ' Example: a wall at X 100 and 20 wide, and Player1 30 wide at X 75. 75 > 100 - 30 + 1 =
        ' 71 and 75 < 120, so if the Y test also holds, Player1 is moved to X 76.
        If Player1.Location.X > (src.Location.X - Player1.Width + 1) And Player1.Location.X < (src.Location.X + src.Size.Width) And Player1.Location.Y > (src.Location.Y - Player1.Height + 1) And Player1.Location.Y < (src.Location.Y + src.Size.Height) Then
            Player1.Top = Player1.Top
            Player1.Left = Player1.Left + 1
            myDirection1 = 5
            p1Intersect = True
        End If
        If Player1.Location.X < (src.Location.X + Player1.Width - 1) And Player1.Location.X > (src.Location.X - src.Size.Width) And Player1.Location.Y > (src.Location.Y - Player1.Height + 1) And Player1.Location.Y < (src.Location.Y + src.Size.Height) Then
            Player1.Top = Player1.Top
            Player1.Left = Player1.Left - 1
            myDirection1 = 5
            p1Intersect = True
        End If
        If Player1.Location.Y > (src.Location.Y - Player1.Height) And Player1.Location.Y < (src.Location.Y + src.Size.Width - Player1.Width) And Player1.Location.X > (src.Location.X - Player1.Width) And Player1.Location.X < (src.Location.X + src.Size.Width) Then
            Player1.Top = Player1.Top - 1
            Player1.Left = Player1.Left
            myDirection1 = 5
            p1Intersect = True
        End If
        If Player1.Location.Y < (src.Location.Y + src.Size.Height) And Player1.Location.Y > (src.Location.Y + src.Size.Height - Player1.Height) And Player1.Location.X > (src.Location.X - Player1.Width) And Player1.Location.X < (src.Location.X + src.Size.Width) Then
            Player1.Top = Player1.Top + 1
            Player1.Left = Player1.Left
            myDirection1 = 5
            p1Intersect = True
        End If
    End Sub

    ''' <summary>
    ''' These are the same tests as Checkp1Collision, for Player2 and p2Intersect.
    ''' </summary>
    Public Sub Checkp2Collision(ByRef src As System.Windows.Forms.PictureBox)
        If Player2.Location.X > (src.Location.X - Player2.Width + 1) And Player2.Location.X < (src.Location.X + src.Size.Width) And Player2.Location.Y > (src.Location.Y - Player2.Height + 1) And Player2.Location.Y < (src.Location.Y + src.Size.Height) Then
            Player2.Top = Player2.Top
            Player2.Left = Player2.Left + 1
            myDirection2 = 5
            p2Intersect = True
        End If
        If Player2.Location.X < (src.Location.X + Player2.Width - 1) And Player2.Location.X > (src.Location.X - src.Size.Width) And Player2.Location.Y > (src.Location.Y - Player2.Height + 1) And Player2.Location.Y < (src.Location.Y + src.Size.Height) Then
            Player2.Top = Player2.Top
            Player2.Left = Player2.Left - 1
            myDirection2 = 5
            p2Intersect = True
        End If
        If Player2.Location.Y > (src.Location.Y - Player2.Height) And Player2.Location.Y < (src.Location.Y + src.Size.Width - Player2.Width) And Player2.Location.X > (src.Location.X - Player2.Width) And Player2.Location.X < (src.Location.X + src.Size.Width) Then
            Player2.Top = Player2.Top - 1
            Player2.Left = Player2.Left
            myDirection2 = 5
            p2Intersect = True
        End If
        If Player2.Location.Y < (src.Location.Y + src.Size.Height) And Player2.Location.Y > (src.Location.Y + src.Size.Height - Player2.Height) And Player2.Location.X > (src.Location.X - Player2.Width) And Player2.Location.X < (src.Location.X + src.Size.Width) Then
            Player2.Top = Player2.Top + 1
            Player2.Left = Player2.Left
            myDirection2 = 5
            p2Intersect = True
        End If
    End Sub

    ''' <summary>
    ''' LPressed limits Player1 to one laser until the next Timer2 tick clears it. Key repeats in
    ''' between fire nothing. Timer2 keeps the WinForms default interval of 100 ms.
    ''' </summary>
    Public Sub Shootp1Laser()
        If LPressed = False Then
            Createp1Laser()
            LPressed = True
        End If
    End Sub

    ''' <summary>
    ''' Same lock as Shootp1Laser, with FPressed for player 2.
    ''' </summary>
    Public Sub Shootp2Laser()
        If FPressed = False Then
            Createp2Laser()
            FPressed = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a yellow bar twice as long as the player is wide and half as thick as it is high,
    ''' laid along the facing angle, flush against the player on that side and centred on it. Its
    ''' tag makes Timer1 move it. Example: Player1 at (100, 200), 40 by 40, angle 1: the laser is 80
    ''' by 20, at Left 100 - 80 = 20 and Top 200 + 20 - 10 = 210, with tag L.
    ''' </summary>
    Public Sub Createp1Laser()
        Dim myLaser As New PictureBox
        With myLaser
            .Name = "p1Laser" & i
            If p1Angle = 1 Or p1Angle = 2 Then
                ' The / operator gives a Double, which is rounded back to Integer; an odd height
                ' such as 25 gives 12.5, which rounds to the even 12.
                .Size = New Size(Player1.Width * 2, Player1.Height / 2)
            ElseIf p1Angle = 3 Or p1Angle = 4 Then
                .Size = New Size(Player1.Height / 2, Player1.Width * 2)
            End If
            .BackColor = Color.Yellow
            If p1Angle = 1 Then
                .Left = Player1.Left - .Width
                .Top = Player1.Top + Player1.Height / 2 - .Height / 2
                .Tag = "L"
            ElseIf p1Angle = 2 Then
                .Left = Player1.Left + Player1.Width
                .Top = Player1.Top + Player1.Height / 2 - .Height / 2
                .Tag = "R"
            ElseIf p1Angle = 3 Then
                .Left = Player1.Left + Player1.Width / 2 - .Width / 2
                .Top = Player1.Top - .Height
                .Tag = "U"
            ElseIf p1Angle = 4 Then
                .Left = Player1.Left + Player1.Width / 2 - .Width / 2
                .Top = Player1.Top + Player1.Height
                .Tag = "D"
            End If
            .BorderStyle = BorderStyle.FixedSingle
            .Visible = True
            ' Adding the box to Controls is what lets Timer1's loops find the laser; BringToFront
            ' draws it above walls and players.
            Controls.Add(myLaser)
            .BringToFront()
            ' i only keeps laser names apart within a round. Both players share it, and ResumeGame
            ' and RestartGame reset it to 1.
            i = i + 1
        End With

    End Sub

    ''' <summary>
    ''' Same as Createp1Laser, measured from Player2 and p2Angle.
    ''' </summary>
    Public Sub Createp2Laser()
        Dim myLaser As New PictureBox
        With myLaser
            .Name = "p2Laser" & i
            If p2Angle = 1 Or p2Angle = 2 Then
                .Size = New Size(Player2.Width * 2, Player2.Height / 2)
            ElseIf p2Angle = 3 Or p2Angle = 4 Then
                .Size = New Size(Player2.Height / 2, Player2.Width * 2)
            End If
            .BackColor = Color.Yellow
            If p2Angle = 1 Then
                .Left = Player2.Left - .Width
                .Top = Player2.Top + Player2.Height / 2 - .Height / 2
                .Tag = "L"
            ElseIf p2Angle = 2 Then
                .Left = Player2.Left + Player2.Width
                .Top = Player2.Top + Player2.Height / 2 - .Height / 2
                .Tag = "R"
            ElseIf p2Angle = 3 Then
                .Left = Player2.Left + Player2.Width / 2 - .Width / 2
                .Top = Player2.Top - .Height
                .Tag = "U"
            ElseIf p2Angle = 4 Then
                .Left = Player2.Left + Player2.Width / 2 - .Width / 2
                .Top = Player2.Top + Player2.Height
                .Tag = "D"
            End If
            .BorderStyle = BorderStyle.FixedSingle
            .Visible = True
            Controls.Add(myLaser)
            .BringToFront()
            i = i + 1
        End With

    End Sub

    ''' <summary>
    ''' This puts the players back at startLocation1 and startLocation2, removes all lasers, turns
    ''' the figures back to angles 1 and 2, clears every key flag and restarts both timers. Lives
    ''' are kept.
    ''' </summary>
    Public Sub ResumeGame()
        Player1.Location = startLocation1
        Player2.Location = startLocation2
        ' Lasers are removed through a copy of Controls, since the live collection changes inside
        ' the loop.
        For Each thing In New ArrayList(Controls)
            If TypeOf thing Is PictureBox Then 'check the type of the object thing 
                If thing.Name.SubString(2, 5) = "Laser" Then 'check if thing is "Laser" 
                    Me.Controls.Remove(thing)
                    thing.Dispose()
                End If
            End If
        Next
        i = 1
        ' Turns Player1 back to facing left from whatever angle it has, with the same turns as the
        ' Left key.
        If p1Angle = 1 Then

        ElseIf p1Angle = 2 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.RotateNoneFlipXY)
            Player1.Image = rotatedImage1
        ElseIf p1Angle = 3 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Player1.Image = rotatedImage1
        ElseIf p1Angle = 4 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Player1.Image = rotatedImage1
        End If
        p1Angle = 1
        ' Turns Player2 back to facing right from whatever angle it has, with the same turns as
        ' the D key.
        If p2Angle = 1 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.RotateNoneFlipXY)
            Player2.Image = rotatedImage2
        ElseIf p2Angle = 2 Then

        ElseIf p2Angle = 3 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Player2.Image = rotatedImage2
        ElseIf p2Angle = 4 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Player2.Image = rotatedImage2
        End If
        p2Angle = 2
        myDirection1 = 5
        myDirection2 = 5
        p1Intersect = False
        p2Intersect = False
        LeftPressed = False
        RightPressed = False
        UpPressed = False
        DownPressed = False
        APressed = False
        DPressed = False
        WPressed = False
        SPressed = False
        LPressed = False
        FPressed = False
        ' The timers restart only after all state is reset, so the first tick sees the players at
        ' their starts with direction 5.
        Timer1.Enabled = True
        Timer2.Enabled = True
        For Each thing In New ArrayList(Controls)
            If TypeOf thing Is PictureBox Then
                If thing.Name.SubString(2, 5) = "Laser" Then
                    Me.Controls.Remove(thing)
                    thing.Dispose()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does what ResumeGame does, and also sets both players to 5 lives; Form1_Load calls it to
    ''' start the first game.
    ''' </summary>
    Public Sub RestartGame()
        Player1.Location = startLocation1
        Player2.Location = startLocation2
        i = 1
        ' On the first call from Form1_Load both angles are still 0 and match no branch, so the
        ' designer images are kept and simply taken as angles 1 and 2.
        If p1Angle = 1 Then

        ElseIf p1Angle = 2 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.RotateNoneFlipXY)
            Player1.Image = rotatedImage1
        ElseIf p1Angle = 3 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Player1.Image = rotatedImage1
        ElseIf p1Angle = 4 Then
            rotatedImage1 = Player1.Image
            rotatedImage1.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Player1.Image = rotatedImage1
        End If
        p1Angle = 1
        If p2Angle = 1 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.RotateNoneFlipXY)
            Player2.Image = rotatedImage2
        ElseIf p2Angle = 2 Then

        ElseIf p2Angle = 3 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Player2.Image = rotatedImage2
        ElseIf p2Angle = 4 Then
            rotatedImage2 = Player2.Image
            rotatedImage2.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Player2.Image = rotatedImage2
        End If
        p2Angle = 2
        myDirection1 = 5
        myDirection2 = 5
        p1Intersect = False
        p2Intersect = False
        LeftPressed = False
        RightPressed = False
        UpPressed = False
        DownPressed = False
        APressed = False
        DPressed = False
        WPressed = False
        SPressed = False
        LPressed = False
        FPressed = False
        rotatedImage1 = New Bitmap(My.Resources.p1___blue)
        rotatedImage2 = New Bitmap(My.Resources.p2___red)
        ' Lives are only set here, so a lost life followed by ResumeGame keeps the counts, while a
        ' restart fills them again.
        p1Lives = 5
        p2Lives = 5
        Timer1.Enabled = True
        Timer2.Enabled = True
        ' Timer ticks run on the same UI thread, so no tick can run between enabling the timers
        ' above and this clean-up.
        For Each thing In New ArrayList(Controls)
            If TypeOf thing Is PictureBox Then
                If thing.Name.SubString(2, 5) = "Laser" Then
                    Me.Controls.Remove(thing)
                    thing.Dispose()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reopens both fire locks on each tick, so each player can fire at most one laser per Timer2
    ''' interval. While Timer2 is stopped after a hit, a lock that is set stays set until ResumeGame
    ''' or RestartGame clears it.
    ''' </summary>
    Private Sub Timer2_Tick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If LPressed = True Then
            LPressed = False
        End If
        If FPressed = True Then
            FPressed = False
        End If
    End Sub
End Class

''' <summary>
''' Runs a lane-dodging car game on one form. Arrow-key timers move the player's car sideways while
''' the roadmover timer scrolls six road tiles and three racemover timers drop oncoming cars, and
''' each car that passes the bottom adds one point to the shared score. The shared speed field,
''' recomputed from score on every road tick, sets how fast the tiles and cars fall. Hitting any
''' oncoming car calls endgame, and Timer1 and Timer2 read score to show level messages and a win at
''' 125. The replay button rebuilds every control and reruns the load handler, so the game state
''' starts over.
''' </summary>
Public Class courseBleu1
    Dim speed As Integer
    ''' <summary>
    ''' Holds the road tiles filled at load; the scroll loop only uses indexes 0 to 5.
    ''' </summary>
    Dim road(7) As PictureBox
    Dim score As Integer = 0

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs)
        PictureBox7.Hide()
        PictureBox8.Visible = True
        Button1.Visible = False
        roadmover.Start()
        racemover1.Start()
        racemover2.Start()
        racemover3.Start()
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs)
        PictureBox8.Hide()
        PictureBox7.Visible = True
        Button1.Visible = True
        roadmover.Stop()
        racemover1.Stop()
        racemover2.Stop()
        racemover3.Stop()
    End Sub

    Private Sub courseBleu1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Resources.tutu, AudioPlayMode.BackgroundLoop)
        ' Starting scroll step in pixels per roadmover tick; roadmover_Tick replaces it as the
        ' score grows.
        speed = 5

        road(0) = PictureBox1
        road(1) = PictureBox2
        road(2) = PictureBox3
        road(3) = PictureBox4
        road(4) = PictureBox5
        road(5) = PictureBox6
    End Sub

    Private Sub roadmover_Tick(sender As Object, e As EventArgs) Handles roadmover.Tick
        For i As Integer = 0 To 5
            road(i).Top += speed
            ' A tile that has slid past the bottom of the form is moved just above the top edge,
            ' at minus its own height, so the six tiles cycle as an endless road.
            If road(i).Top >= Me.Height Then
                road(i).Top = 0 - road(i).Height
            End If
        Next


        ' Each band maps a score range to a speed and is tested on every tick; for example, a
        ' score of 25 matches only the 20-to-30 band and sets speed 7.
        If score > 0 And score < 10 Then
            speed = 5
        End If

        If score > 10 And score < 20 Then
            speed = 6
        End If

        If score > 20 And score < 30 Then
            speed = 7
        End If
        If score > 30 And score < 50 Then
            speed = 9
        End If

        If score > 50 And score < 70 Then
            speed = 11
        End If

        If score > 70 And score < 90 Then
            speed = 13
        End If
        If score > 90 And score < 110 Then
            speed = 15
        End If

        If score > 110 And score < 130 Then
            speed = 17
        End If
        If score > 130 And score < 150 Then
            speed = 19
        End If

        If score > 150 And score < 170 Then
            speed = 21
        End If
        If score > 170 And score < 190 Then
            speed = 23
        End If

        If score > 190 And score < 210 Then
            speed = 25
        End If

        If score > 210 And score < 230 Then
            speed = 27
        End If
        If score > 230 And score < 250 Then
            speed = 29
        End If

        If score > 250 And score < 270 Then
            speed = 31
        End If
        If score > 270 And score < 290 Then
            speed = 33
        End If


        If score > 310 And score < 330 Then
            speed = 35
        End If


        If score > 330 And score < 350 Then
            speed = 37
        End If

        If score > 350 Then
            speed = 39
        End If


        Label2.Text = "speed" & speed
        ' The player's car is checked against each oncoming car's bounds once per road tick, and
        ' any overlap ends the game.
        If car.Bounds.IntersectsWith(car1.Bounds) Then
            endgame()
        End If

        If car.Bounds.IntersectsWith(car2.Bounds) Then
            endgame()
        End If
        If car.Bounds.IntersectsWith(car3.Bounds) Then
            endgame()
        End If

    End Sub
    ''' <summary>
    ''' Stops the music and all four movement timers and hides both the start and pause images, so
    ''' the run can only restart through Button1.
    ''' </summary>
    Private Sub endgame()
        My.Computer.Audio.Stop()
        Button1.Visible = True

        Label3.Visible = True


        roadmover.Stop()
        racemover1.Stop()
        racemover2.Stop()
        racemover3.Stop()

        PictureBox8.Visible = False
        PictureBox7.Visible = False
    End Sub


    Private Sub courseBleu1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyDown only starts a side timer and KeyUp stops both, so the car slides 5 pixels per
        ' tick for as long as an arrow key is held.
        If e.KeyCode = Keys.Right Then
            Rightside.Start()
        End If
        If e.KeyCode = Keys.Left Then
            Leftside.Start()
        End If
    End Sub

    Private Sub Rightside_Tick(sender As Object, e As EventArgs) Handles Rightside.Tick
        ' Caps the right edge: a car at X 293 moves to 298 and then stops moving right.
        If car.Location.X < 295 Then
            car.Left += 5
        End If
    End Sub

    Private Sub Leftside_Tick(sender As Object, e As EventArgs) Handles Leftside.Tick
        If car.Location.X > 0 Then
            car.Left -= 5
        End If
    End Sub

    Private Sub courseBleu1_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Rightside.Stop()
        Leftside.Stop()
    End Sub

    Private Sub racemover1_Tick(sender As Object, e As EventArgs) Handles racemover1.Tick
        ' speed / 2 is a Double that is rounded back to Integer when assigned, so at speed 5 the
        ' car drops about 2 or 3 pixels per tick; car2 divides by 3 and falls more slowly.
        car1.Top += speed / 2
        If car1.Top >= Me.Height Then
            ' Every car that leaves the bottom scores one point, so score counts the cars dodged
            ' across all three lanes.
            score += 1
            Label1.Text = "score" & score
            ' Respawns the car fully above the top edge with a random extra gap of up to 200
            ' pixels, and at a random X of up to 50.
            car1.Top = 0 - (Math.Ceiling(Rnd() * 200) + car1.Height)
            car1.Left = Math.Ceiling(Rnd() * 50) + 0
        End If
    End Sub
    Private Sub racemover2_Tick(sender As Object, e As EventArgs) Handles racemover2.Tick
        car2.Top += speed / 3
        If car2.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car2.Top = 0 - (Math.Ceiling(Rnd() * 200) + car2.Height)
            ' car2 reappears at about X 81 to 150 and car3 at 181 to 300, keeping the three cars
            ' in separate horizontal bands.
            car2.Left = Math.Ceiling(Rnd() * 70) + 80
        End If
    End Sub
    Private Sub racemover3_Tick(sender As Object, e As EventArgs) Handles racemover3.Tick
        car3.Top += speed / 2
        If car3.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car3.Top = 0 - (Math.Ceiling(Rnd() * 200) + car3.Height)
            car3.Left = Math.Ceiling(Rnd() * 120) + 180
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' These checks test exact scores, so each message appears at its trigger score and is
        ' hidden four points later; for example, the level 1 text shows from 26 to 29.
        If score = 26 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 1"
        End If
        If score = 30 Then
            Label4.Visible = False
        End If

        If score = 51 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 2"
        End If
        If score = 55 Then
            Label4.Visible = False
        End If

        If score = 76 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 3"
        End If
        If score = 80 Then
            Label4.Visible = False
        End If

        If score = 101 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 4"
        End If

        If score = 105 Then
            Label4.Visible = False
        End If


        ' Reaching 125 stops all movement and shows the win picture and text; because the test
        ' uses >=, it repeats on every later tick.
        If score >= 125 Then
            PictureBox9.Visible = True
            Button1.Visible = True

            roadmover.Stop()
            racemover1.Stop()
            racemover2.Stop()
            racemover3.Stop()
            PictureBox8.Visible = False
            PictureBox7.Visible = False
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ GAGNER CAR GAME"
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Label6 shows the level number and switches at the same scores that trigger the
        ' congratulation messages.
        If score = 0 Then
            Label6.Text = "1"
        End If
        If score = 26 Then
            Label6.Text = "2"
        End If
        If score = 51 Then
            Label6.Text = "3"
        End If
        If score = 76 Then
            Label6.Text = "4"
        End If
        If score = 101 Then
            Label6.Text = "5"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        score = 0
        ' The old timers and controls are disposed first, or each replay would leave them ticking
        ' and holding their handles.
        components.Dispose()
        ' Disposing a control removes it from Controls, so index 0 always points at the next one
        ' and the loop ends when the collection is empty.
        While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        End While

        Me.Controls.Clear()

        InitializeComponent()
        ' Reruns the load handler on the fresh controls to restart the music, reset speed and
        ' refill the road array with the new picture boxes.
        courseBleu1_Load(e, e)
        ' The REPLAY button that had the focus is gone; the form takes it back for the arrow keys.
        Me.Focus()



    End Sub

    ''' <summary>
    ''' Starts the road and the three oncoming cars and hides the replay button while they run;
    ''' PictureBox8 becomes the pause control.
    ''' </summary>
    Private Sub PictureBox7_Click_1(sender As Object, e As EventArgs) Handles PictureBox7.Click
        PictureBox7.Hide()
        PictureBox8.Visible = True
        Button1.Visible = False
        roadmover.Start()
        racemover1.Start()
        racemover2.Start()
        racemover3.Start()
    End Sub

    ''' <summary>
    ''' Pauses all movement without resetting score or positions, so PictureBox7 resumes the same
    ''' run.
    ''' </summary>
    Private Sub PictureBox8_Click_1(sender As Object, e As EventArgs) Handles PictureBox8.Click
        PictureBox8.Hide()
        PictureBox7.Visible = True
        Button1.Visible = True
        roadmover.Stop()
        racemover1.Stop()
        racemover2.Stop()
        racemover3.Stop()
    End Sub

    ''' <summary>
    ''' Opens Form4 and closes this one, first stopping the looping background sound started at
    ''' load.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        Form4.Show()
        My.Computer.Audio.Stop()

        Me.Close()
    End Sub
End Class

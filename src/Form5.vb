''' <summary>
''' A dodge game in which the player's car steers around three opponent cars while road tiles scroll
''' down. roadmover moves the tiles, derives speed from score and checks for collisions. racemover1
''' to 3 move the opponents, and each car that leaves the bottom adds a point and reappears above
''' the form in its own horizontal band. Timer1 and Timer2 poll score to show level messages, the
''' level number and the win at 601. PictureBox7 starts the game, PictureBox8 pauses it, and Button1
''' rebuilds the whole form for a replay, with score and speed as the shared state.
''' </summary>
Public Class Form5
    ''' <summary>
    ''' Pixels per roadmover tick for the road tiles; opponents move a half or a third of it.
    ''' Form5_Load sets it to 5, and each road tick may raise it from score.
    ''' </summary>
    Dim speed As Integer
    ''' <summary>
    ''' Bound 8 gives nine slots, 0 to 8, all filled in Form5_Load; the road loop indexes every one,
    ''' so each must be set.
    ''' </summary>
    Dim road(8) As PictureBox
    ''' <summary>
    ''' One point per opponent car that passes the bottom edge; only Button1_Click resets it.
    ''' </summary>
    Dim score As Integer = 0
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Resources.tutu, AudioPlayMode.BackgroundLoop)
        speed = 5
        ' These bindings must be redone whenever InitializeComponent creates new picture boxes,
        ' which is why Button1_Click calls this method again.
        road(0) = PictureBox1
        road(1) = PictureBox2
        road(2) = PictureBox3
        road(3) = PictureBox4
        road(4) = PictureBox5
        road(5) = PictureBox6
        road(6) = PictureBox10
        road(7) = PictureBox11
        road(8) = PictureBox12
    End Sub

    ''' <summary>
    ''' Moves every road tile down by speed, then re-tiers speed from score, and ends the game on
    ''' any overlap with an opponent.
    ''' </summary>
    Private Sub roadmover_Tick(sender As Object, e As EventArgs) Handles roadmover.Tick
        For i = 0 To 8
            road(i).Top += speed
            ' A tile whose top passes the form's bottom is placed with its bottom at the form's
            ' top. For example, with a form height of 600 and a tile height of 40, Top 598 becomes
            ' 603 and is reset to -40.
            If road(i).Top >= Me.Height Then
                road(i).Top = 0 - road(i).Height
            End If
        Next
        ' Each 25-point band maps to a speed, so score 60 gives 7 and anything above 500 gives 43.
        ' The bounds are strict, so scores 0, 25, 50 and the like match no band, and speed keeps
        ' its previous value.
        If score > 0 And score < 25 Then
            speed = 5
        End If
        If score > 25 And score < 50 Then
            speed = 6
        End If
        If score > 50 And score < 75 Then
            speed = 7
        End If
        If score > 75 And score < 100 Then
            speed = 9
        End If
        If score > 100 And score < 125 Then
            speed = 11
        End If
        If score > 125 And score < 150 Then
            speed = 13
        End If
        If score > 150 And score < 175 Then
            speed = 15
        End If
        If score > 175 And score < 200 Then
            speed = 17
        End If
        If score > 200 And score < 225 Then
            speed = 19
        End If
        If score > 225 And score < 250 Then
            speed = 21
        End If
        If score > 250 And score < 275 Then
            speed = 23
        End If
        If score > 275 And score < 300 Then
            speed = 25
        End If
        If score > 300 And score < 325 Then
            speed = 27
        End If
        If score > 325 And score < 350 Then
            speed = 29
        End If
        If score > 350 And score < 375 Then
            speed = 31
        End If
        If score > 375 And score < 400 Then
            speed = 33
        End If
        If score > 400 And score < 425 Then
            speed = 35
        End If
        If score > 425 And score < 450 Then
            speed = 37
        End If
        If score > 450 And score < 475 Then
            speed = 39
        End If
        If score > 475 And score < 500 Then
            speed = 41
        End If
        If score > 500 Then
            speed = 43
        End If
        ' The label joins the word and the number with no space, as in "speed7".
        Label2.Text = "speed" & speed
        ' Collisions are tested only on this timer's ticks. If two opponents overlap in the same
        ' tick, endgame runs twice, repeating the same stops.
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
    ''' Stops the music and all four game timers, shows the replay button and Label3, and hides both
    ''' the start and pause pictures so the run can't be resumed. Rightside, Leftside, Timer1 and
    ''' Timer2 are not stopped here.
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
    Private Sub Form5_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Holding a key repeats KeyDown, and Start on a timer that is already running leaves it
        ' running.
        If e.KeyCode = Keys.Right Then
            Rightside.Start()
        End If
        If e.KeyCode = Keys.Left Then
            Leftside.Start()
        End If
    End Sub

    Private Sub Rightside_Tick(sender As Object, e As EventArgs) Handles Rightside.Tick
        ' The move happens while X is under 295, so the car can end up to 299. For example, from
        ' 293 it steps to 298 and then stops.
        If car.Location.X < 295 Then
            car.Left += 5
        End If
    End Sub

    Private Sub Leftside_Tick(sender As Object, e As EventArgs) Handles Leftside.Tick
        ' From X = 3 one step gives -2, so the car can end a few pixels past the left edge.
        If car.Location.X > 0 Then
            car.Left -= 5
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key stops both directions, even while the other arrow is still held.
    ''' </summary>
    Private Sub Form5_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Rightside.Stop()
        Leftside.Stop()
    End Sub

    Private Sub racemover1_Tick(sender As Object, e As EventArgs) Handles racemover1.Tick
        ' speed / 2 is a Double, and the sum is rounded back to the Integer Top. At speed 6 car1
        ' moves 3 px per tick and car2 2 px. At odd speeds the half-pixel tie rounds to the even
        ' value, so the step can vary.
        car1.Top += speed / 2
        If car1.Top >= Me.Height Then
            ' Points come from an opponent leaving the screen, not from any dodge check.
            score += 1
            Label1.Text = "score" & score
            ' Rnd is below 1, so Ceiling yields 0 to 200 and the car reappears that far plus its
            ' own height above the top. Its Left is then 0 to 50.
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
            ' car2 reappears with Left from 80 to 150.
            car2.Left = Math.Ceiling(Rnd() * 70) + 80
        End If
    End Sub

    Private Sub racemover3_Tick(sender As Object, e As EventArgs) Handles racemover3.Tick
        ' car3 moves at the same rate as car1.
        car3.Top += speed / 2
        If car3.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car3.Top = 0 - (Math.Ceiling(Rnd() * 200) + car3.Height)
            ' car3 reappears with Left from 180 to 300.
            car3.Left = Math.Ceiling(Rnd() * 120) + 180
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Form5_Load sets speed but not score, so score is reset here. A score of 0 also makes
        ' Timer2 show level "1" again.
        score = 0
        ' The old timers and controls are disposed first, or each replay would leave them ticking
        ' and holding their handles.
        components.Dispose()
        ' Disposing a control removes it from Controls, so index 0 is always the next one and
        ' Count falls to 0.
        While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        End While
        Me.Controls.Clear()
        InitializeComponent()
        ' Rerunning the load handler restarts the music, sets speed back to 5 and points road at
        ' the new picture boxes. The sender argument is unused.
        Form5_Load(e, e)
        ' The REPLAY button that had the focus is gone; the form takes it back for the arrow keys.
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Starts or resumes the game. Positions and speed are left as they were, so a paused run
    ''' continues where it stopped.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        PictureBox7.Hide()
        PictureBox8.Visible = True
        Button1.Visible = False
        roadmover.Start()
        racemover1.Start()
        racemover2.Start()
        racemover3.Start()
    End Sub

    ''' <summary>
    ''' Pauses the four game timers and offers the replay button while paused.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        PictureBox8.Hide()
        PictureBox7.Visible = True
        Button1.Visible = True
        roadmover.Stop()
        racemover1.Stop()
        racemover2.Stop()
        racemover3.Stop()
    End Sub

    ''' <summary>
    ''' Polls score with exact equality. The level-N message shows at 25N+1 and hides at 25N+5, so
    ''' score 51 shows level 2 and 55 hides it. A message appears only if a tick sees that exact
    ''' score.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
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
        If score = 126 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 5"
        End If
        If score = 130 Then
            Label4.Visible = False
        End If
        If score = 151 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 6"
        End If
        If score = 155 Then
            Label4.Visible = False
        End If
        If score = 176 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 7"
        End If
        If score = 180 Then
            Label4.Visible = False
        End If
        If score = 201 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 8"
        End If
        If score = 205 Then
            Label4.Visible = False
        End If
        If score = 226 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 9"
        End If
        If score = 230 Then
            Label4.Visible = False
        End If
        If score = 251 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 10"
        End If
        If score = 255 Then
            Label4.Visible = False
        End If
        If score = 276 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 11"
        End If
        If score = 280 Then
            Label4.Visible = False
        End If
        If score = 301 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 12"
        End If
        If score = 305 Then
            Label4.Visible = False
        End If

        If score = 326 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 13"
        End If
        If score = 330 Then
            Label4.Visible = False
        End If
        If score = 351 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 14"
        End If
        If score = 355 Then
            Label4.Visible = False
        End If
        If score = 376 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 15"
        End If
        If score = 380 Then
            Label4.Visible = False
        End If
        If score = 401 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 16"
        End If
        If score = 405 Then
            Label4.Visible = False
        End If
        If score = 426 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 17"
        End If
        If score = 430 Then
            Label4.Visible = False
        End If
        If score = 451 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 18"
        End If
        If score = 455 Then
            Label4.Visible = False
        End If
        If score = 476 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 19"
        End If
        If score = 480 Then
            Label4.Visible = False
        End If
        If score = 501 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 20"
        End If
        If score = 505 Then
            Label4.Visible = False
        End If
        If score = 526 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 21"
        End If
        If score = 530 Then
            Label4.Visible = False
        End If
        If score = 551 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 22"
        End If
        If score = 555 Then
            Label4.Visible = False
        End If
        If score = 576 Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 23"
        End If
        If score = 580 Then
            Label4.Visible = False
        End If
        ' Reaching 601, or passing it between two ticks, stops the game timers but not this one, so
        ' this block runs again on every tick after the win.
        If score >= 601 Then
            ' Unlike endgame, this does not stop the music or show Label3.
            PictureBox9.Visible = True
            Button1.Visible = True
            roadmover.Stop()
            racemover1.Stop()
            racemover2.Stop()
            racemover3.Stop()
            PictureBox8.Visible = False
            PictureBox7.Visible = False
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ GAGNER LE JEU CAR GAME 2.0"
        End If
    End Sub


    ''' <summary>
    ''' At each exact threshold the label gets (score - 1) \ 25 + 1, so 126 gives 6 and 576 gives
    ''' 24. Between thresholds it keeps its last value, and 601 or more gives 25.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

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
        If score = 126 Then
            Label6.Text = "6"
        End If
        If score = 151 Then
            Label6.Text = "7"
        End If
        If score = 176 Then
            Label6.Text = "8"
        End If
        If score = 201 Then
            Label6.Text = "9"
        End If
        If score = 226 Then
            Label6.Text = "10"
        End If
        If score = 251 Then
            Label6.Text = "11"
        End If
        If score = 276 Then
            Label6.Text = "12"
        End If
        If score = 301 Then
            Label6.Text = "13"
        End If
        If score = 326 Then
            Label6.Text = "14"
        End If
        If score = 351 Then
            Label6.Text = "15"
        End If
        If score = 376 Then
            Label6.Text = "16"
        End If
        If score = 401 Then
            Label6.Text = "17"
        End If
        If score = 426 Then
            Label6.Text = "18"
        End If
        If score = 451 Then
            Label6.Text = "19"
        End If
        If score = 476 Then
            Label6.Text = "20"
        End If
        If score = 501 Then
            Label6.Text = "21"
        End If
        If score = 526 Then
            Label6.Text = "22"
        End If
        If score = 551 Then
            Label6.Text = "23"
        End If
        If score = 576 Then
            Label6.Text = "24"
        End If
        If score >= 601 Then
            Label6.Text = "25"
        End If
    End Sub

    Private Sub car3_Click(sender As Object, e As EventArgs) Handles car3.Click

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' The background-loop music is stopped explicitly because playback is not tied to the
        ' form.
        Form4.Show()
        My.Computer.Audio.Stop()
        Me.Close()
    End Sub
End Class

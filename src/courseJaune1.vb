''' <summary>
''' Runs a top-down driving game on one form: three opponent cars scroll down while the player's car
''' is steered with the arrow keys, and touching any of them ends the game. roadmover_Tick scrolls
''' the road tiles, turns the shared score into speed and tests for collisions. The three racemover
''' ticks each move one car at a fraction of speed and add a point whenever that car leaves the
''' bottom. Timer1 and Timer2 read score to show level banners, the level number and the win at 601.
''' PictureBox7 and PictureBox8 start and pause the game timers, and Button1 rebuilds the whole form
''' for a replay.
''' </summary>
Public Class courseJaune1
    ''' <summary>
    ''' Pixels the road moves per roadmover tick; the opponent cars move by half or a third of it.
    ''' </summary>
    Dim speed As Integer
    Dim road(7) As PictureBox
    ''' <summary>
    ''' Gains one point per opponent car that passes the bottom edge, and drives speed, banners and
    ''' the level label; Button1 resets it to 0.
    ''' </summary>
    Dim score As Integer = 0
    Private Sub courseJaune1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The loop keeps playing until Audio.Stop runs in endgame or PictureBox10_Click.
        My.Computer.Audio.Play(My.Resources.tutu, AudioPlayMode.BackgroundLoop)
        ' Score 0 matches none of the ranges in roadmover_Tick, so this value is the starting
        ' speed until the score reaches 1.
        speed = 5
        ' Load runs again on replay after InitializeComponent, so the array is pointed at the new
        ' PictureBoxes and not the disposed ones.
        road(0) = PictureBox1
        road(1) = PictureBox2
        road(2) = PictureBox3
        road(3) = PictureBox4
        road(4) = PictureBox5
        road(5) = PictureBox6

    End Sub

    Private Sub roadmover_Tick(sender As Object, e As EventArgs) Handles roadmover.Tick
        ' Only slots 0 to 5 are filled by Load, so the loop stops at 5.
        For x As Integer = 0 To 5
            road(x).Top += speed
            ' Wrapping a tile to just above the top makes the road scroll without end: with a form
            ' 500 high and a tile 100 high, a tile reaching Top 500 jumps to -100 and slides back
            ' in.
            If road(x).Top >= Me.Height Then
                road(x).Top = 0 - road(x).Height
            End If
        Next

        ' Each range has strict bounds, so a score on a boundary (10, 20, 50 and so on) matches no
        ' range and speed keeps its previous value; with And, every test is evaluated on each
        ' tick.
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
        ' Scores 290 to 310 match no range, so speed stays at 33 through them.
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
        ' Overlap is tested only on roadmover ticks and uses the full bounding rectangles, so
        ' transparent corners of the images also count as a hit.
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
    ''' Stops the music and all four game timers, shows Button1 and Label3, and hides both the start
    ''' and pause images so only a replay is possible. If two cars hit in the same tick, this runs
    ''' twice and just repeats the same steps.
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

    ''' <summary>
    ''' The keys only start a timer, so the car moves 5 pixels per timer tick and not at the
    ''' keyboard's repeat rate; repeated KeyDown events only re-enable a timer that is already
    ''' running.
    ''' </summary>
    Private Sub courseJaune1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Right Then
            Rightside.Start()
        End If
        If e.KeyCode = Keys.Left Then
            Leftside.Start()
        End If
    End Sub

    Private Sub Rightside_Tick(sender As Object, e As EventArgs) Handles Rightside.Tick

        ' The test runs before the move, so X can end up to 4 past 295: from 294 the car moves to
        ' 299.
        If car.Location.X < 295 Then
            car.Left += 5
        End If
    End Sub

    Private Sub Leftside_Tick(sender As Object, e As EventArgs) Handles Leftside.Tick
        ' The same applies here: from X = 3 the car moves to -2.
        If car.Location.X > 0 Then
            car.Left -= 5
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key stops both directions, not only the arrow key that was let go.
    ''' </summary>
    Private Sub courseJaune1_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Rightside.Stop()
        Leftside.Stop()


    End Sub

    Private Sub racemover1_Tick(sender As Object, e As EventArgs) Handles racemover1.Tick
        ' speed / 2 is a Double, and the sum is rounded back into the Integer Top, so at speed 5 a
        ' step is 2 or 3 pixels.
        car1.Top += speed / 2
        If car1.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            ' Rnd is in [0, 1), so the car restarts between its own height and about 200 pixels
            ' above the top edge, which spaces the cars out.
            car1.Top = -(Math.Ceiling(Rnd() * 200) + car1.Height)
            ' This car's Left stays in 0 to 50; for example, Rnd 0.3 gives Ceiling(15) = 15.
            car1.Left = Math.Ceiling(Rnd() * 50) + 0

        End If
    End Sub

    Private Sub racemover2_Tick(sender As Object, e As EventArgs) Handles racemover2.Tick
        ' Moving at a third of speed makes this car the slowest of the three.
        car2.Top += speed / 3
        If car2.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car2.Top = -(Math.Ceiling(Rnd() * 200) + car2.Height)
            ' This car's Left stays in 80 to 150, to the right of car1's range.
            car2.Left = Math.Ceiling(Rnd() * 70) + 80

        End If

    End Sub

    Private Sub racemover3_Tick(sender As Object, e As EventArgs) Handles racemover3.Tick
        car3.Top += speed / 2
        If car3.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car3.Top = -(Math.Ceiling(Rnd() * 200) + car3.Height)
            ' This car's Left stays in 180 to 300, which lines up with the 295 limit on the
            ' player's car.
            car3.Left = Math.Ceiling(Rnd() * 120) + 180


        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Reset before the rebuild so that the speed table and the banner timers start from level
        ' 1.
        score = 0
        ' The old timers and controls are disposed first, or each replay would leave them ticking
        ' and holding their handles.
        components.Dispose()
        ' Disposing a control removes it from Controls, so index 0 moves on to the next control
        ' each pass; a For Each over the collection would fail as it changed.
        While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        End While
        ' InitializeComponent then creates new controls and timers, and assigning them to the
        ' WithEvents fields hooks every Handles clause again.
        Me.Controls.Clear()
        InitializeComponent()
        ' Neither argument is read by Load, so passing e for both is harmless; Load restarts the
        ' music, sets speed back to 5 and fills road again.
        courseJaune1_Load(e, e)
        ' The REPLAY button that had the focus is gone; the form takes it back for the arrow keys.
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Starts or resumes play: swaps the start image for the pause image and hides Button1, so a
    ''' replay is offered only while paused or after the game ends.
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
    ''' Pauses by stopping the four game timers; score and all positions are kept, so PictureBox7
    ''' resumes exactly where play stopped.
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
    ''' Each level lasts 25 points; its message appears at 25k + 1 and is hidden at 25k + 5, e.g. 26
    ''' to 30. The banner checks use equality, so they rely on score rising one at a time; the win
    ''' holds for any score from 601 on, even one that passed 601 between two ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Level 24 has no banner because reaching 601 triggers the win below.
        If (score = 26) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 1"
        End If
        If (score = 30) Then
            Label4.Visible = False
        End If

        If (score = 51) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 2"
        End If
        If (score = 55) Then
            Label4.Visible = False
        End If

        If (score = 76) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 3"
        End If
        If (score = 80) Then
            Label4.Visible = False
        End If

        If (score = 101) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 4"
        End If
        If (score = 105) Then
            Label4.Visible = False
        End If


        If (score = 126) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 5"
        End If
        If (score = 130) Then
            Label4.Visible = False
        End If


        If (score = 151) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 6"
        End If
        If (score = 155) Then
            Label4.Visible = False
        End If


        If (score = 176) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 7"
        End If
        If (score = 180) Then
            Label4.Visible = False
        End If


        If (score = 201) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 8"
        End If
        If (score = 205) Then
            Label4.Visible = False
        End If


        If (score = 226) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 9"
        End If
        If (score = 230) Then
            Label4.Visible = False
        End If


        If (score = 251) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 10"
        End If
        If (score = 255) Then
            Label4.Visible = False
        End If


        If (score = 276) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 11"
        End If
        If (score = 280) Then
            Label4.Visible = False
        End If


        If (score = 301) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 12"
        End If
        If (score = 305) Then
            Label4.Visible = False
        End If

        If (score = 326) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 13"
        End If
        If (score = 330) Then
            Label4.Visible = False
        End If


        If (score = 351) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 14"
        End If
        If (score = 355) Then
            Label4.Visible = False
        End If


        If (score = 376) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 15"
        End If
        If (score = 380) Then
            Label4.Visible = False
        End If

        If (score = 401) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 16"
        End If
        If (score = 405) Then
            Label4.Visible = False
        End If

        If (score = 426) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 17"
        End If
        If (score = 430) Then
            Label4.Visible = False
        End If

        If (score = 451) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 18"
        End If
        If (score = 455) Then
            Label4.Visible = False
        End If

        If (score = 476) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 19"
        End If
        If (score = 480) Then
            Label4.Visible = False
        End If

        If (score = 501) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 20"
        End If
        If (score = 505) Then
            Label4.Visible = False
        End If


        If (score = 526) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 21"
        End If
        If (score = 530) Then
            Label4.Visible = False
        End If


        If (score = 551) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 22"
        End If
        If (score = 555) Then
            Label4.Visible = False
        End If


        If (score = 576) Then
            Label4.Visible = True
            Label4.Text = "FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 23"
        End If
        If (score = 580) Then
            Label4.Visible = False
        End If

        ' Stops the game timers and shows Button1 in the same way endgame does, but shows
        ' PictureBox9 and the win text in Label4 instead of Label3. Timer1 itself keeps ticking
        ' and repeats this block on each tick.
        If (score >= 601) Then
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
    ''' Sets Label6 to the level number: at each threshold 25k + 1 the level is k + 1, for example
    ''' 126 gives (126 - 1) \ 25 + 1 = 6. Like the banners, it uses equality, so between thresholds
    ''' the label keeps its last text.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If (score = 0) Then
            Label6.Text = "1"
        End If
        If (score = 26) Then
            Label6.Text = "2"
        End If
        If (score = 51) Then
            Label6.Text = "3"
        End If
        If (score = 76) Then
            Label6.Text = "4"
        End If
        If (score = 101) Then
            Label6.Text = "5"
        End If
        If (score = 126) Then
            Label6.Text = "6"
        End If
        If (score = 151) Then
            Label6.Text = "7"
        End If
        If (score = 176) Then
            Label6.Text = "8"
        End If
        If (score = 201) Then
            Label6.Text = "9"
        End If
        If (score = 226) Then
            Label6.Text = "10"
        End If
        If (score = 251) Then
            Label6.Text = "11"
        End If
        If (score = 276) Then
            Label6.Text = "12"
        End If
        If (score = 301) Then
            Label6.Text = "13"
        End If
        If (score = 326) Then
            Label6.Text = "14"
        End If
        If (score = 351) Then
            Label6.Text = "15"
        End If
        If (score = 376) Then
            Label6.Text = "16"
        End If
        If (score = 401) Then
            Label6.Text = "17"
        End If
        If (score = 426) Then
            Label6.Text = "18"
        End If
        If (score = 451) Then
            Label6.Text = "19"
        End If
        If (score = 476) Then
            Label6.Text = "20"
        End If
        If (score = 501) Then
            Label6.Text = "21"
        End If
        If (score = 526) Then
            Label6.Text = "22"
        End If
        If (score = 551) Then
            Label6.Text = "23"
        End If
        If (score = 576) Then
            Label6.Text = "24"
        End If
        ' This uses >= so the final level still shows even if the score passed 601 between two
        ' ticks.
        If (score >= 601) Then
            Label6.Text = "25"
        End If
    End Sub

    ''' <summary>
    ''' The background loop would keep playing after this form closes, so it is stopped before
    ''' switching to Form4.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        Form4.Show()
        My.Computer.Audio.Stop()
        Me.Close()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class

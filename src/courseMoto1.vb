''' <summary>
''' Runs a top-down dodging race on a Windows Forms form: four timers scroll six road strips and
''' drop three enemy cars, while the arrow keys start and stop two more timers that slide the
''' player's car sideways. Each enemy car that passes the bottom edge adds a point to score, which
''' the rest of the form reads: speed rises with it, Timer2 shows the level, and Timer1 raises a
''' banner between levels and ends the run at 601. Any overlap between the player's car and an enemy
''' calls endgame, which halts the four movement timers. PictureBox7 and PictureBox8 start and pause
''' those timers, and Button1 rebuilds the whole form for a replay.
''' </summary>
Public Class courseMoto1
    ''' <summary>
    ''' Pixels the road strips move per roadmover tick; racemover1 and racemover3 move their cars by
    ''' half of it and racemover2 by a third. It is set to 5 at load and then chosen from score in
    ''' roadmover_Tick.
    ''' </summary>
    Dim speed As Integer
    ''' <summary>
    ''' Road strip boxes filled by courseMoto1_Load; slots 0 to 5 are set and looped over, and slots
    ''' 6 and 7 stay Nothing.
    ''' </summary>
    Dim road(7) As PictureBox
    ''' <summary>
    ''' Number of enemy cars that have left the bottom of the form; Button1_Click resets it to 0.
    ''' </summary>
    Dim score As Integer = 0

    Private Sub courseMoto1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The music loops until endgame, PictureBox10 or a replay stops it; a replay starts it
        ' again by calling this method.
        My.Computer.Audio.Play(My.Resources.tutu, AudioPlayMode.BackgroundLoop)
        ' Button1_Click also runs this method as its reset, so speed goes back to 5 and road is
        ' pointed at the freshly created picture boxes.
        speed = 5
        road(0) = PictureBox1
        road(1) = PictureBox2
        road(2) = PictureBox3
        road(3) = PictureBox4
        road(4) = PictureBox5
        road(5) = PictureBox6
    End Sub

    ''' <summary>
    ''' Level n starts at score 25(n - 1) + 1, so level 3 shows at 51. The label changes only on an
    ''' exact match, or from 601 on for the last level, and keeps its text in between.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' At score 0, before any car has passed, the label shows level 1.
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

    ''' <summary>
    ''' Each level banner appears when score equals 25n + 1 and is hidden when score equals 25n + 5;
    ''' for example, the level 1 message shows at 26 and is hidden at 30. At any other score the
    ''' label keeps its last text and visibility.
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
        ' From 601 on, this branch runs on every tick. It stops the road and enemy timers, shows
        ' PictureBox9 and Button1, hides both the play and pause images so neither can restart the
        ' timers, and sets the final banner.
        If score >= 601 Then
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

  
    Private Sub racemover3_Tick(sender As Object, e As EventArgs) Handles racemover3.Tick
        ' car3 falls at the same rate as car1.
        car3.Top += speed / 2
        ' Once the car's top edge reaches the form height, the car is fully off screen: score
        ' counts it, and it is respawned above the top in its own horizontal band.
        If car3.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            ' Math.Ceiling(Rnd() * 200) is 0 to 200, so the car restarts that many pixels above
            ' the point where its bottom edge meets the top of the form; a 60 px car and a draw of
            ' 150 give Top = -210.
            car3.Top = 0 - (Math.Ceiling(Rnd() * 200) + car3.Height)
            ' Right band for car3: Left runs from 180 to 300, while car2 uses 80 to 150 and car1 0
            ' to 50, so the three cars respawn in separate columns.
            car3.Left = Math.Ceiling(Rnd() * 120) + 180
        End If
    End Sub

    Private Sub racemover2_Tick(sender As Object, e As EventArgs) Handles racemover2.Tick
        ' speed / 3 is a Double and is rounded to an Integer when added to Top, with ties going to
        ' the even number: speed 5 gives 1.67 and moves 2 px, and speed 9 moves 3 px.
        car2.Top += speed / 3
        If car2.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car2.Top = 0 - (Math.Ceiling(Rnd() * 200) + car2.Height)
            car2.Left = Math.Ceiling(Rnd() * 70) + 80
        End If
    End Sub

    Private Sub roadmover_Tick(sender As Object, e As EventArgs) Handles roadmover.Tick
        Dim i As Integer
        ' Each strip moves down by speed. Once its Top reaches the form height it is placed
        ' exactly one strip height above the top edge, so the six strips cycle to form an endless
        ' road.
        For i = 0 To 5
            road(i).Top += speed
            If road(i).Top >= Me.Height Then
                road(i).Top = 0 - road(i).Height
            End If

        Next
        ' Speed is picked from score by open ranges. A score on a bound (10, 20, 30, 50 and so on)
        ' or from 290 to 310 matches no range and keeps the previous speed, so score 300 stays at
        ' 33. Score 0 matches none either, so the value set at load holds.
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

        ' These checks run after every road step against all three enemy cars, so one tick can
        ' call endgame up to three times, which repeats the same stops and visibility changes.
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
    ''' Halts play after a crash: stops the music and the four movement timers, shows Button1 and
    ''' Label3, and hides both the play and pause images so the timers can only come back through
    ''' Button1's rebuild.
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
    ''' The arrow keys only start a steering timer; the car keeps sliding at that timer's pace until
    ''' KeyUp stops both timers.
    ''' </summary>
    Private Sub courseMoto1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Right Then
            Rightside.Start()
        End If
        If e.KeyCode = Keys.Left Then
            Leftside.Start()
        End If
    End Sub

    Private Sub Rightside_Tick(sender As Object, e As EventArgs) Handles Rightside.Tick
        ' The car moves 5 px per tick while X is below 295, so it can stop up to 4 px past that
        ' value; from X 293 it ends at 298.
        If car.Location.X < 295 Then
            car.Left += 5
        End If
    End Sub

    Private Sub Leftside_Tick(sender As Object, e As EventArgs) Handles Leftside.Tick
        ' The same 5 px step applies leftward while X is above 0, so from X 3 the car ends at -2.
        If car.Location.X > 0 Then
            car.Left -= 5
        End If
    End Sub

    Private Sub courseMoto1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Any key release stops both directions, including the release of a key that is not an
        ' arrow.
        Rightside.Stop()
        Leftside.Stop()
    End Sub

    Private Sub racemover1_Tick(sender As Object, e As EventArgs) Handles racemover1.Tick
        ' speed / 2 rounds half to even on conversion, so speed 5 moves 2 px per tick and speed 7
        ' moves 4 px.
        car1.Top += speed / 2

        If car1.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car1.Top = 0 - (Math.Ceiling(Rnd() * 200) + car1.Height)
            car1.Left = Math.Ceiling(Rnd() * 50) + 0

        End If
    End Sub

    ''' <summary>
    ''' Play control: swaps itself for the pause image, hides Button1 and starts the road and enemy
    ''' timers; PictureBox8_Click reverses each of these steps.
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
    ''' Leaves the game: Form4 is shown, then the music is stopped and this form is closed.
    ''' </summary>
    Private Sub PictureBox10_Click_1(sender As Object, e As EventArgs) Handles PictureBox10.Click
        Form4.Show()
        My.Computer.Audio.Stop()
        MyBase.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        score = 0
        ' Controls.Clear only detaches the old controls, so they and the old timers are disposed
        ' first, or each replay would leave them ticking and holding their handles.
        ' InitializeComponent builds a full new set, and reassigning the WithEvents fields moves
        ' every handler onto the new timers and controls.
        components.Dispose()
        ' Disposing a control removes it from Controls, so the count falls on each pass and index
        ' 0 is always the next control left.
        While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        End While
        Me.Controls.Clear()
        InitializeComponent()
        ' Load is reused to restart the music, set speed back to 5 and point road at the new
        ' picture boxes; without it, road would still hold the disposed boxes.
        courseMoto1_Load(e, e)
        ' The REPLAY button that had the focus is gone; the form takes it back for the arrow keys.
        Me.Focus()
    End Sub
End Class

''' <summary>
''' Runs a driving game on one form: roadmover scrolls six road tiles downward and wraps them, while
''' racemover1 to racemover3 drop three opposing cars and add a point each time one leaves the
''' bottom edge. The shared score drives the rest: roadmover_Tick maps it to the shared speed used
''' by all four movers, Timer1 and Timer2 poll it for milestone messages and the level number, and a
''' score of 601 or more ends the game with a win. The arrow keys start and stop two small timers
''' that slide the player car sideways. A collision calls endgame, and Button1 rebuilds the whole
''' form from the designer for a replay, while PictureBox7 and PictureBox8 start and pause the
''' movers.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Pixels per tick for the road; the opposing cars move half or a third of it. Set to 5 on load
    ''' and replaced from the score bands in roadmover_Tick.
    ''' </summary>
    Dim speed As Integer
    ''' <summary>
    ''' Eight slots (indexes 0 to 7); Form1_Load fills 0 to 5 and roadmover_Tick walks exactly those
    ''' six.
    ''' </summary>
    Dim road(7) As PictureBox
    ''' <summary>
    ''' One point per opposing car that passes the bottom edge; reset only by Button1_Click.
    ''' </summary>
    Dim score As Integer = 0


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The loop plays until endgame or PictureBox10_Click stops it; Button1_Click starts it
        ' again by calling this handler.
        My.Computer.Audio.Play(My.Resources.tutu, AudioPlayMode.BackgroundLoop)
        ' Starting speed; Button1_Click relies on this reset, since it calls this handler after
        ' rebuilding the controls.
        speed = 5
        ' The array must be refilled after every rebuild, because InitializeComponent creates new
        ' PictureBox objects and the old references point at disposed ones.
        road(0) = PictureBox1
        road(1) = PictureBox2
        road(2) = PictureBox3
        road(3) = PictureBox4
        road(4) = PictureBox5
        road(5) = PictureBox6

    End Sub

    Private Sub roadmover_Tick(sender As Object, e As EventArgs) Handles roadmover.Tick

        ' Only indexes 0 to 5 are filled, so the loop stops at 5.
        For i = 0 To 5
            road(i).Top += speed
            ' Once a tile's top reaches the form's bottom edge it is placed exactly its own height
            ' above the form, so it scrolls back in from the top; a 150-px tile reaching Top 600
            ' on a 600-px-high form restarts at -150.
            If road(i).Top >= Me.Height Then
                road(i).Top = 0 - (road(i).Height)
            End If
        Next
        ' Score bands pick the speed: +1 per band up to 30, then +2 per band of 20; score 45 falls
        ' in 30 to 50 and gives 9. Bounds are strict on both sides, so a score equal to a band
        ' edge matches no band and speed keeps its previous value.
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
       
        ' Shown with no separator, e.g. "speed9".
        Label2.Text = "speed" & speed


        ' Each opposing car is tested against the player car's rectangle on every road tick;
        ' endgame can run more than once in one tick if several cars overlap.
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
    ''' Freezes the game after a crash: the music and all four movers stop, the replay button and
    ''' Label3 appear, and both the start and pause images are hidden so the movers cannot be
    ''' restarted until Button1 rebuilds the form. Timer1 and Timer2 are not touched here.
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


    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The key only starts a timer and the timer does the moving, so motion is steady and does
        ' not follow the keyboard's repeat rate.
        If e.KeyCode = Keys.Right Then
            Rightside.Start()
        End If
        If e.KeyCode = Keys.Left Then
            Leftside.Start()
        End If
    End Sub

    Private Sub Rightside_Tick(sender As Object, e As EventArgs) Handles Rightside.Tick
        ' Steps of 5 px while X is under 295, so a car starting at a multiple of 5 stops at X 295,
        ' and any car stops at 299 at most.
        If car.Location.X < 295 Then
            car.Left += 5
        End If

    End Sub

    Private Sub Leftside_Tick(sender As Object, e As EventArgs) Handles Leftside.Tick
        ' Mirror of Rightside_Tick; from X 3 one step gives -2, so the car can end slightly past
        ' the left edge when X is not a multiple of 5.
        If car.Location.X > 0 Then
            car.Left -= 5
        End If

    End Sub

    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Any key release stops both directions, even if the other arrow is still held.
        Rightside.Stop()
        Leftside.Stop()
    End Sub

    Private Sub racemover1_Tick(sender As Object, e As EventArgs) Handles racemover1.Tick

        ' speed / 2 is a Double; the sum with the Integer Top is rounded to even, so at speed 5
        ' and Top 100 the result 102.5 becomes 102 and the car moves 2 px.
        car1.Top += speed / 2

        If car1.Top >= Me.Height Then
            ' A point is scored whenever a vehicle leaves the bottom edge. Two vehicles can leave
            ' between two polls of Timer1 and Timer2, so an equality check there can be missed.
            score += 1
            Label1.Text = "score" & score
            ' Respawns 0 to 200 px plus its own height above the top edge, so it enters from
            ' off-screen after a random delay.
            car1.Top = 0 - ((Math.Ceiling(Rnd() * 200)) + car1.Height)
            ' car1 takes X 0 to 50; car2 and car3 use their own ranges further right.
            car1.Left = (Math.Ceiling(Rnd() * 50)) + 0
        End If

    End Sub

    Private Sub racemover2_Tick(sender As Object, e As EventArgs) Handles racemover2.Tick

        ' A third of speed, so this car falls slower than car1 and car3; at speed 6 it moves 2 px
        ' per tick.
        car2.Top += speed / 3
        If car2.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car2.Top = 0 - ((Math.Ceiling(Rnd() * 200)) + car2.Height)
            ' X 80 to 150.
            car2.Left = (Math.Ceiling(Rnd() * 70)) + 80
        End If

    End Sub

    Private Sub racemover3_Tick(sender As Object, e As EventArgs) Handles racemover3.Tick


        car3.Top += speed / 2
        If car3.Top >= Me.Height Then
            score += 1
            Label1.Text = "score" & score
            car3.Top = 0 - ((Math.Ceiling(Rnd() * 200)) + car3.Height)
            ' X 180 to 300, which reaches the player car's 295-px right limit.
            car3.Left = Math.Ceiling(Rnd() * 120) + 180
        End If

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' score is a field and survives the rebuild, so it is reset here; speed is reset by
        ' Form1_Load below.
        score = 0
        ' The old timers and controls are disposed first, or each replay would leave them ticking
        ' and holding their handles.
        components.Dispose()
        ' Disposing a control removes it from Controls, so the count drops on each pass and index
        ' 0 is always the next control.
        While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        End While
        Me.Controls.Clear()
        ' Recreates every designer control and timer; assigning them to the WithEvents fields
        ' reattaches the Handles clauses of this class.
        Me.InitializeComponent()
        ' Form1_Load ignores its arguments, so e is passed for both; it refills road and restarts
        ' the music and speed.
        Form1_Load(e, e)
        ' The REPLAY button that had the focus is gone; the form takes it back for the arrow keys.
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Start: hides itself, shows the pause image, hides replay and starts the four movers. Timer1,
    ''' Timer2 and the side timers are not started here.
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
    ''' Pause: the reverse of PictureBox7_Click, also showing the replay button while paused.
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
    ''' Polls score for milestone banners: every 25 points a message appears at 26, 51, up to 576,
    ''' and is hidden 4 points later at 30, 55 and so on.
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
        ' Win: the same freeze as endgame without stopping the music, plus PictureBox9 and a final
        ' message. Timer1 keeps running, so this block repeats on every tick while score stays at
        ' 601 or more.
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

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' At each threshold the level shown is 1 + (score - 1) \ 25, so score 126 shows 6 and
        ' score 0 shows 1. Between thresholds the label keeps its last value.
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
    
    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click

    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click

        ' Leaves the game for Form4, stopping the music first so it does not keep playing after
        ' this form closes.
        Form4.Show()
        My.Computer.Audio.Stop()
        Me.Close()


    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class

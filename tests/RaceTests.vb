''' <summary>
''' What each race does, through all five races as the menu opens them, then the rules it rests on.
''' </summary>
Public Class RaceTests
    Implements IDisposable

    ''' <summary>
    ''' Each test follows the same loop: Open clicks a menu button, the test drives the shown race
    ''' by ticking its timers or raising clicks and keys, it asserts on the race's controls, then
    ''' CloseAll disposes every form and stops the music. Races are the forms' default instances and
    ''' there is one audio player, so CloseAll must run before the next Open; otherwise Open's
    ''' Single would find more than one visible form. Dispose repeats CloseAll, so a failure partway
    ''' through a loop does not leak forms into the next test.
    ''' </summary>
    Private Shared ReadOnly Races As String() = {"Button1", "Button2", "Button3", "Button4", "Button5"}

    ''' <summary>
    ''' Running and Stopped are not opposites: if only some of the four movers are enabled, both
    ''' return False.
    ''' </summary>
    Private Shared Function Running(race As Form) As Boolean
        Return Movers(race).All(Function(t) t.Enabled)
    End Function

    Private Shared Function Stopped(race As Form) As Boolean
        Return Movers(race).All(Function(t) Not t.Enabled)
    End Function

    ''' <summary>
    ''' Placing car1 exactly on the player's car, then ticking roadmover once, is what the tests
    ''' treat as a crash.
    ''' </summary>
    Private Shared Sub Crash(race As Form)
        race.Controls("car1").Location = race.Controls("car").Location
        Tick(Clock(race, "roadmover"))
    End Sub

    <Fact>
    Sub MenuOpensEachRaceWhichLoadsAndRuns()
        ' Kept in the same order as Races, so names(i) is the form that Races(i) opens.
        Dim names = {"Form1", "courseBleu1", "courseJaune1", "courseMoto1", "Form5"}
        For i = 0 To 4
            Dim race = Open(Races(i))
            Assert.Equal(names(i), race.Name)
            Assert.False(MyProject.Forms.Form4.Visible)
            Assert.NotNull(CType(race.Controls("car"), PictureBox).Image)
            Assert.True(MusicPlaying())
            Tick(Clock(race, "roadmover"))
            ' The first road tick after opening already shows speed5.
            Assert.Equal("speed5", race.Controls("Label2").Text)
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub EachRaceWrapsItsStripesAndScoresTheVehiclesThatLeave()
        For Each button In Races
            Dim race = Open(button)
            ' PictureBox1 to 6 are stripes in every race, and Form5 adds 10 to 12. Elsewhere
            ' PictureBox10 is the quit icon, so it is left out.
            Dim strips = {1, 2, 3, 4, 5, 6}.Concat(If(race.Name = "Form5", {10, 11, 12}, {})).
                Select(Function(n) race.Controls("PictureBox" & n)).ToArray()
            For Each strip In strips
                ' At 5 px per tick, a stripe 5 px above the bottom reaches it in one tick and
                ' wraps to minus its own height.
                strip.Top = race.Height - 5
            Next
            Tick(Clock(race, "roadmover"))
            Assert.All(strips, Sub(s) Assert.Equal(-s.Height, s.Top))

            ' Allowed Left ranges for car1, car2 and car3 after each respawns.
            Dim lanes = {(0, 50), (80, 150), (180, 300)}
            For n = 1 To 3
                Dim car = race.Controls("car" & n)
                Dim top = car.Top
                Tick(Clock(race, "racemover" & n))
                Assert.True(car.Top > top)
                ' A vehicle counted only once reads score1, score2 and score3 in turn, because
                ' each earlier one added a point.
                car.Top = race.Height
                Tick(Clock(race, "racemover" & n))
                Assert.Equal("score" & n, race.Controls("Label1").Text)
                Assert.InRange(car.Top, -200 - car.Height, -car.Height)
                Assert.InRange(car.Left, lanes(n - 1).Item1, lanes(n - 1).Item2)
            Next
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub ArrowsSteerWithinTheBoundsAndAnyReleaseStops()
        For Each button In Races
            Dim race = Open(button)
            Dim car = race.Controls("car"), right = Clock(race, "Rightside"), left = Clock(race, "Leftside")
            Press(race, Keys.Right)
            Assert.True(right.Enabled)
            ' Three right ticks from 285 must end at 295, and two left ticks from 3 at -2, which
            ' pins the clamped edges.
            car.Left = 285
            Tick(right, 3)
            Assert.Equal(295, car.Left)
            Press(race, Keys.Left)
            Assert.True(left.Enabled)
            car.Left = 3
            Tick(left, 2)
            Assert.Equal(-2, car.Left)
            ' Space steers nothing, yet releasing it still stops both sides.
            Release(race, Keys.Space)
            Assert.False(right.Enabled OrElse left.Enabled)
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub CrashShowsGameOverAndStopsTheRace()
        For Each button In Races
            Dim race = Open(button)
            Assert.True(MusicPlaying())
            Crash(race)
            Assert.True(race.Controls("Label3").Visible)
            Assert.True(race.Controls("Button1").Visible)
            Assert.True(Stopped(race))
            Assert.False(race.Controls("PictureBox7").Visible OrElse race.Controls("PictureBox8").Visible)
            Assert.False(MusicPlaying())
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub PauseStopsTheMoversAndPlayResumesThem()
        For Each button In Races
            Dim race = Open(button)
            ' PictureBox8 is the pause icon and PictureBox7 the play icon.
            Click(race.Controls("PictureBox8"))
            Assert.True(Stopped(race))
            Assert.True(race.Controls("Button1").Visible)
            Assert.True(race.Controls("PictureBox7").Visible)
            Click(race.Controls("PictureBox7"))
            Assert.True(Running(race))
            Assert.False(race.Controls("Button1").Visible)
            Assert.True(race.Controls("PictureBox8").Visible)
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub ReplayAfterACrashRestartsFromScoreZeroAtSpeedFive()
        For Each button In Races
            Dim race = Open(button)
            ' After 40 points and one road tick the speed is no longer 5, so a reset to speed5
            ' after replay can be seen.
            Score(race, 40)
            Tick(Clock(race, "roadmover"))
            Assert.NotEqual("speed5", race.Controls("Label2").Text)
            Crash(race)
            Dim replay = CType(race.Controls("Button1"), Button)
            ' Giving the replay button focus first means race.Focused proves the click handed
            ' focus back to the form.
            replay.Focus()
            replay.PerformClick()
            Assert.True(race.Focused)
            Assert.False(race.Controls("Label3").Visible)
            Assert.True(Running(race))
            Assert.True(MusicPlaying())
            Dim stripe = race.Controls("PictureBox1"), top = stripe.Top
            Tick(Clock(race, "roadmover"))
            Assert.Equal(top + 5, stripe.Top)
            Assert.Equal("speed5", race.Controls("Label2").Text)
            Score(race, 1)
            Assert.Equal("score1", race.Controls("Label1").Text)
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub LevelBannersShowAndHideAndTheRaceIsWon()
        For Each button In Races
            Dim race = Open(button)
            Dim banner = race.Controls("Label4"), level = race.Controls("Label6")
            ' courseBleu1 is won at 125 points and ends on level 5. Every other race is won at 601
            ' points and ends on level 25.
            Dim win = If(race.Name = "courseBleu1", 125, 601)
            Score(race, 26)
            Assert.True(banner.Visible)
            Assert.Equal("FELICITATION VOUS AVEZ DEPASSER LE NIVEAU 1", banner.Text)
            Assert.Equal("2", level.Text)
            Score(race, 4)
            Assert.False(banner.Visible)
            ' The total is 26 + 4 + (win − 31) = win − 1, for example 600 when win is 601.
            Score(race, win - 31)
            Assert.True(Running(race))
            ' Two cars leave between two polls, so the score steps from one below the win to one
            ' past it.
            For n = 1 To 2
                race.Controls("car" & n).Top = race.Height
                Tick(Clock(race, "racemover" & n))
            Next
            Tick(Clock(race, "Timer1"))
            Tick(Clock(race, "Timer2"))
            Assert.True(race.Controls("PictureBox9").Visible)
            Assert.True(race.Controls("Button1").Visible)
            Assert.StartsWith("FELICITATION VOUS AVEZ GAGNER", banner.Text)
            Assert.True(Stopped(race))
            Assert.Equal(If(win = 125, "5", "25"), level.Text)
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub QuitShowsTheMenuClosesTheRaceAndStopsTheMusic()
        For Each button In Races
            Dim race = Open(button)
            Assert.True(MusicPlaying())
            ' Form5's quit control is Label7; the other races use PictureBox10.
            Click(race.Controls(If(race.Name = "Form5", "Label7", "PictureBox10")))
            Assert.True(race.IsDisposed)
            Assert.True(MyProject.Forms.Form4.Visible)
            Assert.False(MusicPlaying())
            ' The menu is still open, so it also needs closing.
            CloseAll()
        Next
    End Sub

    <Fact>
    Sub SpeedRisesInTiersAndAScoreOnABandEdgeKeepsTheLastSpeed()
        ' Each pair is a cumulative score and the speed label expected after one road tick. For
        ' example, in Form1 a score of 20 still reads speed6 and 21 reads speed7.
        Dim tiers = {("Button1", {(15, "speed6"), (20, "speed6"), (21, "speed7"), (285, "speed33"), (300, "speed33"), (351, "speed39")}),
                     ("Button5", {(30, "speed6"), (50, "speed6"), (51, "speed7"), (480, "speed41"), (501, "speed43")})}
        For Each t In tiers
            Dim race = Open(t.Item1)
            Dim scored = 0
            For Each band In t.Item2
                ' Only the difference is scored, because band scores are totals.
                Score(race, band.Item1 - scored)
                scored = band.Item1
                Tick(Clock(race, "roadmover"))
                Assert.Equal(band.Item2, race.Controls("Label2").Text)
            Next
            CloseAll()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class

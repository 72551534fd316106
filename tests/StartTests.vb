<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Implements IDisposable

    <Fact>
    Sub MenuOpensEachRaceWhichLoadsAndRuns()
        Dim races = {"Button1", "Button2", "Button3", "Button4", "Button5"}
        Dim names = {"Form1", "courseBleu1", "courseJaune1", "courseMoto1", "Form5"}
        For i = 0 To 4
            Dim race = Open(races(i))
            Assert.Equal(names(i), race.Name)
            Assert.False(MyProject.Forms.Form4.Visible)
            Assert.True(MusicPlaying())
            Dim car1 = race.Controls("car1"), stripe = race.Controls("PictureBox1")
            Assert.NotNull(CType(car1, PictureBox).Image)
            Dim top = car1.Top, stripeTop = stripe.Top
            Tick(Clock(race, "racemover1"))
            Tick(Clock(race, "roadmover"))
            Assert.True(car1.Top > top)
            Assert.Equal(stripeTop + 5, stripe.Top)
            Assert.Equal("speed5", race.Controls("Label2").Text)
            CloseAll()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class

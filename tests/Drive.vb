Imports System.Reflection

''' <summary>
''' Drives the game's forms as the program joins them: the menu opens a race through its default
''' instance, and events are raised through the controls' own On... methods.
''' </summary>
Module Drive
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Private Sub Raise(target As Object, owner As Type, method As String, e As EventArgs)
        owner.GetMethod(method, Hidden).Invoke(target, {e})
    End Sub

    Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i = 1 To times
            Raise(timer, GetType(Timer), "OnTick", EventArgs.Empty)
        Next
    End Sub

    Sub Click(control As Control)
        Raise(control, GetType(Control), "OnClick", EventArgs.Empty)
    End Sub

    Sub Press(race As Form, key As Keys)
        Raise(race, GetType(Control), "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub Release(race As Form, key As Keys)
        Raise(race, GetType(Control), "OnKeyUp", New KeyEventArgs(key))
    End Sub

    ''' <summary>Shows the menu and clicks its button for a race; returns the race it shows.</summary>
    Function Open(button As String) As Form
        Dim menu = MyProject.Forms.Form4
        menu.Show()
        CType(menu.Controls(button), Button).PerformClick()
        Return Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Visible AndAlso f IsNot menu)
    End Function

    Function Clock(race As Form, name As String) As Timer
        Return CType(race.GetType().GetProperty(name, Hidden).GetValue(race), Timer)
    End Function

    Function Movers(race As Form) As Timer()
        Return {"roadmover", "racemover1", "racemover2", "racemover3"}.Select(Function(n) Clock(race, n)).ToArray()
    End Function

    ''' <summary>
    ''' Scores points the way the game does: car1 leaves the bottom and racemover1 counts it, then
    ''' Timer1 and Timer2 poll the score.
    ''' </summary>
    Sub Score(race As Form, points As Integer)
        For i = 1 To points
            race.Controls("car1").Top = race.Height
            Tick(Clock(race, "racemover1"))
            Tick(Clock(race, "Timer1"))
            Tick(Clock(race, "Timer2"))
        Next
    End Sub

    Private Function Flag(player As Object, name As String) As Boolean
        Return CBool(GetType(Media.SoundPlayer).GetField(name, Hidden).GetValue(player))
    End Function

    ''' <summary>
    ''' Whether the music that a race started plays. Mono's player starts its loop on another thread,
    ''' which clears a Stop that comes before it, so this first waits until that loop has loaded the
    ''' sound, as it has long before a crash or a quit in a real race.
    ''' </summary>
    Function MusicPlaying() As Boolean
        Dim player = GetType(Devices.Audio).GetField("m_Player", Hidden).GetValue(MyProject.Computer.Audio)
        If player Is Nothing Then Return False
        Dim waited = Stopwatch.StartNew()
        While Not Flag(player, "load_completed") AndAlso waited.ElapsedMilliseconds < 2000
            Threading.Thread.Sleep(5)
        End While
        Return Not Flag(player, "stopped")
    End Function

    ''' <summary>Closes every form and the music that a test left behind.</summary>
    Sub CloseAll()
        MyProject.Computer.Audio.Stop()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub
End Module

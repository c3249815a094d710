''' <summary>
''' Tests an alarm-clock form by typing into its minutes box, clicking its start button and pumping
''' its timers on the test thread. The constructor creates and shows a fresh form for each test, and
''' Dispose disposes it. RingAlarm shortens the form's intervals so that a whole alarm run finishes
''' within PumpUntil's ten-second limit. One test instead launches the built executable under mono
''' and polls xwininfo for its window.
''' </summary>
Public Class AlarmTests
    Implements IDisposable
    Private ReadOnly form As New UselessShit
    ''' <summary>
    ''' Counts the forms CloseBoxes has closed, so that BadInputArmsNothing can check that each bad
    ''' input showed exactly one message box.
    ''' </summary>
    Private boxesClosed As Integer

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Pumps the form's timers until the condition holds, for at most ten seconds.
    Private Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(condition())
    End Sub

    ' Closes every open form but the alarm clock: the message box that MsgBox shows.
    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        ' The list is copied first because closing a form removes it from Application.OpenForms
        ' during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open IsNot form Then open.Close() : boxesClosed += 1
        Next
    End Sub

    Private Sub StartAlarm(ByVal minutes As String)
        form.Minutes.Text = minutes
        form.StartBTN.PerformClick()
    End Sub

    ' Starts a one-minute alarm, lets it go off at once and shortens the wait between messages.
    Private Sub RingAlarm()
        StartAlarm("1")
        ' This is set after the click, so it replaces the interval the click armed and lets the
        ' countdown fire almost at once.
        form.Timer.Interval = 10
        PumpUntil(Function() form.Message_fun.Enabled)
        Assert.False(form.Timer.Enabled)
        form.Message_fun.Interval = 10
    End Sub

    <Fact>
    Public Sub StartOpensTheWindow()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UselessUtility.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                Dim found = False
                ' Sixty tries, half a second apart, give the program about thirty seconds to show
                ' its window.
                For attempt = 1 To 60
                    Threading.Thread.Sleep(500)
                    Assert.False(program.HasExited, "the program ended on start")
                    Using query = Process.Start(New ProcessStartInfo("xwininfo", "-name ""Useless alarmclock""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                        query.WaitForExit()
                        ' An exit code of zero from xwininfo is taken to mean that a window with
                        ' that name exists.
                        found = query.ExitCode = 0
                    End Using
                    If found Then Exit For
                Next
                Assert.True(found, "no ""Useless alarmclock"" window")
                Threading.Thread.Sleep(1000)
                Assert.False(program.HasExited, "the program ended after its window opened")
            Finally
                ' Kill throws on a process that has already exited, hence the check.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartArmsTheTimer()
        StartAlarm("2")
        Assert.False(form.Minutes.Enabled)
        Assert.False(form.StartBTN.Enabled)
        Assert.True(form.Timer.Enabled)
        Assert.Equal(120000, form.Timer.Interval)
    End Sub

    <Fact>
    Public Sub BadInputArmsNothing()
        ' The timer's Tick fires while the modal message box is pumping messages, so it closes the
        ' box and lets StartAlarm return.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, AddressOf CloseBoxes
            closer.Start()
            ' The inputs are empty, non-numeric, fractional and out-of-range values.
            For Each bad In {"", "soon", "0.4", "35792", "-99999999999"}
                Dim before = boxesClosed
                StartAlarm(bad)
                Assert.Equal(before + 1, boxesClosed)
                Assert.False(form.Timer.Enabled)
                Assert.True(form.Minutes.Enabled)
                Assert.True(form.StartBTN.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AlarmShowsTheMessagesThenTakesTheNextRun()
        Dim messages = {"Dude! it's time to wake up", "I'm serius...", "WAKE UP!!!", "Please?", "BLRFDSFGA!", "WAKE UP GOD DAMMIT!", "That's it, I give up"}
        RingAlarm()
        PumpUntil(Function() form.StartBTN.Enabled)
        Assert.Equal(vbNewLine & String.Join(vbNewLine, messages), form.Message.Text)
        Assert.True(form.Minutes.Enabled)
        Assert.False(form.Message_fun.Enabled)

        RingAlarm()
        ' This wait ends only once the text is no longer empty, which shows the second run cleared
        ' the old messages and begins again with the first message.
        PumpUntil(Function() form.Message.Text <> "")
        Assert.Equal(vbNewLine & messages(0), form.Message.Text)
    End Sub
End Class

''' <summary>
''' Turns a number of minutes into a one-shot alarm: the first timer fires once, then a second timer
''' appends one canned line to Message every five seconds. After the last line it re-enables the
''' inputs. message_count is shared between ticks and goes back to zero, so the next run starts at
''' the first line.
''' </summary>
Public Class UselessShit
    Private message_count As Integer = 0
    Private messages() As String = {"Dude! it's time to wake up", "I'm serius...", "WAKE UP!!!", "Please?", "BLRFDSFGA!", "WAKE UP GOD DAMMIT!", "That's it, I give up"}
    Private Sub StartBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartBTN.Click
        If Minutes.Text = Nothing Then MsgBox("Enter a value please...") : Exit Sub
        If Not IsNumeric(Minutes.Text) Then MsgBox("Enter a value please...") : Exit Sub
        ' Integer.MaxValue \ 60000 is 35791, which keeps 60000 * minutes within Integer range; 10
        ' minutes gives 600000 ms.
        If Math.Abs(Math.Round(CDbl(Minutes.Text))) <= Integer.MaxValue \ 60000 AndAlso CInt(Minutes.Text) > 0 Then StartBTN.Enabled = False : Minutes.Enabled = False : Timer.Enabled = True : Timer.Interval = 60000 * CInt(Minutes.Text) : Timer.Start() : Message.Text = "" : Me.Height = 96 : Exit Sub
        MsgBox("Enter a value please...")
    End Sub
    Private Sub Funnymessages()
        Message_fun.Enabled = True
        Message_fun.Start()
        Message_fun.Interval = 5000
    End Sub
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Timer.Enabled = False
        Timer.Stop()
        Funnymessages()
    End Sub
    Private Sub Message_fun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Message_fun.Tick
        Message.Text += vbNewLine & messages(message_count)
        ' With seven messages, index 6 is the last, so it stops the timer instead of advancing.
        If message_count < messages.Count - 1 Then
            message_count += 1
            Exit Sub
        Else
            message_count = 0
            Message_fun.Stop()
            Message_fun.Enabled = False
            StartBTN.Enabled = True
            Minutes.Enabled = True
        End If
    End Sub
End Class

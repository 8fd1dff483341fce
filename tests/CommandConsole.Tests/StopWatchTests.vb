''' <summary>
''' Tests StopWatch's timers through its buttons, opening it with "stopwatch" and taking the default
''' instance from My.Forms. A time typed as minutes:seconds counts down and is shown as hh:mm:ss,
''' while "0" counts up. The start button's text changes between ｽﾀｰﾄ and ｽﾄｯﾌﾟ to show whether a
''' timer runs. The group buttons act only on the timers whose Ctrl_ boxes are checked. Each test
''' ends by closing the form, which must also end the worker thread held in its private ST field.
''' </summary>
Public Class StopWatchTests

    Private Shared Function OpenStopWatch() As StopWatch
        UI.Enter("stopwatch")
        Return Global.CommandConsole.My.MyProject.Forms.StopWatch
    End Function

    <Fact>
    Public Sub MinutesAndSecondsCountDownUntilStopped()
        UI.Run(Sub()
                   Dim Watch As StopWatch = OpenStopWatch()
                   Watch.Time_1.Text = "1:30"
                   Watch.StartButton1.PerformClick()
                   UI.WaitFor(Function() Watch.StartButton1.Text = "ｽﾄｯﾌﾟ")
                   ' "1:30" is read as 1 min 30 s. A tick may already have passed when the button
                   ' text changes, so either value is accepted.
                   Assert.Contains(Watch.Time_1.Text, {"00:01:30", "00:01:29"})
                   ' Two seconds down from 1:30 needs about two ticks; a 4-second limit leaves
                   ' room.
                   UI.WaitFor(Function() Watch.Time_1.Text = "00:01:28", 4)

                   Watch.StartButton1.PerformClick()
                   Assert.Equal("ｽﾀｰﾄ", Watch.StartButton1.Text)
                   Dim Stopped As String = Watch.Time_1.Text
                   UI.Pump(1.2)
                   ' A stopped timer must not change while messages keep flowing.
                   Assert.Equal(Stopped, Watch.Time_1.Text)
                   Watch.CloseButton.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ZeroCountsUp()
        UI.Run(Sub()
                   Dim Watch As StopWatch = OpenStopWatch()
                   Watch.Time_2.Text = "0"
                   Watch.StartButton2.PerformClick()
                   ' Counting up from zero reaches 2 seconds after about two ticks.
                   UI.WaitFor(Function() Watch.Time_2.Text = "00:00:02", 4)
                   Assert.Equal("ｽﾄｯﾌﾟ", Watch.StartButton2.Text)
                   Watch.CloseButton.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub AnInvalidTimeGivesOnlyTheMessage()
        UI.Run(Sub()
                   Dim Watch As StopWatch = OpenStopWatch()
                   Dim Message As String = Nothing
                   Watch.Time_3.Text = "a:b"
                   UI.OnModal(Sub(Box) Message = UI.MessageOf(Box))
                   Watch.StartButton3.PerformClick()

                   ' The text cannot be parsed as a time, so only the message appears.
                   Assert.Equal("時間の指定が不正です。", Message)
                   UI.Pump(1.2)
                   ' The bad text must not start the timer or be rewritten.
                   Assert.Equal("ｽﾀｰﾄ", Watch.StartButton3.Text)
                   Assert.Equal("a:b", Watch.Time_3.Text)
                   Watch.CloseButton.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub GroupButtonsActOnTheCheckedTimersOnly()
        UI.Run(Sub()
                   Dim Watch As StopWatch = OpenStopWatch()
                   Dim Checks() As CheckBox = {Watch.Ctrl_1, Watch.Ctrl_2, Watch.Ctrl_3, Watch.Ctrl_4, Watch.Ctrl_5, Watch.Ctrl_6}
                   Watch.AllCheckOn.PerformClick()
                   Assert.All(Checks, Sub(Check) Assert.True(Check.Checked))
                   Watch.AllCheckOFF.PerformClick()
                   Assert.All(Checks, Sub(Check) Assert.False(Check.Checked))
                   Watch.Ctrl_1.Checked = True
                   Watch.Ctrl_3.Checked = True

                   Watch.ReserveTime.Text = "0:05"
                   Watch.Button5.PerformClick()
                   ' Button5 copies ReserveTime into the checked timers 1 and 3 as typed; Time_2
                   ' is unchecked and left as it was.
                   Assert.Equal({"0:05", "99:59:59", "0:05"}, {Watch.Time_1.Text, Watch.Time_2.Text, Watch.Time_3.Text})

                   Watch.Button4.PerformClick()
                   ' Button4 starts the checked timers only, so timer 2 stays stopped.
                   UI.WaitFor(Function() Watch.StartButton1.Text = "ｽﾄｯﾌﾟ" And Watch.StartButton3.Text = "ｽﾄｯﾌﾟ")
                   Assert.Equal("ｽﾀｰﾄ", Watch.StartButton2.Text)
                   ' A second Button4 click stops the running checked timers.
                   Watch.Button4.PerformClick()
                   Assert.Equal({"ｽﾀｰﾄ", "ｽﾀｰﾄ", "ｽﾀｰﾄ"}, {Watch.StartButton1.Text, Watch.StartButton2.Text, Watch.StartButton3.Text})

                   Watch.TextClear.PerformClick()
                   ' TextClear sets the checked timers to zero and leaves unchecked Time_2 alone.
                   Assert.Equal({"00:00:00", "99:59:59", "00:00:00"}, {Watch.Time_1.Text, Watch.Time_2.Text, Watch.Time_3.Text})
                   Watch.CloseButton.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub EscapeOrTheCloseBoxClosesTheFormAndEndsItsWorker()
        UI.Run(Sub()
                   ' Esc runs 閉じる; the close box closes the form without it.
                   For Each CloseIt As Action(Of StopWatch) In {Sub(Watch) UI.Escape(Watch), Sub(Watch) Watch.Close()}
                       Dim Watch As StopWatch = OpenStopWatch()
                       ' The worker is private, so it is read by reflection from the instance
                       ' field ST.
                       Dim Worker As Threading.Thread = GetType(StopWatch).GetField("ST", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Watch)
                       Assert.True(Worker.IsAlive)
                       ' Nor does it keep the program running once the main window has closed.
                       Assert.True(Worker.IsBackground)

                       CloseIt(Watch)
                       Assert.True(Watch.IsDisposed)
                       ' The thread ends on its own after the form closes, so its end is polled
                       ' for.
                       UI.WaitFor(Function() Not Worker.IsAlive)
                   Next
               End Sub)
    End Sub

End Class

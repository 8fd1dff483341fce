' Runs six independent timers on one form, each row having a time text box, a start/stop button
' and a check box. A click handler parses the row's text into seconds and sets a start request in
' the shared TargetTimes array. A background thread polls all six slots in an endless loop and
' turns each request into a running timer by taking a tick count. It then writes the remaining or
' elapsed time as hh:mm:ss back to the row through Invoke, and stops at zero or at 99:59:59. The
' batch buttons repeat a per-row action for every checked row, and the thread is started in Load
' and aborted when the form closes.
Imports System.Threading

Public Class StopWatch
    ''' <summary>
    ''' The thread object is created with the form but only started in StopWatch_Load, and it runs
    ''' SubThread until aborted.
    ''' </summary>
    Private ST As New Thread(AddressOf SubThread)
    ''' <summary>
    ''' Upper bound 5 gives six slots, indices 0 to 5, one per row; the same index is the TargetNum
    ''' passed to WriteLine and NameChange and the range of the worker's loop.
    ''' </summary>
    Private TargetTimes(5) As TargetTime


    ''' <summary>
    ''' Holds one row's timer state; the UI thread writes it when a start is requested or stopped,
    ''' and the worker reads and updates it on every pass.
    ''' </summary>
    Public Structure TargetTime
        ''' <summary>
        ''' Set by a click handler to ask for a start; the worker clears it and sets Started, so the
        ''' start tick is always taken on the worker thread.
        ''' </summary>
        Dim Reserve As Boolean
        Dim Started As Boolean
        ''' <summary>
        ''' True counts up from zero and False counts down from CurrentTime.
        ''' </summary>
        Dim CountDirection As Boolean
        ''' <summary>
        ''' The seconds parsed from the row's text box, used as the starting value of a countdown;
        ''' for a count-up it is 0 and not read.
        ''' </summary>
        Dim CurrentTime As Long
        ''' <summary>
        ''' Tick count in milliseconds at the moment the worker picked up the request; elapsed time
        ''' is measured from it.
        ''' </summary>
        Dim StartTime As Long
    End Structure

    ''' <summary>
    ''' The worker cannot set controls directly, so it wraps these two methods in delegates and runs
    ''' them on the UI thread through Me.Invoke.
    ''' </summary>
    Public Delegate Function WriteLineDelegate(ByVal ThreadName As String, ByVal RequestStr As String, ByVal TargetNum As Integer) As Integer
    Public Delegate Sub NameChangeDelegate(ByVal TargetText As String, ByVal TargetNum As Integer)

    ''' <summary>
    ''' Maps a slot number to its time text box; a number outside 0 to 5 matches no case and changes
    ''' nothing, and ThreadName is not used in the body.
    ''' </summary>
    Private Function WriteLine(ByVal ThreadName As String, ByVal RequestStr As String, ByVal TargetNum As Integer) As Integer
        Select Case TargetNum
            Case 0
                Time_1.Text = RequestStr
            Case 1
                Time_2.Text = RequestStr
            Case 2
                Time_3.Text = RequestStr
            Case 3
                Time_4.Text = RequestStr
            Case 4
                Time_5.Text = RequestStr
            Case 5
                Time_6.Text = RequestStr
        End Select

    End Function
    ''' <summary>
    ''' Maps a slot number to its button; the caption set here is also the state the click handlers
    ''' test to choose between stopping and starting.
    ''' </summary>
    Private Sub NameChange(ByVal TargetText As String, ByVal TargetNum As Integer)
        Select Case TargetNum
            Case 0
                StartButton1.Text = TargetText
            Case 1
                StartButton2.Text = TargetText
            Case 2
                StartButton3.Text = TargetText
            Case 3
                StartButton4.Text = TargetText
            Case 4
                StartButton5.Text = TargetText
            Case 5
                StartButton6.Text = TargetText
        End Select


    End Sub

    Private SubThread_Finalized As Boolean = False
    ''' <summary>
    ''' Runs forever on the worker thread; each pass first starts any reserved slot and then redraws
    ''' every started slot, so the display refreshes once per pass rather than once per second.
    ''' </summary>
    Public Sub SubThread()

        Dim lp1 As Integer
        Dim TempTime As Long
        Dim TempH As Long
        Dim TempM As Long
        Dim TempS As Long
        Dim TempSTR As String
        ' This is the name given in StopWatch_Load, passed through to WriteLine.
        Dim ThreadName As String = Thread.CurrentThread.Name
        ' The delegates are built once here and reused on every Invoke in the loop.
        Dim WriteLineDelegate As New WriteLineDelegate(AddressOf WriteLine)
        Dim NameChangeDelegate As New NameChangeDelegate(AddressOf NameChange)
        Do While True
            For lp1 = 0 To 5
                ' The request is handled before the Started check in the same pass, so a newly
                ' started row shows its first value without waiting a pass.
                If TargetTimes(lp1).Reserve Then
                    TargetTimes(lp1).Reserve = False
                    TargetTimes(lp1).Started = True
                    TargetTimes(lp1).StartTime = My.Computer.Clock.TickCount
                    ' The button now shows the stop caption, so the next click on it takes the
                    ' stop branch of its handler.
                    Me.Invoke(NameChangeDelegate, "ｽﾄｯﾌﾟ", lp1)
                End If

                If TargetTimes(lp1).Started Then
                    Select Case TargetTimes(lp1).CountDirection 'カウントダウン
                        Case False
                            ' Only whole elapsed seconds are taken off, so 0 shows when the whole
                            ' time has passed. For example, CurrentTime 90 with 1500 ms elapsed
                            ' gives 90 - 1 = 89.
                            TempTime = TargetTimes(lp1).CurrentTime - (My.Computer.Clock.TickCount - TargetTimes(lp1).StartTime) \ 1000 '経過秒を持ってきてカレント時間から差し引き
                            ' Splits the seconds into hours, minutes and seconds; for example 3725
                            ' gives TempH 1, TempM (3725 - 3600) \ 60 = 2 and TempS 3725 - 3600 -
                            ' 120 = 5, shown as "01:02:05".
                            TempH = TempTime \ 3600
                            TempM = (TempTime - TempH * 3600) \ 60
                            TempS = TempTime - TempH * 3600 - TempM * 60
                            TempSTR = ""
                            ' Each part is zero-padded to two digits; hours of 10 or more are
                            ' written as they are.
                            If TempH < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempH) & ":"
                            Else
                                TempSTR = TempSTR & CStr(TempH) & ":"
                            End If
                            If TempM < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempM) & ":"
                            Else
                                TempSTR = TempSTR & CStr(TempM) & ":"
                            End If
                            If TempS < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempS)
                            Else
                                TempSTR = TempSTR & CStr(TempS)
                            End If
                            ' Invoke waits until the UI thread has set the text before the loop
                            ' goes on to the next slot.
                            Me.Invoke(WriteLineDelegate, ThreadName, TempSTR, lp1)
                            ' Once no whole seconds remain the slot is no longer counted in later
                            ' passes and its caption returns to start, so the last value written
                            ' stays in the text box.
                            If TempTime <= 0 Then
                                TargetTimes(lp1).Started = False
                                Me.Invoke(NameChangeDelegate, "ｽﾀｰﾄ", lp1)
                            End If
                        Case True
                            ' Only whole elapsed seconds count. For example, 1500 ms becomes 1 and
                            ' 2500 ms becomes 2.
                            TempTime = CInt((My.Computer.Clock.TickCount - TargetTimes(lp1).StartTime) \ 1000) '経過秒をそのまま持ってくる
                            ' Same hour, minute and second split as the countdown; for example 59
                            ' elapsed seconds gives "00:00:59".
                            TempH = TempTime \ 3600
                            TempM = (TempTime - TempH * 3600) \ 60
                            TempS = TempTime - TempH * 3600 - TempM * 60
                            TempSTR = ""
                            If TempH < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempH) & ":"
                            Else
                                TempSTR = TempSTR & CStr(TempH) & ":"
                            End If
                            If TempM < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempM) & ":"
                            Else
                                TempSTR = TempSTR & CStr(TempM) & ":"
                            End If
                            If TempS < 10 Then
                                TempSTR = TempSTR & "0" & CStr(TempS)
                            Else
                                TempSTR = TempSTR & CStr(TempS)
                            End If
                            Me.Invoke(WriteLineDelegate, ThreadName, TempSTR, lp1)
                            ' 359999 is 99 * 3600 + 59 * 60 + 59, so counting up stops at
                            ' "99:59:59", the largest value the two-digit hour field shows.
                            If TempTime >= 359999 Then
                                TargetTimes(lp1).Started = False
                                Me.Invoke(NameChangeDelegate, "ｽﾀｰﾄ", lp1)
                            End If
                    End Select
                End If
            Next lp1
            Application.DoEvents()
            ' Sleep(1) pauses the worker for at least a millisecond between passes, so the loop
            ' does not spin without pause.
            Thread.Sleep(1)
        Loop

    End Sub

    Private Sub StopWatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name set here is what SubThread reads from CurrentThread and passes to WriteLine.
        ST.Name = "サブスレッド１"
        ' A background thread does not keep the program running after the main window closes.
        ST.IsBackground = True
        ' Load runs after the form's window handle exists, which the worker's Me.Invoke calls
        ' need.
        ST.Start()
    End Sub

    Private Sub StopWatch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The worker invokes into this form, so it ends with the form, however the form closes.
        ST.Abort()
    End Sub
    ''' <summary>
    ''' This counts the one-character SearchTarget in Target by removing one per pass. For example,
    ''' "01:30:00" and ":" give 2. The caller uses the colon count to choose between the seconds,
    ''' m:s and h:m:s formats.
    ''' </summary>
    Private Function StringCount(ByVal Target As String, ByVal SearchTarget As String) As Integer
        ' Here lp1 is the match counter that is returned.
        Dim lp1 As Integer = 0
        Dim TempStr As String
        Dim TempInstr As Integer
        TempStr = Target
        ' InStr is 1-based and returns 0 when nothing is found; Do While treats any nonzero
        ' position as true, so the loop ends when no match is left.
        TempInstr = InStr(TempStr, SearchTarget)
        Do While TempInstr
            ' This removes the character just found, so InStr finds the next one.
            TempStr = Mid(TempStr, 1, TempInstr - 1) & Mid(TempStr, TempInstr + 1, TempStr.Length - TempInstr + 1)
            TempInstr = InStr(TempStr, SearchTarget)
            lp1 = lp1 + 1
        Loop
        Return lp1
    End Function

    ''' <summary>
    ''' Toggles row 1: with the stop caption showing it stops the timer, otherwise it parses the
    ''' text box into seconds and requests a start. "90" gives 90, "1:30" gives 90 and "01:30:00"
    ''' gives 5400. Stopping leaves the last shown time in the text box, so a later start parses it:
    ''' a stopped countdown resumes from the shown value, and a stopped count-up that shows more
    ''' than zero counts down from it.
    ''' </summary>
    Private Sub StartButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton1.Click
        Dim TargetNumber As Integer = 0
        Dim TempText As String = Time_1.Text
        Dim TempTime As Long
        ' The caption is the only record of whether the row is running; the worker sets it to stop
        ' on start and back to start when the timer ends.
        If StartButton1.Text = "ｽﾄｯﾌﾟ" Then
            ' Clearing Started makes the worker skip the slot from its next pass; the caption is
            ' set directly because this handler already runs on the UI thread.
            TargetTimes(TargetNumber).Started = False
            StartButton1.Text = "ｽﾀｰﾄ"
        Else
            ' The number of colons picks the format: none is plain seconds, one is minutes and
            ' seconds, two is hours, minutes and seconds.
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    ' With exactly one colon Split gives two parts; "1:30" gives 1 * 60 + 30 = 90.
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        ' Parts are not limited to 59; "0:0:90" passes and gives 90 seconds, which
                        ' the worker then shows as "00:01:30".
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                ' Three or more colons are rejected with a message, and the timer does not start.
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            ' A time of zero means count up from zero, and any other value counts down. An invalid
            ' time has already ended the handler after its message, so the timer does not start.
            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            ' CurrentTime is only read for a countdown; for a count-up it holds 0.
            TargetTimes(TargetNumber).CurrentTime = TempTime
            ' Started is cleared so the slot stays idle until the worker takes the request and
            ' sets a new StartTime.
            TargetTimes(TargetNumber).Started = False
            ' Reserve is set last, after the direction and time are in place, because the worker
            ' acts on Reserve alone.
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and parsing as StartButton1_Click, for slot 1 with Time_2 and StartButton2.
    ''' </summary>
    Private Sub StartButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton2.Click
        Dim TargetNumber As Integer = 1
        Dim TempText As String = Time_2.Text
        Dim TempTime As Long
        If StartButton2.Text = "ｽﾄｯﾌﾟ" Then
            TargetTimes(TargetNumber).Started = False
            StartButton2.Text = "ｽﾀｰﾄ"
        Else
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            TargetTimes(TargetNumber).CurrentTime = TempTime
            TargetTimes(TargetNumber).Started = False
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and parsing as StartButton1_Click, for slot 2 with Time_3 and StartButton3.
    ''' </summary>
    Private Sub StartButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton3.Click
        Dim TargetNumber As Integer = 2
        Dim TempText As String = Time_3.Text
        Dim TempTime As Long
        If StartButton3.Text = "ｽﾄｯﾌﾟ" Then
            TargetTimes(TargetNumber).Started = False
            StartButton3.Text = "ｽﾀｰﾄ"
        Else
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            TargetTimes(TargetNumber).CurrentTime = TempTime
            TargetTimes(TargetNumber).Started = False
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and parsing as StartButton1_Click, for slot 3 with Time_4 and StartButton4.
    ''' </summary>
    Private Sub StartButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton4.Click
        Dim TargetNumber As Integer = 3
        Dim TempText As String = Time_4.Text
        Dim TempTime As Long
        If StartButton4.Text = "ｽﾄｯﾌﾟ" Then
            TargetTimes(TargetNumber).Started = False
            StartButton4.Text = "ｽﾀｰﾄ"
        Else
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            TargetTimes(TargetNumber).CurrentTime = TempTime
            TargetTimes(TargetNumber).Started = False
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and parsing as StartButton1_Click, for slot 4 with Time_5 and StartButton5.
    ''' </summary>
    Private Sub StartButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton5.Click
        Dim TargetNumber As Integer = 4
        Dim TempText As String = Time_5.Text
        Dim TempTime As Long
        If StartButton5.Text = "ｽﾄｯﾌﾟ" Then
            TargetTimes(TargetNumber).Started = False
            StartButton5.Text = "ｽﾀｰﾄ"
        Else
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            TargetTimes(TargetNumber).CurrentTime = TempTime
            TargetTimes(TargetNumber).Started = False
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and parsing as StartButton1_Click, for slot 5 with Time_6 and StartButton6.
    ''' </summary>
    Private Sub StartButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton6.Click
        Dim TargetNumber As Integer = 5
        Dim TempText As String = Time_6.Text
        Dim TempTime As Long
        If StartButton6.Text = "ｽﾄｯﾌﾟ" Then
            TargetTimes(TargetNumber).Started = False
            StartButton6.Text = "ｽﾀｰﾄ"
        Else
            Select Case StringCount(TempText, ":")
                Case 0
                    If IsNumeric(TempText) Then
                        TempTime = CLng(TempText)
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 1
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 60 + CLng(Split(TempText, ":")(1))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(Split(TempText, ":")(0)) And IsNumeric(Split(TempText, ":")(1)) And IsNumeric(Split(TempText, ":")(2)) Then
                        TempTime = CLng(Split(TempText, ":")(0)) * 3600 + CLng(Split(TempText, ":")(1)) * 60 + CLng(Split(TempText, ":")(2))
                    Else
                        MsgBox("時間の指定が不正です。")
                        Exit Sub
                    End If
                Case Else
                    MsgBox("時間の指定が不正です。")
                    Exit Sub
            End Select

            If TempTime = 0 Then
                TargetTimes(TargetNumber).CountDirection = True
            Else
                TargetTimes(TargetNumber).CountDirection = False
            End If
            TargetTimes(TargetNumber).CurrentTime = TempTime
            TargetTimes(TargetNumber).Started = False
            TargetTimes(TargetNumber).Reserve = True
        End If
    End Sub

  
    ''' <summary>
    ''' Aborts the worker before closing; Me.Close then raises FormClosed, whose handler calls Abort
    ''' again.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ST.Abort()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Calls each checked row's start handler, so each checked row toggles by its own caption:
    ''' running rows stop and idle rows parse their text and start. The handlers read neither sender
    ''' nor e, so the values passed here have no effect.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Ctrl_1.Checked = True Then Call StartButton1_Click(System.DBNull.Value, EventArgs.Empty)
        If Ctrl_2.Checked = True Then Call StartButton2_Click(System.DBNull.Value, EventArgs.Empty)
        If Ctrl_3.Checked = True Then Call StartButton3_Click(System.DBNull.Value, EventArgs.Empty)
        If Ctrl_4.Checked = True Then Call StartButton4_Click(System.DBNull.Value, EventArgs.Empty)
        If Ctrl_5.Checked = True Then Call StartButton5_Click(System.DBNull.Value, EventArgs.Empty)
        If Ctrl_6.Checked = True Then Call StartButton6_Click(System.DBNull.Value, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Checks all six rows so the batch buttons act on every row.
    ''' </summary>
    Private Sub AllCheckOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCheckOn.Click
        Ctrl_1.Checked = True
        Ctrl_2.Checked = True
        Ctrl_3.Checked = True
        Ctrl_4.Checked = True
        Ctrl_5.Checked = True
        Ctrl_6.Checked = True
    End Sub
    ''' <summary>
    ''' Unchecks all six rows so the batch buttons act on none until rows are checked again.
    ''' </summary>
    Private Sub AllCheckOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCheckOFF.Click
        Ctrl_1.Checked = False
        Ctrl_2.Checked = False
        Ctrl_3.Checked = False
        Ctrl_4.Checked = False
        Ctrl_5.Checked = False
        Ctrl_6.Checked = False
    End Sub

    ''' <summary>
    ''' Resets the text of checked rows to zero; a later start parses this as 0 seconds and counts
    ''' up, and a row that is still running is overwritten by the worker on its next pass.
    ''' </summary>
    Private Sub TextClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextClear.Click
        If Ctrl_1.Checked = True Then Time_1.Text = "00:00:00"
        If Ctrl_2.Checked = True Then Time_2.Text = "00:00:00"
        If Ctrl_3.Checked = True Then Time_3.Text = "00:00:00"
        If Ctrl_4.Checked = True Then Time_4.Text = "00:00:00"
        If Ctrl_5.Checked = True Then Time_5.Text = "00:00:00"
        If Ctrl_6.Checked = True Then Time_6.Text = "00:00:00"
    End Sub

    ''' <summary>
    ''' Copies the ReserveTime text into each checked row; it is only parsed when that row is
    ''' started, so invalid text is reported then and not here.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Ctrl_1.Checked = True Then Time_1.Text = ReserveTime.Text
        If Ctrl_2.Checked = True Then Time_2.Text = ReserveTime.Text
        If Ctrl_3.Checked = True Then Time_3.Text = ReserveTime.Text
        If Ctrl_4.Checked = True Then Time_4.Text = ReserveTime.Text
        If Ctrl_5.Checked = True Then Time_5.Text = ReserveTime.Text
        If Ctrl_6.Checked = True Then Time_6.Text = ReserveTime.Text
    End Sub

End Class

' Shows a borderless dialog whose text panel lists system readings, refreshed about once a second.
' Load places the form using key=value lines from Config.dat, then starts a worker thread. After
' that, Load spins on the UI thread, copying LabelText into InfoBoard. The worker gathers the OS
' version, C: drive sizes, CPU use, memory, date, time and uptime into SysInfo and formats them
' into LabelText. Both loops run until Form1.g_Dialog2Close becomes nonzero; the worker then
' closes the form through Invoke.
Imports System.Threading
Imports System.Management


Public Class SystemInformation
    Dim ConfigFile As String = CurDir() & "\Config.dat"
    ''' <summary>
    ''' Slots 0 to 9 hold the readings in the order SubThread_D2 prints them.
    ''' </summary>
    Dim SysInfo(9) As String
    Dim LabelText As String
    Dim TempText As String
    ''' <summary>
    ''' Created with the form and started in Load; a Thread can be started only once.
    ''' </summary>
    Dim ST_D2 As New System.Threading.Thread(AddressOf SubThread_D2)
    Dim doCPUData As Double
    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _pos As System.Drawing.Point
        Dim _check As String = ""
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Form1.g_Dialog2ShowFlag = True
        Me.StartPosition = FormStartPosition.Manual
        Dim FileData() As String = Split(My.Computer.FileSystem.ReadAllText(ConfigFile), vbCrLf)
        Dim configparam As String
        Dim temp As String
        For i = 0 To (FileData.Length - 1)
            configparam = Split(FileData(i), "=")(0)
            ' The value is what follows the key's "=", so an empty or key-only line gives "".
            temp = Mid(FileData(i), Len(configparam) + 2)
            If configparam = "InformationDialogPosition_X" Then
                ' The text is converted to Integer implicitly, so a non-numeric value throws; a
                ' key that is absent leaves its coordinate at 0.
                _pos.X = temp
            ElseIf configparam = "InformationDialogPosition_Y" Then
                _pos.Y = temp
            End If
        Next
        Me.InfoBoard.ForeColor = Form1.g_InformationDialogTextColor
        Me.Location = _pos
        ST_D2.Start()
        ' InfoBoard is written only here, on the UI thread. LabelText is copied to it when
        ' it differs from the last pass, until Form1.g_Dialog2Close becomes nonzero.
        Do
            If (Me.LabelText <> _check) Then
                Me.InfoBoard.Text = Me.LabelText
            End If
            _check = Me.LabelText
            ' Load does not return until the close flag is set, so DoEvents keeps the form
            ' painting and handling input meanwhile.
            Application.DoEvents()
            Thread.Sleep(1)
        Loop While (Form1.g_Dialog2Close = 0)
    End Sub

    Private Sub SubThread_D2()
        Do
            GetSystemInformations()
            TempText = ""
            TempText &= vbCrLf & SysInfo(0)
            TempText &= vbCrLf & "HDD TotalSize : " & SysInfo(1)
            TempText &= vbCrLf & "HDD FreeSpace : " & SysInfo(2)
            TempText &= vbCrLf & "CPU Util Rate  : " & SysInfo(3)
            TempText &= vbCrLf & "Total Memory Size : " & SysInfo(4)
            TempText &= vbCrLf & "Free Memory Size : " & SysInfo(5)
            TempText &= vbCrLf & "Date : " & SysInfo(6)
            TempText &= vbCrLf & "Time : " & SysInfo(7)
            TempText &= vbCrLf & "Passage Second : " & SysInfo(8)
            TempText &= vbCrLf & "Passage Time : " & SysInfo(9)
            ' The text is built in TempText and assigned to LabelText once, so the UI loop never
            ' sees a half-built block.
            LabelText = TempText
            Application.DoEvents()
            ' A 980 ms pause plus the time spent gathering gives roughly one refresh per second.
            Thread.Sleep(980)
        Loop While (Form1.g_Dialog2Close = 0)
        ' The form is closed on the UI thread that owns it, unless the program's end has already
        ' destroyed it.
        If Me.IsHandleCreated Then Me.Invoke(New MethodInvoker(AddressOf Me.Close))
    End Sub

    Private Sub GetSystemInformations()
        Dim osInfo As System.OperatingSystem = System.Environment.OSVersion
        Dim _freeMemory As String = ""
        Dim usage As Double
        Dim cpuutil As Integer = 0

        SysInfo(0) = osInfo.VersionString
        Dim ClsInf As New System.Management.ManagementObject("Win32_LogicalDisk=""C:""")
        ' Bytes divided by 1024 three times give GB: 256060514304 bytes is 238.4749, shown as
        ' "238.47[GB]".
        SysInfo(1) = Math.Round((CULng(ClsInf.Properties("Size").Value) / 1024 / 1024 / 1024), 2) & "[GB]"
        SysInfo(2) = Math.Round((CULng(ClsInf.Properties("FreeSpace").Value) / 1024 / 1024 / 1024), 2) & "[GB]"
        ClsInf.Dispose()
        usage = Math.Round(CDbl(Form1.CPU.NextValue), 1)

        ' Tenths as an integer: 12.3 gives 123 and 12 gives 120. A multiple of 10 means the
        ' rounded value has no decimal digit, so ".0" is added to keep one: "12.0[%]".
        cpuutil = Int(usage * 10)

        If cpuutil Mod 10 <> 0 Then
            SysInfo(3) = usage & "[%]"
        Else
            SysInfo(3) = usage & ".0[%]"
        End If
        ' A leading space pads single-digit values to the width of two-digit ones.
        If usage < 10 Then SysInfo(3) = " " & SysInfo(3)

        'カウント値を取得する
        Dim WMIcls As New ManagementClass("Win32_OperatingSystem")
        Dim cols As ManagementObjectCollection = WMIcls.GetInstances
        Dim mobj As ManagementObject
        For Each mobj In cols
            ' The WMI memory properties are in KB, so dividing by 1024 gives MB.
            SysInfo(4) = Math.Round(mobj("TotalVisibleMemorySize") / 1024, 1) & "[MB]"
            _freeMemory = Math.Round(mobj("FreePhysicalMemory") / 1024, 1)
            ' When rounding to whole MB equals rounding to one decimal, the value has no
            ' fractional digit, so ".0" is appended: 8192 becomes "8192.0[MB]".
            If Math.Round(mobj("FreePhysicalMemory") / 1024, 0) = _freeMemory Then
                SysInfo(5) = _freeMemory & ".0[MB]"
            Else
                SysInfo(5) = Math.Round(mobj("FreePhysicalMemory") / 1024, 1) & "[MB]"
            End If
            mobj.Dispose()

        Next
        cols.Dispose()
        WMIcls.Dispose()
        SysInfo(6) = Date.Today

        ' Appends a three-letter day tag, giving for example the date followed by "(Mon)".
        Select Case DateAndTime.Today.DayOfWeek
            Case DayOfWeek.Sunday
                SysInfo(6) = SysInfo(6) & "(Sun)"
            Case DayOfWeek.Monday
                SysInfo(6) = SysInfo(6) & "(Mon)"
            Case DayOfWeek.Tuesday
                SysInfo(6) = SysInfo(6) & "(Tue)"
            Case DayOfWeek.Wednesday
                SysInfo(6) = SysInfo(6) & "(Wed)"
            Case DayOfWeek.Thursday
                SysInfo(6) = SysInfo(6) & "(Thu)"
            Case DayOfWeek.Friday
                SysInfo(6) = SysInfo(6) & "(Fri)"
            Case DayOfWeek.Saturday
                SysInfo(6) = SysInfo(6) & "(Sat)"
        End Select

        SysInfo(7) = TimeOfDay
        ' Milliseconds since start, rounded to seconds: 3725400 ms gives 3725, shown below as
        ' 01:02:05. Hours are not wrapped at 24.
        ' The tick count is read as unsigned, so it does not turn negative after 24.9 days.
        SysInfo(8) = CLng((My.Computer.Clock.TickCount And &HFFFFFFFFL) / 1000)
        Dim hour As String = SysInfo(8) \ 3600
        Dim minute As String = (SysInfo(8) - hour * 3600) \ 60
        Dim second As String = (SysInfo(8) - hour * 3600 - minute * 60)

        ' Each part is padded to two digits; an hour count of 100 or more keeps all its digits.
        If CInt(hour) < 10 Then
            hour = "0" & hour
        End If

        If CInt(minute) < 10 Then
            minute = "0" & minute
        End If
        If CInt(second) < 10 Then
            second = "0" & second
        End If
        SysInfo(9) = hour & ":" & minute & ":" & second
    End Sub

End Class

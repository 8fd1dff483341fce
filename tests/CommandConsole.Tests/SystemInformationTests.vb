Imports System.Text.RegularExpressions

''' <summary>
''' These tests show and close the sysinfo overlay, whose Load loops until closed, and compare its
''' lines with figures read from df and /proc/meminfo.
''' </summary>
Public Class SystemInformationTests

    ''' <summary>Size and used bytes of the file system that holds the root folder, as df counts them.</summary>
    Private Shared Function DiskOfRoot() As Double()
        Dim Df As Process = Process.Start(New ProcessStartInfo("df", "-B1 --output=size,used /") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        ' df prints a header "1B-blocks Used" and then the two figures, so splitting on spaces and
        ' newlines puts the figures at tokens 2 and 3.
        Dim Figures() As String = Df.StandardOutput.ReadToEnd().Split({" "c, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Df.WaitForExit()
        Return {CDbl(Figures(2)), CDbl(Figures(3))}
    End Function

    ''' <summary>
    ''' Types sysinfo, then sysinfo again once the overlay shows its figures, and waits until it has
    ''' closed. Another thread's use of its handle fails meanwhile, as under Windows' debugger.
    ''' </summary>
    Private Shared Function ShowAndClose(ByRef Place As Point) As String
        Dim Overlay As SystemInformation = Global.CommandConsole.My.MyProject.Forms.SystemInformation
        Dim Shown As String = Nothing
        Dim Where As Point
        ' This WinForms timer ticks on this thread while the overlay's Load loop pumps messages,
        ' so it can act while the first Enter is still blocked.
        Dim Watch As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler Watch.Tick, Sub()
                                   ' Passage Time is the last line, so its presence means the
                                   ' board is filled.
                                   If Overlay.InfoBoard.Text.Contains("Passage Time") Then
                                       ' It is disposed first so that no further tick fires during
                                       ' the nested Enter.
                                       Watch.Dispose()
                                       Shown = Overlay.InfoBoard.Text
                                       Where = Overlay.Location
                                       UI.Enter("sysinfo")
                                   End If
                               End Sub
        Watch.Start()
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            ' This returns when the second sysinfo has ended the overlay's loop.
            UI.Enter("sysinfo")
            UI.WaitFor(Function() Overlay.IsDisposed)
        Finally
            ' Restored in Finally so that later tests run without the check even when this one
            ' fails.
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
        Place = Where
        Return Shown
    End Function

    <Fact>
    Public Sub SysinfoShowsThisMachinesFiguresAndSysinfoAgainClosesIt()
        UI.Run(Sub()
                   Dim Place As Point
                   Dim Shown As String = ShowAndClose(Place)

                   Assert.Equal(New Point(600, 40), Place)
                   Dim Lines() As String = Split(Shown, vbCrLf)
                   Assert.Equal(11, Lines.Length)
                   Assert.Equal(Environment.OSVersion.VersionString, Lines(1))
                   Dim Disk() As Double = DiskOfRoot()
                   Dim GB As Double = 1024 ^ 3
                   ' Bytes are divided by 1024^3 and rounded to two places.
                   Assert.Equal("HDD TotalSize : " & Math.Round(Disk(0) / GB, 2) & "[GB]", Lines(2))
                   Dim Free As Match = Regex.Match(Lines(3), "^HDD FreeSpace : ([0-9.]+)\[GB\]$")
                   Assert.True(Free.Success, Lines(3))
                   ' Free space can change between the overlay's read and df's, so ±0.1 GB is
                   ' allowed.
                   Assert.InRange(CDbl(Free.Groups(1).Value), (Disk(0) - Disk(1)) / GB - 0.1, (Disk(0) - Disk(1)) / GB + 0.1)
                   Assert.Matches("^CPU Util Rate  :  ?\d+\.\d\[%\]$", Lines(4))
                   Dim MemTotal As String = Array.Find(IO.File.ReadAllLines("/proc/meminfo"), Function(Line) Line.StartsWith("MemTotal:"))
                   ' The kB figure is the second-to-last token. Dividing by 1024 and rounding to
                   ' one place turns 24570428 kB into 23994.6 MB.
                   Assert.Equal("Total Memory Size : " & Math.Round(CDbl(Split(MemTotal)(Split(MemTotal).Length - 2)) / 1024, 1) & "[MB]", Lines(5))
                   Assert.Matches("^Free Memory Size : \d+\.\d\[MB\]$", Lines(6))
                   ' The day is the first three letters of the DayOfWeek name, after Date.Today's
                   ' default text.
                   Assert.Equal("Date : " & Date.Today & "(" & Date.Today.DayOfWeek.ToString().Substring(0, 3) & ")", Lines(7))
                   Assert.Matches("^Time : \d+:\d\d:\d\d$", Lines(8))
                   Assert.Matches("^Passage Second : \d+$", Lines(9))
                   Assert.Matches("^Passage Time : \d\d+:\d\d:\d\d$", Lines(10))
               End Sub)
    End Sub

    <Fact>
    Public Sub AConfigEndingInALineBreakStillPlacesTheOverlay()
        UI.Run(Sub()
                   Dim Config As String = IO.File.ReadAllText("Config.dat")
                   Dim Place As Point
                   ' A trailing CrLf adds an empty last line to Config.dat; the overlay must still
                   ' reach (600, 40).
                   IO.File.WriteAllText("Config.dat", Config & vbCrLf)
                   Try
                       ShowAndClose(Place)
                   Finally
                       ' The original file is put back even on failure, so other tests see the
                       ' same Config.dat.
                       IO.File.WriteAllText("Config.dat", Config)
                   End Try
                   Assert.Equal(New Point(600, 40), Place)
               End Sub)
    End Sub

End Class

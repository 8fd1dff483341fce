Imports System.Text.RegularExpressions

Public Class SystemInformationTests

    ''' <summary>Size and used bytes of the file system that holds the root folder, as df counts them.</summary>
    Private Shared Function DiskOfRoot() As Double()
        Dim Df As Process = Process.Start(New ProcessStartInfo("df", "-B1 --output=size,used /") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        Dim Figures() As String = Df.StandardOutput.ReadToEnd().Split({" "c, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Df.WaitForExit()
        Return {CDbl(Figures(2)), CDbl(Figures(3))}
    End Function

    <Fact>
    Public Sub SysinfoShowsThisMachinesFiguresAndSysinfoAgainClosesIt()
        UI.Run(Sub()
                   Dim Overlay As SystemInformation = Global.CommandConsole.My.MyProject.Forms.SystemInformation
                   Dim Shown As String = Nothing
                   Dim Place As Point
                   Dim Watch As New System.Windows.Forms.Timer With {.Interval = 200}
                   AddHandler Watch.Tick, Sub()
                                              If Overlay.InfoBoard.Text.Contains("Passage Time") Then
                                                  Watch.Dispose()
                                                  Shown = Overlay.InfoBoard.Text
                                                  Place = Overlay.Location
                                                  UI.Enter("sysinfo")
                                              End If
                                          End Sub
                   Watch.Start()
                   ' This returns when the second sysinfo has ended the overlay's loop.
                   UI.Enter("sysinfo")
                   UI.WaitFor(Function() Overlay.IsDisposed)

                   Assert.Equal(New Point(600, 40), Place)
                   Dim Lines() As String = Split(Shown, vbCrLf)
                   Assert.Equal(11, Lines.Length)
                   Assert.Equal(Environment.OSVersion.VersionString, Lines(1))
                   Dim Disk() As Double = DiskOfRoot()
                   Dim GB As Double = 1024 ^ 3
                   Assert.Equal("HDD TotalSize : " & Math.Round(Disk(0) / GB, 2) & "[GB]", Lines(2))
                   Dim Free As Match = Regex.Match(Lines(3), "^HDD FreeSpace : ([0-9.]+)\[GB\]$")
                   Assert.True(Free.Success, Lines(3))
                   Assert.InRange(CDbl(Free.Groups(1).Value), (Disk(0) - Disk(1)) / GB - 0.1, (Disk(0) - Disk(1)) / GB + 0.1)
                   Assert.Matches("^CPU Util Rate  :  ?\d+\.\d\[%\]$", Lines(4))
                   Dim MemTotal As String = Array.Find(IO.File.ReadAllLines("/proc/meminfo"), Function(Line) Line.StartsWith("MemTotal:"))
                   Assert.Equal("Total Memory Size : " & Math.Round(CDbl(Split(MemTotal)(Split(MemTotal).Length - 2)) / 1024, 1) & "[MB]", Lines(5))
                   Assert.Matches("^Free Memory Size : \d+\.\d\[MB\]$", Lines(6))
                   Assert.Equal("Date : " & Date.Today & "(" & Date.Today.DayOfWeek.ToString().Substring(0, 3) & ")", Lines(7))
                   Assert.Matches("^Time : \d+:\d\d:\d\d$", Lines(8))
                   Assert.Matches("^Passage Second : \d+$", Lines(9))
                   Assert.Matches("^Passage Time : \d\d+:\d\d:\d\d$", Lines(10))
               End Sub)
    End Sub

End Class

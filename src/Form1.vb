''' <summary>
''' The main command window. Enter in CommandText runs the typed word: a form's command or an
''' alias registered in Data.dat.
''' </summary>
Public Class Form1
    ' These are Shared because SystemInformation's worker thread reads them too, and a default
    ' form instance is per thread.
    Public Shared g_ConfigFile As String = CurDir() & "\Config.dat"
    Public Shared g_DataFile As String = CurDir() & "\Data.dat"
    ' Integer.MaxValue means ClipMemo has not been closed yet, so it reads Config.dat.
    Public Shared g_ClipMemo_Position_X As Integer = Integer.MaxValue
    Public Shared g_ClipMemo_Position_Y As Integer
    Public Shared g_ClipMemo_Width As Integer
    Public Shared g_ClipMemo_Height As Integer
    Public Shared g_ClipMemo_MinSize_Width As Integer
    Public Shared g_ClipMemo_MinSize_Height As Integer
    Public Shared g_Dialog2ShowFlag As Boolean
    Public Shared g_Dialog2Close As Integer
    Public Shared g_InformationDialogTextColor As Color = Color.Navy
    Public Shared CPU As New PerformanceCounter("Processor", "% Processor Time", "_Total")

    Private Sub CommandText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandText.KeyDown
        Dim Command As String = CommandText.Text
        Dim Fields() As String

        If e.KeyCode <> Keys.Enter Or Command = "" Then
            Exit Sub
        End If
        e.SuppressKeyPress = True
        CommandText.Text = ""

        Select Case Command
            Case "clipmemo"
                ClipMemo.Show()
            Case "stopwatch"
                StopWatch.Show()
            Case "sysinfo"
                ' The overlay's Load loops until g_Dialog2Close is nonzero, so Show returns only
                ' when a second sysinfo closes it.
                If g_Dialog2ShowFlag = False Then
                    g_Dialog2Close = 0
                    AddHandler SystemInformation.LocationChanged, AddressOf SystemInformation_LocationChanged
                    SystemInformation.Show()
                    ' Mono's DoEvents in the overlay's loop takes the quit that closing this window
                    ' posts, so this window closed meanwhile ends the program here.
                    If IsDisposed Then End
                Else
                    g_Dialog2ShowFlag = False
                    g_Dialog2Close = 1
                End If
            Case "list"
                RegistList.ShowDialog()
                ' Its Load adds the rows again at each show, so the next list gets a new one.
                RegistList.Dispose()
            Case "info"
                Information.Memo.Text = "clipmemo" & vbCrLf & "stopwatch" & vbCrLf & "sysinfo" & vbCrLf & "list" & vbCrLf & "info"
                Information.ShowDialog()
            Case Else
                ' Each line is alias>order>path or alias>order>path>option.
                For Each Line As String In Split(My.Computer.FileSystem.ReadAllText(g_DataFile), vbCrLf)
                    Fields = Split(Line, ">")
                    If Fields(0) = Command Then
                        If Fields.Length = 4 Then
                            Process.Start(Fields(2), Fields(3))
                        Else
                            Process.Start(Fields(2))
                        End If
                        Exit Sub
                    End If
                Next
                MsgBox("コマンドが見つかりません。")
        End Select
    End Sub

    ''' <summary>
    ''' Mono raises Load before it maps a form, and SystemInformation's Load loops until the overlay
    ''' closes, so the overlay is mapped here, at the move that its Load makes once it is created.
    ''' </summary>
    Private Sub SystemInformation_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If SystemInformation.Created = False Then
            Exit Sub
        End If
        RemoveHandler SystemInformation.LocationChanged, AddressOf SystemInformation_LocationChanged
        SystemInformation.Hide()
        SystemInformation.Show()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An open SystemInformation ends with the program.
        g_Dialog2Close = 1
    End Sub
End Class

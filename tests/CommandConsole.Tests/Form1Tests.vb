''' <summary>
''' Tests Form1's command box: the built-in words "list" and "info", an alias read from Data.dat, an
''' unknown word, and where ClipMemo opens. Modal windows block the Enter that opens them, so
''' UI.OnModal is set up first; its timer reads the dialog and closes it, and only then do the
''' checks run. The tests rely on the Data.dat and Config.dat in the output folder, and on shared
''' fields of Form1 that outlive each form.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub ListShowsEachDataLineInTheGrid()
        UI.Run(Sub()
                   Dim Lines() As String = Split(IO.File.ReadAllText("Data.dat"), vbCrLf)
                   ' At least one line must have no option field, so the check below covers a
                   ' fourth cell that stays empty.
                   Assert.Contains(Lines, Function(Line) Split(Line, ">").Length = 3)
                   ' The second list shows the same rows as the first.
                   For Each Time As Integer In {1, 2}
                       Dim Cells(,) As Object = Nothing
                       Dim RowCount As Integer
                       ' This is set up before Enter because ShowDialog does not return until the
                       ' timer has read the grid and closed the dialog.
                       UI.OnModal(Sub(Dialog)
                                      Dim Grid As DataGridView = CType(Dialog, RegistList).RegistDataList
                                      RowCount = Grid.Rows.Count
                                      ReDim Cells(Lines.Length - 1, 3)
                                      For Row As Integer = 0 To Lines.Length - 1
                                          For Col As Integer = 0 To 3
                                              Cells(Row, Col) = Grid.Item(Col, Row).Value
                                          Next
                                      Next
                                  End Sub)
                       UI.Enter("list")

                       Assert.NotNull(Cells)
                       ' The last row is the grid's empty row for a new entry.
                       Assert.Equal(Lines.Length + 1, RowCount)
                       For Row As Integer = 0 To Lines.Length - 1
                           Dim Fields() As String = Split(Lines(Row), ">")
                           For Col As Integer = 0 To 3
                               ' A line without an option leaves the fourth cell as Nothing, not
                               ' an empty string.
                               Assert.Equal(If(Col < Fields.Length, Fields(Col), Nothing), Cells(Row, Col))
                           Next
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsTheCommandWords()
        UI.Run(Sub()
                   Dim Shown As String = Nothing
                   UI.OnModal(Sub(Dialog) Shown = CType(Dialog, Information).Memo.Text)
                   UI.Enter("info")

                   Assert.Equal({"clipmemo", "stopwatch", "sysinfo", "list", "info"}, Split(Shown, vbCrLf))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnAliasStartsItsPathWithItsOption()
        UI.Run(Sub()
                   ' The first Data.dat line must run touch with a file path as its option.
                   ' Deleting that file first lets its reappearance show that the alias started
                   ' the process.
                   Dim Line As String = Split(IO.File.ReadAllText("Data.dat"), vbCrLf)(0)
                   Dim Fields() As String = Split(Line, ">")
                   Assert.Equal("/usr/bin/touch", Fields(2))
                   IO.File.Delete(Fields(3))

                   UI.Enter(Fields(0))

                   Assert.Equal("", UI.Main().CommandText.Text)
                   ' Process.Start does not wait for touch, so the file is polled for.
                   UI.WaitFor(Function() IO.File.Exists(Fields(3)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnknownWordGivesTheMessage()
        UI.Run(Sub()
                   Dim Message As String = Nothing
                   ' MsgBox is modal too, so the timer reads its text and closes it.
                   UI.OnModal(Sub(Box) Message = UI.MessageOf(Box))
                   UI.Enter("nosuchalias")

                   Assert.Equal("コマンドが見つかりません。", Message)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClipMemoOpensAtConfigThenAtWhereItWasClosed()
        UI.Run(Sub()
                   ' Shared fields outlive the form across tests, so this forces the first show to
                   ' take its place from Config.dat.
                   Form1.g_ClipMemo_Position_X = Integer.MaxValue
                   UI.Enter("clipmemo")
                   Dim Memo As ClipMemo = Global.CommandConsole.My.MyProject.Forms.ClipMemo
                   Assert.True(Memo.Visible)
                   Assert.Equal(New Rectangle(100, 120, 450, 380), Memo.Bounds)
                   Assert.Equal(New Size(300, 200), Memo.MinimumSize)

                   Memo.Bounds = New Rectangle(140, 150, 500, 420)
                   ' Pumping lets the move and resize be handled before Bounds is read back.
                   UI.Pump(0.3)
                   Dim Closed As Rectangle = Memo.Bounds
                   UI.Escape(Memo)
                   Assert.True(Memo.IsDisposed)

                   ' The closed instance was disposed, so My.Forms makes a new one. It opens at
                   ' the bounds the closed one recorded in Form1's shared fields.
                   UI.Enter("clipmemo")
                   Memo = Global.CommandConsole.My.MyProject.Forms.ClipMemo
                   Assert.Equal(Closed, Memo.Bounds)
                   Assert.Equal(New Size(300, 200), Memo.MinimumSize)
                   Memo.Close()
               End Sub)
    End Sub

End Class

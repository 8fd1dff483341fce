''' <summary>
''' Tests ClipMemo by opening it through Form1's command box on the one UI thread that UI.Run gives,
''' then checking what it shows as the clipboard changes. Each test takes the form from My.Forms and
''' pumps the message loop with WaitFor or Pump so the form's clipboard watching can update it. Each
''' test closes the form at the end, so the next "clipmemo" gets a new instance. Mouse and key input
''' is sent by calling the protected On... methods, not by real input.
''' </summary>
Public Class ClipMemoTests

    ''' <summary>
    ''' The form is a per-thread default instance, so this works only inside UI.Run's body.
    ''' </summary>
    Private Shared Function OpenMemo() As ClipMemo
        UI.Enter("clipmemo")
        Return Global.CommandConsole.My.MyProject.Forms.ClipMemo
    End Function

    <Fact>
    Public Sub CopiedTextShowsAndGetFileNameCutsPathLines()
        UI.Run(Sub()
                   Dim Memo As ClipMemo = OpenMemo()
                   Assert.False(Memo.GetFileName.Enabled)

                   Clipboard.SetText("C:\a\b.txt" & vbCrLf & "C:\c\d.txt")
                   UI.WaitFor(Function() Memo.ClipText.Text = "C:\a\b.txt" & vbCrLf & "C:\c\d.txt")
                   Assert.True(Memo.GetFileName.Enabled)
                   Assert.True(Memo.ClipText.Visible)
                   Assert.False(Memo.ClipPicture.Visible)

                   Memo.GetFileName.PerformClick()
                   ' Each line is cut after its last backslash and ended with a line break, so
                   ' "C:\a\b.txt" and "C:\c\d.txt" give "b.txt", "d.txt" and a trailing CrLf.
                   Assert.Equal("b.txt" & vbCrLf & "d.txt" & vbCrLf, Memo.ClipText.Text)
                   Assert.False(Memo.GetFileName.Enabled)
                   ' The clipboard still holds the paths, but they are not new.
                   UI.Pump(1.2)
                   Assert.Equal("b.txt" & vbCrLf & "d.txt" & vbCrLf, Memo.ClipText.Text)
                   Memo.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CtrlFFreezesTheShownText()
        UI.Run(Sub()
                   Dim Memo As ClipMemo = OpenMemo()
                   Clipboard.SetText("before the freeze")
                   UI.WaitFor(Function() Memo.ClipText.Text = "before the freeze")

                   UI.Press(Memo, Keys.Control Or Keys.F)
                   Assert.True(Memo.Freeze.Checked)
                   Clipboard.SetText("while frozen")
                   ' This gives the clipboard watch time to pick up the new text, so an unchanged
                   ' box shows that freezing held it back.
                   UI.Pump(1.2)
                   Assert.Equal("before the freeze", Memo.ClipText.Text)

                   UI.Press(Memo, Keys.Control Or Keys.F)
                   Assert.False(Memo.Freeze.Checked)
                   ' Once unchecked, the text copied while frozen is shown on the next read.
                   UI.WaitFor(Function() Memo.ClipText.Text = "while frozen")
                   Memo.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DraggingMovesThePictureAndPickColorReadsThePixel()
        UI.Run(Sub()
                   Dim Memo As ClipMemo = OpenMemo()
                   Dim Picture As New Bitmap(40, 30, Imaging.PixelFormat.Format32bppArgb)
                   Picture.SetPixel(12, 9, Color.FromArgb(10, 20, 30))
                   ' What ClipWatch does with a clipboard picture: Mono's clipboard never gives one.
                   Memo.ClipImage = Picture

                   UI.Raise(Memo.ClipPicture, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   UI.Raise(Memo.ClipPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 7, 8, 0))
                   UI.Raise(Memo.ClipPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 8, 0))
                   UI.Raise(Memo.ClipPicture, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 8, 0))
                   ' The drag's net move is the last point minus the press point: (10 - 5, 8 - 5)
                   ' = (5, 3).
                   Assert.Equal(5, Memo.Diff_X)
                   Assert.Equal(3, Memo.Diff_Y)

                   ' With the picture shifted by (5, 3), the pointer at (17, 12) is over pixel
                   ' (12, 9), the one set to 10,20,30.
                   UI.Raise(Memo.ClipPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 17, 12, 0))
                   Assert.Equal("12/9", Memo.MouseLocation.Text)
                   Assert.Equal("10,20,30", Memo.PickColor.Text)
                   Assert.Equal("5 / 3", Memo.PicturePositionText.Text)

                   ' A 24-bit picture has 3 bytes a pixel, and its rows are padded to 4 bytes.
                   Dim Photo As New Bitmap(41, 30, Imaging.PixelFormat.Format24bppRgb)
                   Photo.SetPixel(40, 0, Color.FromArgb(40, 50, 60))
                   Memo.ClipImage = Photo
                   ' Pointer (45, 3) minus shift (5, 3) is pixel (40, 0). Each row is 41 × 3 = 123
                   ' bytes, padded to 124, so this last pixel of the first row starts at byte 120.
                   UI.Raise(Memo.ClipPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 45, 3, 0))
                   Assert.Equal("40,50,60", Memo.PickColor.Text)
                   Memo.Close()
               End Sub)
    End Sub

End Class

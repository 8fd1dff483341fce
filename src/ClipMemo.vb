''' <summary>
''' A topmost window that shows the latest clipboard content, either text in ClipText or a picture
''' in ClipPicture, polled by the ClipWatch timer. Load places and sizes the window from key=value
''' lines in the config file, or from the geometry that CloseButton_Click last stored in Form1. The
''' picture is drawn through a Graphics taken from ClipPicture at the offset Diff_X, Diff_Y. A
''' left-button drag changes that offset, and Resize and MouseMove repaint the image and fill the
''' uncovered margins with the control colour. Moving the mouse over the image shows the RGB of the
''' pixel under it, read from a BMP encoding of ClipImage, and Ctrl+F toggles Freeze, which stops
''' clipboard updates.
''' </summary>
Public Class ClipMemo
    ''' <summary>
    ''' Set True only at the very end of Load.
    ''' </summary>
    Public isClipMemo_Defined As Boolean = False

    Declare Function Sleep Lib "kernel32.dll" (ByVal Sec As Long) As Double

    ''' <summary>
    ''' Taken from ClipPicture.CreateGraphics in Load; Resize disposes it and takes a new one after
    ''' each size change.
    ''' </summary>
    Public GraphInstance As Graphics
    Public ClipImage As Image
    ''' <summary>
    ''' Load sets Width and Height, which raises Resize, before GraphInstance and ClipImage exist,
    ''' so Resize draws only once this flag is True.
    ''' </summary>
    Public GI_Defined As Boolean = False
    ''' <summary>
    ''' Cursor point of the previous drag event; each MouseMove with the left button adds the travel
    ''' since this point to Diff_X and Diff_Y, then moves the point to the cursor.
    ''' </summary>
    Public PictureMoveStart_X As Integer = 0
    Public PictureMoveStart_Y As Integer = 0
    ''' <summary>
    ''' Pixel offset of the image's top-left corner inside ClipPicture; reset to 0,0 whenever a new
    ''' clipboard picture is shown.
    ''' </summary>
    Public Diff_X As Integer
    Public Diff_Y As Integer
    Public PictureDragging As Boolean = False
    ''' <summary>
    ''' Last clipboard text and image bytes taken, compared on each tick so unchanged content is not
    ''' reloaded.
    ''' </summary>
    Dim ClipLastText As String = ""
    Dim ClipLastImage() As Byte = {}

    Dim ST As New System.Threading.Thread(AddressOf SubThread)
    Dim STStop As Boolean = False

    Sub SubThread()

    End Sub

    Private Sub ClipMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F flips Freeze; while it is checked ClipWatch_Tick returns at once, so the shown
        ' content stays as it is.
        If e.Control = True And e.KeyCode = Keys.F Then
            If Freeze.Checked = True Then
                Freeze.Checked = False
            Else
                Freeze.Checked = True
            End If
        End If
    End Sub

    Private Sub ClipMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ConfigData As String = ""
        Dim Num As Integer

        Dim PosX, PosY, Wid, Hei, MinWid, MinHei As Integer

        ' Keeps the memo above other windows.
        Me.TopMost = True
        '設定ファイル読み込み
        ConfigData = My.Computer.FileSystem.ReadAllText(Form1.g_ConfigFile)

        ' Integer.MaxValue in g_ClipMemo_Position_X marks that Form1 holds no stored geometry;
        ' then each of the six values below is read from the config file, otherwise from the Form1
        ' fields. This single X field decides every one of the six branches.
        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            '初回起動だった場合
            Num = 0
            ' Walks the CRLF-separated lines until the text before the first = equals the key,
            ' then takes the text after it as an Integer; e.g. ClipMemoPositionX=120 gives PosX
            ' 120. If the scan passes the last line, a message is shown and End stops the whole
            ' application.
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoPositionX"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoPositionXがありません。")
                    End
                End If
            Loop
            PosX = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            PosX = Form1.g_ClipMemo_Position_X
        End If
        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            Num = 0
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoPositionY"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoPositionYがありません。")
                    End
                End If
            Loop
            PosY = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            PosY = Form1.g_ClipMemo_Position_Y
        End If

        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            Num = 0
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoWidth"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoWidthがありません。")
                    End
                End If
            Loop
            Wid = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            Wid = Form1.g_ClipMemo_Width
        End If

        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            Num = 0
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoHeight"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoHeightがありません。")
                    End
                End If
            Loop
            Hei = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            Hei = Form1.g_ClipMemo_Height
        End If

        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            Num = 0
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoMinimumWidth"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoMinimumWidthがありません。")
                    End
                End If
            Loop
            MinWid = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            MinWid = Form1.g_ClipMemo_MinSize_Width
        End If

        If Form1.g_ClipMemo_Position_X = Integer.MaxValue Then
            Num = 0
            Do While Split(Split(ConfigData, vbCrLf)(Num), "=")(0) <> "ClipMemoMinimumHeight"
                Num = Num + 1
                If Num = Split(ConfigData, vbCrLf).Length Then
                    MsgBox("Config.dat内にClipMemoMinimumHeightがありません。")
                    End
                End If
            Loop
            MinHei = Split(Split(ConfigData, vbCrLf)(Num), "=")(1)
        Else
            MinHei = Form1.g_ClipMemo_MinSize_Height
        End If

        ' The window minimum comes straight from the values; the text and picture boxes get one 32
        ' wide and 70 high smaller. CloseButton_Click adds these back, so a minimum of 300 by 200
        ' gives boxes of 268 by 130 and is stored again as 300 by 200.
        Dim MinWiHei As New System.Drawing.Size
        MinWiHei.Width = MinWid
        MinWiHei.Height = MinHei
        Me.MinimumSize = MinWiHei
        MinWiHei.Width = MinWid - 32
        MinWiHei.Height = MinHei - 70
        Me.ClipText.MinimumSize = MinWiHei
        Me.ClipPicture.MinimumSize = MinWiHei

        Dim Poi As New System.Drawing.Point
        Poi.X = PosX
        Poi.Y = PosY
        Me.Location = Poi
        Me.Width = Wid
        Me.Height = Hei
        ' The boxes are 27 pixels narrower and 78 shorter than the window, the same margins Resize
        ' keeps; a 400 by 300 window gives 373 by 222.
        Me.ClipText.Width = Wid - 27
        Me.ClipText.Height = Hei - 78
        Me.ClipPicture.Width = Wid - 27
        Me.ClipPicture.Height = Hei - 78

        ' There is nothing to trim yet; ClipWatch_Tick enables the button when new text arrives.
        Me.GetFileName.Enabled = False '"ファイル名のみ表示"ボタン無効化

        Me.GraphInstance = Me.ClipPicture.CreateGraphics()
        ' Resize and MouseMove read ClipImage.Width and Height, so it is set before GI_Defined
        ' lets them draw.
        Me.ClipImage = Me.ClipPicture.InitialImage
        Me.GI_Defined = True
        Me.PicturePositionText.Text = "0 / 0"
        Me.PickColor.Text = "R,G,B"

        Me.Diff_X = 0
        Me.Diff_Y = 0

        ST.Start()

        Me.isClipMemo_Defined = True
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Storing the geometry in Form1 makes the next Load take it instead of the config file.
        Form1.g_ClipMemo_Position_X = Me.Left
        Form1.g_ClipMemo_Position_Y = Me.Top
        Form1.g_ClipMemo_Width = Me.Width
        Form1.g_ClipMemo_Height = Me.Height

        ' Adds back the 32 and 70 subtracted in Load to recover the window minimum.
        Form1.g_ClipMemo_MinSize_Width = Me.ClipText.MinimumSize.Width + 32
        Form1.g_ClipMemo_MinSize_Height = Me.ClipText.MinimumSize.Height + 70

        ' Disposing the timer before closing stops further ticks on this form.
        ClipWatch.Dispose()
        Me.Close()

    End Sub

    Private Sub ClipMemo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim DrawSource As New Rectangle
        Dim EraceBrush As Brush = SystemBrushes.Control 'RGB(240, 240, 240)

        ' Keeps the 27 and 78 pixel margins set in Load.
        Me.ClipText.Width = Me.Width - 27
        Me.ClipText.Height = Me.Height - 78
        Me.ClipPicture.Width = Me.Width - 27
        Me.ClipPicture.Height = Me.Height - 78

        If GI_Defined = True Then
            DrawSource.Width = ClipImage.Width
            DrawSource.Height = ClipImage.Height

            ' A fresh Graphics is taken for the resized control, then the whole image is drawn
            ' with its top-left at the current offset.
            Me.GraphInstance.Dispose()
            Me.GraphInstance = Me.ClipPicture.CreateGraphics()
            GraphInstance.DrawImage(ClipImage, Me.Diff_X, Me.Diff_Y, DrawSource, GraphicsUnit.Pixel)

            ' The fills clear strips the image does not cover: left of Diff_X, above Diff_Y, and
            ' right of and below the image's far edges. With a 100 by 80 image at offset 20,10 in
            ' a 300 by 200 box, x 0 to 20, y 0 to 10, x from 120 and y from 90 are filled.
            If Me.Diff_X > 0 Then '左側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=0, width:=Me.Diff_X, height:=Me.ClipPicture.Height)
            End If
            If Me.Diff_Y > 0 Then '上側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=0, width:=Me.ClipPicture.Width, height:=Me.Diff_Y)
            End If
            If Me.Diff_X < Me.ClipPicture.Width - ClipImage.Width Then '右側
                GraphInstance.FillRectangle(EraceBrush, x:=Me.Diff_X + ClipImage.Width, y:=0, width:=Me.ClipPicture.Width, height:=Me.ClipPicture.Height)
            End If
            If Me.Diff_Y < Me.ClipPicture.Height - ClipImage.Height Then '下側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=Me.Diff_Y + ClipImage.Height, width:=Me.ClipPicture.Width, height:=Me.ClipPicture.Height)
            End If
        End If
    End Sub

    Private Sub ClipPicture_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClipPicture.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

        End If
        ' A left press starts a drag from the cursor position.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            PictureMoveStart_X = e.X
            PictureMoveStart_Y = e.Y
            PictureDragging = True
        End If
    End Sub

    Private Sub ClipPicture_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClipPicture.MouseUp
        PictureDragging = False
    End Sub

    Private Sub ClipPicture_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClipPicture.MouseMove
        Dim DrawSource As New Rectangle
        Dim EraceBrush As Brush = SystemBrushes.Control 'RGB(240, 240, 240)

        ' Shows the offset and the cursor position in image coordinates.
        Me.PicturePositionText.Text = Me.Diff_X & " / " & Me.Diff_Y
        Me.MouseLocation.Text = (e.X - Me.Diff_X) & "/" & (e.Y - Me.Diff_Y)

        ' Picks a colour only when the cursor lies on the image: x minus Diff_X must be 0 to
        ' Width-1 and y minus Diff_Y 0 to Height-1. Offset 20,10 with the cursor at 25,12 gives
        ' image point 5,2.
        If e.Y - Me.Diff_Y <= ClipImage.Height - 1 And e.X - Me.Diff_X <= ClipImage.Width - 1 Then
            If e.Y >= Me.Diff_Y And e.X >= Me.Diff_X Then

                ' ClipImage is encoded as BMP into memory on every move over the image, so its
                ' pixel bytes can be indexed directly.
                Dim MS As New System.IO.MemoryStream
                MS.SetLength(0)
                ClipImage.Save(MS, System.Drawing.Imaging.ImageFormat.Bmp)

                Dim ImageBuffer() As Byte
                Dim Colors As Long
                Dim PixelBytes As Integer

                ReDim ImageBuffer(MS.Length - 1)
                MS.Position = 0
                MS.Read(ImageBuffer, 0, ImageBuffer.Length)

                ' The pixels start at the offset in bytes 10 to 13 of the file, in bottom-up rows of
                ' (bits per pixel in bytes 28 and 29) / 8 bytes a pixel, each row padded to a multiple
                ' of 4 bytes. For example, a 41 by 30 24-bit image with the cursor at image point
                ' 0,0 gives 54 + 29*124 + 0*3 = 3650.
                PixelBytes = BitConverter.ToInt16(ImageBuffer, 28) \ 8
                Colors = BitConverter.ToInt32(ImageBuffer, 10) + (ClipImage.Height - ((e.Y - Me.Diff_Y) + 1)) * ((ClipImage.Width * PixelBytes + 3) \ 4) * 4 + (e.X - Me.Diff_X) * PixelBytes
                ' BMP stores each pixel as blue, green, red, so bytes +2, +1 and +0 give R, G and
                ' B.
                PickColor.Text = ImageBuffer(Colors + 2) & "," & ImageBuffer(Colors + 1) & "," & ImageBuffer(Colors + 0)
            End If
        End If

        ' With the left button held, the offset moves by the cursor's travel since the previous
        ' event; going from 50,50 to 55,48 shifts the image by 5,-2. The redraw and margin fills
        ' match Resize but reuse the existing Graphics.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.Diff_X = Me.Diff_X + e.X - PictureMoveStart_X
            Me.Diff_Y = Me.Diff_Y + e.Y - PictureMoveStart_Y
            PictureMoveStart_X = e.Location.X
            PictureMoveStart_Y = e.Location.Y

            DrawSource.Width = ClipImage.Width
            DrawSource.Height = ClipImage.Height

            GraphInstance.DrawImage(ClipImage, Me.Diff_X, Me.Diff_Y, DrawSource, GraphicsUnit.Pixel)

            If Me.Diff_X > 0 Then '左側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=0, width:=Me.Diff_X, height:=Me.ClipPicture.Height)
            End If
            If Me.Diff_Y > 0 Then '上側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=0, width:=Me.ClipPicture.Width, height:=Me.Diff_Y)
            End If
            If Me.Diff_X < Me.ClipPicture.Width - ClipImage.Width Then '右側
                GraphInstance.FillRectangle(EraceBrush, x:=Me.Diff_X + ClipImage.Width, y:=0, width:=Me.ClipPicture.Width, height:=Me.ClipPicture.Height)
            End If
            If Me.Diff_Y < Me.ClipPicture.Height - ClipImage.Height Then '下側
                GraphInstance.FillRectangle(EraceBrush, x:=0, y:=Me.Diff_Y + ClipImage.Height, width:=Me.ClipPicture.Width, height:=Me.ClipPicture.Height)
            End If
        End If

    End Sub

    Private Sub GetFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFileName.Click
        ' Keeps the text after each line's last backslash, so C:\dir\a.txt becomes a.txt.
        Dim Lines() As String = Split(Me.ClipText.Text, vbCrLf)
        Dim Text As String = ""
        Dim i As Integer
        Dim j As Integer

        For i = 0 To Lines.Length - 1
            j = Lines(i).Length
            ' An empty line, including the one Split yields after a trailing CRLF, or a line with
            ' no backslash leaves the method at once, with ClipText unchanged and the button still
            ' enabled.
            If j = 0 Then
                Exit Sub
            End If
            ' Mid is 1-based; j walks back from the last character to the last backslash.
            Do Until Mid(Lines(i), j, 1) = "\"
                j = j - 1
                If j = 0 Then
                    Exit Sub
                End If
            Loop
            Lines(i) = Mid(Lines(i), j + 1)
        Next

        ' Rejoins the lines with a CRLF after each, the last included.
        For i = 0 To Lines.Length - 1
            Text = Text & Lines(i) & vbCrLf
        Next

        Me.ClipText.Text = Text
        ' Stays disabled until ClipWatch_Tick shows new text.
        Me.GetFileName.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows new clipboard text in ClipText, or a clipboard picture in ClipPicture, unless the
    ''' display is frozen. Mono's ContainsImage answers True whatever the clipboard holds, so text
    ''' is tried first and GetImage is checked for Nothing.
    ''' </summary>
    Private Sub ClipWatch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipWatch.Tick
        Dim ClipString As String
        Dim ClipBitmap As Image
        Dim ClipBytes() As Byte

        If Freeze.Checked = True Then
            Exit Sub
        End If
        ' What was taken last is remembered, so an edit or a GetFileName cut in ClipText stays
        ' until something new is copied.
        ClipString = Clipboard.GetText()
        ' Non-empty text takes precedence over a picture; text equal to the last taken leaves
        ' ClipText untouched.
        If ClipString <> "" Then
            If ClipString <> ClipLastText Then
                ClipLastText = ClipString
                Me.ClipText.Text = ClipString
                Me.ClipText.Visible = True
                Me.ClipPicture.Visible = False
                Me.GetFileName.Enabled = True
            End If
        Else
            ClipBitmap = Clipboard.GetImage()
            If ClipBitmap IsNot Nothing Then
                ' Each tick yields a new Image object, so pictures are compared through their
                ' encoded bytes; identical bytes leave the offset and display alone.
                ClipBytes = New ImageConverter().ConvertTo(ClipBitmap, GetType(Byte()))
                If ClipBytes.SequenceEqual(ClipLastImage) Then
                    Exit Sub
                End If
                ClipLastImage = ClipBytes
                Me.ClipImage = ClipBitmap
                Me.ClipPicture.Image = ClipBitmap
                ' A new picture starts at the top-left corner of ClipPicture.
                Me.Diff_X = 0
                Me.Diff_Y = 0
                Me.ClipPicture.Visible = True
                Me.ClipText.Visible = False
            End If
        End If
    End Sub


End Class

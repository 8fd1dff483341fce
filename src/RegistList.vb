''' <summary>
''' Loads the file at Form1.g_DataFile into a four-column grid when the form opens, one row per
''' CRLF-separated line, with fields split on "&gt;". OK closes the dialog with an OK result.
''' </summary>
Public Class RegistList
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub RegistList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tmpRegistData As String
        Dim tmpDatas(0, 0) As String
        Dim iRow As Integer
        Dim iCol As Integer
        Dim rowNum As Integer
        Dim colNum As Integer

        tmpRegistData = System.IO.File.ReadAllText(Form1.g_DataFile)
        ' The upper bound is inclusive, so "a>b>c" + CRLF + "d>e>f" gives 2 parts, rowNum 1, and
        ' rows 0 and 1.
        rowNum = Split(tmpRegistData, vbCrLf).Length - 1
        colNum = 3
        ReDim tmpDatas(colNum, rowNum)

        With Me.RegistDataList
            For iRow = 0 To rowNum
                .Rows.Add()
                ' Mono draws no text in a row lower than 18 with its default font.
                .Rows(iRow).Height = 18
                For iCol = 0 To colNum
                    If iCol = 3 Then
                        ' The fourth column is filled only when a line has exactly four fields;
                        ' otherwise its cell stays empty.
                        If Split(Split(tmpRegistData, vbCrLf)(iRow), ">").Length = 4 Then
                            tmpDatas(iCol, iRow) = Split(Split(tmpRegistData, vbCrLf)(iRow), ">")(iCol)
                        End If
                    Else
                        ' Columns 0 to 2 are read unconditionally, so each line needs at least
                        ' three fields.
                        tmpDatas(iCol, iRow) = Split(Split(tmpRegistData, vbCrLf)(iRow), ">")(iCol)
                    End If

                    .Item(iCol, iRow).Value = tmpDatas(iCol, iRow)
                Next iCol
            Next iRow

            .Columns(0).Width = 120
            .Columns(1).Width = 70
            .Columns(2).Width = 300
            .Columns(3).Width = 200
        End With
    End Sub
End Class

Public Class Information

    Private Sub Information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Memo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Memo.KeyDown
        ' Escape in the text box closes the dialog.
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If

    End Sub

End Class

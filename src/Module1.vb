''' <summary>
''' Returns a path's folder part, up to and including its last backslash before the final character,
''' or "InvalidFilePath" if none is at position 3 or later; C:\a\b.txt gives C:\a\.
''' </summary>
Module Module1
    Public Function GetFilePath(ByVal Target As String) As String
        Dim Num As Integer

        '既に \ が無い場合はエラー(円マーク付き)
        If InStr(Target, "\") = 0 Then
            Return "InvalidFilePath"
        End If
        Num = Target.Length
        Do
            Num = Num - 1
            If Num < 3 Then
                '3文字目(C:\ の \)より前に来た場合、C:\***のはずなのでエラー(円マーク付き)
                Return "InvalidFilePath"
            End If
        Loop Until Mid(Target, Num, 1) = "\"
        '1文字づつ調査、\が出るまで繰り返し

        Return Mid(Target, 1, Num)

    End Function

End Module

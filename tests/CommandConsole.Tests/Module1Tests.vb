Public Class Module1Tests

    <Fact>
    Public Sub GetFilePathKeepsUpToTheLastBackslash()
        ' A file directly under the drive's root has its backslash third.
        Assert.Equal("C:\", GetFilePath("C:\a.txt"))
        Assert.Equal("InvalidFilePath", GetFilePath("a.txt"))
    End Sub

End Class

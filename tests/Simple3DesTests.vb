''' <summary>
''' Checks that text encrypted with Simple3Des comes back only under the same key.
''' </summary>
Public Class Simple3DesTests
    <Fact>
    Public Sub OnlyTheSameKeyDecryptsTheText()
        Dim secret = New NetpadPro.Simple3Des("key one").EncryptData("Hello, network")
        Assert.Equal("Hello, network", New NetpadPro.Simple3Des("key one").DecryptData(secret))
        Dim otherKey As String
        ' A wrong key may throw instead; that also counts as not recovering the text.
        Try
            otherKey = New NetpadPro.Simple3Des("key two").DecryptData(secret)
        Catch ex As Security.Cryptography.CryptographicException
            otherKey = Nothing
        End Try
        Assert.NotEqual("Hello, network", otherKey)
    End Sub
End Class

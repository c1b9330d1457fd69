Public Class Simple3DesTests
    <Fact>
    Public Sub DecryptWithTheSameKeyGivesTheTextBack()
        Dim secret = New NetpadPro.Simple3Des("key one").EncryptData("Hello, network")
        Assert.Equal("Hello, network", New NetpadPro.Simple3Des("key one").DecryptData(secret))
    End Sub
End Class

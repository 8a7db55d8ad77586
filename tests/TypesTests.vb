Public Class TypesTests

    'A PIN goes out through TripleDES(key).dub; only the same key reads it back.
    <Fact>
    Public Sub PinEncryptedWithAKeyDecryptsOnlyWithThatKey()
        Dim sent = New renrebex.TripleDES("9").dub("123456")
        Assert.NotEqual("123456", sent)
        Assert.Equal("123456", New renrebex.TripleDES("9").DecryptData(sent))
        Dim other As String = Nothing
        Try
            other = New renrebex.TripleDES("8").Decrypt(sent)
        Catch ex As System.Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("123456", other)
    End Sub

    'A balance answer read the way Frmtrx.30 reads it: rc through rcx(), message, balance.
    <Fact>
    Public Sub BalanceAnswerIsReadThroughItsClass()
        Dim ers = "{""rc"":""00"",""rcx"":""1"",""rcm"":""SUKSES"",""saldo"":150000,""extra"":{""a"":1}}"
        Dim myDeserializedClass = Newtonsoft.Json.JsonConvert.DeserializeObject(Of renrebex.JSON_resulsaldo)(ers)
        Assert.Equal("1", myDeserializedClass.rcx())
        Assert.Equal("SUKSES", myDeserializedClass.rcm)
        Assert.Equal(150000D, CDec(myDeserializedClass.saldo))
        Assert.Null(myDeserializedClass.info)
    End Sub
End Class

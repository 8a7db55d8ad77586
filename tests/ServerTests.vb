Imports System.Net
Imports Newtonsoft.Json.Linq

'The stand-in server's rules (stubs/server), through HTTP to the server .ci/run starts.
'Its data file's LOKET02 is kept for these tests.
Public Class ServerTests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    Private Shared Function GetJson(request As String) As JObject
        Using web As New WebClient()
            Return JObject.Parse(web.DownloadString(Base & request))
        End Using
    End Function

    Private Shared Function Sealed(text As String) As String
        Return Uri.EscapeDataString(New renrebex.TripleDES("9").dub(text))
    End Function

    <Fact>
    Public Sub SignInNeedsTheRightPassword()
        Dim ok = GetJson("login?user=LOKET02&pass=" & Sealed("rahasia2"))
        Assert.Equal("00", CStr(ok("rc")))
        Assert.Equal("LOKET SEDERHANA", CStr(ok("nama")))
        Assert.NotEqual("00", CStr(GetJson("login?user=LOKET02&pass=" & Sealed("salah"))("rc")))
    End Sub

    <Fact>
    Public Sub PaymentTakesBillAndAdminFeeAndUnknownCustomerIsRefused()
        Dim before = CDec(CStr(GetJson("saldo?user=LOKET02&pass=" & Sealed("rahasia2"))("saldo")))
        Dim paid = GetJson("pay?user=LOKET02&pin=" & Sealed("rahasia2") & "&idpel=081234567890")
        Assert.Equal("00", CStr(paid("rc")))
        Assert.Equal(before - 10000 - 1500, CDec(CStr(paid("saldo"))))
        Assert.NotEqual("00", CStr(GetJson("LOKET02" & Sealed("rahasia2") & "999000111222")("rc")))
    End Sub
End Class

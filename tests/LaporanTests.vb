Imports System.Net
Imports Newtonsoft.Json.Linq

'laporan opened from the menu as the menu opens it (fields from the signed-in menu), against the
'stand-in server .ci/run starts; LOKET04 pays prepaid bills here, which can be paid again and again.
Public Class LaporanTests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    Private Shared Function GetJson(request As String) As JObject
        Using web As New WebClient()
            Return JObject.Parse(web.DownloadString(Base & request))
        End Using
    End Function

    Private Shared Function OpenFromMenu() As renrebex.laporan
        Dim sealedPass = Uri.EscapeDataString(New renrebex.TripleDES("9").dub("rahasia4"))
        Dim signedIn = GetJson("login?user=LOKET04&pass=" & sealedPass)
        Dim menu As New renrebex.menuutama
        menu.Show()
        menu.txtnamaserver.Text = Base
        menu.lbluserid.Text = "LOKET04"
        menu.txtpassword.Text = "rahasia4"
        menu.txttls.Text = CStr(signedIn("tls"))
        menu.btnlaporan.PerformClick()
        Return CType(menu.MdiChildren(0), renrebex.laporan)
    End Function

    <Fact>
    Public Sub TwoPaymentsShowAsTwoMoreRowsWithTheirAmounts()
        Dim f = OpenFromMenu()
        f.Button5.PerformClick()
        Dim before = f.prepaid.Items.Count
        Dim sealedPin = Uri.EscapeDataString(New renrebex.TripleDES("9").dub("rahasia4"))
        Assert.Equal("00", CStr(GetJson("pay?user=LOKET04&pin=" & sealedPin & "&idpel=531234567802")("rc")))
        Assert.Equal("00", CStr(GetJson("pay?user=LOKET04&pin=" & sealedPin & "&idpel=081234567890")("rc")))
        f.Button5.PerformClick()
        Assert.Equal(before + 2, f.prepaid.Items.Count)
        Assert.Equal(FormatCurrency(50000 + 2500), f.prepaid.Items(before).SubItems(4).Text)
        Assert.Equal(FormatCurrency(10000 + 1500), f.prepaid.Items(before + 1).SubItems(4).Text)
        f.MdiParent.Dispose()
    End Sub

    <Fact>
    Public Sub ReportForDaysWithNothingPaidIsEmpty()
        Dim f = OpenFromMenu()
        f.idt1.Value = New Date(2001, 1, 1)
        f.idt2.Value = New Date(2001, 1, 31)
        f.Button7.PerformClick()
        Assert.Equal("[]", f.resp.Text)
        Assert.Empty(f.lvlaporan.Items)
        f.MdiParent.Dispose()
    End Sub
End Class

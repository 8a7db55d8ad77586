Imports System.IO
Imports System.Net

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Sub ShowResultMessage(ByVal msg1 As String)
        MsgBox(msg1)
    End Sub

    Function FetchUrl(ByVal url As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Using respon As HttpWebResponse = request.GetResponse()
            Return New StreamReader(respon.GetResponseStream).ReadToEnd
        End Using
    End Function

    Private Sub ffa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffa.SelectedIndexChanged
        ffs.Enabled = True
        fez.Focus()
    End Sub

    Private Sub ffs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffs.Click
        If fez.Text = "" Then
            ErrorProvider1.SetError(fez, "Nomor pelanggan belum diisi")
            fez.Focus()
            Exit Sub
        End If
        ErrorProvider1.SetError(fez, "")
        If fgy.IsBusy <> True Then
            ffs.Enabled = False
            fqd.Visible = True
            fpp.Visible = True
            fqe.Visible = True
            fgy.RunWorkerAsync(fgr.Text & "inquiry?user=" & fgt.Text & "&idpel=" & fez.Text)
        End If
    End Sub

    Private Sub fgy_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles fgy.DoWork
        e.Result = FetchUrl(e.Argument)
    End Sub

    Private Sub fgy_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles fgy.RunWorkerCompleted
        fqd.Visible = False
        fpp.Visible = False
        fqe.Visible = False
        ffs.Enabled = True
        If e.Error IsNot Nothing Then
            ShowResultMessage(e.Error.Message)
            Exit Sub
        End If
        fgq.Text = e.Result
        If CStr(Newtonsoft.Json.Linq.JObject.Parse(fgq.Text).SelectToken("kodeproduk")) = "PLNPRA" Then
            proses_prepaid_pln()
        Else
            proses_prepaid_pulsa_internet()
        End If
        If fhk.Text <> "1" Then ShowResultMessage(fhd.Text)
    End Sub

    Private Sub fgy_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgy.Disposed
        fpp.Visible = False
    End Sub

    Private Sub fft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fft.Click
        PayListedItems()
        PayListedItemsAlt()
    End Sub

    Private Sub ffx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffx.Click
        fgq.Text = FetchUrl(fgr.Text & "saldo?user=" & fgt.Text & "&pass=" & Uri.EscapeDataString(New TripleDES("9").dub(fgv.Text)))
        fhk.Text = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text).SelectToken("rc")
        fhd.Text = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text).SelectToken("rcm")
        perbaruiSaldo()
    End Sub

    Private Sub fga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fga.Click
        SendTrxRequest()
        FillHistoryList()
    End Sub

    Private Sub ffy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffy.Click
        PreviewReceipt()
    End Sub

    Private Sub fgp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fgp.Click
        PreviewReport()
    End Sub

End Class

Imports System.IO
Imports System.Net
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Sub ShowResultMessage(ByVal msg1 As String)
        MsgBox(msg1)
    End Sub

    Function GetServerResponse(ByVal url As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Using respon As HttpWebResponse = request.GetResponse()
            Return New StreamReader(respon.GetResponseStream).ReadToEnd
        End Using
    End Function

    Public Sub PrintReceipt(ByVal preview As Boolean)
        If preview Then
            PreviewReceipt()
        Else
            PrintReceipt()
        End If
    End Sub

    Sub PrepareInputNumber()
        exi.Text = eqb.Text
    End Sub

    Private Sub esa_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles esa.DoWork
        e.Result = GetServerResponse(ert.Text & "" & eqb.Text & "" & erv.Text & "" & erw.Text & "" & ery.Text)
    End Sub

    Private Sub esa_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles esa.RunWorkerCompleted
        fbe.Visible = False
        faq.Visible = False
        fbf.Visible = False
        erq.Enabled = True
        If e.Error IsNot Nothing Then
            ShowResultMessage(e.Error.Message)
            Exit Sub
        End If
        ers.Text = e.Result
        ShowPlnInquiryResult()
    End Sub

    Private Sub fbo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fbo.Click
        CloseForm(sender, e)
    End Sub

    Private Sub fbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fbs.Click
        bgq()
    End Sub

    Private Sub fcb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fcb.Click
        ers.Text = GetServerResponse(ert.Text & "saldo?user=" & erv.Text & "&pass=" & Uri.EscapeDataString(erx.Text))
        esm.Text = JObject.Parse(ers.Text).SelectToken("rc")
        esf.Text = JObject.Parse(ers.Text).SelectToken("rcm")
        CekSaldo()
    End Sub

    Private Sub fcp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fcp.Click
        PrintReceipt(eup.Checked)
    End Sub

    Private Sub fca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fca.Click
        Dim lv As ListView = fbz.SourceControl
        If lv.SelectedItems.Count > 0 Then
            Clipboard.SetText(String.Join(vbTab, lv.SelectedItems(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
        End If
    End Sub

    Private Sub fco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fco.SelectedIndexChanged
        If fco.SelectedItems.Count > 0 AndAlso fco.SelectedItems(0).SubItems.Count > 12 Then
            esf.Text = fco.SelectedItems(0).SubItems(12).Text
        End If
    End Sub

    Private Sub fcr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fcr.Click
        fcq.Width = 31
    End Sub

    Private Sub fcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fcs.Click, fct.Click
        fcq.Width = fcr.Right + 2
    End Sub

    Private Sub fdc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fdc.Click
        fco.Items.Clear()
    End Sub

    Private Sub fdk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fdk.Click
        PreviewReceipt()
    End Sub

End Class

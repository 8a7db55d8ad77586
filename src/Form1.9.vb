Imports Newtonsoft.Json

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' A GET on the server's base URL (txtnamaserver, filled by the menu) followed by the request's values; the answer as text.
    Public Function SendRequest(ByVal url As String) As String
        Using client As New System.Net.WebClient
            Return client.DownloadString(txtnamaserver.Text & url)
        End Using
    End Function

    ' Reads the sign-in check's answer (dyw), and a payment's: its state into dyv, which the callers
    ' test, and the balance into the menu's Label5, which they compare the price with, and lblsaldo.
    Public Sub ReadResponseStatus()
        Dim hasil As JSON_result = JsonConvert.DeserializeObject(Of JSON_result)(dyw.Text)
        dyv.Text = hasil.AKTIVE
        My.Forms.menuutama.Label5.Text = hasil.SALDO
        My.Forms.menuutama.lblsaldo.Text = FormatCurrency(hasil.SALDO)
    End Sub

    Private Sub WriteText2(ByVal msg1 As String)
        MsgBox(msg1, MsgBoxStyle.Information)
    End Sub

    Private Sub btnBayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBayar.Click
        PaySelectedTransaction()
    End Sub

    Private Sub btnbelipul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbelipul.Click
        inquiripulsapsypay()
        deserialjsonpulsapsypayparsing()
        ReadResponseStatus()
    End Sub

End Class

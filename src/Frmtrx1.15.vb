' Posts pending transactions and records their results in the LIST_PRD list view, and every step
' shares state through the form's text boxes rather than through parameters or return values.
' Pemisah walks the rows, builds a request string from form fields and row columns, and either
' hashes it (mode "1") or sends it as an HTTP GET (mode "2"), with the result held in
' txt_respon_server. It then calls REQ_PEMISAH_KEDUA and marks each row green or red by txt_rc.
' OLD_DATA and NEW_DATA parse the JSON in txt_respon_server and, when rc is "1", append a row
' whose column layout is the one Pemisah later reads.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits Form

    Public Sub Pemisah()
        Try
            ' The row loop sits inside one Try, so an exception on any row shows the message box
            ' and skips every row after it.
            For i As Integer = 0 To LIST_PRD.Items.Count - 1
                If LIST_PRD.Items(i).SubItems(1).Text = "" Then
                    ' Encrypt from this TripleDES helper is applied to txt_key2 and txt_key3
                    ' before they go into the request string, in both modes.
                    Dim objj3neHak As New TripleDES("9")
                    Dim HASIL_SHA7 As String
                    If STATUS_CARA_TRX.Text = "1" Then
                        ' Following the layout OLD_DATA and NEW_DATA build, the columns used here
                        ' are 2 product, 7 raw nominal, 8 fee, 9 total, 10 ref_id, 11 status, 13
                        ' pesan, 14 reseller group and 15 multiplier. Columns 8 and 7 each appear
                        ' twice, and column 2 and txt_key4 appear twice as well.
                        Dim tbl_web = txt_url_downline_utama.Text & "" & LIST_PRD.Items(i).SubItems(2).Text & "" & LIST_PRD.Items(i).SubItems(10).Text & "" & LIST_PRD.Items(i).SubItems(11).Text & "" & txt_key1.Text & "" & objj3neHak.Encrypt(txt_key2.Text) & "" & objj3neHak.Encrypt(txt_key3.Text) & "" & txt_key4.Text & "" & LIST_PRD.Items(i).SubItems(8).Text & "" & LIST_PRD.Items(i).SubItems(8).Text & "" & LIST_PRD.Items(i).SubItems(9).Text & "" & LIST_PRD.Items(i).SubItems(7).Text & "" & LIST_PRD.Items(i).SubItems(7).Text & "" & LIST_PRD.Items(i).SubItems(2).Text & "" & LIST_PRD.Items(i).SubItems(13).Text & "" & txt_key4.Text & "" & LIST_PRD.Items(i).SubItems(14).Text & "" & LIST_PRD.Items(i).SubItems(15).Text & " "
                        ' In mode "1" no request is sent, and txt_respon_server receives only the
                        ' SHA-256 of the string.
                        HASIL_SHA7 = SHA256_HASH(tbl_web)
                        txt_respon_server.Text = HASIL_SHA7

                        ' The row's outcome is judged from txt_rc as it stands after
                        ' REQ_PEMISAH_KEDUA returns, and "00" counts as success.
                        REQ_PEMISAH_KEDUA()
                        If txt_rc.Text = "00" Then

                            ' On success, kepadda_veriiiiii runs before the row is colored, so it
                            ' sees txt_rc and the other form fields as they stand at that point.
                            kepadda_veriiiiii()
                            LIST_PRD.Items(i).SubItems(0).ForeColor = Color.Green
                            LIST_PRD.Items(i).SubItems(1).Text = ""
                        Else
                            LIST_PRD.Items(i).SubItems(0).ForeColor = Color.Red
                            LIST_PRD.Items(i).SubItems(1).Text = ""
                            ' On failure, txt_pesan goes into column 12 and the raw amount columns
                            ' 7, 8 and 9 are zeroed, but the formatted columns 4 to 6 keep their
                            ' old text.
                            LIST_PRD.Items(i).SubItems(12).Text = txt_pesan.Text
                            LIST_PRD.Items(i).SubItems(7).Text = "0"
                            LIST_PRD.Items(i).SubItems(8).Text = "0"
                            LIST_PRD.Items(i).SubItems(9).Text = "0"
                        End If
                    ElseIf STATUS_CARA_TRX.Text = "2" Then
                        Dim id_setting_server = ""
                        Dim password_setting = ""
                        Dim coba = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(id_setting_server & ":" & password_setting))
                        ' Mode "2" sends the same string built in mode "1" as the request URL.
                        Dim serverss_ As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(txt_url_downline_utama.Text & "" & LIST_PRD.Items(i).SubItems(2).Text & "" & LIST_PRD.Items(i).SubItems(10).Text & "" & LIST_PRD.Items(i).SubItems(11).Text & "" & txt_key1.Text & "" & objj3neHak.Encrypt(txt_key2.Text) & "" & objj3neHak.Encrypt(txt_key3.Text) & "" & txt_key4.Text & "" & LIST_PRD.Items(i).SubItems(8).Text & "" & LIST_PRD.Items(i).SubItems(8).Text & "" & LIST_PRD.Items(i).SubItems(9).Text & "" & LIST_PRD.Items(i).SubItems(7).Text & "" & LIST_PRD.Items(i).SubItems(7).Text & "" & LIST_PRD.Items(i).SubItems(2).Text & "" & LIST_PRD.Items(i).SubItems(13).Text & "" & txt_key4.Text & "" & LIST_PRD.Items(i).SubItems(14).Text & "" & LIST_PRD.Items(i).SubItems(15).Text & " "), System.Net.HttpWebRequest)
                        serverss_.Headers("Authorization") = "Basic " + coba

                        ' GetResponse throws WebException for an error status or a network
                        ' failure, and the outer Catch handles it, which stops the loop.
                        Dim loadss_3 As System.Net.HttpWebResponse = DirectCast(serverss_.GetResponse, System.Net.HttpWebResponse)
                        Dim kasih_tauuuuuus As New System.IO.StreamReader(loadss_3.GetResponseStream())
                        ' The whole response body replaces txt_respon_server before
                        ' REQ_PEMISAH_KEDUA runs.
                        txt_respon_server.Text = kasih_tauuuuuus.ReadToEnd

                        REQ_PEMISAH_KEDUA()
                        If txt_rc.Text = "00" Then

                            kepadda_veriiiiii()
                            LIST_PRD.Items(i).SubItems(0).ForeColor = Color.Green
                            LIST_PRD.Items(i).SubItems(1).Text = ""
                        Else
                            LIST_PRD.Items(i).SubItems(0).ForeColor = Color.Red
                            LIST_PRD.Items(i).SubItems(1).Text = ""
                            LIST_PRD.Items(i).SubItems(12).Text = txt_pesan.Text
                            LIST_PRD.Items(i).SubItems(7).Text = "0"
                            LIST_PRD.Items(i).SubItems(8).Text = "0"
                            LIST_PRD.Items(i).SubItems(9).Text = "0"

                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' The error detail in ex is discarded, and only the message box is shown.
            MsgBox("", MsgBoxStyle.Exclamation, "") : Exit Sub
        End Try

    End Sub

    Public Sub OLD_DATA()

        ' The response is read twice, once as a JObject for the SelectToken lookups and once as a
        ' typed JSON_cekplnpospsy for rc, rcm, admin, saldo and tanggalserver. Invalid JSON throws
        ' here, and with no Try in this method the exception reaches the caller.
        Dim json7 = JObject.Parse(txt_respon_server.Text)
        Dim hasil_terserah As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(txt_respon_server.Text)
        txt_rc.Text = hasil_terserah.rc
        txt_pesan.Text = hasil_terserah.rcm
        Dim itm6 As ListViewItem
        itm6 = New ListViewItem
        ' txt_rc and txt_pesan are set even when rc is not "1", and in that case no row is added.
        If txt_rc.Text = "1" Then
            txt_saldo_dist.Text = hasil_terserah.admin
            menuutama.djk_raaahhhh.Text = hasil_terserah.saldo
            menuutama.tanggal_di_ctrl1.Text = hasil_terserah.tanggalserver
            ' The row number is counted before Add, so it is one-based, and with 3 existing rows
            ' the new row is labeled "4".
            itm6.Text = (LIST_PRD.Items.Count + 1)
            ' The item is added before its columns are filled, which works because the list holds
            ' the same object that the following SubItems.Add calls extend.
            LIST_PRD.Items.Add(itm6)

            itm6.SubItems.Add("")

            itm6.SubItems.Add(json7.SelectToken("product"))

            itm6.SubItems.Add(json7.SelectToken("tujuan"))
            txt_nominalnyaaaa.Text = json7.SelectToken("nominal")
            itm6.SubItems.Add(FormatCurrency(txt_nominalnyaaaa.Text, ))
            ''MARGIN
            txt_admin_mitra.Text = json7.SelectToken("biaya_tambahan")
            txt_cuplikan_nominal_for_ndos.Text = json7.SelectToken("harga")

            Dim deezz As Double = ""
            Dim deezz_2 As Double = ""
            Dim jumlah_mag As Double = deezz / deezz_2
            ' The fee is the response's admin value, by way of txt_saldo_dist, scaled by
            ' jumlah_mag, and the total is that fee plus the nominal.
            Dim nominal_kurang_biaya As Double = CDbl(txt_saldo_dist.Text) * jumlah_mag
            Dim nominal_kali_markup As Double = CDbl(txt_nominalnyaaaa.Text)
            Dim total_csatu As Double
            total_csatu = nominal_kurang_biaya + nominal_kali_markup

            ' Columns 4 to 6 hold the currency-formatted nominal, fee and total, formatted by the
            ' current culture, and columns 7 to 9 hold the raw values that Pemisah sends and
            ' zeroes.
            itm6.SubItems.Add(FormatCurrency(nominal_kurang_biaya, ))
            itm6.SubItems.Add(FormatCurrency(total_csatu))
            itm6.SubItems.Add(txt_nominalnyaaaa.Text)
            itm6.SubItems.Add(nominal_kurang_biaya)
            itm6.SubItems.Add(total_csatu)
            txt_transaksi_mitra.Text = total_csatu
            txt_sn.Text = json7.SelectToken("sn")
            itm6.SubItems.Add(json7.SelectToken("ref_id"))

            itm6.SubItems.Add(json7.SelectToken("status"))
            ' Column 12 joins the reseller group, sn and multiplier, and Pemisah overwrites it
            ' with txt_pesan when a row fails.
            itm6.SubItems.Add(txt_grup_reseller.Text & " " & txt_sn.Text & " " & jumlah_mag.ToString & "")
            itm6.SubItems.Add(json7.SelectToken("pesan"))
            itm6.SubItems.Add(txt_grup_reseller.Text)
            itm6.SubItems.Add(jumlah_mag.ToString)
            itm6.SubItems.Add(txt_gw_medan.Text)

            itm6.SubItems.Add(txt_gw_papua.Text)

            ' Clearing the local reference does not remove the row, because the list still holds
            ' it.
            itm6 = Nothing

            ' The balance shown in menuutama is set again from the same saldo field assigned
            ' earlier, now by way of txt_saldo_mitra.
            txt_saldo_mitra.Text = hasil_terserah.saldo
            menuutama.djk_raaahhhh.Text = txt_saldo_mitra.Text
        End If
    End Sub

    ''' <summary>
    ''' Unlike OLD_DATA, this method takes the nominal and the fee from the typed object, and the
    ''' multiplier is fixed at 1.
    ''' </summary>
    Public Sub NEW_DATA()
        Dim json7 = JObject.Parse(txt_respon_server.Text)
        Dim hasil_terserah As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(txt_respon_server.Text)
        txt_rc.Text = hasil_terserah.rc
        txt_pesan.Text = hasil_terserah.rcm
        Dim itm6 As ListViewItem
        itm6 = New ListViewItem
        If txt_rc.Text = "1" Then
            txt_saldo_dist.Text = hasil_terserah.admin
            menuutama.djk_raaahhhh.Text = hasil_terserah.saldo
            menuutama.tanggal_di_ctrl1.Text = hasil_terserah.tanggalserver
            itm6.Text = (LIST_PRD.Items.Count + 1)
            LIST_PRD.Items.Add(itm6)

            itm6.SubItems.Add("")

            itm6.SubItems.Add(json7.SelectToken("product"))

            itm6.SubItems.Add(json7.SelectToken("tujuan"))
            txt_nominalnyaaaa.Text = hasil_terserah.nominal
            itm6.SubItems.Add(FormatCurrency(txt_nominalnyaaaa.Text, ))
            ''MARGIN
            txt_admin_mitra.Text = json7.SelectToken("biaya_tambahan")
            txt_cuplikan_nominal_for_ndos.Text = hasil_terserah.admin

            Dim deezz As Double = ""
            Dim deezz_2 As Double = ""
            Dim jumlah_mag As Double = 1
            ' With jumlah_mag at 1 the fee equals admin, so admin 2500 and nominal 50000 give a
            ' fee of 2500 and a total of 52500.
            Dim nominal_kurang_biaya As Double = CDbl(hasil_terserah.admin) * jumlah_mag
            Dim nominal_kali_markup As Double = CDbl(txt_nominalnyaaaa.Text)
            Dim total_csatu As Double
            total_csatu = nominal_kurang_biaya + nominal_kali_markup

            itm6.SubItems.Add(FormatCurrency(nominal_kurang_biaya, ))
            itm6.SubItems.Add(FormatCurrency(total_csatu))
            itm6.SubItems.Add(txt_nominalnyaaaa.Text)
            itm6.SubItems.Add(nominal_kurang_biaya)
            itm6.SubItems.Add(total_csatu)
            txt_transaksi_mitra.Text = total_csatu
            txt_sn.Text = json7.SelectToken("sn")
            itm6.SubItems.Add(json7.SelectToken("ref_id"))

            itm6.SubItems.Add(json7.SelectToken("status"))
            ' Because jumlah_mag is 1 here, columns 12 and 15 always end in "1".
            itm6.SubItems.Add(txt_grup_reseller.Text & " " & txt_sn.Text & " " & jumlah_mag.ToString & "")
            itm6.SubItems.Add(json7.SelectToken("pesan"))
            itm6.SubItems.Add(txt_grup_reseller.Text)
            itm6.SubItems.Add(jumlah_mag.ToString)
            itm6.SubItems.Add(txt_gw_medan.Text)

            itm6.SubItems.Add(txt_gw_papua.Text)

            itm6 = Nothing

            txt_saldo_mitra.Text = hasil_terserah.saldo
            menuutama.djk_raaahhhh.Text = txt_saldo_mitra.Text

        End If
    End Sub

End Class

' Settles and records bill rows held in the fco list view. bea sends each pending row to the
' server and marks it by the reply code. TampilkanCekTagihan and TampilkanCekTagihanKurs parse an
' inquiry reply from ers.Text and append rows to fco. The column order they build is the layout
' bea reads back: 7 nominal, 8 admin, 9 total, 10 to 15 reply tokens, eqc and dew. The Kurs
' variant scales the admin fee by a ratio instead of by 1. ers holds the latest raw reply, and esm
' and esf hold its code and message.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.roster
Imports agsXMPP.protocol.x.muc
Imports System.Security.Cryptography
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits Form

    Sub bea()
        ' Any exception anywhere in the loop ends the whole pass with one message box, so rows
        ' after the failing one are not sent.
        Try
            For r = 0 To fco.Items.Count - 1
                If fco.Items.Item(r).SubItems(1).Text = "" Then
                    Dim Isi_Respon As String
                    ' A new instance is built per row and only decrypts erw and erx before they
                    ' are joined into the request.
                    Dim lfa As New TripleDES("9")

                    ' ewy picks the transport: "1" uses GetServerResponse, "2" issues a direct
                    ' HttpWebRequest; any other value leaves the row untouched.
                    If ewy.Text = "1" Then
                        ' The request joins form fields ert, erv and ery with row columns 2, 10,
                        ' 11, 8 (twice), 9, 7 (twice), 2, 13, 14 and 15 in this fixed order, so
                        ' the column layout from the Tampilkan methods must not shift.
                        Isi_Respon = GetServerResponse(ert.Text & "" & fco.Items.Item(r).SubItems(2).Text & "" & fco.Items.Item(r).SubItems(10).Text & "" & fco.Items.Item(r).SubItems(11).Text & "" & erv.Text & "" & lfa.Dekripsi(erw.Text) & "" & lfa.Dekripsi(erx.Text) & "" & ery.Text & "" & fco.Items.Item(r).SubItems(8).Text & "" & fco.Items.Item(r).SubItems(8).Text & "" & fco.Items.Item(r).SubItems(9).Text & "" & fco.Items.Item(r).SubItems(7).Text & "" & fco.Items.Item(r).SubItems(7).Text & "" & fco.Items.Item(r).SubItems(2).Text & "" & fco.Items.Item(r).SubItems(13).Text & "" & ery.Text & "" & fco.Items.Item(r).SubItems(14).Text & "" & fco.Items.Item(r).SubItems(15).Text & " ")
                        ers.Text = Isi_Respon
                        ' esm is checked only after this parse of ers, so the code tested below
                        ' comes from the reply just stored.
                        ParsePdamResponse()
                        If esm.Text = "00" Then
                            ' On code "00" receipts are printed before the row is recoloured;
                            ' column 0 turns green for success and red otherwise.
                            PrintAllReceipts()
                            fco.Items.Item(r).SubItems(0).ForeColor = Color.Green
                            fco.Items.Item(r).SubItems(1).Text = ""
                        Else
                            fco.Items.Item(r).SubItems(0).ForeColor = Color.Red
                            fco.Items.Item(r).SubItems(1).Text = ""
                            ' On failure the reply message replaces column 12, and the nominal,
                            ' admin and total columns (7, 8, 9) are reset to "0".
                            fco.Items.Item(r).SubItems(12).Text = esf.Text
                            fco.Items.Item(r).SubItems(7).Text = "0"
                            fco.Items.Item(r).SubItems(8).Text = "0"
                            fco.Items.Item(r).SubItems(9).Text = "0"
                        End If
                    ElseIf ewy.Text = "2" Then
                        Dim usR = ""
                        Dim pasS = ""
                        ' The Basic credential is the base64 of the user and password joined by a
                        ' colon.
                        Dim REs = Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes(usR & ":" & pasS))
                        Dim dtim As Net.HttpWebRequest = Net.WebRequest.Create(ert.Text & "" & fco.Items.Item(r).SubItems(2).Text & "" & fco.Items.Item(r).SubItems(10).Text & "" & fco.Items.Item(r).SubItems(11).Text & "" & erv.Text & "" & lfa.Dekripsi(erw.Text) & "" & lfa.Dekripsi(erx.Text) & "" & ery.Text & "" & fco.Items.Item(r).SubItems(8).Text & "" & fco.Items.Item(r).SubItems(8).Text & "" & fco.Items.Item(r).SubItems(9).Text & "" & fco.Items.Item(r).SubItems(7).Text & "" & fco.Items.Item(r).SubItems(7).Text & "" & fco.Items.Item(r).SubItems(2).Text & "" & fco.Items.Item(r).SubItems(13).Text & "" & ery.Text & "" & fco.Items.Item(r).SubItems(14).Text & "" & fco.Items.Item(r).SubItems(15).Text & " ")
                        dtim.Headers("Authorization") = "Basic " & REs
                        Dim reSm As Net.HttpWebResponse = dtim.GetResponse()
                        Dim srEA As New StreamReader(reSm.GetResponseStream())
                        ers.Text = srEA.ReadToEnd
                        ' The full body is read into ers before the response is closed, so parsing
                        ' works on a complete reply.
                        reSm.Close()
                        ParsePdamResponse()
                        If esm.Text = "00" Then
                            PrintAllReceipts()
                            fco.Items.Item(r).SubItems(0).ForeColor = Color.Green
                            fco.Items.Item(r).SubItems(1).Text = ""
                        Else
                            fco.Items.Item(r).SubItems(0).ForeColor = Color.Red
                            fco.Items.Item(r).SubItems(1).Text = ""
                            fco.Items.Item(r).SubItems(12).Text = esf.Text
                            fco.Items.Item(r).SubItems(7).Text = "0"
                            fco.Items.Item(r).SubItems(8).Text = "0"
                            fco.Items.Item(r).SubItems(9).Text = "0"
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub


    Sub TampilkanCekTagihan()
        ' The reply is parsed twice: as a JObject for token lookups and as JSON_cekplnpospsy for
        ' rc, rcm, admin, saldo, tanggalserver and nominal.
        Dim jo As JObject = JObject.Parse(ers.Text)

        Dim user As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = user.rc
        esf.Text = user.rcm
        Dim satu, dua, tiga, irp, kkr, dew As Double

        Dim cas As New ListViewItem
        ' Only rc "1" appends a row; any other code just leaves esm and esf set for the caller.
        If esm.Text = "1" Then
            eyk.Text = user.admin
            My.dui.menuutama.lblsaldo.Text = user.saldo
            My.dui.menuutama.tooltglserver2.Text = user.tanggalserver
            ' The row number is the count before adding plus one, so rows number from 1.
            cas.Text = fco.Items.Count + 1
            ' The item is added before its subitems, and the order of the Add calls fixes the
            ' column indices bea relies on.
            fco.Items.Add(cas)
            cas.SubItems.Add("")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(jo.SelectToken(""))
            eub.Text = user.nominal
            cas.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = jo.SelectToken("")
            exk.Text = user.admin
            irp = CDbl("")
            kkr = CDbl("")
            dew = CDbl("1")
            ' With dew 1, admin 2500 and nominal 50000 give satu 2500 and tiga 52500.
            satu = CDbl(user.admin) * dew
            dua = CDbl(eub.Text)
            tiga = satu + dua

            cas.SubItems.Add(FormatCurrency(satu))
            cas.SubItems.Add(FormatCurrency(tiga))
            cas.SubItems.Add(eub.Text)
            ' Raw numbers are stored beside the formatted ones in columns 5 and 6, because bea
            ' sends these raw columns.
            cas.SubItems.Add(satu)
            cas.SubItems.Add(tiga)
            euf.Text = tiga
            ewx.Text = jo.SelectToken("")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(eqc.Text & "" & ewx.Text & "" & dew.ToString & "")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(eqc.Text)
            cas.SubItems.Add(dew.ToString)
            cas.SubItems.Add(exi.Text)
            cas.SubItems.Add(exj.Text)
            ' This clears only the local reference; the item stays in fco.
            cas = Nothing
            eti.Text = user.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If
    End Sub

    Sub TampilkanCekTagihanKurs()
        Dim jo As JObject = JObject.Parse(ers.Text)

        Dim user As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = user.rc
        esf.Text = user.rcm
        Dim satu, dua, tiga, irp, kkr, dew As Double

        Dim cas As New ListViewItem
        If esm.Text = "1" Then
            eyk.Text = user.admin
            My.dui.menuutama.lblsaldo.Text = user.saldo
            My.dui.menuutama.tooltglserver2.Text = user.tanggalserver
            cas.Text = fco.Items.Count + 1
            fco.Items.Add(cas)
            cas.SubItems.Add("")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(jo.SelectToken(""))
            ' Unlike TampilkanCekTagihan, the nominal comes from a JSON token rather than
            ' user.nominal.
            eub.Text = jo.SelectToken("")
            cas.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = jo.SelectToken("")
            exk.Text = jo.SelectToken("")
            irp = CDbl("")
            kkr = CDbl("")
            ' dew is the ratio irp/kkr and scales the admin fee; for example irp 3 and kkr 2 give
            ' dew 1.5.
            dew = irp / kkr
            ' eyk holds user.admin from above, so admin 2000 times 1.5 gives satu 3000, and
            ' nominal 40000 makes tiga 43000.
            satu = CDbl(eyk.Text) * dew
            dua = CDbl(eub.Text)
            tiga = satu + dua

            cas.SubItems.Add(FormatCurrency(satu))
            cas.SubItems.Add(FormatCurrency(tiga))
            cas.SubItems.Add(eub.Text)
            cas.SubItems.Add(satu)
            cas.SubItems.Add(tiga)
            euf.Text = tiga
            ewx.Text = jo.SelectToken("")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(eqc.Text & "" & ewx.Text & "" & dew.ToString & "")
            cas.SubItems.Add(jo.SelectToken(""))
            cas.SubItems.Add(eqc.Text)
            ' The ratio is kept in column 15 so bea sends the same factor with the payment.
            cas.SubItems.Add(dew.ToString)
            cas.SubItems.Add(exi.Text)
            cas.SubItems.Add(exj.Text)
            cas = Nothing
            eti.Text = user.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If
    End Sub

End Class

' Runs the payment step for queued bill rows in the list view fco and turns JSON inquiry replies
' into new rows of that list. The row-adding methods parse the reply text in ers, copy the result
' code and message into esm and esf, and append a row only when the code matches the success
' literal. The payment method later reads those same column positions (2, 7–11, 13) to build each
' request URL. After each reply it marks the row green or red and rewrites its status column. All
' methods share the form's text fields and the main menu's balance and server-date labels.
Imports System.Net
Imports System.IO
Imports System.Data.Odbc
Imports agsXMPP
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visits every row of fco and handles only those whose column 1 matches a literal. For each,
    ''' it builds a request from the form fields and the row's columns and sends it by the channel
    ''' chosen in ewy.Text. It stores the reply in ers.Text, calls ParsePdamResponse, and then sets
    ''' the row's colour, status and amounts from esm.Text. Rows whose ewy mode matches neither
    ''' literal are left untouched.
    ''' </summary>
    Sub LhiyCtbqcQ3i7jpFkxw98ax2PlllFGLrklwMxhOGI8ZrDdVxwLFboKeajPiQIql5EbxlncHCiq0ALGZcZnouB9D9H()
        Try
            ' The index runs over positions that already exist; this method only edits rows and
            ' never adds or removes any, so the bound stays valid.
            For i = 0 To fco.Items.Count - 1
                If fco.Items(i).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                    Dim xPin As String
                    ' A new TripleDES is built for each matched row from a fixed literal. Its dub
                    ' method is applied to erw.Text and exd.Text before they go into the URL.
                    Dim tdes As New TripleDES(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))


                    If ewy.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        ' The URL is ert.Text followed by row columns and form fields in a fixed
                        ' order, with columns 8 and 7 each appended twice. Column 2 appears twice
                        ' and ery.Text appears twice. The reply text goes to ers.Text, where
                        ' ParsePdamResponse is called next.
                        xPin = GetServerResponse(ert.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.dub(erw.Text) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.dub(exd.Text) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(8).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(8).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(9).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(13).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ers.Text = xPin

                        ' The success check below reads esm.Text right after this call, so
                        ' ers.Text must already hold this row's reply.
                        Call ParsePdamResponse()
                        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            ' On success, column 0 turns green, the status column is overwritten
                            ' so the row won't match the filter again, and receipts are printed.
                            fco.Items(i).SubItems(0).ForeColor = Color.Green
                            fco.Items(i).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Call PrintAllReceipts()
                        Else
                            ' On failure, column 0 turns red, column 12 receives the reply message
                            ' from esf, and the three amount columns 7, 8 and 9 are reset to one
                            ' literal. The row keeps no amount for a later retry.
                            fco.Items(i).SubItems(0).ForeColor = Color.Red
                            fco.Items(i).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items(i).SubItems(12).Text = esf.Text
                            fco.Items(i).SubItems(7).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(i).SubItems(8).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(i).SubItems(9).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If

                    ElseIf ewy.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then

                        Dim ArsipUsername As String
                        Dim ArsipPassword As String

                        ArsipUsername = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ArsipPassword = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))

                        ' The credential is the Base64 of the ASCII bytes of username, a separator
                        ' literal and password, in that order. Non-ASCII characters in either part
                        ' become '?' under ASCII encoding.
                        Dim svcCredentials = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(ArsipUsername & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & ArsipPassword))

                        ' This builds exactly the same URL as the other branch, but sends it
                        ' through HttpWebRequest so a header can be added.
                        Dim oHWR As HttpWebRequest = WebRequest.Create(ert.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.dub(erw.Text) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.dub(exd.Text) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(8).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(8).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(9).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items(i).SubItems(13).Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ' The header value is a literal prefix followed directly by the Base64
                        ' credential.
                        oHWR.Headers(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))) = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & svcCredentials
                        ' A reply with an error HTTP status throws a WebException here. Control
                        ' jumps to the Catch, so this row and all later rows are skipped in this
                        ' pass.
                        Dim oHWRes As HttpWebResponse = oHWR.GetResponse()
                        Dim oSR As New StreamReader(oHWRes.GetResponseStream())
                        ' The whole response body is read as text into ers.Text. The parse and the
                        ' success check then work exactly as in the first branch.
                        ers.Text = oSR.ReadToEnd()


                        Call ParsePdamResponse()
                        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            fco.Items(i).SubItems(0).ForeColor = Color.Green
                            fco.Items(i).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Call PrintAllReceipts()

                        Else
                            fco.Items(i).SubItems(0).ForeColor = Color.Red
                            fco.Items(i).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items(i).SubItems(12).Text = esf.Text
                            fco.Items(i).SubItems(7).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(i).SubItems(8).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(i).SubItems(9).Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

                        End If

                    End If

                End If
            Next
        Catch ex As Exception

            ' A single handler wraps the whole loop. The first exception from any row shows a
            ' message box and ends the loop. Rows already handled keep their new colour and
            ' status.
            MsgBox(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))

        End Try
    End Sub

    ''' <summary>
    ''' Reads the JSON reply in ers.Text two ways: as a JObject for token lookups, and as
    ''' JSON_cekplnpospsy for the typed fields. It always copies rc and rcm into esm and esf, even
    ''' when the code is not the success literal. Malformed JSON throws here with no local handler,
    ''' so the caller sees the exception.
    ''' </summary>
    Sub V3iyyySntm2g9KUECtxkdZdqGqUBq458Xe1JZEksINRTwwqd4pzgFp4vprsHdQwZRuSviLexIFcZITtKAg7B5p27K()
        Dim json = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
        Dim rData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = rData.rc
        esf.Text = rData.rcm


        Dim insert As New ListViewItem

        ' Only a matching result code adds a row. Otherwise the list and the labels stay as they
        ' were, apart from esm and esf.
        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyi.Text = rData.admin
            My.dui.menuutama.lblsaldo.Text = rData.saldo
            My.dui.menuutama.tooltglserver2.Text = rData.tanggalserver

            ' The row number is the count before the add plus one. With three rows already
            ' present, the new row's column 0 reads 4.
            insert.Text = fco.Items.Count + 1
            ' The item is added before its subitems. This works because the list keeps a reference
            ' to the same ListViewItem, so later SubItems.Add calls show up in that row.
            fco.Items.Add(insert)
            ' The column positions appended from here are what the payment method reads back. 1 is
            ' status, 2 and 3 are tokens, 4–6 are the formatted price, fee and total, and 7–9 are
            ' the raw price, fee and total. 10 and 11 are tokens, 12 is a literal plus eud, and 13
            ' is a token.
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            eub.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            insert.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

            ' The Text-to-Double conversions follow the current culture. Non-numeric text throws
            ' InvalidCastException, and this method does not catch it.
            Dim adminFee As Double = eyi.Text
            Dim PriceCoin As Double = eub.Text
            ' Worked example: admin fee 2500 and price 50000 give a total of 52500. Column 4 shows
            ' 50000 as currency, column 6 shows 52500 as currency, and column 9 holds the raw
            ' 52500.
            Dim totalAmount As Double = adminFee + PriceCoin

            insert.SubItems.Add(FormatCurrency(adminFee))
            insert.SubItems.Add(FormatCurrency(totalAmount))
            insert.SubItems.Add(eub.Text)
            insert.SubItems.Add(adminFee)
            insert.SubItems.Add(totalAmount)

            ' euf keeps the total of the last row added, so each successful reply replaces the
            ' previous value.
            euf.Text = totalAmount
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text)

            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            ' Clearing the local variable does not remove the row, because the list view still
            ' holds it.
            insert = Nothing
            ' The balance label gets rData.saldo twice, once above and again through eti, so both
            ' end with the same value.
            eti.Text = rData.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub


    ''' <summary>
    ''' Follows the same parse-and-append steps but takes the price from rData.nominal. The
    ''' displayed fee and total use the fee in fdi.Text instead of the server's admin fee. The
    ''' server-fee figures are kept separately in column 12 and in two extra columns, 14 and 15.
    ''' </summary>
    Sub bft()
        Dim json = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
        Dim rData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = rData.rc
        esf.Text = rData.rcm


        Dim insert As New ListViewItem

        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyi.Text = rData.admin
            My.dui.menuutama.lblsaldo.Text = rData.saldo
            My.dui.menuutama.tooltglserver2.Text = rData.tanggalserver

            insert.Text = fco.Items.Count + 1
            fco.Items.Add(insert)
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            eub.Text = rData.nominal
            insert.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

            Dim adminFee As Double = eyi.Text
            Dim PriceCoin As Double = eub.Text
            Dim totalAmount As Double = adminFee + PriceCoin

            ' Worked example: server fee 2500, fdi.Text 3000 and nominal 50000. Columns 5, 6, 8
            ' and 9 show 3000 and 53000, euf gets 52500, and columns 14 and 15 hold 2500 and
            ' 52500.
            Dim adminFee2 As Double = fdi.Text
            Dim totalAmount2 As Double = adminFee2 + PriceCoin

            ' Columns 8 and 9 hold the fdi-based fee and total. The payment method sends these,
            ' not the server-fee figures.
            insert.SubItems.Add(FormatCurrency(adminFee2))
            insert.SubItems.Add(FormatCurrency(totalAmount2))
            insert.SubItems.Add(eub.Text)
            insert.SubItems.Add(adminFee2)
            insert.SubItems.Add(totalAmount2)

            ' Unlike the columns, euf uses the server's admin fee, so it can differ from the total
            ' shown in the row.
            euf.Text = totalAmount
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' Column 12 joins literals with the formatted server fee, the formatted server total
            ' and eud.Text, in that order.
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(adminFee) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(totalAmount) & System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text)
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            ' These two extra subitems become columns 14 and 15. They are raw numbers, not
            ' currency text.
            insert.SubItems.Add(adminFee)
            insert.SubItems.Add(totalAmount)

            insert = Nothing
            eti.Text = rData.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub

    ''' <summary>
    ''' Same steps and column layout as the first row-adding method: the price comes from a JSON
    ''' token and columns 5, 6, 8 and 9 use the server's admin fee.
    ''' </summary>
    Sub bfu()
        Dim json = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
        Dim rData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = rData.rc
        esf.Text = rData.rcm


        Dim insert As New ListViewItem

        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyi.Text = rData.admin
            My.dui.menuutama.lblsaldo.Text = rData.saldo
            My.dui.menuutama.tooltglserver2.Text = rData.tanggalserver

            insert.Text = fco.Items.Count + 1
            fco.Items.Add(insert)
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' The price is read by token from the JObject, not from the typed object. A missing
            ' token gives Nothing, and the Double conversion below then yields 0.
            eub.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            insert.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

            Dim adminFee As Double = eyi.Text
            Dim PriceCoin As Double = eub.Text
            Dim totalAmount As Double = adminFee + PriceCoin

            insert.SubItems.Add(FormatCurrency(adminFee))
            insert.SubItems.Add(FormatCurrency(totalAmount))
            insert.SubItems.Add(eub.Text)
            insert.SubItems.Add(adminFee)
            insert.SubItems.Add(totalAmount)

            euf.Text = totalAmount
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text)

            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            insert = Nothing
            eti.Text = rData.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub

    ''' <summary>
    ''' Same steps and column layout as bfu. The price comes from a token, and the fee and total
    ''' come from the server's admin value.
    ''' </summary>
    Sub xu7w9Aog4QLWeYTHrgq36U0WNCcG6UkgO0o3fWenPS2l3Zm5aq7oH23d3Kj6XiJJ65HO9q15CCOOrftoQG5gnv8mx()
        Dim json = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
        Dim rData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = rData.rc
        esf.Text = rData.rcm


        Dim insert As New ListViewItem

        If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyi.Text = rData.admin
            My.dui.menuutama.lblsaldo.Text = rData.saldo
            My.dui.menuutama.tooltglserver2.Text = rData.tanggalserver

            insert.Text = fco.Items.Count + 1
            fco.Items.Add(insert)
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            eub.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            insert.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

            Dim adminFee As Double = eyi.Text
            Dim PriceCoin As Double = eub.Text
            Dim totalAmount As Double = adminFee + PriceCoin

            insert.SubItems.Add(FormatCurrency(adminFee))
            insert.SubItems.Add(FormatCurrency(totalAmount))
            insert.SubItems.Add(eub.Text)
            insert.SubItems.Add(adminFee)
            insert.SubItems.Add(totalAmount)

            euf.Text = totalAmount
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            insert.SubItems.Add(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text)

            ' Column 13 is the last subitem. The payment method reads it as the final row field in
            ' its URL.
            insert.SubItems.Add(CType(json.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            insert = Nothing
            eti.Text = rData.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub


End Class

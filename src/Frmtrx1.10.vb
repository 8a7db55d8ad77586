' Runs the form's batch bill flow: ParseInquiryResult turns one JSON inquiry response into a new
' row of the frn list, and PayListedItems or PayListedItemsAlt later walks that list and sends one
' payment request per marked row. The raw response text always travels through fgq, and a result
' parser (ShowPaymentResult or proses_prepaid_pdam) must fill fhk and fhd from it before each row
' is judged. Rows that match the code constant turn green and go to CetakStruk; all others turn
' red and keep the returned message. Column positions are shared across methods: the payment
' request reads columns 2, 7 to 11 and 13 to 15 exactly as ParseInquiryResult adds them.
Imports renrebex.Module1
Imports System.Text
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Pays every row whose column 1 holds the marker that ParseInquiryResult writes, and calls
    ''' ShowPaymentResult to read each reply.
    ''' </summary>
    Public Sub PayListedItems()
        Try
            Dim d As Integer
            ' An empty list skips the loop. An exception on any row jumps to the Catch and leaves
            ' the remaining rows untouched, including rows not yet sent.
            For d = 0 To frn.Items.Count - 1

                ' Only rows still carrying the inquiry marker are sent; after a reply, column 1 is
                ' overwritten, so a second run skips rows that were already processed.
                If frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFY=")) Then
                    ' Built once per matching row. It is used only to pass fgv's text through dub
                    ' before that text goes into the request.
                    Dim myDESop As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    Dim data As String
                    ' flw picks the transport: one constant sends through FetchUrl, another
                    ' through a raw HttpWebRequest with an extra header, and any other value sends
                    ' nothing for this row.
                    If flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                        ' The URL joins fgr, the form fields fgt, fgu, fgw and the converted fgv,
                        ' and row columns 2, 7 to 11 and 13 to 15. Columns 7, 8 and 9 hold the
                        ' unformatted price, fee and total that ParseInquiryResult stored, so they
                        ' must stay plain numbers.
                        data = FetchUrl(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + myDESop.dub(fgv.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))

                        ' fgq is the shared buffer that the result parser reads, so it must be set
                        ' before ShowPaymentResult runs.
                        fgq.Text = data

                        ShowPaymentResult()
                        ' fhk is the code that ShowPaymentResult set from this row's reply, so the
                        ' branch depends on that call having run first.
                        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            CetakStruk()
                            ' Success marks the row number green and clears the marker in column
                            ' 1, which excludes the row from later runs.
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Green
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Red
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            ' On failure, column 12 is replaced with the reply message in fhd, and
                            ' the three amount columns are reset. The row is still unmarked, so it
                            ' is not retried automatically.
                            frn.Items.Item(d).SubItems(12).Text = fhd.Text
                            frn.Items.Item(d).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        Dim userName As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ' The header value is built from the base64 of the ASCII bytes of
                        ' userName, a decoded separator and password.
                        Dim authInfo As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(userName + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))

                        ' Uses the same URL as the FetchUrl branch, so both transports send
                        ' identical parameters for the row.
                        Dim declient As HttpWebRequest = WebRequest.Create(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + myDESop.dub(fgv.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        declient.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + authInfo
                        ' GetResponse throws on connection errors and on error status codes, which
                        ' ends the whole loop through the Catch.
                        Dim resp As HttpWebResponse = declient.GetResponse

                        Dim reader As New StreamReader(resp.GetResponseStream)

                        ' The whole body is read as text into fgq for the parser. Only the
                        ' response is closed explicitly here.
                        fgq.Text = reader.ReadToEnd
                        resp.Close()

                        ' The rest of this branch mirrors the FetchUrl branch, so any change to
                        ' row marking must be made in both places.
                        ShowPaymentResult()
                        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            CetakStruk()
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Green
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Red
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            frn.Items.Item(d).SubItems(12).Text = fhd.Text
                            frn.Items.Item(d).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            ' One generic message is shown for any failure, and the exception detail is not
            ' displayed.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as PayListedItems, but it selects rows by a different column 1 constant and reads
    ''' each reply with proses_prepaid_pdam instead of ShowPaymentResult.
    ''' </summary>
    Public Sub PayListedItemsAlt()
        Try
            Dim d As Integer
            For d = 0 To frn.Items.Count - 1

                ' The row filter differs from PayListedItems, so rows added by ParseInquiryResult
                ' are picked up here only if their marker matches this constant.
                If frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim myDESop As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    Dim data As String
                    If flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        ' The request layout is identical to PayListedItems, so the column
                        ' contract with ParseInquiryResult is the same.
                        data = FetchUrl(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + myDESop.dub(fgv.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))

                        fgq.Text = data

                        ' proses_prepaid_pdam must set fhk and fhd from fgq, because the check
                        ' below reads them right after this call.
                        proses_prepaid_pdam()
                        ' The same code constant as PayListedItems decides between green and red,
                        ' so both parsers must report codes in the same form.
                        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            CetakStruk()
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Green
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            ' Failure handling is identical to PayListedItems: column 12 takes the
                            ' message, and columns 7 to 9 are reset.
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Red
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            frn.Items.Item(d).SubItems(12).Text = fhd.Text
                            frn.Items.Item(d).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        ' The credentials and header are built exactly as in PayListedItems'
                        ' second transport.
                        Dim userName As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim authInfo As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(userName + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))

                        Dim declient As HttpWebRequest = WebRequest.Create(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + myDESop.dub(fgv.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + frn.Items.Item(d).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        declient.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + authInfo
                        ' An error status or network failure throws, and the Catch ends processing
                        ' of every row after this one.
                        Dim resp As HttpWebResponse = declient.GetResponse

                        Dim reader As New StreamReader(resp.GetResponseStream)

                        fgq.Text = reader.ReadToEnd
                        resp.Close()

                        ' The reply is parsed only after the response is fully read and closed,
                        ' because the parser works purely from fgq.
                        proses_prepaid_pdam()
                        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            CetakStruk()
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Green
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            frn.Items.Item(d).SubItems(0).ForeColor = Color.Red
                            frn.Items.Item(d).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            frn.Items.Item(d).SubItems(12).Text = fhd.Text
                            frn.Items.Item(d).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            frn.Items.Item(d).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            ' As in PayListedItems, one fixed message replaces the exception detail.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub
    ''' <summary>
    ''' Reads the inquiry JSON held in fgq. It sets fhk and fhd, and when the code matches it
    ''' appends one row whose columns the payment methods later read by index.
    ''' </summary>
    Public Sub ParseInquiryResult()
        ' The text is parsed twice: once as a JObject for token lookups and once into a typed
        ' object for rc, rcm, admin and saldo. Malformed JSON throws out of this method, because
        ' there is no Try here.
        Dim jsonDat2 As JObject = JObject.Parse(fgq.Text)

        Dim htmlObject1 As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = htmlObject1.rc
        fhd.Text = htmlObject1.rcm
        Dim row10 As New ListViewItem
        ' Rows are added only when rc matches this constant. Otherwise only fhk and fhd change,
        ' leaving the message for the caller to show.
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then


            ' fni must hold a number, because CDbl reads it below to compute the fee.
            fni.Text = htmlObject1.admin
            My.dui.menuutama.lblsaldo.Text = htmlObject1.saldo
            My.dui.menuutama.tooltglserver2.Text = htmlObject1.tanggalserver

            ' The row number is the current count plus one, so numbering stays sequential only
            ' while rows are appended and never removed.
            row10.Text = frn.Items.Count + 1
            ' The item is added before its subitems are filled. This works because the list holds
            ' this same object, so later Adds still show in the list.
            frn.Items.Add(row10)
            ' Column 1 gets the same marker constant that PayListedItems tests, which makes the
            ' new row eligible for that payment run.
            row10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("VFY=")))
            row10.SubItems.Add(jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            row10.SubItems.Add(jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fiz.Text = jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Column 4 is the currency-formatted price for display. The raw text goes into column
            ' 7 further down, for the request.
            row10.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim y As Double = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            Dim z As Double = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' The ratio comes from two decoded constants. Both must parse as Double, and if z is
            ' zero, the Double division gives infinity or NaN instead of an error.
            Dim mendekteli As Double = y / z
            ' fee = admin × ratio. For example, if admin were 2500 and the ratio 1.2, the fee
            ' would be 3000.
            Dim fee_bagilaba As Double = CDbl(fni.Text) * mendekteli
            Dim hrg_balance As Double = CDbl(fiz.Text)
            ' Total = fee + price. Continuing the example with a price of 50000, the total is
            ' 53000; columns 5 and 6 show these values formatted.
            Dim dekteletopadm As Double = fee_bagilaba + hrg_balance
            row10.SubItems.Add(FormatCurrency(fee_bagilaba))
            row10.SubItems.Add(FormatCurrency(dekteletopadm))
            row10.SubItems.Add(fiz.Text)
            ' Columns 7, 8 and 9 hold price, fee and total as plain strings, since the payment URL
            ' sends them and a failed payment resets them.
            row10.SubItems.Add(CStr(fee_bagilaba))
            row10.SubItems.Add(CStr(dekteletopadm))
            ' fjd keeps the last computed total as plain text. Each new inquiry overwrites it.
            fjd.Text = CStr(dekteletopadm)
            flv.Text = jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            row10.SubItems.Add(jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            row10.SubItems.Add(jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            ' Column 12 combines ffa, flv and the ratio. A failed payment overwrites this column
            ' with the reply message.
            row10.SubItems.Add(ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + flv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + mendekteli.ToString + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            row10.SubItems.Add(jsonDat2.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            row10.SubItems.Add(ffa.Text)

            ' Column 15 is the ratio as text, and it is sent as the last value of the payment
            ' request.
            row10.SubItems.Add(mendekteli.ToString)
            row10.SubItems.Add(fmg.Text)
            row10.SubItems.Add(fmh.Text)
            ' Clearing the variable only drops the local reference. The item itself stays in frn.
            row10 = Nothing


            ' The balance from the reply is shown both on this form and on the main menu label,
            ' replacing the value set earlier in this method.
            fig.Text = htmlObject1.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub
End Class

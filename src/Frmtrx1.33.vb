' Parses a JSON reply held in the fgq text box and turns a successful reply into a new row of the
' frn list view, with derived amounts. Each method reads the reply twice: once as a loose JObject
' for token lookups, and once as a typed JSON_cekplnpospsy object for the status code, message,
' fee, balance and server date. The status code and message always go into fhk and fhd, so later
' steps can read them. Only a code of "1" adds a row and updates the balance labels on menuutama.
' fgq must hold the full reply text before either method is called.
Imports System.Net
Imports System.IO
Imports System.Text

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#Region "Proses"
#If False Then
    Sub carilist()
        Try

            For nomor = 0 To frn.Items.Count - 1
                If frn.Items(nomor).SubItems(1).Text = "" Then
                    Dim hasil As String
                    Dim enkripsi As New TripleDES("9")
                    If flw.Text = "1" Then
                        hasil = kirimpost(fgr.Text + "" + frn.Items(nomor).SubItems(2).Text + "" + frn.Items(nomor).SubItems(10).Text + "" + frn.Items(nomor).SubItems(11).Text + "" + fgt.Text + "" + fgu.Text + "" + enkripsi.Decrypt(fgv.Text) + "" + fgw.Text + "" + frn.Items(nomor).SubItems(8).Text + "" + frn.Items(nomor).SubItems(8).Text + "" + frn.Items(nomor).SubItems(9).Text + "" + frn.Items(nomor).SubItems(7).Text + "" + frn.Items(nomor).SubItems(7).Text + "" + frn.Items(nomor).SubItems(2).Text + "" + frn.Items(nomor).SubItems(13).Text + "" + fgw.Text + "" + frn.Items(nomor).SubItems(14).Text + "" + frn.Items(nomor).SubItems(15).Text + " ")
                        fgq.Text = hasil

                        bacajawaban()

                        If fhk.Text = "00" Then
                            simpantransaksi()
                            frn.Items(nomor).SubItems(0).ForeColor = Color.Green
                            frn.Items(nomor).SubItems(1).Text = ""
                        Else
                            frn.Items(nomor).SubItems(0).ForeColor = Color.Red
                            frn.Items(nomor).SubItems(1).Text = ""
                            frn.Items(nomor).SubItems(12).Text = fhd.Text
                            frn.Items(nomor).SubItems(7).Text = "0"
                            frn.Items(nomor).SubItems(8).Text = "0"
                            frn.Items(nomor).SubItems(9).Text = "0"
                        End If
                    ElseIf flw.Text = "2" Then
                        Dim usercodepiza As String = ""
                        Dim passcodepiza As String = ""
                        Dim codehttpssl As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(usercodepiza & ":" & passcodepiza))
                        Dim fquest As HttpWebRequest = CType(WebRequest.Create(fgr.Text + "" + frn.Items(nomor).SubItems(2).Text + "" + frn.Items(nomor).SubItems(10).Text + "" + frn.Items(nomor).SubItems(11).Text + "" + fgt.Text + "" + fgu.Text + "" + enkripsi.Decrypt(fgv.Text) + "" + fgw.Text + "" + frn.Items(nomor).SubItems(8).Text + "" + frn.Items(nomor).SubItems(8).Text + "" + frn.Items(nomor).SubItems(9).Text + "" + frn.Items(nomor).SubItems(7).Text + "" + frn.Items(nomor).SubItems(7).Text + "" + frn.Items(nomor).SubItems(2).Text + "" + frn.Items(nomor).SubItems(13).Text + "" + fgw.Text + "" + frn.Items(nomor).SubItems(14).Text + "" + frn.Items(nomor).SubItems(15).Text + " "), HttpWebRequest)
                        fquest.Headers("") = "" & codehttpssl
                        Dim GetResponse As HttpWebResponse = CType(fquest.GetResponse(), HttpWebResponse)
                        Dim respon As New StreamReader(GetResponse.GetResponseStream())
                        fgq.Text = respon.ReadToEnd

                        bacajawaban()

                        If fhk.Text = "00" Then
                            simpantransaksi()
                            frn.Items(nomor).SubItems(0).ForeColor = Color.Green
                            frn.Items(nomor).SubItems(1).Text = ""
                        Else
                            frn.Items(nomor).SubItems(0).ForeColor = Color.Red
                            frn.Items(nomor).SubItems(1).Text = ""
                            frn.Items(nomor).SubItems(12).Text = fhd.Text
                            frn.Items(nomor).SubItems(7).Text = "0"
                            frn.Items(nomor).SubItems(8).Text = "0"
                            frn.Items(nomor).SubItems(9).Text = "0"
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")
        End Try

    End Sub
#End If

    ''' <summary>
    ''' Two different parsers read the same text, so the reply must be valid for both. Parse throws
    ''' on malformed JSON before any control is changed.
    ''' </summary>
    Sub prosestatus()

        Dim o As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim sn_page As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        ' Code and message are written before the success check, so the caller can still read them
        ' when the reply reports a failure.
        fhk.Text = sn_page.rc
        fhd.Text = sn_page.rcm

        Dim daftart2 As New ListViewItem
        ' Any code other than "1" leaves the list, the balance labels and the fee box untouched.
        If fhk.Text = "1" Then
            fnh.Text = sn_page.admin
            menuutama.lblsaldo.Text = sn_page.saldo
            menuutama.tooltglserver2.Text = sn_page.tanggalserver

            ' The number is taken before the item is added, so it is a 1-based row number: with 3
            ' rows already present, the new row is labelled "4".
            daftart2.Text = frn.Items.Count + 1
            ' The item is added while still empty. Sub-items added to the same reference
            ' afterwards still appear in the list.
            frn.Items.Add(daftart2)
            ' Sub-items are appended in a fixed order, so each column's index depends on this
            ' sequence. Index 0 is the item text and this call creates index 1, so inserting or
            ' removing an Add shifts every later column.
            daftart2.SubItems.Add("")
            daftart2.SubItems.Add(o.SelectToken(""))
            daftart2.SubItems.Add(o.SelectToken(""))
            fiz.Text = o.SelectToken("")
            fmi.Text = o.SelectToken("")
            ' The two text boxes are converted to Double implicitly, and non-numeric text throws
            ' InvalidCastException. For example, "150000" minus "148000" gives 2000.
            Dim sel_tag As Double = fiz.Text - fmi.Text
            daftart2.SubItems.Add(FormatCurrency(sel_tag))
            fjb.Text = o.SelectToken("")
            Dim kur1 As Double = fmi.Text
            Dim kur2 As Double = ""
            Dim kur3 As Double = kur1 / kur2
            ' The admin fee text is multiplied by kur3. The product is the fee part of the total.
            Dim ppob As Double = fnh.Text * kur3

            Dim trans_profits As Double = sel_tag

            Dim trans_profit_fee As Double = ppob
            ' The total is the fee part plus the difference from above: a fee part of 2500 plus a
            ' difference of 2000 gives 4500.
            Dim sell_all As Double = trans_profit_fee + trans_profits

            ' Formatted currency strings go into the display columns. The same values are stored
            ' again unformatted a few columns later, so the raw numbers can be read back without
            ' parsing currency text.
            daftart2.SubItems.Add(FormatCurrency(ppob))
            daftart2.SubItems.Add(FormatCurrency(sell_all))

            daftart2.SubItems.Add(fiz.Text)
            daftart2.SubItems.Add(ppob)
            daftart2.SubItems.Add(sell_all)

            ' fjd keeps the unformatted total for use outside this row.
            fjd.Text = sell_all
            fmx.Text = o.SelectToken("")
            fmo.Text = o.SelectToken("")
            fmz.Text = o.SelectToken("")
            fna.Text = o.SelectToken("")
            fnb.Text = o.SelectToken("")
            fnc.Text = o.SelectToken("")
            fnd.Text = o.SelectToken("")
            fne.Text = o.SelectToken("")
            flv.Text = o.SelectToken("")
            daftart2.SubItems.Add(o.SelectToken(""))
            daftart2.SubItems.Add(o.SelectToken(""))

            ' Val returns 0 for text with no leading number instead of throwing, so blank or
            ' non-numeric amounts are formatted as zero here. The '#' characters split the
            ' concatenated text into groups.
            daftart2.SubItems.Add("" + ffa.Text + "" + fmx.Text + "" + Format(Val(fnb.Text), "") + "#" + fmo.Text + "" + Format(Val(fnc.Text), "") + "#" + fmz.Text + "" + Format(Val(fnd.Text), "") + "#" + fna.Text + "" + Format(Val(fne.Text), "") + "" + kur3.ToString() + "")
            daftart2.SubItems.Add(ffa.Text)
            daftart2.SubItems.Add(fly.Text)
            daftart2.SubItems.Add(kur3.ToString())


            ' Clearing the local variable does not remove the row, because the list view keeps its
            ' own reference to the item.
            daftart2 = Nothing
            ' The balance is routed through fig and then copied to menuutama, so the label ends up
            ' matching fig's text.
            fig.Text = sn_page.saldo
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' The body matches prosestatus statement by statement, so a change to one method does not
    ''' carry over to the other.
    ''' </summary>
    Sub prosestatus2()

        Dim o As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim sn_page As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = sn_page.rc
        fhd.Text = sn_page.rcm

        Dim daftart2 As New ListViewItem
        ' As in prosestatus, only a code of "1" adds a row. Any other code leaves just fhk and fhd
        ' updated.
        If fhk.Text = "1" Then
            fnh.Text = sn_page.admin
            menuutama.lblsaldo.Text = sn_page.saldo
            menuutama.tooltglserver2.Text = sn_page.tanggalserver

            ' The row number is the list count plus one, taken before the Add call.
            daftart2.Text = frn.Items.Count + 1
            frn.Items.Add(daftart2)
            daftart2.SubItems.Add("")
            daftart2.SubItems.Add(o.SelectToken(""))
            daftart2.SubItems.Add(o.SelectToken(""))
            fiz.Text = o.SelectToken("")
            fmi.Text = o.SelectToken("")
            ' Implicit Double conversion here too: both boxes must hold numeric text or the
            ' subtraction throws.
            Dim sel_tag As Double = fiz.Text - fmi.Text
            daftart2.SubItems.Add(FormatCurrency(sel_tag))
            fjb.Text = o.SelectToken("")
            Dim kur1 As Double = fmi.Text
            Dim kur2 As Double = ""
            Dim kur3 As Double = kur1 / kur2
            Dim ppob As Double = fnh.Text * kur3

            Dim trans_profits As Double = sel_tag

            Dim trans_profit_fee As Double = ppob
            ' The total again combines the fee part with the difference, and it is shown formatted
            ' and stored raw.
            Dim sell_all As Double = trans_profit_fee + trans_profits

            daftart2.SubItems.Add(FormatCurrency(ppob))
            daftart2.SubItems.Add(FormatCurrency(sell_all))

            daftart2.SubItems.Add(fiz.Text)
            daftart2.SubItems.Add(ppob)
            daftart2.SubItems.Add(sell_all)

            fjd.Text = sell_all
            fmx.Text = o.SelectToken("")
            fmo.Text = o.SelectToken("")
            fmz.Text = o.SelectToken("")
            fna.Text = o.SelectToken("")
            fnb.Text = o.SelectToken("")
            fnc.Text = o.SelectToken("")
            fnd.Text = o.SelectToken("")
            fne.Text = o.SelectToken("")
            flv.Text = o.SelectToken("")
            daftart2.SubItems.Add(o.SelectToken(""))
            daftart2.SubItems.Add(o.SelectToken(""))

            ' Val turns non-numeric amounts into 0 before formatting, so this line does not throw
            ' on blank fields.
            daftart2.SubItems.Add("" + ffa.Text + "" + fmx.Text + "" + Format(Val(fnb.Text), "") + "#" + fmo.Text + "" + Format(Val(fnc.Text), "") + "#" + fmz.Text + "" + Format(Val(fnd.Text), "") + "#" + fna.Text + "" + Format(Val(fne.Text), "") + "" + kur3.ToString() + "")
            daftart2.SubItems.Add(ffa.Text)
            daftart2.SubItems.Add(fly.Text)
            daftart2.SubItems.Add(kur3.ToString())


            ' The row stays in frn after the local reference is cleared.
            daftart2 = Nothing
            fig.Text = sn_page.saldo
            ' The balance label is taken from fig, which was just set from the parsed reply.
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

#End Region

End Class

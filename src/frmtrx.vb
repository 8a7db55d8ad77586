' Sends a batch of bill-payment rows from the list view fco to a server, records each reply, and
' builds result rows from the reply JSON. bdd walks fco, builds a request URL from each marked row
' plus several form text boxes, and stores the raw reply in ers. ParsePdamResponse reads that
' reply, sets esm and esf from its rc and rcm fields, and adds a row to esn; bdd then uses esm to
' colour the fco row and either print receipts or reset its amount columns. bde fills the fco rows
' in the column layout that bdd reads, and RefreshSaldoDisplay updates the balance display from a
' reply. Every parse method reads ers, so ers must hold the reply JSON before any of them runs.
Imports System.Net
Imports System.IO
Imports System.Text

Imports Newtonsoft.Json


Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Processes fco rows one by one: only rows whose column 1 equals a fixed marker are sent, and
    ''' ewy.Text selects one of two ways to send them. Each reply goes through ParsePdamResponse
    ''' before the row is marked.
    ''' </summary>
    Sub bdd()
        Try
            ' The upper bound is read once when the loop starts, and this loop only changes
            ' existing rows, so i stays within fco.Items.
            For i As Integer = 0 To (fco.Items.Count - 1)

                If fco.Items.Item(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim responseText As String
                    ' The TripleDES instance is built from a fixed string and is used only for its
                    ' dub result on erx.Text, which goes into the URL between erw and ery.
                    Dim tripleddex As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    If ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        ' The URL is ert.Text followed by, in this order: columns 2, 10 and 11,
                        ' erv, erw, dub(erx), ery, column 8 twice, column 9, column 7 twice,
                        ' column 2, column 13, ery, columns 14 and 15, and a fixed trailer, with
                        ' fixed separators between them. The same sequence is repeated in the
                        ' second branch, so any change to the request must be made in both places.
                        responseText = GetServerResponse(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripleddex.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(15).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ' ParsePdamResponse reads its input from ers, so the reply has to be
                        ' stored here before the call.
                        ers.Text = responseText
                        ParsePdamResponse()
                        ' esm holds the rc value that ParsePdamResponse just copied from this
                        ' reply. It decides whether this row counts as done.
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            PrintAllReceipts()
                            ' On success the row's first column turns green and column 1 is
                            ' overwritten with a fixed status string, after receipts have been
                            ' printed.
                            fco.Items.Item(i).SubItems(0).ForeColor = Color.Green
                            fco.Items.Item(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            ' On failure the row turns red, and column 12 receives the server
                            ' message from esf. Columns 7, 8 and 9 are reset to a fixed value.
                            ' These columns feed the URL, so a later resend of this row carries
                            ' the reset values rather than the original amounts.
                            fco.Items.Item(i).SubItems(0).ForeColor = Color.Red
                            fco.Items.Item(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items.Item(i).SubItems(12).Text = esf.Text
                            fco.Items.Item(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items.Item(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items.Item(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        ' uiu and pass are fixed strings. They are joined with a fixed separator,
                        ' and the ASCII bytes are Base64-encoded to form the header value below.
                        Dim uiu As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim pass As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim base As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(uiu & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & pass))
                        ' This is the same URL layout as the first branch, sent directly with
                        ' HttpWebRequest instead of through GetServerResponse.
                        Dim request As HttpWebRequest = WebRequest.Create(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripleddex.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fco.Items.Item(i).SubItems(15).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & base
                        ' GetResponse throws a WebException for an error HTTP status. The outer
                        ' Catch then ends the whole loop, so later rows in fco are not sent in
                        ' that run.
                        Dim respon As HttpWebResponse = request.GetResponse()
                        Dim reader As New StreamReader(respon.GetResponseStream)
                        ers.Text = reader.ReadToEnd
                        ' Selecting item 0 cannot fail here, because the loop is running on a row
                        ' of fco, so the list has at least one item.
                        fco.Select()
                        fco.Items(0).Selected = True

                        ParsePdamResponse()
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            PrintAllReceipts()
                            fco.Items.Item(i).SubItems(0).ForeColor = Color.Green
                            fco.Items.Item(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Else
                            fco.Items.Item(i).SubItems(0).ForeColor = Color.Red
                            fco.Items.Item(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items.Item(i).SubItems(12).Text = esf.Text
                            fco.Items.Item(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items.Item(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items.Item(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception, whether from the network, from parsing or from a column index past a
            ' row's SubItems, stops the loop at that row and shows one message. Rows handled
            ' before it keep their new colours and status.
            MsgBox((Encoding.UTF8.GetString(Convert.FromBase64String(""))), MsgBoxStyle.Exclamation, (Encoding.UTF8.GetString(Convert.FromBase64String(""))))
        End Try
    End Sub


    ''' <summary>
    ''' Parses the reply in ers both as a token tree and as JSON_cekplnpospsy, and copies rc and rcm
    ''' into esm and esf. When rc equals a fixed code, it appends one fco row in the layout that bdd
    ''' later reads and updates the balance labels.
    ''' </summary>
    Sub bde()

        Try

            Dim hargaPlnNonTagihan As Double
            Dim hargaDasarPLN As Double
            Dim hargaAkhirPLN As Double
            Dim pembagian As Double
            Dim pembulatan As Double
            Dim hargaDasar As Double

            ' The same text is parsed twice. The JObject serves the nested SelectToken lookups,
            ' and the typed object serves rc, rcm, admin, saldo and tanggalserver. Either parse
            ' throws on text that is not JSON, and the Catch then reports it.
            Dim getFromServer As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim cekPLNPostpaid As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
            esm.Text = cekPLNPostpaid.rc
            esf.Text = cekPLNPostpaid.rcm
            Dim items As New ListViewItem



            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                ' eyk keeps the admin value after this method returns, and ParsePdamResponse later
                ' multiplies it in its own price calculation.
                eyk.Text = cekPLNPostpaid.admin
                My.dui.menuutama.lblsaldo.Text = cekPLNPostpaid.saldo
                My.dui.menuutama.tooltglserver2.Text = cekPLNPostpaid.tanggalserver
                ' The row number is the count before adding plus one, so the first row is "1" and
                ' the fifth row is "5".
                items.Text = fco.Items.Count + 1
                ' The row is added before its columns are filled. An exception part-way through
                ' leaves it in fco with only the columns added so far.
                fco.Items.Add(items)


                ' Columns are positional. Index 1 is the status marker bdd checks, 2 and 3 are
                ' reply tokens, and 4 is the formatted price. Indexes 5 and 6 hold the formatted
                ' amounts, and 7, 8 and 9 hold the raw harga, hargaAkhirPLN and hargaDasar. The
                ' entries after that are 10 and 11 tokens, 12 a combined text, 13 a token, 14 eqc,
                ' 15 the ratio, and 16 and 17 exi and exj. bdd reads 2, 7 to 11 and 13 to 15, and
                ' overwrites 12.
                items.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                items.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM="))))
                items.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cm1z"))))
                eub.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2E=")))
                items.SubItems.Add(FormatCurrency(eub.Text))
                eud.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cDE=")))

                exk.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bWFyZ2lu")))
                ' Both operands come from fixed strings converted implicitly to Double, and text
                ' that is not numeric throws InvalidCastException here. pembagian is their ratio.
                hargaPlnNonTagihan = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                hargaDasarPLN = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                pembagian = hargaPlnNonTagihan / hargaDasarPLN
                ' The admin text is converted and scaled by the ratio, and the price from eub is
                ' then added. For example, admin 2500 with a ratio of 2 gives 5000, and adding a
                ' harga of 20000 gives hargaDasar 25000.
                hargaAkhirPLN = eyk.Text * pembagian
                pembulatan = eub.Text
                hargaDasar = hargaAkhirPLN + pembulatan

                items.SubItems.Add(FormatCurrency(hargaAkhirPLN))
                items.SubItems.Add(FormatCurrency(hargaDasar))
                items.SubItems.Add(eub.Text)
                ' These columns are stored as unformatted numbers, unlike the FormatCurrency
                ' columns above, because bdd copies columns 8 and 9 directly into the request URL.
                items.SubItems.Add(hargaAkhirPLN)
                items.SubItems.Add(hargaDasar)
                euf.Text = hargaDasar

                ewx.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("PQ=="))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cDE=")))

                items.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2E="))))
                items.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("c3Rhbg=="))))
                ' This column is eqc, the token read into ewx and the ratio joined with fixed
                ' separators. bdd overwrites it with the server message when a send fails.
                items.SubItems.Add(eqc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ewx.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pembagian.ToString() & Encoding.UTF8.GetString(Convert.FromBase64String("")))
                items.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGluZ2thdA=="))))
                items.SubItems.Add(eqc.Text)
                items.SubItems.Add(pembagian.ToString)
                items.SubItems.Add(exi.Text)
                items.SubItems.Add(exj.Text)
                ' This clears only the local variable. The row stays in fco.
                items = Nothing

                ' The balance is written a second time, from the same saldo field used above,
                ' through eti into the main menu label.
                eti.Text = cekPLNPostpaid.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text

            End If

        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try

    End Sub

    ''' <summary>
    ''' Parses the reply in ers as JSON_pdam and copies rc and rcm into esm and esf, which bdd
    ''' checks afterwards. When rc equals a fixed code, it adds a row to esn from nested reply
    ''' tokens and a computed total.
    ''' </summary>
    Sub ParsePdamResponse()
        Try

            ' Selecting item 0 throws when fco is empty. The Catch then shows its message, and esm
            ' and esf keep whatever values they held before.
            fco.Select()
            fco.Items(0).Selected = True
            Dim hargaDasar As Double
            Dim harga As Double
            Dim totalHargaDasar As Double
            Dim pembagian As Double
            Dim pembulatan As Double
            Dim hargaTotalPLN As Double

            ' The codes are cleared before parsing, so a reply that fails to parse leaves them
            ' empty rather than carrying the previous row's rc into bdd's success check.
            esm.Text = ""
            esf.Text = ""
            Dim getFromServer As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim pdam As JSON_pdam = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim isi_pdam As New ListViewItem

            esm.Text = pdam.rc
            esf.Text = pdam.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The row is added with empty main text, and its columns follow by position.
                ' Entries 1 to 6 are reply tokens, 7 is a fixed value, and 8 is the price token.
                ' After those come 9 with the computed total, 10 and 11 with jamtrx and tgl_trx,
                ' 12 and 14 with fixed values, 13 with hargaDasar, and 15 with a final token.
                esn.Items.Add(isi_pdam)
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM="))))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cm1z"))))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGluZ2thdA=="))))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y2lkX3N1Yg=="))))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y2lkX2FnZW4="))))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmVmX25vbw=="))))
                isi_pdam.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2E="))))
                eub.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2E=")))
                exk.Text = getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bWFyZ2lu")))
                ' This follows the same pattern as bde: the ratio comes from two fixed strings and
                ' scales the eyk admin value. The reply price in eub is then added. For example,
                ' admin 2500 with a ratio of 2 gives 5000, and adding 20000 gives a total of
                ' 25000. eyk is set only by bde, so the result depends on bde having parsed a
                ' reply first.
                hargaTotalPLN = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                pembulatan = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                pembagian = hargaTotalPLN / pembulatan

                ' eyk.Text and eub.Text are converted implicitly to Double, and empty or
                ' non-numeric text throws here and is caught below.
                hargaDasar = eyk.Text * pembagian
                harga = eub.Text
                totalHargaDasar = hargaDasar + harga
                isi_pdam.SubItems.Add(totalHargaDasar)
                isi_pdam.SubItems.Add(pdam.jamtrx)
                isi_pdam.SubItems.Add(pdam.tgl_trx)
                isi_pdam.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                isi_pdam.SubItems.Add(hargaDasar.ToString)
                isi_pdam.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                isi_pdam.SubItems.Add(getFromServer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmVmX2lk"))))

                esm.Text = pdam.rc
                esf.Text = pdam.rcm

                isi_pdam = Nothing
            End If

        Catch ex As Exception
            ' Any failure in selecting, parsing, token lookup or conversion ends up here as a
            ' single message box. No partial esn row is undone.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub

    ''' <summary>
    ''' Updates the balance display from the reply in ers when either of two form conditions holds.
    ''' It hides fbe, faq and fbf, enables erq, shows esf through ShowResultMessage, and clears ers.
    ''' </summary>
    Sub RefreshSaldoDisplay()
        Try
            ' JObject.Parse throws on text that is not a JSON object, which exits the method
            ' through the empty Catch before any display change.
            Dim getFromServer As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim resulsaldo As JSON_resulsaldo = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' The first condition needs eqe to match a fixed string and esm to differ from a fixed
            ' code. esm comes from an earlier ParsePdamResponse or bde call, not from this reply.
            If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If esm.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = resulsaldo.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                    ' Invoke runs ShowResultMessage on the thread that owns the form and waits for
                    ' it to finish. The message text is esf, the rcm of the last parsed reply.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ' Clearing ers means the next parse method works only on a new reply. It also
                    ' means the deserialization below reads the cleared text when this block has
                    ' run.
                    ers.Clear()
                End If
            End If
            ' ers is read again so the second block works on its current content.
            resulsaldo = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            ' The second condition needs eqc to match a fixed string and eub, the last parsed
            ' price, to equal a fixed value.
            If eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If eub.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = resulsaldo.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                    ' The same display reset as the first block, so when both conditions hold, the
                    ' second one depends on ers after it was cleared.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ers.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class

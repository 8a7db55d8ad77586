' Turns a transaction server's JSON reply into ListView rows and balance labels on this form.
' SendTrxRequest builds a request URL from the form's text fields, sends it either through
' FetchUrl or through a direct HttpWebRequest with an authorization header, and stores the raw
' reply text in fgq. ParseTrxResultPln, ces and ParseTrxResult each read that same fgq text. Each
' appends one row to fhl only when the reply's rc matches a fixed decoded code, and copies the
' returned saldo to fig and to lblsaldo on My.dui.menuutama. FillHistoryList instead reads fgq as
' a JSON array and appends one numbered row per element to ListView8. The state they share is the
' controls themselves, so fgq must be filled before any parse method runs.
Imports System.Text
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Appends one result row to fhl. It differs from ParseTrxResult only in also copying two
    ''' tokens into TextBox62 and TextBox61, and reusing the TextBox62 value as the third added
    ''' subitem. Any error is caught and shown as its message in an exclamation box, whether from an
    ''' empty frn, malformed JSON or non-numeric amounts. Controls that were already set keep their
    ''' new values.
    ''' </summary>
    Sub ParseTrxResultPln()
        Dim nic As Double
        Dim jom As Double
        Dim bil As Double 'saldo + jom trx
        Dim hp As Double
        Try
            ' Selecting item 0 throws when frn has no items, so the parse stops before fgq is read
            ' and the catch shows the message.
            frn.Select()
            frn.Items.Item(0).Selected = True

            Dim js As JObject = Nothing
            ' fgq is parsed twice. The JObject serves the SelectToken path lookups, and the
            ' JSON_nontaglispln copy gives the typed fields rc, rcm, saldo, jamtrx, tgl_trx and
            ' nama_trx. Text that is not a JSON object throws here, before either control changes.
            js = JObject.Parse(fgq.Text)
            Dim zom As JSON_nontaglispln = Nothing
            zom = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim ynaa As New ListViewItem
            ' rc and rcm are shown in fhk and fhd before the check, so the status appears even
            ' when no row is added.
            fhk.Text = zom.rc
            fhd.Text = zom.rcm
            ' A row is added and the balance updated only when rc equals this decoded code. Any
            ' other code leaves fhl, fig and lblsaldo unchanged, and the new ListViewItem is
            ' dropped.
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                With fhl
                    ' The item is added to fhl before its subitems are filled. Because the list
                    ' holds the same object, the later SubItems.Add calls still show in the row.
                    ' The item's own text stays empty, so the first value added lands in
                    ' SubItems(1).
                    .Items.Add(ynaa)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    TextBox62.Text = js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    TextBox61.Text = js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ynaa.SubItems.Add(TextBox62.Text)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ' This column does not come from the reply; it joins fjm and fjl with a
                    ' decoded separator between them.
                    ynaa.SubItems.Add(fjm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fjl.Text)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    fiz.Text = js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' nic and jom come from control text by implicit conversion to Double. Empty
                    ' or non-numeric text throws and leaves the row partly filled, because the row
                    ' is already in fhl. For example, fnh "50000" and fiz "2500" give bil 52500 in
                    ' the next column.
                    nic = fnh.Text
                    jom = fiz.Text
                    bil = nic + jom
                    ynaa.SubItems.Add(bil)
                    ynaa.SubItems.Add(zom.jamtrx)
                    ynaa.SubItems.Add(zom.tgl_trx)
                    ynaa.SubItems.Add(zom.nama_trx)
                    fhk.Text = zom.rc
                    fhd.Text = zom.rcm
                End With
                ' Clearing ynaa only drops the local reference; the row stays in fhl.
                ynaa = Nothing
                ' saldo goes to fig first and is then copied from fig to lblsaldo, so both labels
                ' show the same text.
                fig.Text = zom.saldo
                My.dui.menuutama.lblsaldo.Text = fig.Text

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as ParseTrxResult, except that its first column is zom.rc from the
    ''' typed object instead of a token looked up in the JObject.
    ''' </summary>
    Sub ces()
        Dim nic As Double
        Dim jom As Double
        Dim bil As Double 'saldo + jom trx
        Dim hp As Double
        Try
            frn.Select()
            frn.Items.Item(0).Selected = True

            Dim js As JObject = Nothing
            js = JObject.Parse(fgq.Text)
            Dim zom As JSON_nontaglispln = Nothing
            zom = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim ynaa As New ListViewItem
            fhk.Text = zom.rc
            fhd.Text = zom.rcm
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                With fhl
                    .Items.Add(ynaa)
                    ' Putting rc in SubItems(1) means every row added here records the success
                    ' code itself in that column.
                    ynaa.SubItems.Add(zom.rc)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(fjm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fjl.Text)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    fiz.Text = js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' Same conversion as in the other parse methods: fnh "10000" and fiz "1500"
                    ' give bil 11500.
                    nic = fnh.Text
                    jom = fiz.Text
                    bil = nic + jom
                    ynaa.SubItems.Add(bil)
                    ynaa.SubItems.Add(zom.jamtrx)
                    ynaa.SubItems.Add(zom.tgl_trx)
                    ynaa.SubItems.Add(zom.nama_trx)
                    fhk.Text = zom.rc
                    fhd.Text = zom.rcm
                End With
                ynaa = Nothing
                fig.Text = zom.saldo
                My.dui.menuutama.lblsaldo.Text = fig.Text

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)

        End Try

    End Sub
    ''' <summary>
    ''' Fills six leading columns from JObject lookups, then the joined fjm/fjl column, one more
    ''' token, the computed total, and jamtrx, tgl_trx and nama_trx in that order. Anything that
    ''' reads fhl by column index depends on this order.
    ''' </summary>
    Sub ParseTrxResult()
        Dim nic As Double
        Dim jom As Double
        Dim bil As Double 'saldo + jom trx
        Dim hp As Double
        Try
            frn.Select()
            frn.Items.Item(0).Selected = True

            Dim js As JObject = Nothing
            js = JObject.Parse(fgq.Text)
            Dim zom As JSON_nontaglispln = Nothing
            zom = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim ynaa As New ListViewItem
            fhk.Text = zom.rc
            fhd.Text = zom.rcm
            ' Same gate as the other parse methods: without the matching rc, no row is added and
            ' the balance labels stay as they were.
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                With fhl
                    .Items.Add(ynaa)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    ynaa.SubItems.Add(fjm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fjl.Text)
                    ynaa.SubItems.Add(js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    fiz.Text = js.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    nic = fnh.Text
                    jom = fiz.Text
                    bil = nic + jom
                    ynaa.SubItems.Add(bil)
                    ynaa.SubItems.Add(zom.jamtrx)
                    ynaa.SubItems.Add(zom.tgl_trx)
                    ynaa.SubItems.Add(zom.nama_trx)
                    fhk.Text = zom.rc
                    fhd.Text = zom.rcm
                End With
                ynaa = Nothing
                fig.Text = zom.saldo
                My.dui.menuutama.lblsaldo.Text = fig.Text

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
#If False Then
    Sub ProcessMenuResult2()
        If fhl.Items.Item(0).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
            If fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TWFpbg==")) Then
                cec()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q2FzaGlu")) Then
                ced()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q2FzaG91dA==")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U2FsZGx5")) Then
                cee()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U2FsZGxpaGlzdG9yeQ==")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                UserhistoryJSONlispln()
            End If
        End If
    End Sub
#End If
    ''' <summary>
    ''' Does nothing unless btnSearch's caption equals a decoded literal. flw then chooses between
    ''' two request paths, and any other flw value sends nothing. Either path leaves the raw reply
    ''' text in fgq for the parse methods to read.
    ''' </summary>
    Sub SendTrxRequest()
        Try
            If btnSearch.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim hasil As String
                ' tdesku is built with a fixed decoded argument and is used only to transform
                ' fgv's text inside the URL.
                Dim tdesku As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                If flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    ' The URL joins fgr, fgb, fgd, fgt, fgu, the transformed fgv and fgt again,
                    ' with decoded literals between them; the second path builds the identical
                    ' string.
                    hasil = FetchUrl(fgr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdesku.dub(fgv.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    fgq.Text = hasil
                ElseIf flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    'try new scheme basicauth added
                    Dim serv As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim pwdserv As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    ' The credential is serv and pwdserv joined by a decoded separator, converted
                    ' to ASCII bytes and Base64-encoded. ASCII encoding turns any non-ASCII
                    ' character in either value into a question mark before encoding.
                    Dim svrCred As String = Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes(serv & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & pwdserv))
                    Dim request As HttpWebRequest = WebRequest.Create(fgr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdesku.dub(fgv.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    ' The header name and its prefix are decoded literals, and the encoded
                    ' credential is appended after the prefix.
                    request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & svrCred
                    ' GetResponse throws for network failures and error status codes. In that case
                    ' fgq is never assigned and control goes to the catch.
                    Dim response As HttpWebResponse = request.GetResponse
                    Dim sr As New IO.StreamReader(response.GetResponseStream)
                    fgq.Text = sr.ReadToEnd()
                End If
            End If
        Catch ex As Exception
            ' Every failure on either path shows this one fixed message and title, without the
            ' exception text. fgq keeps whatever it held before.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub
#If False Then
    Sub ProcessMenuResult()
        If fhl.Items.Item(0).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
            If fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TWFpbg==")) Then
                cec()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q2FzaGlu")) Then
                ced()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q2FzaG91dA==")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U2FsZGx5")) Then
                cee()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U2FsZGxpaGlzdG9yeQ==")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) 'ok
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                UserhistoryJSONlispln()
            End If
        End If
    End Sub
    Sub ProcessMenuResult3()
        If fhl.Items.Item(0).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            If fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                cec()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ced()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                cee()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                LoadHistoryJSON()
                fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ElseIf fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                UserhistoryJSONlispln()
            End If
        End If
    End Sub
#End If
    ''' <summary>
    ''' Expects fgq to hold a JSON array and turns each element into a row of ListView8, numbered
    ''' from 1. Rows are appended to what ListView8 already holds, so a second call lists the
    ''' entries again with numbering restarting at 1.
    ''' </summary>
    Sub FillHistoryList()
        Try
            Dim nomor As Integer = 0
            ' JArray.Parse throws when the text is not an array, for example a single-object
            ' reply. The empty catch then leaves ListView8 unchanged and shows nothing.
            Dim ggx As JArray = JArray.Parse(fgq.Text)
            For Each fdf As JToken In ggx
                nomor += 1
                Dim fksmts As ListViewItem = ListView8.Items.Add(nomor.ToString)
                ' Seventeen token lookups fill the columns after the number. The formatted amount
                ' and one final token follow, giving nineteen subitems per row.
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The amount passes through fiz so that FormatCurrency can convert its text under
                ' the current culture. A non-numeric value throws and ends the loop, and rows
                ' added before it stay in the list.
                fiz.Text = fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fksmts.SubItems.Add(FormatCurrency(fiz.Text))
                fksmts.SubItems.Add(fdf.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                ' ffs is enabled and turned red once per element. An empty array leaves ffs
                ' untouched, while any non-empty array changes it.
                ffs.Enabled = True
                ffs.BackColor = Color.Red
            Next

        Catch ex As Exception
        End Try
    End Sub
End Class

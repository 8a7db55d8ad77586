' Two near-identical routines walk every row of list view fco, act only on rows whose second
' column holds an encoded marker, and send one request per row. Each request URL is ert.Text
' followed by row columns and form text boxes joined with encoded separators. The mode in ewy.Text
' picks the transport: GetServerResponse, or an HttpWebRequest with a credential header. Each
' reply goes into ers.Text, ParsePdamResponse runs, and esm/esf then drive the row's colour,
' marker, error text and reset amounts. saldoawal reads ers.Text as JSON and appends a row in the
' same column layout those requests read back.
Imports System.IO
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every marked row in fco in order, and skips rows whose ewy mode matches neither
    ''' encoded value without changing them. Any exception aborts the whole loop: rows already
    ''' handled keep their updates and later rows are left untouched for the next run. An empty list
    ''' sends nothing.
    ''' </summary>
    Public Sub cekplnpospsy()
        Try
            ' Rows need at least 14 sub-items, because index 13 is read. A shorter row throws,
            ' which the Catch turns into the message box and ends the run.
            For i As Integer = 0 To fco.Items.Count - 1
                ' Only rows still carrying this encoded marker are sent. Both outcomes below
                ' overwrite column 1, so a handled row is not picked up again while its new text
                ' differs from the marker.
                If Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim decData As String
                    ' A new instance is built for every marked row with the same encoded argument.
                    ' Its dub result on erx.Text is embedded in the URL.
                    Dim tripledes As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    ' The mode in ewy.Text chooses between the helper call and the authenticated
                    ' HttpWebRequest path below.
                    If ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        ' Pieces are joined in a fixed order, so reordering them changes the
                        ' request. Columns 8, 9 and 2 and erw.Text each appear twice. Columns 7 to
                        ' 9 carry the raw amounts written by saldoawal, 10 and 11 its token
                        ' values, and 13 the euc text.
                        decData = GetServerResponse(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripledes.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
                        ' ers.Text is filled before ParsePdamResponse runs, and esm/esf are read
                        ' only after it returns.
                        ers.Text = decData
                        ParsePdamResponse()
                        ' An esm value equal to the encoded success code marks the row green,
                        ' replaces the marker and prints receipts.
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Green
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            ' Runs once for every successful row, so a batch of several successes
                            ' calls it several times.
                            PrintAllReceipts()
                        Else
                            ' On failure the row turns red, column 12 receives the esf message,
                            ' and the three raw amount columns get the same encoded value. That
                            ' value is then what a later resend would put in the URL.
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Red
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.fco.Items(i).SubItems(12).Text = esf.Text
                            Me.fco.Items(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        Dim decuser As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim decpass As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ' The user, separator and password become bytes through ASCII, so any
                        ' non-ASCII character becomes a question mark before Base64 encoding.
                        Dim svcCredentials As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(decuser & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & decpass))
                        ' This URL matches the helper path's URL but also appends ewu.Text and a
                        ' final encoded piece. HttpWebRequest.Create returns a WebRequest, and the
                        ' assignment relies on an implicit narrowing conversion.
                        Dim request As HttpWebRequest = HttpWebRequest.Create(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripledes.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ewu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ' The header name and the prefix before the Base64 credential are both
                        ' encoded constants.
                        request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & svcCredentials
                        ' GetResponse throws WebException on an error status or a network failure.
                        ' The outer Catch then stops processing of every remaining row.
                        Dim response As HttpWebResponse = request.GetResponse()
                        Dim reader As New StreamReader(response.GetResponseStream())
                        ' The whole body is read as text into ers.Text, where ParsePdamResponse
                        ' and saldoawal expect it.
                        ers.Text = reader.ReadToEnd()
                        ParsePdamResponse()
                        ' The outcome handling repeats the helper path: green, marker and receipts
                        ' on success, or red, esf text and amount reset on failure.
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Green
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            PrintAllReceipts()
                        Else
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Red
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.fco.Items(i).SubItems(12).Text = esf.Text
                            Me.fco.Items(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as cekplnpospsy, with one difference: each URL puts column 3 right after ert.Text,
    ''' and both transports append ewu.Text. Exceptions likewise abort all remaining rows.
    ''' </summary>
    Public Sub lolidhs()
        Try
            For i As Integer = 0 To fco.Items.Count - 1
                If Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim decData As String
                    Dim tripledes As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    If ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        ' Only column 3 goes through Uri.EscapeDataString. Spaces or reserved
                        ' characters there are percent-encoded, while every other column and text
                        ' box is inserted as is.
                        decData = GetServerResponse(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Uri.EscapeDataString(Me.fco.Items(i).SubItems(3).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripledes.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ewu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ers.Text = decData
                        ParsePdamResponse()
                        ' Success is judged only by esm after ParsePdamResponse, with the same
                        ' encoded code used in cekplnpospsy.
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Green
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            PrintAllReceipts()
                        Else
                            ' Failure writes esf into column 12 and resets columns 7 to 9, as in
                            ' cekplnpospsy.
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Red
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.fco.Items(i).SubItems(12).Text = esf.Text
                            Me.fco.Items(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        Dim decuser As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim decpass As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ' The credential is built from encoded user and password constants joined
                        ' by an encoded separator, then Base64-encoded.
                        Dim svcCredentials As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(decuser & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & decpass))
                        ' This transport sends the same URL pieces as the helper call above, so
                        ' changes to the parameter order must be made in both.
                        Dim request As HttpWebRequest = HttpWebRequest.Create(ert.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Uri.EscapeDataString(Me.fco.Items(i).SubItems(3).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tripledes.dub(erx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ery.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & erw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fco.Items(i).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ewu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & svcCredentials
                        ' Any WebException here ends the loop through the Catch below, after the
                        ' message box.
                        Dim response As HttpWebResponse = request.GetResponse()
                        Dim reader As New StreamReader(response.GetResponseStream())
                        ers.Text = reader.ReadToEnd()
                        ParsePdamResponse()
                        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Green
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            PrintAllReceipts()
                        Else
                            Me.fco.Items(i).SubItems(0).ForeColor = Color.Red
                            Me.fco.Items(i).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.fco.Items(i).SubItems(12).Text = esf.Text
                            Me.fco.Items(i).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.fco.Items(i).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Has no Try, so malformed JSON or a non-numeric amount throws to the caller. It needs
    ''' ers.Text to hold a JSON object, since both parsers read it.
    ''' </summary>
    Public Sub saldoawal()
        Dim server1 As Double
        Dim trx1 As Double
        Dim totx1 As Double
        ' The same text is parsed twice: as a JObject for path lookups and as a typed object for
        ' the named fields.
        Dim myserializer As JObject = JObject.Parse(ers.Text)
        Dim dapat5 As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dapat5.rcx
        esf.Text = dapat5.rcm
        Dim min5 As New ListViewItem
        ' The row is added only when rcx equals this encoded code. Any other result just leaves
        ' esm/esf set for the caller.
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyj.Text = dapat5.admin
            My.dui.menuutama.lblsaldo.Text = dapat5.saldo
            My.dui.menuutama.tooltglserver2.Text = dapat5.tanggalserver
            ' Numbering is one-based and taken before the add. With 3 rows already present, the
            ' new row's text is "4".
            min5.Text = Me.fco.Items.Count + 1
            ' The item is added before its sub-items. It is the same object, so the additions
            ' below still appear in the list.
            Me.fco.Items.Add(min5)
            min5.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' SelectToken returns Nothing for a missing path, and CStr then yields Nothing for
            ' that column.
            min5.SubItems.Add(CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            min5.SubItems.Add(CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            eub.Text = CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' FormatCurrency formats with the current culture, so the displayed text differs
            ' between machines. The raw value is kept separately in column 7.
            min5.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' eyj.Text and eub.Text are converted implicitly to Double. Text that does not parse
            ' throws InvalidCastException. For example, "2500" and "150000" give totx1 = 152500.
            server1 = eyj.Text
            trx1 = eub.Text
            totx1 = server1 + trx1
            min5.SubItems.Add(FormatCurrency(server1))
            min5.SubItems.Add(FormatCurrency(totx1))
            ' Columns 7, 8 and 9 hold the unformatted amount, admin and total that cekplnpospsy
            ' and lolidhs put in their URLs.
            min5.SubItems.Add(eub.Text)
            min5.SubItems.Add(CStr(server1))
            min5.SubItems.Add(CStr(totx1))
            ' euf receives the numeric total as text, for example "152500".
            euf.Text = totx1
            min5.SubItems.Add(CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            min5.SubItems.Add(CStr(myserializer.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            ' Column 12 is an encoded prefix followed by eud.Text. On failure, the request
            ' routines overwrite it with esf.
            min5.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text)
            ' Column 13 is read back as the last row value in each request URL.
            min5.SubItems.Add(euc.Text)
            ' Only the local reference is cleared, and the row stays in fco.
            min5 = Nothing
            eti.Text = dapat5.saldo
            ' The final label text equals dapat5.saldo, routed through eti, matching the earlier
            ' assignment.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub

End Class

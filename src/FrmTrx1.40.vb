' Works the transaction list frn on this form, whose 14-column rows are both built and read here.
' cdo walks the rows whose column 1 is empty and joins their fields into one ampersand-separated
' string. It sends that string either through J2qh… or as the URL of a web request, stores the
' reply in fgq and colours the row by the code left in fhk. Each of the four response handlers
' parses the JSON in fgq, copies rc and rcm into fhk and fhd, and on rc "1" appends one row and
' refreshes the balance labels on My.dui.menuutama. fgq is the shared hand-off, so it must be
' filled before a handler runs, and fhk, fhd, fig and fjd only mean something after one has run.
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#If False Then
    ''' <summary>
    ''' Loops over the rows of frn, sending each row that has an empty column 1 and marking it by
    ''' the result. flw.Text picks the transport: "1" uses the helper, "2" uses an HTTP request, and
    ''' any other value skips the row.
    ''' </summary>
    Sub cdo()
        Try
            ' Column numbers used below follow the row layout built by the handlers: 2 ref1, 7
            ' amount, 8 balance before, 9 balance after, 10 pth, 11 noref, 12 jtrx, 13 noidp.
            For x As Integer = 0 To frn.Items.Count - 1
                If frn.Items(x).SubItems(1).Text = "" Then

                    Dim KodeEncode As String
                    Dim memek As New TripleDES("9")

                    If flw.Text = "1" Then

                        ' The request is form fields and row columns joined by "&" in a fixed
                        ' order, ending with a trailing space. Columns 8 and 7 each appear twice,
                        ' and the same text is rebuilt as a URL in the "2" branch.
                        KodeEncode = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(fgr.Text + "&" + frn.Items(x).SubItems(2).Text + "&" + frn.Items(x).SubItems(10).Text + "&" + frn.Items(x).SubItems(11).Text + "&" + fgt.Text + "&" + memek.dub(fgu.Text) + "&" + memek.dub(fmb.Text) + "&" + fgw.Text + "&" + frn.Items(x).SubItems(8).Text + "&" + frn.Items(x).SubItems(8).Text + "&" + frn.Items(x).SubItems(9).Text + "&" + frn.Items(x).SubItems(7).Text + "&" + frn.Items(x).SubItems(7).Text + "&" + frn.Items(x).SubItems(2).Text + "&" + frn.Items(x).SubItems(13).Text + "&" + fgw.Text + " ")

                        fgq.Text = KodeEncode
                        ' fgq must hold the reply before this call, because the checks that follow
                        ' read fhk and fhd, which this call is expected to set from it.
                        NlJUjuaPU8CtLUzuircBEMRTYsvvE47Fv0kofZaAGQx08QoLSgcCLToA3pwryeKqBwyl9KOTRcuoOrlIDkcYs4ubc()

                        ' Here "00" counts as success, unlike the handlers below, which test rc
                        ' against "1". Success turns the row number green and calls cdq.
                        If fhk.Text = "00" Then

                            frn.Items(x).SubItems(0).ForeColor = Color.Green
                            frn.Items(x).SubItems(1).Text = ""
                            cdq()

                        Else

                            ' On failure the row turns red, the server message in fhd overwrites
                            ' column 12, and the amount and both balances (columns 7–9) are reset
                            ' to "0".
                            frn.Items(x).SubItems(0).ForeColor = Color.Red
                            frn.Items(x).SubItems(1).Text = ""
                            frn.Items(x).SubItems(12).Text = fhd.Text
                            frn.Items(x).SubItems(7).Text = "0"
                            frn.Items(x).SubItems(8).Text = "0"
                            frn.Items(x).SubItems(9).Text = "0"
                        End If

                    ElseIf flw.Text = "2" Then

                        '=================BASE AUTHENTIFICATION========BASE64==================
                        Dim AuthUnEncoded As String
                        ' The Basic scheme value is the Base64 of the ASCII bytes of a
                        ' colon-joined pair.
                        AuthUnEncoded = ("" + ":" + "")
                        Dim AuthEncoded As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(AuthUnEncoded))
                        ' HttpWebRequest defaults to GET, so the whole joined string, with its
                        ' trailing space, travels as the request URL.
                        Dim req As HttpWebRequest = DirectCast(WebRequest.Create(fgr.Text + "&" + frn.Items(x).SubItems(2).Text + "&" + frn.Items(x).SubItems(10).Text + "&" + frn.Items(x).SubItems(11).Text + "&" + fgt.Text + "&" + memek.dub(fgu.Text) + "&" + memek.dub(fmb.Text) + "&" + fgw.Text + "&" + frn.Items(x).SubItems(8).Text + "&" + frn.Items(x).SubItems(8).Text + "&" + frn.Items(x).SubItems(9).Text + "&" + frn.Items(x).SubItems(7).Text + "&" + frn.Items(x).SubItems(7).Text + "&" + frn.Items(x).SubItems(2).Text + "&" + frn.Items(x).SubItems(13).Text + "&" + fgw.Text + " "), HttpWebRequest)


                        req.Headers("Authorization") = "Basic " + AuthEncoded
                        ' GetResponse throws a WebException on an error status or a failed
                        ' connection, which drops straight into the Catch below.
                        Dim resp As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
                        Dim reader As New StreamReader(resp.GetResponseStream())

                        fgq.Text = reader.ReadToEnd
                        NlJUjuaPU8CtLUzuircBEMRTYsvvE47Fv0kofZaAGQx08QoLSgcCLToA3pwryeKqBwyl9KOTRcuoOrlIDkcYs4ubc()

                        If fhk.Text = "00" Then

                            frn.Items(x).SubItems(0).ForeColor = Color.Green
                            frn.Items(x).SubItems(1).Text = ""
                            cdq()

                        Else

                            frn.Items(x).SubItems(0).ForeColor = Color.Red
                            frn.Items(x).SubItems(1).Text = ""
                            frn.Items(x).SubItems(12).Text = fhd.Text
                            frn.Items(x).SubItems(7).Text = "0"
                            frn.Items(x).SubItems(8).Text = "0"
                            frn.Items(x).SubItems(9).Text = "0"
                        End If

                    End If

                End If
            Next

        Catch ex As Exception

            ' Any exception ends the whole loop, so rows after the failing one are not sent in
            ' this call.
            MsgBox("", MsgBoxStyle.Exclamation, "")
            Exit Sub

        End Try

    End Sub
#End If

    ''' <summary>
    ''' Reads the JSON reply in fgq, takes tkp as the amount, and on rc "1" appends a row to frn. It
    ''' has no Try, so malformed JSON or a non-numeric admin or tkp throws to the caller.
    ''' </summary>
    Public Sub MSUZ3C3ui5GltWg4VioLXjtYbuejFVn7mJi69le2roY8ToWgc9CuOWU3Yvn9YjoXi9zkdKuaDVT9UUEm7xH5StSZp()

        ' The reply is parsed twice: the JObject gives loose tokens by name through SelectToken,
        ' and JSON_cekplnpospsy gives the typed fields rc, rcm, admin, saldo and tanggalserver.
        Dim JSONObject As JObject = JObject.Parse(fgq.Text)
        Dim JSON As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        ' fhk and fhd are set even when rc is not "1", so callers can read the outcome of a failed
        ' reply too.
        fhk.Text = JSON.rc
        fhd.Text = JSON.rcm

        Dim item_baru As New ListViewItem

        ' Any rc other than "1" leaves frn and the balance labels untouched, and the new item is
        ' never added.
        If fhk.Text = "1" Then
            fng.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            ' The row number is the count before the add plus one, so a list of 3 rows gets "4".
            item_baru.Text = CStr(frn.Items.Count + 1)

            ' The item joins the list before its subitems exist, and subitems added afterwards
            ' still show on that same row.
            frn.Items.Add(item_baru)
            item_baru.SubItems.Add("")
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("ref1")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("tho")))

            fiz.Text = CStr(JSONObject.SelectToken("tkp"))
            ' FormatCurrency renders column 4 in the current culture's currency format, while
            ' column 7 keeps the raw text.
            item_baru.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = CStr(JSONObject.SelectToken("jtrx"))

            Dim sbelum As Double
            Dim nominal As Double
            Dim shasil As Double

            ' fng holds admin as text. With admin 2500 and tkp 100000, sbelum = 2500 and shasil =
            ' 102500, and CDbl uses the current culture to read both values.
            sbelum = CDbl(fng.Text)
            nominal = CDbl(fiz.Text)
            shasil = sbelum + nominal

            item_baru.SubItems.Add(FormatCurrency(sbelum))
            item_baru.SubItems.Add(FormatCurrency(shasil))
            item_baru.SubItems.Add(fiz.Text)
            item_baru.SubItems.Add(CStr(sbelum))
            item_baru.SubItems.Add(CStr(shasil))
            ' fjd keeps the computed total as text, for example "102500" in the case above.
            fjd.Text = CStr(shasil)

            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("pth")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noref")))
            ' Column 12 holds jtrx. cdo overwrites this column with the error message when a send
            ' fails.
            item_baru.SubItems.Add("" + fjb.Text)
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noidp")))

            ' Clearing the local reference does not remove the row, because the list still holds
            ' it.
            item_baru = Nothing
            ' lblsaldo ends up with saldo again, this time routed through fig, so fig keeps the
            ' latest balance for later use.
            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If


    End Sub

    ''' <summary>
    ''' Same flow and row layout as the handler above, except the amount comes from the typed field
    ''' nominal instead of the tkp token.
    ''' </summary>
    Public Sub OHeyFEHzAqkpbC2f2qtCkJDqAB1cTEpQ9vZCQcxRM9T4UxwvfqqCZWEFDnxDc5gvB4PgcZYqscqLp96DF6x2OmrMq()

        Dim JSONObject As JObject = JObject.Parse(fgq.Text)
        Dim JSON As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rc
        fhd.Text = JSON.rcm

        Dim item_baru As New ListViewItem

        If fhk.Text = "1" Then
            fng.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            item_baru.Text = CStr(frn.Items.Count + 1)

            frn.Items.Add(item_baru)
            item_baru.SubItems.Add("")
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("ref1")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("tho")))

            ' nominal comes from the typed object, so a reply without it gives an empty or missing
            ' value, and CDbl then fails below.
            fiz.Text = JSON.nominal
            item_baru.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = CStr(JSONObject.SelectToken("jtrx"))

            Dim sbelum As Double
            Dim nominal As Double
            Dim shasil As Double

            sbelum = CDbl(fng.Text)
            nominal = CDbl(fiz.Text)
            shasil = sbelum + nominal

            item_baru.SubItems.Add(FormatCurrency(sbelum))
            item_baru.SubItems.Add(FormatCurrency(shasil))
            item_baru.SubItems.Add(fiz.Text)
            item_baru.SubItems.Add(CStr(sbelum))
            item_baru.SubItems.Add(CStr(shasil))
            fjd.Text = CStr(shasil)

            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("pth")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noref")))
            item_baru.SubItems.Add("" + fjb.Text)
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noidp")))

            item_baru = Nothing

            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If


    End Sub

    ''' <summary>
    ''' Same steps as the first handler: the amount comes from tkp, a 14-column row is added on rc
    ''' "1", and fjd and fig are refreshed.
    ''' </summary>
    Public Sub Uz2etegtX2piPSP1zJm6tQ3RtyG8NhPdCqS0wLyyKR1HgVqNhAOdEgxD5Lkv7IfgNMfZzp5oKoWbpWa8IsqN2c8Ws()

        Dim JSONObject As JObject = JObject.Parse(fgq.Text)
        Dim JSON As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rc
        fhd.Text = JSON.rcm

        Dim item_baru As New ListViewItem

        If fhk.Text = "1" Then
            fng.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            item_baru.Text = CStr(frn.Items.Count + 1)

            frn.Items.Add(item_baru)
            item_baru.SubItems.Add("")
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("ref1")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("tho")))

            fiz.Text = CStr(JSONObject.SelectToken("tkp"))
            item_baru.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = CStr(JSONObject.SelectToken("jtrx"))

            Dim sbelum As Double
            Dim nominal As Double
            Dim shasil As Double

            sbelum = CDbl(fng.Text)
            nominal = CDbl(fiz.Text)
            shasil = sbelum + nominal

            item_baru.SubItems.Add(FormatCurrency(sbelum))
            item_baru.SubItems.Add(FormatCurrency(shasil))
            item_baru.SubItems.Add(fiz.Text)
            item_baru.SubItems.Add(CStr(sbelum))
            item_baru.SubItems.Add(CStr(shasil))
            fjd.Text = CStr(shasil)

            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("pth")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noref")))
            item_baru.SubItems.Add("" + fjb.Text)
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noidp")))

            item_baru = Nothing
            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If

    End Sub

    ''' <summary>
    ''' Another handler with the same steps as the first: typed rc and rcm go into fhk and fhd, and
    ''' on rc "1" the tkp amount is added to admin.
    ''' </summary>
    Public Sub Ovl0D0Bckt4g0Os502QUWOIaMmeR2NbeS6kujXHXUyE2GsheyhCJSB6AmLOQmjK6SqXu3xlCUsAXJf3TFzTkK1VQA()

        Dim JSONObject As JObject = JObject.Parse(fgq.Text)
        Dim JSON As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = JSON.rc
        fhd.Text = JSON.rcm
        Dim item_baru As New ListViewItem

        If fhk.Text = "1" Then
            fng.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver
            item_baru.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(item_baru)
            item_baru.SubItems.Add("")
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("ref1")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("tho")))

            ' Both fiz and the currency column 4 come from the same tkp token, so they always show
            ' the same amount.
            fiz.Text = CStr(JSONObject.SelectToken("tkp"))
            item_baru.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = CStr(JSONObject.SelectToken("jtrx"))
            Dim sbelum As Double
            Dim nominal As Double
            Dim shasil As Double
            sbelum = CDbl(fng.Text)
            nominal = CDbl(fiz.Text)
            ' shasil is admin plus tkp, and the same total fills columns 6 and 9 and fjd.
            shasil = sbelum + nominal
            item_baru.SubItems.Add(FormatCurrency(sbelum))
            item_baru.SubItems.Add(FormatCurrency(shasil))
            item_baru.SubItems.Add(fiz.Text)
            item_baru.SubItems.Add(CStr(sbelum))
            item_baru.SubItems.Add(CStr(shasil))
            fjd.Text = CStr(shasil)
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("pth")))
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noref")))
            item_baru.SubItems.Add("" + fjb.Text)
            item_baru.SubItems.Add(CStr(JSONObject.SelectToken("noidp")))
            item_baru = Nothing
            ' The main menu's balance label gets saldo twice, once directly and once through fig.
            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
End Class

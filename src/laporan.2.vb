' Fetches report data from a server over HTTP and shows it in list views on this form. Each report
' button first runs a fetch routine, then a display routine. The fetch routine builds a request
' URL from the server address, form fields, pin and the encrypted password, downloads the reply by
' one of two routes chosen by metode, decrypts it, and leaves the text in resp.Text. The display
' routine parses resp.Text as a JSON array and fills a list view. resp.Text is the only link
' between the two routines, so the display routine must run after the fetch. Closing the form
' restores the main menu's controls.
Imports System.Net
Imports System.IO
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class laporan
    Inherits Form

    ''' <summary>
    ''' Fetches the report for idt1 and idt2 into resp.Text. Nothing is sent, and resp.Text keeps
    ''' its earlier content, when auth.Text doesn't match its decoded constant or when metode
    ''' matches neither branch constant.
    ''' </summary>
    Sub Laporanpasca()
        Try
            If auth.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' A new TripleDES object is created on each call. The same object encrypts
                ' pass.Text for the URL and decrypts the reply, so both directions use one key.
                Dim test As New TripleDES("YOUR_TRIPLEDES_KEY")
                Dim chash As String
                ' The first route is a plain GET through Hash. The returned body goes into
                ' resp.Text and is then replaced by its decryption. A body that isn't valid
                ' ciphertext for the key throws and lands in the catch.
                If metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    ' The URL is the server address followed by idt1, pin, the encrypted password,
                    ' idt2 and kodeparam, joined by decoded constants. The other fetch routines
                    ' use the same layout and differ only in the first id field.
                    chash = Hash(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt1.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & "")
                    resp.Text = chash
                    resp.Text = test.decrypt(resp.Text)

                ElseIf metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    Dim username As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    ' The credential is the Base64 of the ASCII bytes of username, a decoded
                    ' separator and password. Any non-ASCII character becomes '?' before encoding.
                    Dim auth1 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(username + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))
                    ' This is the same URL as the first route. This route differs only by sending
                    ' the credential header.
                    Dim hwq As HttpWebRequest = DirectCast(WebRequest.Create(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt1.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & ""), HttpWebRequest)
                    ' The header name and the value prefix are both decoded constants, and the
                    ' Base64 credential is appended after the prefix.
                    hwq.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & auth1
                    ' GetResponse throws a WebException on a network failure or an error status.
                    ' The Catch below handles it.
                    Dim res2 As HttpWebResponse = DirectCast(hwq.GetResponse(), HttpWebResponse)
                    Dim sr As StreamReader = New StreamReader(res2.GetResponseStream())
                    ' The raw body is written to resp.Text first. If decryption then fails,
                    ' resp.Text still holds the undecrypted reply.
                    resp.Text = sr.ReadToEnd()
                    resp.Text = test.decrypt(resp.Text)
                End If
            End If
        Catch ex As Exception
            ' Any failure in this routine shows a warning box. Button7_Click still runs
            ' tampil_laporan afterwards on whatever resp.Text now holds.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub

    ''' <summary>
    ''' Works like Laporanpasca, with idt3 as the first id field in the URL. Failures also show the
    ''' warning box.
    ''' </summary>
    Sub Laporanprabayar()
        Try
            If auth.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim test As New TripleDES("YOUR_TRIPLEDES_KEY")
                Dim chash As String
                If metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    chash = Hash(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt3.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & "")
                    resp.Text = chash
                    resp.Text = test.decrypt(resp.Text)
                ElseIf metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    Dim username As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim auth1 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(username + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))
                    Dim hwq As HttpWebRequest = DirectCast(WebRequest.Create(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt3.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & ""), HttpWebRequest)
                    hwq.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & auth1
                    Dim res2 As HttpWebResponse = DirectCast(hwq.GetResponse(), HttpWebResponse)
                    Dim sr As StreamReader = New StreamReader(res2.GetResponseStream())
                    resp.Text = sr.ReadToEnd()
                    resp.Text = test.decrypt(resp.Text)
                End If
            End If
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lvlaporan from resp.Text, which must hold a JSON array of objects. Each element
    ''' becomes one row: the first column is a 1-based running number, and the other columns are
    ''' fields picked by SelectToken in a fixed order that must match the list view's columns.
    ''' </summary>
    Sub tampil_laporan()

        Try

            ' The list is cleared before parsing, so text that isn't a JSON array leaves the list
            ' empty rather than showing old rows. The exception is swallowed below.
            lvlaporan.Items.Clear()
            Dim i As Integer = 0

            'tampilkan ke listview dengan looping
            Dim result As JArray = JArray.Parse(resp.Text)
            ' For example, an array of three objects gives rows numbered 1, 2 and 3.
            For Each j As JToken In result
                i = CInt(i) + 1
                Dim lvi As ListViewItem = lvlaporan.Items.Add(i.ToString)
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                ' harga and komisi serve as scratch holders for amounts, so after the loop they
                ' show the last row's values. FormatCurrency uses the current culture's currency
                ' format. An empty or non-numeric amount throws, the Catch swallows it, and the
                ' list keeps only the rows added before that element.
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                komisi.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(komisi.Text))).ToString()
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                ' The 30 ms pause runs per row on the UI thread, so 100 rows block the form for
                ' about three seconds.
                System.Threading.Thread.Sleep(30)
            Next
            lvlaporan.Update()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the prepaid list from resp.Text in the same way as tampil_laporan, with its own column
    ''' set. lputrx, noacc, harga and komisi serve as scratch holders.
    ''' </summary>
    Sub tampil_laporan_prepaid()

        Try

            prepaid.Items.Clear()
            Dim i As Integer = 0
            'tampilkan ke listview dengan looping
            Dim result As JArray = JArray.Parse(resp.Text)
            For Each j As JToken In result
                i = CInt(i) + 1
                Dim lvi As ListViewItem = prepaid.Items.Add(i.ToString)
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lputrx.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                Dim part0, part1 As String
                part0 = lputrx.Text
                ' Strings.Left keeps at most 12 characters. A 20-character value shows its first
                ' 12 characters, and an 8-character value is shown unchanged.
                part1 = Strings.Left(part0, 12)
                lvi.SubItems.Add(part1).ToString()
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                ' noacc is read before the commission column is built because that column appends
                ' it.
                noacc.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                komisi.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                ' The commission column joins the formatted commission, a decoded separator
                ' constant, the noacc value and a trailing decoded constant into one cell.
                lvi.SubItems.Add(FormatCurrency(CStr(komisi.Text)) & Encoding.UTF8.GetString(Convert.FromBase64String("ICA=")) & noacc.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))).ToString()
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                System.Threading.Thread.Sleep(30)
            Next
            lvlaporan.Update()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the same request as Laporanbilling, with idt4 as the first id field. Errors are
    ''' swallowed without a message. Button2 runs no display routine, so the result is visible only
    ''' as the decrypted text in resp.
    ''' </summary>
    Sub Statustrx()
        Try
            If auth.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim test As New TripleDES("YOUR_TRIPLEDES_KEY")
                Dim chash As String
                If metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    chash = Hash(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt4.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & "")
                    resp.Text = chash
                    resp.Text = test.decrypt(resp.Text)
                ElseIf metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    Dim username As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim auth1 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(username + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))
                    Dim hwq As HttpWebRequest = DirectCast(WebRequest.Create(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt4.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & ""), HttpWebRequest)
                    hwq.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & auth1
                    Dim res2 As HttpWebResponse = DirectCast(hwq.GetResponse(), HttpWebResponse)
                    Dim sr As StreamReader = New StreamReader(res2.GetResponseStream())
                    resp.Text = sr.ReadToEnd()
                    resp.Text = test.decrypt(resp.Text)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same URL as Statustrx, with idt4 first. Unlike Laporanpasca and Laporanprabayar,
    ''' failures show nothing. tampil_laporan_bpjs then parses whatever resp.Text holds: the old
    ''' content, or the raw body if decryption failed.
    ''' </summary>
    Sub Laporanbilling()
        Try
            If auth.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim test As New TripleDES("YOUR_TRIPLEDES_KEY")
                Dim chash As String
                If metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    chash = Hash(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt4.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & "")
                    resp.Text = chash
                    resp.Text = test.decrypt(resp.Text)

                ElseIf metode.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    Dim username As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim password As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim auth1 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(username + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + password))
                    Dim hwq As HttpWebRequest = DirectCast(WebRequest.Create(server.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt4.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & pin.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & test.encrypt(pass.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & idt2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeparam.Text & ""), HttpWebRequest)
                    hwq.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & auth1
                    Dim res2 As HttpWebResponse = DirectCast(hwq.GetResponse(), HttpWebResponse)
                    Dim sr As StreamReader = New StreamReader(res2.GetResponseStream())
                    resp.Text = sr.ReadToEnd()
                    resp.Text = test.decrypt(resp.Text)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the bpjs list with one numbered row per array element. It has three text columns and
    ''' three currency columns, and the amounts pass through harga and komisi.
    ''' </summary>
    Sub tampil_laporan_bpjs()

        Try

            bpjs.Items.Clear()
            Dim i As Integer = 0
            'tampilkan ke listview dengan looping
            Dim result As JArray = JArray.Parse(resp.Text)
            For Each j As JToken In result
                i = CInt(i) + 1
                Dim lvi As ListViewItem = bpjs.Items.Add(i.ToString)
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                komisi.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                ' Just like the other amounts, an empty or non-numeric commission makes
                ' FormatCurrency throw, and the row stops at the columns added so far.
                lvi.SubItems.Add(FormatCurrency(CStr(komisi.Text)))
                harga.Text = CType(j.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lvi.SubItems.Add(FormatCurrency(CStr(harga.Text))).ToString()
                System.Threading.Thread.Sleep(30)
            Next
            lvlaporan.Update()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Performs an HTTP GET on url and returns the whole response body; no hashing is done.
    ''' StreamReader decodes the body as UTF-8 unless a byte-order mark says otherwise.
    ''' </summary>
    Function Hash(ByVal url As String) As String
        Dim hwq As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        ' An error status or network failure throws a WebException here. It propagates to the
        ' calling routine's Try block.
        Dim res2 As HttpWebResponse = DirectCast(hwq.GetResponse(), HttpWebResponse)
        Dim sr As StreamReader = New StreamReader(res2.GetResponseStream())
        Dim html As String = sr.ReadToEnd()
        ' The response is closed only after the body has been read in full.
        res2.Close()
        Return html
    End Function

    ''' <summary>
    ''' The fetch must run before the display, because tampil_laporan reads the resp.Text that
    ''' Laporanpasca writes.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Laporanpasca()
        tampil_laporan()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' This is the same fetch-then-display order, feeding the prepaid list.
        Laporanprabayar()
        tampil_laporan_prepaid()
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' This pair fills the bpjs list. Laporanbilling reports no errors, so a failed fetch can
        ' leave bpjs empty or showing old data without any message.
        Laporanbilling()
        tampil_laporan_bpjs()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the fetch runs here, and its decrypted reply stays in resp.Text.
        Statustrx()
    End Sub

    ''' <summary>
    ''' Makes the main form's buttons and info panel visible and enables its menu items before
    ''' closing this form.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        menuutama.btntrx.Visible = True
        menuutama.btngantipassword.Visible = True
        menuutama.btnkeluaraplikasi.Visible = True
        menuutama.btnkolektif.Visible = True
        menuutama.btnlaporan.Visible = True
        menuutama.btnprinter.Visible = True
        menuutama.panelinfo.Visible = True
        menuutama.utility.Enabled = True
        menuutama.ToolStripMenuItem2.Enabled = True
        Me.Close()
    End Sub

End Class

' Reads a JSON response held in the text of fgq and turns it into screen state: balance labels on
' this form and on menuutama, and numbered rows in the frn and fqf ListViews. Each method parses
' fgq twice, once with JObject.Parse for path lookups and once with JsonConvert into a typed
' result object, then branches on text fields compared with decoded constants. The three bill
' methods write rc and rcm into fhk and fhd before anything else, and the balance methods later
' read those fields. The row fields fmg and fmh are written by pecahkodereseller, by HDtv and by
' CekTransaksiSaldoMax.
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Runs two separate checks on the same response. Each check hides fqd, fpp and fqe, enables
    ''' fgo, copies saldo into fig and menuutama.lblsaldo, reports fhd through ShowResultMessage and
    ''' clears fgq. Any exception is caught and discarded, so on bad input the form keeps its
    ''' previous state.
    ''' </summary>
    Sub cekSaldoakhir()
        Try
            ' JObject.Parse throws on malformed text, which jumps straight to the empty Catch
            ' before any control is touched.
            Dim jsonc As JObject = JObject.Parse(fgq.Text)
            Dim json_saldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Me.fgq.Text)
            If ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' The first check tests fhk, the rc value that the bill methods store, against a
                ' decoded constant.
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = json_saldo.saldo
                    menuutama.lblsaldo.Text = fig.Text
                    ' Invoke runs ShowResultMessage synchronously on the thread that owns the form
                    ' and passes it the rcm text from fhd.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If
            End If
            json_saldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Me.fgq.Text)
            If ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' The second check tests fiz instead, which the bill methods fill from a response
                ' token.
                If fiz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = json_saldo.saldo
                    menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When fhk differs from a decoded constant, records a row in frn. The row holds the fez text,
    ''' eight identical decoded placeholder values and the rcm text from fhd twice. The balance
    ''' labels are then refreshed. Exceptions are swallowed.
    ''' </summary>
    Sub ceksaldoSuksesGagal()
        '@Mode ceksaldo
        Try
            Dim jsonc As JObject = JObject.Parse(fgq.Text)
            Dim json_saldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Me.fgq.Text)
            If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                fqd.Visible = False
                fpp.Visible = False
                fqe.Visible = False
                Dim ls As New ListViewItem
                ' The number is Count + 1, read before the add, so with three rows present the new
                ' row is labelled 4. After a row is deleted, the same number can appear again.
                ls.Text = frn.Items.Count() + 1
                ' The item joins frn before its subitems are appended. The list holds this same
                ' object, so the later additions still show in the row.
                frn.Items.Add(ls)
                ' Column order is positional, so adding or removing a subitem here shifts every
                ' later column.
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ls.SubItems.Add(fez.Text)
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(fhd.Text)
                ls.SubItems.Add(fhd.Text)
                ' SubItems(0) is the item's own text cell, so the row number is drawn in red.
                ls.SubItems(0).ForeColor = Color.Red
                fig.Text = json_saldo.saldo
                menuutama.lblsaldo.Text = fig.Text
                ' fgq is cleared only when fhb differs from a decoded constant; otherwise the
                ' response text stays in place.
                If fhb.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    fgq.Clear()
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When fhk differs from a decoded constant, adds a row to fqf and resets fmg and fmh to a
    ''' decoded constant. Later bill rows pick up those reset values unless something rewrites them.
    ''' The balance labels are left alone, and any exception is swallowed.
    ''' </summary>
    Sub CekTransaksiSaldoMax()
        '@ModeceksaldoMax
        Try
            ' Invalid JSON in fgq throws here, so no row is added.
            Dim jsonc As JObject = JObject.Parse(fgq.Text)
            Dim json_saldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Me.fgq.Text)
            If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim ls As New ListViewItem
                ls.Text = fqf.Items.Count() + 1
                fqf.Items.Add(ls)
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fmg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fmh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                ls.SubItems.Add(fez.Text)
                ls.SubItems.Add(fhd.Text)
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Splits the fez text at each hyphen. The first piece goes to fmg and the second to fmh, so
    ''' AB-123 gives AB and 123, and AB-12-3 gives AB and 12 with the rest dropped.
    ''' </summary>
    Sub pecahkodereseller()
        Dim barangerskcek As String
        Dim koderesellerpecah As String
        Try
            barangerskcek = fez.Text
            Dim arrbarang() As String = barangerskcek.Split("-")
            fmg.Text = arrbarang(0)
            ' With no hyphen the array has only one element, so this index throws and the message
            ' box appears. By then fmg already holds the whole text.
            fmh.Text = arrbarang(1)
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("RmF0YWwgZXJyb3IgWzAwMDFdIQ==")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("RXJyb3IgWzAwMDFd")))
        End Try
    End Sub

    ''' <summary>
    ''' Handles a bill inquiry response. Every call stores rc and rcm in fhk and fhd. Only when rc
    ''' matches a decoded constant does it set the admin fee, update the menuutama balance and
    ''' server date labels, and add a priced row to frn. There is no Try here, so invalid JSON, or
    ''' text that CDbl cannot convert, raises to the caller.
    ''' </summary>
    Sub cekPLNprepaidPospaidISTV()
        Dim jsonc As JObject = JObject.Parse(fgq.Text)
        Dim json_reseller = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(Me.fgq.Text)
        ' fhk and fhd are written before the success check, so a failed inquiry still leaves its
        ' rc and rcm for the balance methods to read.
        fhk.Text = json_reseller.rc
        fhd.Text = json_reseller.rcm

        Dim totalkesseller As Double
        Dim potonganhargaadmin As Double
        Dim totalharga As Double
        Dim persenx As Double
        Dim persenajah As Double
        Dim persenfix As Double


        Dim ls As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            fni.Text = json_reseller.admin
            menuutama.lblsaldo.Text = json_reseller.saldo
            menuutama.tooltglserver2.Text = json_reseller.tanggalserver
            ls.Text = frn.Items.Count() + 1
            frn.Items.Add(ls)
            ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fiz.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            persenx = CDbl(fmi.Text)
            persenajah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' persenfix is the fmi value divided by a decoded constant. These are Double values,
            ' so a divisor that parses to zero gives Infinity or NaN instead of an exception.
            persenfix = persenx / persenajah
            ' The reseller share is admin times persenfix, and the total adds the fiz amount. With
            ' admin 3000, persenfix 0.5 and fiz 100000, totalkesseller is 1500 and totalharga is
            ' 101500.
            totalkesseller = CDbl(fni.Text) * persenfix

            potonganhargaadmin = CDbl(fiz.Text)

            totalharga = totalkesseller + potonganhargaadmin


            ' The amounts appear twice: formatted by FormatCurrency in the current culture, then
            ' as raw values. The row therefore carries both a display form and a plain numeric
            ' form.
            ls.SubItems.Add(FormatCurrency(totalkesseller))
            ls.SubItems.Add(FormatCurrency(totalharga))

            ls.SubItems.Add(fiz.Text)
            ls.SubItems.Add(totalkesseller)
            ls.SubItems.Add(totalharga)

            ' fjd receives the total as text, with the Double converted in the current culture.
            fjd.Text = totalharga

            flv.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' One column is built from ffa, flv and persenfix, joined with decoded separators.
            ls.SubItems.Add(ffa.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & flv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & persenfix.ToString & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            ls.SubItems.Add(ffa.Text)
            ls.SubItems.Add(persenfix.ToString)

            ' fmg and fmh are appended as they stand, so whatever last wrote them, such as
            ' pecahkodereseller, fills the final two columns.
            ls.SubItems.Add(fmg.Text)
            ls.SubItems.Add(fmh.Text)
            ' Clearing the local variable does not remove the row; frn still holds the item.
            ls = Nothing

            'update saldo
            fig.Text = json_reseller.saldo
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' Uses the same parsing, pricing and columns as cekPLNprepaidPospaidISTV. A success does not
    ''' touch fig, menuutama.lblsaldo or menuutama.tooltglserver2, so the displayed balance and
    ''' server date stay as they were.
    ''' </summary>
    Sub cekPLNprepaidPospaidNOKIP()
        Dim jsonc As JObject = JObject.Parse(fgq.Text)
        Dim json_reseller = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(Me.fgq.Text)
        fhk.Text = json_reseller.rc
        fhd.Text = json_reseller.rcm

        Dim totalkesseller As Double
        Dim potonganhargaadmin As Double
        Dim totalharga As Double
        Dim persenx As Double
        Dim persenajah As Double
        Dim persenfix As Double


        Dim ls As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            fni.Text = json_reseller.admin
            ls.Text = frn.Items.Count() + 1
            frn.Items.Add(ls)
            ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fiz.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            persenx = CDbl(fmi.Text)
            persenajah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' A divisor that parses to zero gives Infinity or NaN, and that value flows into both
            ' totals and the persenfix columns.
            persenfix = persenx / persenajah
            totalkesseller = CDbl(fni.Text) * persenfix

            potonganhargaadmin = CDbl(fiz.Text)

            totalharga = totalkesseller + potonganhargaadmin


            ls.SubItems.Add(FormatCurrency(totalkesseller))
            ls.SubItems.Add(FormatCurrency(totalharga))

            ls.SubItems.Add(fiz.Text)
            ls.SubItems.Add(totalkesseller)
            ls.SubItems.Add(totalharga)

            fjd.Text = totalharga

            flv.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(ffa.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & flv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & persenfix.ToString & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(ffa.Text)
            ls.SubItems.Add(persenfix.ToString)

            ls.SubItems.Add(fmg.Text)
            ls.SubItems.Add(fmh.Text)
            ls = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as cekPLNprepaidPospaidISTV, including the balance and server date
    ''' updates. The difference is that fmg and fmh are read from the response itself. Their
    ''' concatenation becomes the second column, so the last two columns follow this response, not
    ''' earlier form state.
    ''' </summary>
    Sub HDtv()
        Dim jsonc As JObject = JObject.Parse(fgq.Text)
        Dim json_reseller = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(Me.fgq.Text)
        fhk.Text = json_reseller.rc
        fhd.Text = json_reseller.rcm

        Dim totalkesseller As Double
        Dim potonganhargaadmin As Double
        Dim totalharga As Double
        Dim persenx As Double
        Dim persenajah As Double
        Dim persenfix As Double


        Dim ls As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            fni.Text = json_reseller.admin
            menuutama.lblsaldo.Text = json_reseller.saldo
            menuutama.tooltglserver2.Text = json_reseller.tanggalserver
            ls.Text = frn.Items.Count() + 1
            frn.Items.Add(ls)
            ls.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmg.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This is plain concatenation with no separator: fmg AB and fmh 123 give AB123.
            ls.SubItems.Add(fmg.Text & fmh.Text)
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fiz.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            persenx = CDbl(fmi.Text)
            persenajah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            persenfix = persenx / persenajah
            ' With admin 2000, persenfix 0.25 and fiz 50000, totalkesseller is 500 and totalharga
            ' is 50500.
            totalkesseller = CDbl(fni.Text) * persenfix

            potonganhargaadmin = CDbl(fiz.Text)

            totalharga = totalkesseller + potonganhargaadmin


            ls.SubItems.Add(FormatCurrency(totalkesseller))
            ls.SubItems.Add(FormatCurrency(totalharga))

            ls.SubItems.Add(fiz.Text)
            ls.SubItems.Add(totalkesseller)
            ls.SubItems.Add(totalharga)

            fjd.Text = totalharga

            flv.Text = jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(ffa.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & flv.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & persenfix.ToString & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ls.SubItems.Add(jsonc.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ls.SubItems.Add(ffa.Text)
            ls.SubItems.Add(persenfix.ToString)

            ls.SubItems.Add(fmg.Text)
            ls.SubItems.Add(fmh.Text)
            ls = Nothing

            'update saldo
            fig.Text = json_reseller.saldo
            ' fig receives the balance only after the row is built. If a conversion fails above,
            ' fig stays unchanged while menuutama.lblsaldo already shows the new balance from the
            ' earlier assignment.
            menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

End Class

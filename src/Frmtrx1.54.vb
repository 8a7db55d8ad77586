' Parses a JSON response held in fgq.Text and turns it into a numbered row of a ListView, copying
' individual fields into form text boxes along the way. Every method parses the same text twice:
' once as a loose JObject for path lookups, and once into the typed JSON_cekplnposrpi object for
' named fields. Each then writes root.rcx and root.rcm to fhk and fhd. A row is added only when
' fhk matches a decoded constant; otherwise those two boxes are updated and nothing else changes.
' TampilTagihanPeriode, TampilTagihanCitcb and cfc also compute a per-row total from the fja, fhg
' and fiz boxes, which must hold numeric text by then.
Imports System.Net.Sockets
Imports System.Text
Imports agsXMPP.protocol.client
Imports agsXMPP
Imports System.Security.Cryptography
Imports agsXMPP.protocol.iq.vcard
Imports agsXMPP.protocol.iq.disco
Imports agsXMPP.protocol.extensions.pubsub
Imports System.Media
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading.Thread
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Adds one row to fqf built from fgq.Text, derives a period label in fmu from up to four
    ''' comma-separated year-month pieces, then appends the raw amount and the computed total. An
    ''' exception after the row is added, such as a cast error from the numeric conversions, leaves
    ''' that row in the list only partly filled.
    ''' </summary>
    Public Sub TampilTagihanPeriode()
        Dim token As JObject = JObject.Parse(fgq.Text)
        Dim root As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)

        fhk.Text = root.rcx
        fhd.Text = root.rcm
        Dim itm As New ListViewItem

        fhk.Text = root.rcx
        fhd.Text = root.rcm

        ' The whole row-building path depends on fhk, which was just set from root.rcx; when it
        ' does not match, no row is added and the other boxes keep their earlier contents.
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = root.admin
            ' The row number is taken before Add, so a list with 3 rows gives the new row the text
            ' 4; the Integer-to-String conversion is implicit.
            itm.Text = fqf.Items.Count + 1
            ' The item is added while still empty; subitems appended afterwards show up in the
            ' list because the list holds this same object.
            fqf.Items.Add(itm)
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            TextBox59.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(TextBox59.Text)

            fiz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Implicit String-to-Double conversion under the current culture; non-numeric or empty
            ' text throws InvalidCastException here, before any date handling.
            Dim fizx As Double = fiz.Text
            fha.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fgz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fjb.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnt.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fns.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnr.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' fjb becomes the four looked-up values joined by a decoded separator, and the
            ' branches below split this text back into pieces.
            fjb.Text = fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnr.Text

            fgz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            fja.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fja.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' fja selects how many of those pieces are turned into dates, one per branch; if it
            ' matches none of the four constants, fmu keeps whatever text it had from an earlier
            ' call.
            If fja.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim arrValues() As String = fjb.Text.Split(","c)
                ' Each piece is read as a year from its first four characters and a month from its
                ' last two, so a piece such as 202403 gives 2024 and 03; a piece shorter than four
                ' characters comes back whole from Left.
                fmn.Text = Strings.Left(arrValues(0), 4)
                fmm.Text = Strings.Right(arrValues(0), 2)
                ' CDate parses the joined text with the current culture and throws
                ' InvalidCastException if it does not form a date.
                Dim DateValue1 As Date = CDate(fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text)
                fmu.Text = DateValue1.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ElseIf fja.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                ' Index 1 must exist, so fjb needs at least two pieces here; fewer throws
                ' IndexOutOfRangeException.
                Dim arrValues() As String = fjb.Text.Split(","c)
                fmn.Text = Strings.Left(arrValues(0), 4)
                fmm.Text = Strings.Right(arrValues(0), 2)

                fmo.Text = Strings.Left(arrValues(1), 4)
                txtcheck.Text = Strings.Right(arrValues(1), 2)

                Dim DateValue1 As Date = CDate(fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text)
                Dim DateValue2 As Date = CDate(fmo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & txtcheck.Text)

                ' Each date is formatted with the same decoded pattern and the results are joined
                ' with a decoded separator, in the order the pieces appeared in fjb.
                fmu.Text = DateValue1.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue2.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ElseIf fja.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mw==")) Then
                Dim arrValues() As String = fjb.Text.Split(","c)
                fmn.Text = Strings.Left(arrValues(0), 4)
                fmm.Text = Strings.Right(arrValues(0), 2)

                fmo.Text = Strings.Left(arrValues(1), 4)
                txtcheck.Text = Strings.Right(arrValues(1), 2)

                ' The third piece reuses txtmastercard and TextBox32 as holders for its year and
                ' month.
                txtmastercard.Text = Strings.Left(arrValues(2), 4)
                TextBox32.Text = Strings.Right(arrValues(2), 2)

                Dim DateValue1 As Date = CDate(fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text)
                Dim DateValue2 As Date = CDate(fmo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & txtcheck.Text)
                Dim DateValue3 As Date = CDate(txtmastercard.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & TextBox32.Text)

                fmu.Text = DateValue1.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue2.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue3.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ElseIf fja.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
                Dim arrValues() As String = fjb.Text.Split(","c)
                fmn.Text = Strings.Left(arrValues(0), 4)
                fmm.Text = Strings.Right(arrValues(0), 2)

                fmo.Text = Strings.Left(arrValues(1), 4)
                txtcheck.Text = Strings.Right(arrValues(1), 2)

                txtmastercard.Text = Strings.Left(arrValues(2), 4)
                TextBox32.Text = Strings.Right(arrValues(2), 2)

                ' This fourth branch is the only one that reads index 3 and writes TextBox33 and
                ' TextBox34.
                TextBox33.Text = Strings.Left(arrValues(3), 4)
                TextBox34.Text = Strings.Right(arrValues(3), 2)

                Dim DateValue1 As Date = CDate(fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text)
                Dim DateValue2 As Date = CDate(fmo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & txtcheck.Text)
                Dim DateValue3 As Date = CDate(txtmastercard.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & TextBox32.Text)
                Dim DateValue4 As Date = CDate(TextBox33.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & TextBox34.Text)

                fmu.Text = DateValue1.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue2.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue3.ToString(Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & DateValue4.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            End If

            ' The total multiplies the fja value by the fhg value (root.admin) and adds fiz; for
            ' example, fja 2, fhg 2500 and fiz 100000 give total 5000 and totalharga 105000. All
            ' three boxes must hold numeric text, so fja has to be numeric even though it was also
            ' compared as a branch key above.
            Dim x As Double = fja.Text
            Dim z As Double = fhg.Text
            Dim y As Double = fiz.Text

            Dim total As Double

            total = x * z
            Dim totalharga As Double = total + y

            itm.SubItems.Add(fmu.Text)
            ' fizx was captured when fiz was read, so the formatted amount and the total both come
            ' from the same text; Format applies a decoded pattern.
            itm.SubItems.Add(Format(fizx, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            itm.SubItems.Add(Format(totalharga, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Only the local reference is cleared; the row stays in fqf.
            itm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Adds a row to fqf holding two looked-up values and fiz as currency, then refreshes fha, fgz,
    ''' fjb and fja from the response without computing any total or date label.
    ''' </summary>
    Public Sub TampilTagihanNib7()
        Dim token As JObject = JObject.Parse(fgq.Text)
        Dim root As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)

        fhk.Text = root.rcx
        fhd.Text = root.rcm
        Dim itm As New ListViewItem

        fhk.Text = root.rcx
        fhd.Text = root.rcm

        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = root.admin
            itm.Text = fqf.Items.Count + 1
            fqf.Items.Add(itm)
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            fiz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' FormatCurrency uses the current culture's currency format and throws if fiz is not
            ' numeric, after the row has already been added with its first subitems.
            itm.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fgz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fjb.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnt.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fns.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnr.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' fjb is joined the same way as in TampilTagihanPeriode but is not split in this
            ' method.
            fjb.Text = fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnr.Text

            fgz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            fja.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            itm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Performs the same steps as TampilTagihanNib7 on the same fqf list and text boxes; a change
    ''' made to one method does not carry over to the other.
    ''' </summary>
    Public Sub cfb()
        Dim token As JObject = JObject.Parse(fgq.Text)
        Dim root As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)

        fhk.Text = root.rcx
        fhd.Text = root.rcm
        Dim itm As New ListViewItem

        fhk.Text = root.rcx
        fhd.Text = root.rcm

        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = root.admin
            itm.Text = fqf.Items.Count + 1
            fqf.Items.Add(itm)
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            fiz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fgz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fjb.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnt.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fns.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fnr.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnr.Text

            fgz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            fja.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            itm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other methods, this one writes to frn rather than fqf, and reads the name, power,
    ''' period and month count from typed properties of root instead of path lookups. It appends
    ''' both currency-formatted and raw numeric columns and leaves the grand total in fjd.
    ''' </summary>
    Public Sub TampilTagihanCitcb()
        Dim token As JObject = JObject.Parse(fgq.Text)
        Dim root As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)

        fhk.Text = root.rcx
        fhd.Text = root.rcm
        Dim itm As New ListViewItem

        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = root.admin
            ' Numbering follows frn's own count, independent of fqf.
            itm.Text = frn.Items.Count + 1
            frn.Items.Add(itm)
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            itm.SubItems.Add(root.nama)
            fiz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(FormatCurrency(fiz.Text)).ToString()
            fha.Text = root.daya
            fjb.Text = root.bulantagihan
            ' fgz is rebuilt from fha, so it reflects root.daya from this response.
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = root.jumlahbulan
            ' Same arithmetic as TampilTagihanPeriode, with fja now taken from root.jumlahbulan; a
            ' null property leaves empty text, and the conversion to Double then throws.
            Dim x As Double = fja.Text
            Dim z As Double = fhg.Text
            Dim y As Double = fiz.Text

            Dim total As Double

            total = x * z
            Dim totalharga As Double = total + y

            itm.SubItems.Add(FormatCurrency(total))
            itm.SubItems.Add(FormatCurrency(totalharga))
            ' The raw values follow the formatted ones, so each amount appears twice: once as
            ' currency text and once as the plain number converted to text under the current
            ' culture.
            itm.SubItems.Add(fiz.Text)
            itm.SubItems.Add(total)
            itm.SubItems.Add(totalharga)
            ' fjd keeps totalharga as text after the row is built.
            fjd.Text = totalharga
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This column concatenates the month count, the period and fgz with decoded
            ' separators, and the final column repeats the month count alone.
            itm.SubItems.Add(fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgz.Text)
            itm.SubItems.Add(fja.Text)
            itm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fills a fqf row like TampilTagihanCitcb but with fewer columns: name, amount, total and
    ''' grand total, all currency-formatted.
    ''' </summary>
    Public Sub cfc()
        Dim token As JObject = JObject.Parse(fgq.Text)
        Dim root As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)

        fhk.Text = root.rcx
        fhd.Text = root.rcm
        Dim itm As New ListViewItem

        fhk.Text = root.rcx
        fhd.Text = root.rcm

        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = root.admin
            itm.Text = fqf.Items.Count + 1
            fqf.Items.Add(itm)
            itm.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            itm.SubItems.Add(root.nama)
            fiz.Text = token.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            itm.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fgz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fjb.Text = root.bulantagihan

            ' fgz is built from its own previous value, so it must be assigned just above, before
            ' this line; swapping the order would pick up text from an earlier call.
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

            fja.Text = root.jumlahbulan

            ' Total and grand total follow the same formula as the other methods: x times z, plus
            ' y.
            Dim x As Double = fja.Text
            Dim z As Double = fhg.Text
            Dim y As Double = fiz.Text

            Dim total As Double

            total = x * z
            Dim totalharga As Double = total + y
            itm.SubItems.Add(FormatCurrency(total))
            itm.SubItems.Add(FormatCurrency(totalharga))
            itm = Nothing
        End If
    End Sub

End Class

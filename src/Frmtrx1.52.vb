' Turns a JSON bill inquiry into one row of the frn list view. The inquiry is the JSON text held
' in fgq. Each of the four methods parses fgq twice: once as a JObject for path lookups and once
' as JSON_cekplnpospsy for named fields. It copies rcx and rcm into fhk and fhd. Only when fhk
' equals a fixed decoded string does it append a numbered row, computing hargaTotal = harga *
' hargaB and total = hargaTotal + sisa. The methods differ mainly in where sisa comes from. All of
' them overwrite the same form text boxes, so fgq must hold the inquiry JSON before any of them is
' called.
Imports agsXMPP
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a row whose sisa is a value read from the JSON tree by path.
    ''' </summary>
    Public Sub AddBillRowFromAmount()
        Dim harga, hargaB, sisa, hargaTotal, total As Double
        ' Invalid JSON in fgq throws here, before any form field or list row changes.
        Dim json = JObject.Parse(fgq.Text)
        Dim lp = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim lvi As New ListViewItem

        ' rcx and rcm reach fhk and fhd even when the status check below fails and no row is
        ' added.
        fhk.Text = lp.rcx
        fhd.Text = lp.rcm
        ' If the status does not match, the method ends with nothing appended and fiz, fjd and the
        ' other fields left as they were.
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = lp.admin
            ' The count is read before the Add, so the first row is numbered 1 and later rows
            ' continue from the current item count.
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            ' Subitems are positional, so each Add fills the next column; inserting or reordering
            ' an Add shifts every later column for this row.
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fiz.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fgz.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' fgz is rebuilt from fha, a decoded separator, its own previous value and a decoded
            ' suffix, so the order of the three assignments above matters.
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' These implicit Text-to-Double conversions throw InvalidCastException if a field is
            ' empty or non-numeric, after the row has already been added to frn.
            harga = fja.Text
            hargaB = fhg.Text
            sisa = fiz.Text
            ' Example: harga 2 and hargaB 2500 give hargaTotal 5000; with sisa 100000, total is
            ' 105000.
            hargaTotal = (harga * hargaB)
            total = hargaTotal + sisa
            lvi.SubItems.Add(FormatCurrency(hargaTotal))
            lvi.SubItems.Add(FormatCurrency(total))
            ' The unformatted numbers follow the currency-formatted ones, so the same amounts
            ' appear twice in the row, once for display and once as plain values.
            lvi.SubItems.Add(fiz.Text)
            lvi.SubItems.Add(hargaTotal)
            lvi.SubItems.Add(total)
            ' fjd always holds the total of the most recently added row, because each call
            ' overwrites it.
            fjd.Text = total
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgz.Text)
            lvi.SubItems.Add(fja.Text)
            ' Clearing lvi only drops the local reference; the item stays in frn.Items.
            lvi = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same flow as AddBillRowFromAmount, except sisa comes from lp.nominal and the row ends with
    ''' two more JSON-derived columns.
    ''' </summary>
    Public Sub AddBillRowFromNominal()
        Dim harga, hargaB, sisa, hargaTotal, total As Double
        Dim json = JObject.Parse(fgq.Text)
        Dim lp = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = lp.rcx
        fhd.Text = lp.rcm
        Dim lvi As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = lp.admin
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Unlike AddBillRowFromAmount, fiz comes from the typed nominal field rather than a
            ' JSON path lookup.
            fiz.Text = lp.nominal
            lvi.SubItems.Add(FormatCurrency(fiz.Text))
            fiz.Text = lp.nominal
            fha.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fgz.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            harga = fja.Text
            hargaB = fhg.Text
            sisa = fiz.Text
            hargaTotal = (harga * hargaB)
            total = hargaTotal + sisa
            lvi.SubItems.Add(FormatCurrency(hargaTotal))
            lvi.SubItems.Add(FormatCurrency(total))
            lvi.SubItems.Add(fiz.Text)
            lvi.SubItems.Add(hargaTotal)
            lvi.SubItems.Add(total)
            fjd.Text = total
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgz.Text)
            lvi.SubItems.Add(fja.Text)
            ' These two extra trailing columns give this row more subitems than a row from
            ' AddBillRowFromAmount.
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds a row whose sisa is the difference between two readings taken from the JSON.
    ''' </summary>
    Public Sub AddBillRowFromMeterReading()
        Dim harga, hargaB, sisa, hargaTotal, total, awal, akhir, lebih As Double
        Dim json = JObject.Parse(fgq.Text)
        Dim lp = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = lp.rcx
        fhd.Text = lp.rcm
        Dim lvi As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = lp.admin
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            awal = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            akhir = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Example: readings of 1200 and 1350 give lebih 150. That value becomes sisa and is
            ' displayed through FormatCurrency.
            lebih = akhir - awal
            lvi.SubItems.Add(FormatCurrency(lebih))
            fha.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fgz.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            harga = fja.Text
            hargaB = fhg.Text
            ' Here sisa never passes through fiz, so fiz keeps whatever an earlier call left in
            ' it.
            sisa = lebih
            hargaTotal = (harga * hargaB)
            total = hargaTotal + sisa
            lvi.SubItems.Add(FormatCurrency(hargaTotal))
            lvi.SubItems.Add(FormatCurrency(total))
            ' The raw difference is stored here, in the position where the other methods store
            ' fiz.Text.
            lvi.SubItems.Add(sisa)
            lvi.SubItems.Add(hargaTotal)
            lvi.SubItems.Add(total)
            fjd.Text = total
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgz.Text)
            lvi.SubItems.Add(fja.Text)
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds a row whose sisa is lp.nominal taken whole, and records lp.bulan in the last column.
    ''' </summary>
    Public Sub AddBillRowFromMonthlyNominal()
        Dim harga, hargaB, sisa, hargaTotal, total, awal, akhir, lebih As Double
        Dim json = JObject.Parse(fgq.Text)
        Dim lp = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = lp.rcx
        fhd.Text = lp.rcm
        Dim lvi As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fhg.Text = lp.admin
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            awal = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            akhir = lp.nominal
            ' lebih is the nominal itself, not a difference, so total = harga * hargaB + nominal.
            lebih = akhir
            lvi.SubItems.Add(FormatCurrency(lebih))
            fha.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' fjb takes the typed bulan field, and fgz is set straight to fha without the
            ' separator and suffix composition the other methods use.
            fjb.Text = lp.bulan
            fgz.Text = fha.Text
            fja.Text = json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            harga = fja.Text
            hargaB = fhg.Text
            sisa = lebih
            hargaTotal = (harga * hargaB)
            total = hargaTotal + sisa
            lvi.SubItems.Add(FormatCurrency(hargaTotal))
            lvi.SubItems.Add(FormatCurrency(total))
            lvi.SubItems.Add(sisa)
            lvi.SubItems.Add(hargaTotal)
            lvi.SubItems.Add(total)
            fjd.Text = total
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Because fgz equals fha here, the combined column repeats fha's text after fja and
            ' fjb.
            lvi.SubItems.Add(fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fgz.Text)
            lvi.SubItems.Add(fja.Text)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' lp.bulan is the final column, after a decoded constant column.
            lvi.SubItems.Add(lp.bulan)
            lvi = Nothing
        End If
    End Sub
End Class

' Turns a JSON inquiry response held in fgq.Text into one new row of the frn list view and into
' values on this form and on menuutama. Each of the five subs parses the same text twice: once
' into a JSON_cekplnpospsy object for typed fields such as rc, rcm, admin, saldo, tanggalserver,
' bulan and nominal, and once into a JObject for SelectToken path lookups. The response code is
' copied into fhk.Text, and a row is built only when it equals a fixed decoded code; otherwise
' only fhk and fhd change. Inside that branch a multiplied charge and a grand total are computed
' from the admin value, a count and fiz.Text, then written into the row both as currency and as
' raw numbers, and the total is left in fjd.Text. The subs differ in which fields feed the count
' and the row, and in whether menuutama's balance and server date are updated.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the row from SelectToken lookups, multiplies txtta.Text (set from admin) by a count,
    ''' and updates the balance on both this form and menuutama. fgq.Text must already hold the
    ''' response, because invalid JSON makes JObject.Parse throw before any control changes.
    ''' </summary>
    Sub ShowPostpaidInquiry()
        Dim j As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        ' Typed fields (rc, rcm, admin, saldo, tanggalserver, bulan) come from this object, while
        ' the path lookups below come from j; both read the same text.
        Dim dks As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        ' fhk holds the response code as text, so the test below is a string comparison; fhd gets
        ' the message whatever the outcome.
        fhk.Text = dks.rc
        fhd.Text = dks.rcm

        ' The item is created before the test but added to frn only inside it, so a failed
        ' response adds no row.
        Dim lst As New ListViewItem
        ' Compared as strings against a fixed decoded code; any other rc skips all row building
        ' and leaves the balance controls untouched.
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            txtta.Text = dks.admin
            menuutama.lblsaldo.Text = dks.saldo
            menuutama.tooltglserver2.Text = dks.tanggalserver
            ' Count is read before Add, so the first row is numbered 1 and each new row gets the
            ' next number; for example, with 3 rows already present the new one is labelled 4.
            lst.Text = frn.Items.Count + 1
            ' The item is added before its subitems; the later SubItems.Add calls still show up
            ' because frn holds this same item object.
            frn.Items.Add(lst)

            ' Subitem positions are set purely by the order of these Add calls, so inserting or
            ' removing one shifts every later column of the row.
            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 2 Nomor Pelanggan/ID Pelanggan
            fmg.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 3 Nama Pelanggan
            fmh.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 4 List Periode

            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 5 RP Tagihan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 6 Admin Bank
            fiz.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' FormatCurrency renders fiz.Text in the current culture's currency format, and
            ' non-numeric text throws here.
            lst.SubItems.Add(FormatCurrency(fiz.Text))
            'data 7 Total RP Tagihan
            fjb.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 8 Nama Tarif/Daya
            fmi.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' data bulan
            fmx.Text = dks.bulan
            ' data 9 Jumlah bayar
            Dim blnj As Double = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            Dim bulj As Double
            ' Multiplying a String by a Double relies on implicit conversion of txtta.Text, which
            ' was set from admin above. For example, admin 2500 and a count of 3 give bulj 7500.
            bulj = txtta.Text * blnj
            Dim ltrj As Double = fiz.Text
            Dim hslj As Double
            ' Continuing the example, a fiz.Text of 150000 gives hslj 157500, the value that is
            ' shown formatted, shown raw and stored in fjd.Text.
            hslj = bulj + ltrj
            lst.SubItems.Add(FormatCurrency(bulj))
            lst.SubItems.Add(FormatCurrency(hslj))
            ' The same three amounts follow again as unformatted values after their currency
            ' versions.
            lst.SubItems.Add(fiz.Text)
            lst.SubItems.Add(bulj)
            lst.SubItems.Add(hslj)
            fjd.Text = hslj
            'data 10 Kwh/Kubik
            flv.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 11 Tipe Transaksi
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 12 Status
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

            ' Builds one descriptive subitem by joining ffa.Text, the month text and the count
            ' with decoded separators.
            lst.SubItems.Add(ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & blnj.ToString & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text)
            lst.SubItems.Add(blnj.ToString)
            lst.SubItems.Add(fmg.Text)
            lst.SubItems.Add(fmx.Text)
            ' This only clears the local reference; the row stays in frn.
            lst = Nothing
            ' lblsaldo was already set from saldo above, so this writes the same value again
            ' through fig.
            fig.Text = dks.saldo
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as ShowPostpaidInquiry, except that fiz comes from nominal, fjb and
    ''' flv both come from bulan, and fmi is set to a fixed decoded value instead of coming from
    ''' JSON lookups.
    ''' </summary>
    Sub cck()
        Dim j As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim dka As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = dka.rc
        fhd.Text = dka.rcm

        Dim lst As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            txtta.Text = dka.admin
            menuutama.lblsaldo.Text = dka.saldo
            menuutama.tooltglserver2.Text = dka.tanggalserver
            lst.Text = frn.Items.Count + 1
            frn.Items.Add(lst)

            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 2 Nomor Pelanggan/ID Pelanggan
            fmg.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 3 Nama Pelanggan
            fmh.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 4 List Periode

            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 5 RP Tagihan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 6 Admin Bank
            fiz.Text = dka.nominal
            ' fiz.Text now holds nominal, so both the currency subitem and the ltrj term below use
            ' that field.
            lst.SubItems.Add(FormatCurrency(fiz.Text))
            'data 7 Total RP Tagihan
            fjb.Text = dka.bulan
            'data 8 Nama Tarif/Daya
            fmi.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
            ' data bulan
            fmx.Text = dka.bulan
            ' data 9 Jumlah bayar
            Dim blnj As Double = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            Dim bulj As Double
            ' As in ShowPostpaidInquiry, bulj is admin times the count; for example, 2500 × 2
            ' gives 5000, and a nominal of 80000 then makes hslj 85000.
            bulj = txtta.Text * blnj
            Dim ltrj As Double = fiz.Text
            Dim hslj As Double
            hslj = bulj + ltrj
            lst.SubItems.Add(FormatCurrency(bulj))
            lst.SubItems.Add(FormatCurrency(hslj))
            lst.SubItems.Add(fiz.Text)
            lst.SubItems.Add(bulj)
            lst.SubItems.Add(hslj)
            fjd.Text = hslj
            'data 10 Kwh/Kubik
            flv.Text = dka.bulan
            'data 11 Tipe Transaksi
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 12 Status
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

            lst.SubItems.Add(ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & blnj.ToString & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            ' A fixed decoded value takes the column that holds ffa.Text in the other subs, which
            ' keeps the later columns in the same positions.
            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(blnj.ToString)
            lst.SubItems.Add(fmg.Text)
            lst.SubItems.Add(fmx.Text)
            lst = Nothing
            fig.Text = dka.saldo
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' Keeps admin in fni.Text rather than txtta.Text and puts the customer fields straight into
    ''' the row without going through fmg or fmh; the balance and server date on menuutama are still
    ''' updated.
    ''' </summary>
    Sub ShowPostpaidVaInquiry()
        Dim j As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim json As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = json.rc
        fhd.Text = json.rcm

        Dim lst As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fni.Text = json.admin
            menuutama.lblsaldo.Text = json.saldo
            menuutama.tooltglserver2.Text = json.tanggalserver
            lst.Text = frn.Items.Count + 1
            frn.Items.Add(lst)

            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 2 Nomor Pelanggan/ID Pelanggan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 3 Nama Pelanggan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 4 List Periode

            'data 5 RP Tagihan
            fiz.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Here fiz.Text is read from the JSON by path, then formatted as currency and reused
            ' as ltrj below.
            lst.SubItems.Add(FormatCurrency(fiz.Text))
            'data 6 Admin Bank
            fjb.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 7 Total RP Tagihan VA
            fmi.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 8 Nama Tarif/Daya VA
            fmx.Text = json.bulan
            ' data bulan
            Dim blnj As Double = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' data 9 Jumlah bayar
            Dim bulj As Double
            ' fni.Text, set from admin above, is multiplied by blnj; with admin 3000 and a count
            ' of 2, bulj is 6000.
            bulj = fni.Text * blnj
            Dim ltrj As Double = fiz.Text
            Dim hslj As Double
            hslj = bulj + ltrj
            lst.SubItems.Add(FormatCurrency(bulj))
            lst.SubItems.Add(FormatCurrency(hslj))
            lst.SubItems.Add(fiz.Text)
            lst.SubItems.Add(bulj)
            lst.SubItems.Add(hslj)
            fjd.Text = hslj
            'data 10 Kwh/Kubik
            flv.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 11 Tipe Transaksi
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 12 Status
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & blnj.ToString & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text)
            lst.SubItems.Add(blnj.ToString)
            ' A fixed decoded value fills the column where ShowPostpaidInquiry adds fmg.Text.
            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(fmx.Text)
            lst = Nothing
            fig.Text = json.saldo
            menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' Builds the row exactly as ShowPostpaidVaInquiry does, but touches neither menuutama nor fig,
    ''' so the displayed balance and server date keep their previous values.
    ''' </summary>
    Sub ShowPostpaidVaInquiryNoBalance()
        Dim j As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim json As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = json.rc
        fhd.Text = json.rcm

        Dim lst As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fni.Text = json.admin
            lst.Text = frn.Items.Count + 1
            frn.Items.Add(lst)

            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 2 Nomor Pelanggan/ID Pelanggan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 3 Nama Pelanggan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 4 List Periode
            'data 5 RP Tagihan
            fiz.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(FormatCurrency(fiz.Text))
            'data 6 Admin Bank
            fjb.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 7 Total RP Tagihan VA
            fmi.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 8 Nama Tarif/Daya VA
            fmx.Text = json.bulan
            ' data bulan
            Dim blnj As Double = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' data 9 Jumlah bayar
            Dim bulj As Double
            ' Uses the same arithmetic, fni.Text × blnj plus fiz.Text; for example, 3000 × 1 +
            ' 50000 gives hslj 53000.
            bulj = fni.Text * blnj
            Dim ltrj As Double = fiz.Text
            Dim hslj As Double
            hslj = bulj + ltrj
            lst.SubItems.Add(FormatCurrency(bulj))
            lst.SubItems.Add(FormatCurrency(hslj))
            lst.SubItems.Add(fiz.Text)
            lst.SubItems.Add(bulj)
            lst.SubItems.Add(hslj)
            fjd.Text = hslj
            'data 10 Kwh/Kubik
            flv.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 11 Tipe Transaksi
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 12 Status
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & blnj.ToString & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text)
            lst.SubItems.Add(blnj.ToString)
            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(fmx.Text)
            ' The row stays in frn; only the local reference is dropped.
            lst = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Derives the count from a division instead of reading it from the JSON, joins two fields into
    ''' one column, and does not update any balance.
    ''' </summary>
    Sub ShowPrepaidInquiry()
        Dim j As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim json As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = json.rc
        fhd.Text = json.rcm

        Dim lst As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fni.Text = json.admin
            lst.Text = frn.Items.Count + 1
            frn.Items.Add(lst)

            lst.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 2 Nomor Meter
            fmg.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            fmh.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' fmg and fmh are joined with no separator into a single column, and both also appear
            ' separately at the end of the row.
            lst.SubItems.Add(fmg.Text & fmh.Text)
            'data 3  Nama Pelanggan
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 4 RP Tagihan
            fiz.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(FormatCurrency(fiz.Text))
            'data 5 Admin Bank
            fjb.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 7 Stroom/Token
            fmi.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' fmi.Text is converted to Double implicitly, so non-numeric text throws
            ' InvalidCastException.
            Dim ltjk As Double = fmi.Text
            Dim tarifk As Double = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            Dim total As Double
            ' total is the quotient of the token field and the divisor tarifk, and it takes the
            ' place of the count that the postpaid subs read from the JSON.
            total = ltjk / tarifk
            ' For example, a quotient of 2 with admin 2500 gives blnj 5000, and a fiz.Text of
            ' 20000 then makes hslj 25000.
            Dim blnj As Double = fni.Text * total
            Dim ltrj As Double = fiz.Text
            Dim hslj As Double
            hslj = blnj + ltrj
            lst.SubItems.Add(FormatCurrency(blnj))
            lst.SubItems.Add(FormatCurrency(hslj))
            lst.SubItems.Add(fiz.Text)
            lst.SubItems.Add(blnj)
            lst.SubItems.Add(hslj)
            fjd.Text = hslj
            'data 8 Kwh/Kubik
            flv.Text = j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            'data 9 Tipe Transaksi
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            'data 10 Status
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            ' Unlike the postpaid subs, this descriptive column uses flv.Text and total rather
            ' than the month text and blnj.
            lst.SubItems.Add(ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & flv.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & total.ToString & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lst.SubItems.Add(j.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lst.SubItems.Add(ffa.Text)
            ' total.ToString uses the current culture, so a fractional quotient appears with that
            ' culture's decimal separator.
            lst.SubItems.Add(total.ToString)
            lst.SubItems.Add(fmg.Text)
            lst.SubItems.Add(fmh.Text)
            lst = Nothing
        End If
    End Sub

End Class

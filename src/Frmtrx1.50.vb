' Turns a JSON reply held in strwktrxpsy.Text into one numbered billing row in lvtagihan, and
' refreshes the balance, date and amount fields on this form and on Menuutama. Each of the four
' Subs parses the same text twice: once as a JObject for path lookups and once into a typed class
' for named fields. Each then computes a total: the count in Total times the admin fee, plus a
' base amount that each Sub gets in its own way. Callers must put the reply in strwktrxpsy first.
' Invalid JSON makes JObject.Parse throw, and non-numeric text makes CDbl throw, so no row is
' added in either case.
Imports System.Text
Imports System.Xml
Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Builds a row from the reply, using the nominal field as the base amount. Nothing beyond rc
    ''' and rcet changes unless rcx equals the decoded constant.
    ''' </summary>
    Sub INSERTDATACEKPLNPOSPSYhubungi()
        ' The JObject serves the path lookups and CONTACTS serves the named fields; both read the
        ' same text, so they always agree.
        Dim jo As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strwktrxpsy.Text)
        Dim CONTACTS As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(strwktrxpsy.Text)
        Dim lvi As ListViewItem
        rc.Text = CONTACTS.rcx
        rcet.Text = CONTACTS.rcm
        lvi = New ListViewItem
        ' Every step below runs only when the rcx value copied into rc.Text equals this decoded
        ' constant. Otherwise the new ListViewItem is dropped and nothing is added.
        If rc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            adminnya.Text = CONTACTS.admin
            Menuutama.saldo.Text = CONTACTS.saldo ' saldo
            Menuutama.tanggal.Text = CONTACTS.tanggalserver

            ' Row numbers start at 1 because the count is read before the add; with 2 rows already
            ' listed, this row gets "3".
            lvi.Text = lvtagihan.Items.Count + 1
            ' The row is added before its subitems, so it shows in the list as they are filled in.
            ' The order of the Add calls below fixes which column each value lands in.
            lvtagihan.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            nominalnya.Text = CONTACTS.nominal
            lvi.SubItems.Add(FormatCurrency(nominalnya.Text))
            nominalnya.Text = CONTACTS.nominal
            saldokonsumen.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            saldoterpotong.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            periode.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Rebuilds saldoterpotong as saldokonsumen, a decoded joining string, the token just
            ' read, then a decoded suffix.
            saldoterpotong.Text = saldokonsumen.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

            Total.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim pcs As Double
            Dim hargasatuan As Double
            Dim gro As Double
            Dim grosse As Double
            Dim totalharga As Double
            ' CDbl follows the current culture and throws on empty or non-numeric text, so Total,
            ' adminnya and nominalnya must all hold numbers here.
            pcs = CDbl(Total.Text)
            hargasatuan = CDbl(adminnya.Text)
            gro = CDbl(nominalnya.Text)

            ' Worked example: Total "3", admin "2500", nominal "150000" give grosse 7500 and
            ' totalharga 157500.
            grosse = pcs * hargasatuan
            totalharga = grosse + gro

            ' The formatted currency values come first for display, and the same numbers follow as
            ' plain text in later columns.
            lvi.SubItems.Add(FormatCurrency(grosse))
            lvi.SubItems.Add(FormatCurrency(totalharga))
            lvi.SubItems.Add(nominalnya.Text)
            lvi.SubItems.Add(CStr(grosse))
            lvi.SubItems.Add(CStr(totalharga))
            ' hrg holds only the latest row's total; each call overwrites it.
            hrg.Text = CStr(totalharga)
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' One column joins Total, periode and the rebuilt saldoterpotong with the decoded
            ' joining string.
            lvi.SubItems.Add(Total.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & periode.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text)
            lvi.SubItems.Add(Total.Text)
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            ' Clearing the local reference does not remove the row, because lvtagihan still holds
            ' it.
            lvi = Nothing
            saldo.Text = CONTACTS.saldo
            Menuutama.saldo.Text = saldo.Text
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the Sub above, except that the base amount is the difference of two numeric
    ''' tokens from the reply rather than the nominal field.
    ''' </summary>
    Sub INSERTDATACEKPLNPOSPSYBANDWIDTH()
        Dim jo As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strwktrxpsy.Text)
        Dim CONTACTS As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(strwktrxpsy.Text)
        Dim lvi As ListViewItem
        rc.Text = CONTACTS.rcx
        rcet.Text = CONTACTS.rcm
        lvi = New ListViewItem
        If rc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            adminnya.Text = CONTACTS.admin
            Menuutama.saldo.Text = CONTACTS.saldo ' saldo
            Menuutama.tanggal.Text = CONTACTS.tanggalserver

            lvi.Text = lvtagihan.Items.Count + 1
            lvtagihan.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            Dim hargaint As Double
            Dim hargainta As Double
            Dim gttl As Double
            hargaint = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            hargainta = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Example: tokens 55000 and 5000 give gttl 50000. With Total 1 and admin 2500, grosse
            ' is 2500 and totalharga is 52500.
            gttl = hargainta - hargaint
            lvi.SubItems.Add(FormatCurrency(gttl))

            saldokonsumen.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            saldoterpotong.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            periode.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            saldoterpotong.Text = saldokonsumen.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

            Total.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim pcs As Double
            Dim hargasatuan As Double
            Dim gro As Double
            Dim grosse As Double
            Dim totalharga As Double
            pcs = CDbl(Total.Text)
            hargasatuan = CDbl(adminnya.Text)
            ' The difference, not nominalnya, feeds the total.
            gro = gttl

            grosse = pcs * hargasatuan
            totalharga = grosse + gro

            lvi.SubItems.Add(FormatCurrency(grosse))
            lvi.SubItems.Add(FormatCurrency(totalharga))
            ' nominalnya is not set in this Sub, so this column shows whatever value nominalnya
            ' already holds.
            lvi.SubItems.Add(nominalnya.Text)
            lvi.SubItems.Add(CStr(grosse))
            lvi.SubItems.Add(CStr(totalharga))
            hrg.Text = CStr(totalharga)
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(Total.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & periode.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text)
            lvi.SubItems.Add(Total.Text)
            ' Only the token is added as a subitem; the Replace works on the returned subitem's
            ' text and its result is not stored.
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))).ToString.Replace(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvi = Nothing
            saldo.Text = CONTACTS.saldo
            Menuutama.saldo.Text = saldo.Text
        End If
    End Sub

    ''' <summary>
    ''' Same flow again, but the base amount is CONTACTS.nominal read by name. The billing period
    ''' comes from the bulan field rather than from a token.
    ''' </summary>
    Sub INSERTDATACEKPLNPOSPSYKREDITFINTAS()
        Dim jo As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strwktrxpsy.Text)
        Dim CONTACTS As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(strwktrxpsy.Text)
        Dim lvi As ListViewItem
        rc.Text = CONTACTS.rcx
        rcet.Text = CONTACTS.rcm
        lvi = New ListViewItem
        If rc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            adminnya.Text = CONTACTS.admin
            Menuutama.saldo.Text = CONTACTS.saldo ' saldo
            Menuutama.tanggal.Text = CONTACTS.tanggalserver

            lvi.Text = lvtagihan.Items.Count + 1
            lvtagihan.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            Dim hargaint As Double
            Dim hargainta As Double
            Dim gttl As Double
            hargaint = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' CDbl throws if nominal is empty or not numeric, and then no further subitems are
            ' added.
            hargainta = CDbl(CONTACTS.nominal)
            gttl = hargainta
            lvi.SubItems.Add(FormatCurrency(gttl))

            saldokonsumen.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            periode.Text = CONTACTS.bulan
            ' Unlike the Subs above, saldoterpotong is a plain copy of saldokonsumen with nothing
            ' joined to it.
            saldoterpotong.Text = saldokonsumen.Text
            Total.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim pcs As Double
            Dim hargasatuan As Double
            Dim gro As Double
            Dim grosse As Double
            Dim totalharga As Double
            pcs = CDbl(Total.Text)
            hargasatuan = CDbl(adminnya.Text)
            gro = gttl

            grosse = pcs * hargasatuan
            totalharga = grosse + gro

            lvi.SubItems.Add(FormatCurrency(grosse))
            lvi.SubItems.Add(FormatCurrency(totalharga))
            ' nominalnya is not assigned in this Sub either, so this column repeats its existing
            ' text.
            lvi.SubItems.Add(nominalnya.Text)
            lvi.SubItems.Add(CStr(grosse))
            lvi.SubItems.Add(CStr(totalharga))
            hrg.Text = CStr(totalharga)
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvi.SubItems.Add(Total.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & periode.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text)
            lvi.SubItems.Add(Total.Text)
            ' The last two columns are a decoded constant and the bulan field, where the earlier
            ' Subs put two reply tokens.
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(CONTACTS.bulan)

            lvi = Nothing
            saldo.Text = CONTACTS.saldo
            Menuutama.saldo.Text = saldo.Text
        End If
    End Sub

    ''' <summary>
    ''' Reads the reply into JSON_cekplnposrpi rather than JSON_cekplnpospsy. The name, daya,
    ''' bulantagihan and jumlahbulan fields supply the customer name, saldokonsumen, periode and
    ''' Total.
    ''' </summary>
    Sub INSERTDATACEKPLNPOSPSYRIBET()
        Dim jo As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strwktrxpsy.Text)
        Dim CONTACTS As JSON_cekplnposrpi = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(strwktrxpsy.Text)
        Dim lvi As ListViewItem
        rc.Text = CONTACTS.rcx
        rcet.Text = CONTACTS.rcm
        lvi = New ListViewItem
        If rc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            adminnya.Text = CONTACTS.admin
            Menuutama.saldo.Text = CONTACTS.saldo ' saldo
            Menuutama.tanggal.Text = CONTACTS.tanggalserver

            lvi.Text = lvtagihan.Items.Count + 1
            lvtagihan.Items.Add(lvi)
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvi.SubItems.Add(CONTACTS.nama)

            ' nominalnya is set from a reply token and then parsed again by CDbl below, so the
            ' token must be numeric text.
            nominalnya.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(FormatCurrency(nominalnya.Text))

            saldokonsumen.Text = CONTACTS.daya
            periode.Text = CONTACTS.bulantagihan
            saldoterpotong.Text = saldokonsumen.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' jumlahbulan becomes the count multiplied by the admin fee. For example, 2 months at
            ' admin 3000 plus nominal 200000 gives 206000.
            Total.Text = CONTACTS.jumlahbulan
            Dim pcs As Double
            Dim hargasatuan As Double
            Dim gro As Double
            Dim grosse As Double
            Dim totalharga As Double
            pcs = CDbl(Total.Text)
            hargasatuan = CDbl(adminnya.Text)
            gro = CDbl(nominalnya.Text)

            grosse = pcs * hargasatuan
            totalharga = grosse + gro

            lvi.SubItems.Add(FormatCurrency(grosse))
            lvi.SubItems.Add(FormatCurrency(totalharga))
            lvi.SubItems.Add(nominalnya.Text)
            lvi.SubItems.Add(CStr(grosse))
            lvi.SubItems.Add(CStr(totalharga))
            hrg.Text = CStr(totalharga)
            lvi.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' A decoded constant fills this column where the earlier Subs put a second reply
            ' token.
            lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvi.SubItems.Add(Total.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & periode.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & saldoterpotong.Text)
            ' Rows from this Sub end here, two subitems short of the rows the other three Subs
            ' build, so those trailing columns stay blank.
            lvi.SubItems.Add(Total.Text)
            lvi = Nothing
            saldo.Text = CONTACTS.saldo
            Menuutama.saldo.Text = saldo.Text
        End If
    End Sub
End Class

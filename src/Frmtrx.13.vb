' Turns a JSON transaction reply held in ers.Text into one new row of the fco list view, with four
' variants for token, usage and header replies. Each method parses the same text twice: once as a
' loose JObject for ad hoc fields and once as a typed JSON_cekplnpospsy for rc, rcm, admin, bulan,
' nominal and saldo. Only a reply whose rc equals "1" adds a row. Every variant appends 17
' subitems in the same column order, so code that reads fco by index works for any row type. The
' methods also leave values in shared text boxes (eub, euf, ewx, exk, exz and others) for later
' steps to read.
Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Same as subirToken, but it also copies the reply's saldo and tanggalserver to the menuutama
    ''' form of My.dui, and writes saldo to eti as well.
    ''' </summary>
    Public Sub subirTokenSaldo()

        Dim objectJson As JObject = JObject.Parse(ers.Text)
        Dim ixbevia_trx As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        ' rc and rcm are always copied to esm and esf, even when the reply is rejected, so callers
        ' can show the reply message before the check below.
        esm.Text = ixbevia_trx.rc
        esf.Text = ixbevia_trx.rcm

        Dim lc As New ListViewItem
        If esm.Text = "1" Then

            eyk.Text = ixbevia_trx.admin

            ' The balance label is set again from eti at the end of the block, so both writes
            ' carry the same saldo.
            My.dui.menuutama.lblsaldo.Text = ixbevia_trx.saldo

            My.dui.menuutama.tooltglserver2.Text = ixbevia_trx.tanggalserver

            ' The row number is taken before the add, so an empty list gets 1 and a list of 4 rows
            ' gets 5.
            lc.Text = fco.Items.Count + 1

            ' The item is added before its subitems. The list holds the same object, so the later
            ' SubItems.Add calls still show in this row.
            fco.Items.Add(lc)

            lc.SubItems.Add("TOKEN")

            lc.SubItems.Add(objectJson.SelectToken("produk"))
            lc.SubItems.Add(objectJson.SelectToken("desc"))
            eub.Text = objectJson.SelectToken("nominal")
            lc.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = objectJson.SelectToken("idpel1")
            exk.Text = objectJson.SelectToken("hbeli")
            exz.Text = ixbevia_trx.bulan
            Dim hargadasarinfaq = CDbl(objectJson.SelectToken("hbeli"))
            Dim saldoCust As Double
            Dim hargaJual As Double

            ' Fee is admin times hbeli, and the final amount adds nominal. For example, admin "2"
            ' with hbeli 3 gives 6, and nominal 20000 then gives 20006. CDbl throws on an empty or
            ' non-numeric admin or nominal.
            saldoCust = CDbl(eyk.Text) * hargadasarinfaq
            hargaJual = CDbl(eub.Text)
            Dim saldoakhir As Double
            saldoakhir = saldoCust + hargaJual

            ' Columns 5 to 9 hold the fee and total formatted in the current culture's currency,
            ' then the raw nominal, fee and total for numeric reuse.
            lc.SubItems.Add(FormatCurrency(saldoCust))
            lc.SubItems.Add(FormatCurrency(saldoakhir))
            lc.SubItems.Add(eub.Text)
            lc.SubItems.Add(saldoCust)
            lc.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            ewx.Text = objectJson.SelectToken("tokencdatapln")

            lc.SubItems.Add(objectJson.SelectToken("idpel2"))
            lc.SubItems.Add(objectJson.SelectToken("tarifdaya"))
            ' The summary column joins eqc, the reply month and the rate with a trailing " infaq".
            lc.SubItems.Add(eqc.Text & " " & exz.Text & " " & hargadasarinfaq.ToString & " infaq")
            lc.SubItems.Add(objectJson.SelectToken("refp"))
            lc.SubItems.Add(eqc.Text)
            lc.SubItems.Add(hargadasarinfaq.ToString)

            ' An empty placeholder keeps the column count equal to the usage and header rows,
            ' which put bpju here.
            lc.SubItems.Add("")

            lc.SubItems.Add(exz.Text)

            ' Clearing the local variable does not remove the row, because fco still holds the
            ' item.
            lc = Nothing

            eti.Text = ixbevia_trx.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub

    ''' <summary>
    ''' Builds a TOKEN row like subirTokenSaldo but leaves the balance labels and eti untouched.
    ''' </summary>
    Public Sub subirToken()

        Dim objectJson As JObject = JObject.Parse(ers.Text)
        Dim ixbevia_trx As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = ixbevia_trx.rc
        esf.Text = ixbevia_trx.rcm

        Dim lc As New ListViewItem
        If esm.Text = "1" Then

            eyk.Text = ixbevia_trx.admin

            lc.Text = fco.Items.Count + 1

            fco.Items.Add(lc)
            lc.SubItems.Add("TOKEN")

            lc.SubItems.Add(objectJson.SelectToken("produk"))
            lc.SubItems.Add(objectJson.SelectToken("desc"))
            eub.Text = objectJson.SelectToken("nominal")
            lc.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = objectJson.SelectToken("idpel1")
            exk.Text = objectJson.SelectToken("hbeli")
            exz.Text = ixbevia_trx.bulan
            Dim hargadasarinfaq = CDbl(objectJson.SelectToken("hbeli"))
            Dim saldoCust As Double
            Dim hargaJual As Double

            saldoCust = CDbl(eyk.Text) * hargadasarinfaq
            hargaJual = CDbl(eub.Text)
            Dim saldoakhir As Double
            saldoakhir = saldoCust + hargaJual

            lc.SubItems.Add(FormatCurrency(saldoCust))
            lc.SubItems.Add(FormatCurrency(saldoakhir))
            lc.SubItems.Add(eub.Text)
            lc.SubItems.Add(saldoCust)
            lc.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            ewx.Text = objectJson.SelectToken("tokencdatapln")

            lc.SubItems.Add(objectJson.SelectToken("idpel2"))
            lc.SubItems.Add(objectJson.SelectToken("tarifdaya"))
            lc.SubItems.Add(eqc.Text & " " & exz.Text & " " & hargadasarinfaq.ToString & " infaq")
            lc.SubItems.Add(objectJson.SelectToken("refp"))
            lc.SubItems.Add(eqc.Text)
            lc.SubItems.Add(hargadasarinfaq.ToString)

            lc.SubItems.Add("")

            lc.SubItems.Add(exz.Text)

            lc = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Builds a USAGE row whose rate is hbeli divided by a divisor decoded at run time. Column 2
    ''' holds bpju twice joined, and the period text comes from blth.
    ''' </summary>
    Public Sub subirUsageLembar()

        Dim objectJson As JObject = JObject.Parse(ers.Text)
        Dim ixbevia_trx As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = ixbevia_trx.rc
        esf.Text = ixbevia_trx.rcm

        Dim lc As New ListViewItem
        If esm.Text = "1" Then

            eyk.Text = ixbevia_trx.admin

            lc.Text = fco.Items.Count + 1

            fco.Items.Add(lc)
            lc.SubItems.Add("USAGE")

            ' exi and exj both take bpju, and the last two columns of this row repeat them.
            exi.Text = objectJson.SelectToken("bpju")
            exj.Text = objectJson.SelectToken("bpju")

            lc.SubItems.Add(exi.Text & exj.Text)
            lc.SubItems.Add(objectJson.SelectToken("admin"))

            eub.Text = objectJson.SelectToken("nominal")

            lc.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = objectJson.SelectToken("bulan")
            exk.Text = objectJson.SelectToken("hbeli")
            Dim lembar2 As Double = CDbl(exk.Text)
            ' The divisor is a Base64 string decoded as UTF-8 and converted with CDbl. The rate
            ' below depends entirely on this value.
            Dim pbyr As Double = CDbl(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTAwMA==")))
            Dim bbrblik As Double
            ' Fee is admin times the divided rate, so a change to the divisor scales both the fee
            ' and the total.
            bbrblik = lembar2 / pbyr
            Dim saldoCust, haj As Double
            saldoCust = CDbl(eyk.Text) * bbrblik
            haj = CDbl(eub.Text)

            Dim saldoakhir As Double
            saldoakhir = saldoCust + haj

            lc.SubItems.Add(FormatCurrency(saldoCust))
            lc.SubItems.Add(FormatCurrency(saldoakhir))
            lc.SubItems.Add(eub.Text)
            lc.SubItems.Add(saldoCust)
            lc.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            ' ewx holds blth here and feeds the summary text, unlike subirUsage, which puts the
            ' customer name in ewx.
            ewx.Text = objectJson.SelectToken("blth")

            lc.SubItems.Add(objectJson.SelectToken("idpel2"))
            lc.SubItems.Add(objectJson.SelectToken("tarifdaya"))
            lc.SubItems.Add(eqc.Text & " " & ewx.Text & " " & bbrblik.ToString & " lbr")

            lc.SubItems.Add(objectJson.SelectToken("refp"))
            lc.SubItems.Add(eqc.Text)
            lc.SubItems.Add(bbrblik.ToString)
            lc.SubItems.Add(exi.Text)
            lc.SubItems.Add(exj.Text)

            lc = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Builds a USAGE row that uses hbeli directly as the rate and the product name in column 2.
    ''' The summary uses the typed bulan, not blth.
    ''' </summary>
    Public Sub subirUsage()

        Dim objectJson As JObject = JObject.Parse(ers.Text)
        Dim ixbevia_trx As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = ixbevia_trx.rc
        esf.Text = ixbevia_trx.rcm

        Dim lc As New ListViewItem
        If esm.Text = "1" Then

            eyk.Text = ixbevia_trx.admin

            lc.Text = fco.Items.Count + 1

            fco.Items.Add(lc)
            lc.SubItems.Add("USAGE")

            exi.Text = objectJson.SelectToken("bpju")
            exj.Text = objectJson.SelectToken("bpju")

            lc.SubItems.Add(objectJson.SelectToken("produk"))
            lc.SubItems.Add(objectJson.SelectToken("admin"))

            eub.Text = objectJson.SelectToken("nominal")

            lc.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = objectJson.SelectToken("bulan")
            exk.Text = objectJson.SelectToken("hbeli")
            exz.Text = ixbevia_trx.bulan
            Dim hr As Double = CDbl(objectJson.SelectToken("hbeli"))

            Dim saldoCust, haj As Double
            saldoCust = CDbl(eyk.Text) * hr
            haj = CDbl(eub.Text)
            Dim saldoakhir As Double
            saldoakhir = saldoCust + haj

            lc.SubItems.Add(FormatCurrency(saldoCust))
            lc.SubItems.Add(FormatCurrency(saldoakhir))
            lc.SubItems.Add(eub.Text)
            lc.SubItems.Add(saldoCust)
            lc.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            ' The customer name stored in ewx is not used in this row; the summary below uses exz.
            ewx.Text = objectJson.SelectToken("namacstmr")

            lc.SubItems.Add(objectJson.SelectToken("idpel2"))
            lc.SubItems.Add(objectJson.SelectToken("tarifdaya"))
            lc.SubItems.Add(eqc.Text & " " & exz.Text & " " & hr.ToString & " lbr")

            lc.SubItems.Add(objectJson.SelectToken("refp"))
            lc.SubItems.Add(eqc.Text)
            lc.SubItems.Add(hr.ToString)
            lc.SubItems.Add(exi.Text)
            ' The last column repeats the typed bulan, where subirUsageLembar stores bpju a second
            ' time.
            lc.SubItems.Add(exz.Text)

            lc = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Builds a HEADER row. Unlike the other variants, nominal and bulan come from the typed object
    ''' rather than the JObject, and exk is forced to "0".
    ''' </summary>
    Public Sub subirHeader()

        Dim objectJson As JObject = JObject.Parse(ers.Text)

        Dim ixbevia_trx As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = ixbevia_trx.rc
        esf.Text = ixbevia_trx.rcm
        Dim lc As New ListViewItem

        If esm.Text = "1" Then

            eyk.Text = ixbevia_trx.admin

            lc.Text = fco.Items.Count + 1

            fco.Items.Add(lc)

            lc.SubItems.Add("HEADER")

            exi.Text = objectJson.SelectToken("bpju")
            exj.Text = objectJson.SelectToken("bpju")

            lc.SubItems.Add(objectJson.SelectToken("produk"))
            lc.SubItems.Add(objectJson.SelectToken("admin"))

            eub.Text = ixbevia_trx.nominal

            lc.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = ixbevia_trx.bulan
            ' exk gets "0" instead of hbeli, while the fee below still uses hbeli from the
            ' JObject.
            exk.Text = "0"
            exz.Text = ixbevia_trx.bulan
            Dim hr As Double = CDbl(objectJson.SelectToken("hbeli"))

            Dim saldoCust, haj As Double
            saldoCust = CDbl(eyk.Text) * hr
            haj = CDbl(eub.Text)
            Dim saldoakhir As Double
            saldoakhir = saldoCust + haj

            lc.SubItems.Add(FormatCurrency(saldoCust))
            lc.SubItems.Add(FormatCurrency(saldoakhir))
            lc.SubItems.Add(eub.Text)
            lc.SubItems.Add(saldoCust)
            lc.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            ' ewx takes the month here, so any later reader of ewx sees bulan after a header row.
            ewx.Text = ixbevia_trx.bulan

            lc.SubItems.Add(objectJson.SelectToken("idpel2"))
            lc.SubItems.Add(objectJson.SelectToken("tarifdaya"))
            lc.SubItems.Add(eqc.Text & " " & exz.Text & " " & hr.ToString & " lbr")

            lc.SubItems.Add(objectJson.SelectToken("refp"))
            ' The eqc column is left empty for header rows, while the summary text beside it still
            ' includes eqc.
            lc.SubItems.Add("")
            lc.SubItems.Add(hr.ToString)
            lc.SubItems.Add(exi.Text)
            lc.SubItems.Add(exz.Text)

            lc = Nothing

        End If

    End Sub

End Class

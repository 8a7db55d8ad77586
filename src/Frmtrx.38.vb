' Turns the JSON response text held in ers into screen output for a transaction. TampilToken and
' bgr read the response into a new tampiltoken1 form, compute display totals from ezc, fdg and the
' response's admin value, and show that form only when a status value matches an expected code.
' TambahDaftarTransaksi and TambahDaftarTransaksiNominal instead append a numbered row to the fco
' list view, work out fee and total amounts, and push the returned balance into menuutama. All
' four methods expect ers to be filled first, and all four overwrite the shared status labels esm
' and esf.
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Imports agsXMPP
Imports agsXMPP.protocol
Imports agsXMPP.protocol.client
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses ers twice, once as a JObject for path lookups and once as JSON_cekplnpospsy for typed
    ''' fields, then fills a new tampiltoken1 form. Any exception, whether from bad JSON, a missing
    ''' token or non-numeric text in ezc or fdg, is swallowed by the empty Catch, so the method ends
    ''' without showing the form.
    ''' </summary>
    Public Sub TampilToken()
        Try
            Dim strdata As New tampiltoken1
            Dim jsonparse As JObject = JObject.Parse(ers.Text)
            Dim jsonDataError As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
            ' esm gets rcx here, but a token lookup a few lines later overwrites it, and the
            ' success test below compares against that later value, not rcx.
            esm.Text = jsonDataError.rcx
            esf.Text = jsonDataError.rcm
            strdata.gxa.Text = jsonDataError.nama
            strdata.gxc.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' SelectToken returns Nothing when the path is absent, so ToString throws here and the
            ' Catch turns that into a silent exit.
            strdata.gwx.Text = jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).ToString.Replace(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            esc.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esb.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esm.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' gwy joins esc and esb with an encoded separator, so esc and esb must be set before
            ' this line.
            strdata.gwy.Text = esc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esb.Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))
            strdata.gww.Text = jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).ToString.Replace(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            'berhasil
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' The statements from here down run only when the status in esm matches the
                ' encoded constant above.
                strdata.gzo.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                ' gzf first gets the raw ezc text and is then replaced by total further down, so
                ' only the later value remains visible.
                strdata.gzf.Text = ezc.Text
                strdata.gwv.Text = fdg.Text
                strdata.gzr.Text = esi.Text
                strdata.gwz.Text = ezc.Text
                strdata.gxi.Text = ezc.Text
                Dim l, s, total As Double
                l = ezc.Text
                s = fdg.Text
                ' l and s come from ezc and fdg through implicit string-to-Double conversion,
                ' which throws on non-numeric text. For example, ezc "20000" and fdg "2500" give
                ' total 22500, which FormatCurrency shows in the regional currency format because
                ' -1 asks for the default number of decimals.
                total = l + s
                strdata.gxx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(total, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                strdata.gzf.Text = total
                Dim total1, k As Double
                k = ezc.Text
                ' total3 adds the response's admin value to ezc, so 20000 plus 2500 gives 22500.
                ' gzs gets the formatted figure and gzt the plain number.
                total1 = jsonDataError.admin
                Dim total3 As Double = k + total1
                strdata.gzs.Text = FormatCurrency(total3, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                strdata.gzt.Text = total3
                ' Show opens the form modelessly, and a new form is created on each call, so each
                ' call that reaches this line opens another window.
                strdata.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as TampilToken with these differences: gwx and gww take the token text
    ''' as it is without the Replace, gwy is just esc, and success is tested against a different
    ''' encoded constant. Errors are likewise swallowed.
    ''' </summary>
    Public Sub bgr()
        Try
            Dim strdata As New tampiltoken1
            Dim jsonparse As JObject = JObject.Parse(ers.Text)
            Dim jsonDataError As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
            esm.Text = jsonDataError.rcx
            esf.Text = jsonDataError.rcm
            strdata.gxa.Text = jsonDataError.nama
            strdata.gxc.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            strdata.gwx.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esc.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' As in TampilToken, this lookup replaces the rcx value stored just above, and it is
            ' the value tested below.
            esm.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            strdata.gwy.Text = esc.Text
            strdata.gww.Text = CType(jsonparse.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            'berhasil
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                strdata.gzo.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                strdata.gzf.Text = ezc.Text
                strdata.gwv.Text = fdg.Text
                strdata.gzr.Text = esi.Text
                strdata.gwz.Text = ezc.Text
                strdata.gxi.Text = ezc.Text
                Dim l, s, total As Double
                l = ezc.Text
                s = fdg.Text
                total = l + s
                strdata.gxx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(total, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                strdata.gzf.Text = total
                Dim total1, k As Double
                k = ezc.Text
                total1 = jsonDataError.admin
                Dim total3 As Double = k + total1
                strdata.gzs.Text = FormatCurrency(total3, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                strdata.gzt.Text = total3
                strdata.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row per matching response to the fco list view and updates the balance and
    ''' server-date labels on menuutama. There is no Try here, so invalid JSON or non-numeric
    ''' amounts raise to the caller, possibly after the row has already been added with only some of
    ''' its columns.
    ''' </summary>
    Public Sub TambahDaftarTransaksi()
        Dim jsonbackend As JObject = JObject.Parse(ers.Text)
        Dim jsonDataError As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonDataError.rcx
        esf.Text = jsonDataError.rcm
        Dim lx As New ListViewItem
        ' Only when the status matches this encoded constant does anything beyond esm and esf
        ' change; otherwise lx is created and left unused.
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsonDataError.admin
            menuutama.lblsaldo.Text = jsonDataError.saldo
            menuutama.tooltglserver2.Text = jsonDataError.tanggalserver
            ' The row number is the current item count plus one, so the fourth row gets 4. The
            ' item is added before its subitems, and they still show because lx refers to the same
            ' item.
            lx.Text = fco.Items.Count + 1
            fco.Items.Add(lx)
            lx.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            eub.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' eub holds the nominal amount as text. FormatCurrency converts it here, and CDbl
            ' reads it again below as Dnom.
            lx.SubItems.Add(FormatCurrency(eub.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))


            esc.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esb.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            eud.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' esb is rebuilt from esc, a separator, its own previous value and a suffix, and that
            ' combined text ends the description column below.
            esb.Text = esc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esb.Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            Dim Dtoken As Double = CDbl(euc.Text)
            Dim Dadmin As Double = CDbl(esi.Text)
            Dim Dnom As Double = CDbl(eub.Text)
            Dim x, z, XX, ZZ As Double
            ' x is the euc value times the admin fee and z is the euc value times the rate in fdh.
            ' XX and ZZ add the nominal to each. For example, euc 2, admin 2500, fdh 3000 and
            ' nominal 50000 give x 5000, z 6000, XX 55000 and ZZ 56000.
            x = Dtoken * Dadmin
            z = Dtoken * CDbl(fdh.Text)
            XX = x + Dnom
            ZZ = z + Dnom
            ' Subitems are appended in a fixed order, so each one's position is the column it
            ' lands in, and inserting or removing one shifts every later column.
            lx.SubItems.Add(FormatCurrency(z, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))

            lx.SubItems.Add(FormatCurrency(ZZ, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            lx.SubItems.Add(eub.Text)
            lx.SubItems.Add(z)
            lx.SubItems.Add(ZZ)


            ' euf keeps XX, the admin-based total, while the row's formatted columns show the
            ' fdh-based z and ZZ.
            euf.Text = XX
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' The description column holds the formatted nominal, x and XX joined by encoded
            ' literals, followed by euc, eud and the combined esb text.
            lx.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(eub.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) + FormatCurrency(x, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) + FormatCurrency(XX, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + euc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + eud.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + esb.Text)
            lx.SubItems.Add(euc.Text)
            lx.SubItems.Add(XX)
            lx.SubItems.Add(x)
            ' Clearing lx only drops the local reference; the item stays in fco.
            lx = Nothing


            ' The balance label on menuutama was already set from saldo above, and this sets it
            ' again through eti.
            eti.Text = jsonDataError.saldo
            menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub

    ''' <summary>
    ''' Works like TambahDaftarTransaksi, except that the nominal comes from the typed nominal field
    ''' instead of a token path. Two extra token columns are also inserted before XX and x, so those
    ''' two values sit two columns further right than in the other method's rows.
    ''' </summary>
    Public Sub TambahDaftarTransaksiNominal()
        Dim jsonbackend As JObject = JObject.Parse(ers.Text)
        Dim jsonDataError As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonDataError.rcx
        esf.Text = jsonDataError.rcm
        Dim lx As New ListViewItem
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsonDataError.admin
            menuutama.lblsaldo.Text = jsonDataError.saldo
            menuutama.tooltglserver2.Text = jsonDataError.tanggalserver
            lx.Text = fco.Items.Count + 1
            fco.Items.Add(lx)
            lx.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' eub is taken from jsonDataError.nominal and is assigned the same value again a few
            ' lines on.
            eub.Text = jsonDataError.nominal
            lx.SubItems.Add(FormatCurrency(eub.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))

            eub.Text = jsonDataError.nominal
            esc.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esb.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            eud.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            esb.Text = esc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esb.Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

            ' Uses the same arithmetic as TambahDaftarTransaksi. With nominal 100000, euc 1, admin
            ' 2500 and fdh 3000, x is 2500, z is 3000, XX is 102500 and ZZ is 103000.
            Dim Dtoken As Double = CDbl(euc.Text)
            Dim Dadmin As Double = CDbl(esi.Text)
            Dim Dnom As Double = CDbl(eub.Text)
            Dim x, z, XX, ZZ As Double
            x = Dtoken * Dadmin
            z = Dtoken * CDbl(fdh.Text)
            XX = x + Dnom
            ZZ = z + Dnom
            lx.SubItems.Add(FormatCurrency(z, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            lx.SubItems.Add(FormatCurrency(ZZ, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            lx.SubItems.Add(eub.Text)

            lx.SubItems.Add(z)
            lx.SubItems.Add(ZZ)

            euf.Text = XX
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(eub.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) + FormatCurrency(x, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) + FormatCurrency(XX, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + euc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + eud.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + esb.Text)
            lx.SubItems.Add(euc.Text)
            ' These two extra lookups are the columns that TambahDaftarTransaksi's rows lack.
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(CType(jsonbackend.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lx.SubItems.Add(XX)
            lx.SubItems.Add(x)
            lx = Nothing


            eti.Text = jsonDataError.saldo
            menuutama.lblsaldo.Text = eti.Text

        End If
    End Sub

End Class

' Turns a JSON reply held in fgq.Text into a row of a list view, writing parsed fields and
' computed amounts into form text boxes along the way. Each routine parses the same text twice:
' once as a JObject for path lookups and once as a JSON_cekplnpospsy for typed fields. Each copies
' rc and rcm into fhk and fhd, and builds a row only when fhk matches a fixed code. Two routines
' add rows to frn and four add rows to fqf. Later steps read text boxes that earlier steps in the
' same routine filled, so the order of assignments matters.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Runtime.CompilerServices
Imports agsXMPP
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Adds a row to frn from a successful reply, taking the base amount, the month and the
    ''' per-unit value from JSON paths. On any other rc only fhk and fhd change and no row is added.
    ''' </summary>
    Sub cekcpln_prod_pln_pra()
        ' Both parses throw on malformed text, so fgq must hold complete JSON before this is
        ' called.
        Dim jsonx As JObject = JObject.Parse(fgq.Text)
        Dim myProduct As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, hrg, sbhrg As Double
        fhk.Text = myProduct.rc
        fhd.Text = myProduct.rcm
        Dim x As New ListViewItem
        ' The test reads fhk rather than rc itself, so rc is compared as the text it was turned
        ' into.
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProduct.admin
            ' The number is taken before the add, so an empty list gets 1 and each later row gets
            ' the next count.
            x.Text = frn.Items.Count + 1
            ' The item is added before its subitems. Because the list holds this same object, the
            ' later SubItems.Add calls still show in this row.
            frn.Items.Add(x)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'reff  idtrx pln
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            fiz.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(FormatCurrency(fiz.Text)) 'hpp
            fjb.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmx.Text = myProduct.bulan
            hrg = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' fni holds admin as text and is converted at run time, so a non-numeric value throws
            ' an InvalidCastException here. For example, admin 2 and a per-unit value of 1500 give
            ' sb = 3000.
            sb = fni.Text * hrg
            lgx = fiz.Text
            ' Continuing the example, a fiz of 20000 gives sbhrg = 23000, which is shown in the
            ' saldo akhir column and copied into fjd.
            sbhrg = sb + lgx
            x.SubItems.Add(FormatCurrency(sb)) 'ppob
            x.SubItems.Add(FormatCurrency(sbhrg)) 'saldo akhir
            ' The next three columns keep the raw numbers beside the currency-formatted ones, so
            ' they can be read back without undoing FormatCurrency.
            x.SubItems.Add(fiz.Text) 'hpp hidden
            x.SubItems.Add(sb) 'harga hpp+fee x pcs
            x.SubItems.Add(sbhrg) 'harga hpp+fee x pcs+saldo
            fjd.Text = sbhrg 'hutang
            flv.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'status
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'idpel
            ' Builds one text from ffa, the month in fmx and the per-unit value, joined by fixed
            ' separators.
            x.SubItems.Add(ffa.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fmx.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & hrg.ToString & Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'hasil sn token
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ref saldo
            x.SubItems.Add(ffa.Text) 'op_pln
            x.SubItems.Add(hrg.ToString) 'jml harga
            x.SubItems.Add(fmg.Text) 'kodeproduk
            x.SubItems.Add(fmx.Text) 'bulan
            x = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Follows the same flow as cekcpln_prod_pln_pra, with four differences: the base amount comes
    ''' from nominal, fjb and flv both come from bulan, fmi gets a fixed text, and the op_pln column
    ''' is a fixed text rather than ffa.
    ''' </summary>
    Sub cekcpln_pospsy()
        Dim jsonx As JObject = JObject.Parse(fgq.Text)
        Dim myProduct As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, hrg, sbhrg As Double
        fhk.Text = myProduct.rc
        fhd.Text = myProduct.rcm
        Dim x As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProduct.admin
            x.Text = frn.Items.Count + 1
            frn.Items.Add(x)
            ' Subitems are appended in a fixed order, so adding or removing one here shifts every
            ' later column index of the row.
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'reff  idtrx pln
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            ' nominal is stored as text and converted back by FormatCurrency and again at lgx, so
            ' it must be numeric text or those conversions throw.
            fiz.Text = myProduct.nominal
            x.SubItems.Add(FormatCurrency(fiz.Text)) 'hpp
            fjb.Text = myProduct.bulan
            fmi.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            fmx.Text = myProduct.bulan
            hrg = jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            sb = fni.Text * hrg
            lgx = fiz.Text
            sbhrg = sb + lgx
            x.SubItems.Add(FormatCurrency(sb)) 'ppob
            x.SubItems.Add(FormatCurrency(sbhrg)) 'saldo akhir
            x.SubItems.Add(fiz.Text) 'hpp hidden
            x.SubItems.Add(sb) 'harga hpp+fee x pcs
            x.SubItems.Add(sbhrg) 'harga hpp+fee x pcs+saldo
            fjd.Text = sbhrg 'hutang
            flv.Text = myProduct.bulan
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'status
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'idpel
            x.SubItems.Add(ffa.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fmx.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & hrg.ToString & Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'hasil sn token
            x.SubItems.Add(jsonx.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ref saldo
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'op_pln
            x.SubItems.Add(hrg.ToString) 'jml harga
            x.SubItems.Add(fmg.Text) 'kodeproduk
            x.SubItems.Add(fmx.Text) 'bulan
            x = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Adds a row to fqf whose timeout column is a date rebuilt from the first comma-separated part
    ''' of a reply field. Here the amounts come from fmi divided by a fixed divisor rather than from
    ''' a per-unit price.
    ''' </summary>
    Sub cekcpln_timeout()
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim myProject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, sbhrg As Double
        fhk.Text = myProject.rc
        fhd.Text = myProject.rcm
        Dim x As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProject.admin
            x.Text = fqf.Items.Count + 1
            fqf.Items.Add(x)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The reference column joins the two looked-up values with no separator.
            x.SubItems.Add(fmg.Text & fmh.Text) 'reff  idtrx pln
            x.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            fmu.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'reff
            ' Only shre(0) is used, and a field without commas yields a single element that is the
            ' whole text.
            Dim shre As String() = fmu.Text.Split(",")
            ' Keeps the first four and last two characters of that part, so "abcdefgh" gives
            ' "abcd" and "gh". Left and Right return shorter text whole rather than failing.
            fmn.Text = Strings.Left(shre(0), 4)
            fmm.Text = Strings.Right(shre(0), 2)
            ' The joined text is converted to Date using the current culture. If it is not a valid
            ' date the conversion throws, and the row is left in fqf with only its first three
            ' subitems.
            Dim dte As Date = fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text
            fmu.Text = dte.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(fmu.Text) 'timeout
            fiz.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lgx = CDbl(fmi.Text)
            Dim satu As Double = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Double division does not throw on a zero divisor. It yields infinity or NaN, which
            ' then flows into harga and jhargas.
            sb = lgx / satu
            harga = fni.Text * sb
            sbhrg = fiz.Text
            ' The total is admin × fmi ÷ divisor + fiz, so admin 2, fmi 600, a divisor of 3 and
            ' fiz 20000 give 2 × 200 + 20000 = 20400.
            jhargas = harga + sbhrg
            ' The ppob column shows fiz alone and saldo akhir shows the total, both formatted with
            ' the same fixed pattern.
            x.SubItems.Add(Format(sbhrg, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ppob
            x.SubItems.Add(Format(jhargas, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'saldo akhir
            x = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Adds a row to fqf for a reply without a timeout field. The timeout column and fjb get fixed
    ''' texts, and the amounts follow the rule of admin times the per-unit value plus fiz.
    ''' </summary>
    Sub cekcpln_prepost()
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim myProduct As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, hrg, sbhrg As Double
        fhk.Text = myProduct.rc
        fhd.Text = myProduct.rcm
        Dim x As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProduct.admin
            x.Text = fqf.Items.Count + 1
            fqf.Items.Add(x)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Unlike the timeout routines, only fmg is shown here; fmh is filled but not placed in
            ' the row.
            x.SubItems.Add((fmg.Text)) 'reff  idtrx pln
            x.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            fmu.Text = Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) 'reff
            x.SubItems.Add(fmu.Text) 'timeout
            fiz.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            hrg = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' For example, admin 3 and a per-unit value of 2500 give sb 7500, and a fiz of 50000
            ' then gives sbhrg 57500.
            sb = fni.Text * hrg
            lgx = fiz.Text
            sbhrg = sb + lgx
            ' The ppob column shows lgx, the base amount without the admin part, while saldo akhir
            ' shows base plus admin.
            x.SubItems.Add(Format(lgx, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ppob
            x.SubItems.Add(Format(sbhrg, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'saldo akhir
            x = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Differs from cekcpln_prepost only in that fmh gets a fixed text and the base amount comes
    ''' from the typed nominal field instead of a JSON path.
    ''' </summary>
    Sub cekcpln_prepost_nominal()
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim myProduct As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, hrg, sbhrg As Double
        fhk.Text = myProduct.rc
        fhd.Text = myProduct.rcm
        Dim x As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProduct.admin
            x.Text = fqf.Items.Count + 1
            fqf.Items.Add(x)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            x.SubItems.Add((fmg.Text)) 'reff  idtrx pln
            x.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            fmu.Text = Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) 'reff
            x.SubItems.Add(fmu.Text) 'timeout
            ' nominal must convert to a number at lgx, or the routine throws after the row and its
            ' first four subitems are already in fqf.
            fiz.Text = myProduct.nominal
            fjb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            hrg = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            sb = fni.Text * hrg
            lgx = fiz.Text
            sbhrg = sb + lgx
            x.SubItems.Add(Format(lgx, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ppob
            x.SubItems.Add(Format(sbhrg, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'saldo akhir
            x = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Performs the same steps as cekcpln_timeout, writing the same text boxes and adding the same
    ''' six-subitem row to fqf.
    ''' </summary>
    Sub cekcpln_time()
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim myProject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim harga, jhargas As Double
        Dim lgx, sb, sbhrg As Double
        fhk.Text = myProject.rc
        fhd.Text = myProject.rcm
        Dim x As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fni.Text = myProject.admin
            x.Text = fqf.Items.Count + 1
            fqf.Items.Add(x)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'nomor inv
            fmg.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmh.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(fmg.Text & fmh.Text) 'reff  idtrx pln
            x.SubItems.Add(jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'id pelanggan 
            fmu.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'reff
            ' The field must yield a first part from which a valid date can be rebuilt. Otherwise
            ' the Date conversion below throws after the row has been added.
            Dim shre As String() = fmu.Text.Split(",")
            fmn.Text = Strings.Left(shre(0), 4)
            fmm.Text = Strings.Right(shre(0), 2)
            Dim dte As Date = fmn.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & fmm.Text
            fmu.Text = dte.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(fmu.Text) 'timeout
            fiz.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fjb.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            fmi.Text = jo.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lgx = CDbl(fmi.Text)
            Dim satu As Double = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            sb = lgx / satu
            harga = fni.Text * sb
            sbhrg = fiz.Text
            jhargas = harga + sbhrg
            ' The columns match cekcpln_timeout: fiz alone, then fiz plus admin times the scaled
            ' fmi.
            x.SubItems.Add(Format(sbhrg, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'ppob
            x.SubItems.Add(Format(jhargas, Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'saldo akhir
            x = Nothing
        End If
    End Sub
End Class

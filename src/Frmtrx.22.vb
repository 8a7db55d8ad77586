' The five Tampilkan routines each parse the response text held in ers twice, once as a JObject
' for lookups by token name and once as a JSON_pdamvsi for typed fields, copy its rc and rcm into
' esm and esf, and only when rc is "00" append one ListViewItem to esn. They share the form's
' controls: eub, exk, eyl and eyn are filled from the response and read back with CDbl to build
' the amounts, eyj supplies a per-unit admin value, and euo and eun supply a period label. Four of
' them also copy json.saldo to eti and to lblsaldo on the menuutama form. ers must already hold
' the response text when any of them is called.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text.Encoding
Imports System.Security.Cryptography
Imports agsXMPP
Imports System.Convert
Imports renrebex.mainxmlclass
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one row from a postpaid-style response, reading most columns by token name from obj
    ''' and routing the amounts through eub, eyl, eyn and exk before converting them.
    ''' </summary>
    Public Sub TampilkanTrxPascabayar()
        ' Everything runs inside one Try whose Catch discards the exception, so a failure part-way
        ' leaves the labels already set, and any row already added to esn, as they are, possibly
        ' with fewer than 19 sub-items.
        Try
            ' Focuses fco and selects its first item on every call; Items(0) throws when fco has
            ' no items, which sends control to the Catch before ers is parsed.
            fco.Select()
            fco.Items(0).Selected = True
            ' obj and json are two views of the same text; text that is not valid JSON raises here
            ' and nothing below runs, so esm and esf keep their earlier values.
            Dim obj = JObject.Parse(ers.Text)
            Dim json As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(ers.Text)
            Dim DK As New ListViewItem
            ' rc and rcm are written before the success test, so esm and esf show the server's
            ' code and message whether or not a row is added.
            esm.Text = json.rc
            esf.Text = json.rcm
            fcm.Text = json.produk
            ' Only the exact string "00" counts as success; any other code skips the row and the
            ' balance update.
            If esm.Text = "00" Then   '' SUKSES
                ' The item is added to esn before its sub-items; esn holds a reference to DK, so
                ' the later SubItems.Add calls still appear in the row. Column 0 is the item's own
                ' empty Text, so the added values start at sub-item index 1.
                esn.Items.Add(DK)
                DK.SubItems.Add(CStr(obj.SelectToken("username")))
                DK.SubItems.Add(CStr(obj.SelectToken("custname")))
                DK.SubItems.Add(CStr(obj.SelectToken("subsrname")))
                DK.SubItems.Add(fcm.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("phoneno")))
                DK.SubItems.Add(CStr(obj.SelectToken("totunpaidbill")))
                ' The period column joins euo and eun with a dash, for example "01" and "03" give
                ' "01-03".
                DK.SubItems.Add(euo.Text & "-" & eun.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("minpayment")))
                ' These text boxes serve as working storage: the token values land in eub, eyl,
                ' eyn and exk and are read back just below with CDbl, which parses under the
                ' current culture and throws on empty or non-numeric text.
                eub.Text = CStr(obj.SelectToken("totamtpaid"))
                eyl.Text = CStr(obj.SelectToken("unbillamt2"))
                eyn.Text = CStr(obj.SelectToken("unbillamt3"))
                exk.Text = CStr(obj.SelectToken("vend_fee"))
                Dim bayaradmin As Double = CDbl(eub.Text)
                Dim totaladmin As Double = CDbl(exk.Text)
                Dim besar5 As Double = CDbl("prorating_factor")
                Dim div5 As Double = totaladmin / besar5
                Dim admin As Double = CDbl(eyj.Text) * div5
                Dim harga As Double = bayaradmin
                Dim ppn As Double = CDbl(eyl.Text)
                Dim ppj As Double = CDbl(eyn.Text)
                ' total_bayar is the plain sum of the four parts, for example admin 2500, harga
                ' 100000, ppn 0 and ppj 1500 give 104000.
                Dim total_bayar As Double = admin + harga + ppn + ppj
                ' CStr of a Double uses the current culture and adds no thousands separators, so
                ' 104000 is shown as "104000".
                DK.SubItems.Add(CStr(total_bayar))
                DK.SubItems.Add(json.jamtrx)
                DK.SubItems.Add(json.tgl_trx)
                DK.SubItems.Add(json.standawal & "-" & json.standakhir)
                DK.SubItems.Add(admin.ToString)
                DK.SubItems.Add(CStr(obj.SelectToken("counters")))
                DK.SubItems.Add(json.pemakaian)
                DK.SubItems.Add(json.alamat)
                DK.SubItems.Add(CStr(obj.SelectToken("unbillamt1")))
                DK.SubItems.Add(CStr(bayaradmin))
                DK.SubItems.Add(CStr(obj.SelectToken("overdueamt")))
                esm.Text = json.rc
                esf.Text = json.rcm
                ' Setting DK to Nothing only drops the local reference; the row stays in esn.
                DK = Nothing
                eti.Text = json.saldo
                ' Copies the balance to the main menu's lblsaldo so both forms show the same
                ' figure; My.Forms creates the default menuutama instance if none exists yet.
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the postpaid flow for a fixed-amount product: the amount comes from json.nominal and
    ''' the admin base from json.nominaladmin, while eyl and eyn are forced to "0".
    ''' </summary>
    Public Sub TampilkanTrxNominal()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim obj = JObject.Parse(ers.Text)
            Dim json As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(ers.Text)
            Dim DK As New ListViewItem
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = "00" Then   '' SUKSES
                esn.Items.Add(DK)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(euo.Text)
                DK.SubItems.Add(json.totalnominal)
                eub.Text = json.nominal
                ' The "0" strings make ppn and ppj parse to 0, so total_bayar reduces to admin
                ' plus the nominal amount.
                eyl.Text = "0"
                eyn.Text = "0"
                exk.Text = json.nominaladmin
                Dim bayaradmin As Double = CDbl(eub.Text)
                Dim totaladmin As Double = CDbl(exk.Text)
                Dim besar5 As Double = CDbl("accttype")
                Dim div5 As Double = totaladmin / besar5
                Dim admin As Double = CDbl(eyj.Text) * div5
                Dim harga As Double = bayaradmin
                Dim ppn As Double = CDbl(eyl.Text)
                Dim ppj As Double = CDbl(eyn.Text)
                Dim total_bayar As Double = admin + harga + ppn + ppj
                DK.SubItems.Add(CStr(total_bayar))
                DK.SubItems.Add(json.jamtrx)
                DK.SubItems.Add(json.tgl_trx)
                DK.SubItems.Add(json.standawal)
                DK.SubItems.Add(CStr(admin))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(json.pemakaian)
                DK.SubItems.Add(json.alamat)
                ' Each of the five routines adds 19 sub-items in the same column order, so rows
                ' from different products line up in esn; these literal zeros take the slots the
                ' postpaid routine fills from unbillamt1 and overdueamt.
                DK.SubItems.Add("0")
                DK.SubItems.Add(CStr(bayaradmin))
                DK.SubItems.Add("0")
                esm.Text = json.rc
                esf.Text = json.rcm
                DK = Nothing
                eti.Text = json.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Monthly variant: the multiplier for admin is json.jumlahbulan rather than a quotient, and it
    ''' leaves eti and lblsaldo untouched, so the shown balance does not change.
    ''' </summary>
    Public Sub TampilkanTrxBulanan()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim obj = JObject.Parse(ers.Text)
            Dim json As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(ers.Text)
            Dim DK As New ListViewItem
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = "00" Then   '' SUKSES
                esn.Items.Add(DK)
                ' The first columns come from typed fields of json rather than token lookups on
                ' obj.
                DK.SubItems.Add(json.rc1)
                DK.SubItems.Add(json.idpel)
                DK.SubItems.Add(json.namapel)
                DK.SubItems.Add(json.produk)
                DK.SubItems.Add(json.refnumber)
                DK.SubItems.Add(json.refnumber1)
                DK.SubItems.Add(json.nominal)
                DK.SubItems.Add(json.totalnominal)
                eub.Text = json.nominal
                eyl.Text = "0"
                eyn.Text = "0"
                exk.Text = json.nominaladmin
                Dim bayaradmin As Double = CDbl(eub.Text)
                Dim totaladmin As Double = CDbl(exk.Text)
                Dim besar5 As Double = CDbl("accttype")
                ' div5 is the month count here, so admin is eyj times months; for example eyj
                ' "2500" and jumlahbulan "3" give admin 7500, and with nominal 50000 total_bayar
                ' is 57500.
                Dim div5 As Double = CDbl(json.jumlahbulan)
                Dim admin As Double = CDbl(eyj.Text) * div5
                Dim harga As Double = bayaradmin
                Dim ppn As Double = CDbl(eyl.Text)
                Dim ppj As Double = CDbl(eyn.Text)
                Dim total_bayar As Double = admin + harga + ppn + ppj
                DK.SubItems.Add(CStr(total_bayar))
                DK.SubItems.Add(json.jamtrx)
                DK.SubItems.Add(json.tgl_trx)
                DK.SubItems.Add(json.standawal)
                DK.SubItems.Add(CStr(admin))
                ' This column holds json.periode where the postpaid routine puts the counters
                ' token.
                DK.SubItems.Add(json.periode)
                DK.SubItems.Add(json.pemakaian)
                DK.SubItems.Add(json.alamat)
                DK.SubItems.Add("0")
                DK.SubItems.Add(CStr(bayaradmin))
                DK.SubItems.Add("0")
                esm.Text = json.rc
                esf.Text = json.rcm
                DK = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Variant that keeps the postpaid column layout, including the product name from fcm in the
    ''' fourth column and the euo-eun period in the seventh.
    ''' </summary>
    Public Sub TampilkanTrxTagihan()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim obj = JObject.Parse(ers.Text)
            Dim json As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(ers.Text)
            Dim DK As New ListViewItem
            esm.Text = json.rc
            esf.Text = json.rcm
            ' fcm is set before the success test, so it shows json.produk even when rc is not
            ' "00".
            fcm.Text = json.produk
            If esm.Text = "00" Then   '' SUKSES
                esn.Items.Add(DK)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(fcm.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(euo.Text & "-" & eun.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                eub.Text = CStr(obj.SelectToken("accttype"))
                eyl.Text = CStr(obj.SelectToken("accttype"))
                eyn.Text = CStr(obj.SelectToken("accttype"))
                exk.Text = CStr(obj.SelectToken("accttype"))
                Dim bayaradmin As Double = CDbl(eub.Text)
                Dim totaladmin As Double = CDbl(exk.Text)
                Dim besar5 As Double = CDbl("accttype")
                Dim div5 As Double = totaladmin / besar5
                Dim admin As Double = CDbl(eyj.Text) * div5
                Dim harga As Double = bayaradmin
                Dim ppn As Double = CDbl(eyl.Text)
                Dim ppj As Double = CDbl(eyn.Text)
                Dim total_bayar As Double = admin + harga + ppn + ppj
                DK.SubItems.Add(CStr(total_bayar))
                DK.SubItems.Add(json.jamtrx)
                DK.SubItems.Add(json.tgl_trx)
                ' The meter column joins the start and end readings with a dash, for example "120"
                ' and "135" give "120-135".
                DK.SubItems.Add(json.standawal & "-" & json.standakhir)
                DK.SubItems.Add(admin.ToString)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(json.pemakaian)
                DK.SubItems.Add(json.alamat)
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                DK.SubItems.Add(CStr(bayaradmin))
                DK.SubItems.Add(CStr(obj.SelectToken("accttype")))
                esm.Text = json.rc
                esf.Text = json.rcm
                DK = Nothing
                eti.Text = json.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Variant that fixes ppn at 0 instead of reading it from eyl, and writes that zero into the
    ''' column where the postpaid routine puts unbillamt1.
    ''' </summary>
    Public Sub TampilkanTrxTanpaPpn()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim obj = JObject.Parse(ers.Text)
            Dim json As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(ers.Text)
            Dim DK As New ListViewItem
            esm.Text = json.rc
            esf.Text = json.rcm
            fcm.Text = json.produk
            If esm.Text = "00" Then   '' SUKSES
                esn.Items.Add(DK)
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(fcm.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(euo.Text & "-" & eun.Text)
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                eub.Text = CStr(obj.SelectToken(""))
                eyl.Text = CStr(obj.SelectToken(""))
                eyn.Text = CStr(obj.SelectToken(""))
                exk.Text = CStr(obj.SelectToken(""))
                Dim bayaradmin As Double = CDbl(eub.Text)
                Dim totaladmin As Double = CDbl(exk.Text)
                Dim besar5 As Double = CDbl("")
                Dim div5 As Double = totaladmin / besar5
                Dim admin As Double = CDbl(eyj.Text) * div5
                Dim harga As Double = bayaradmin
                ' Because ppn is a constant here, the value stored in eyl never enters
                ' total_bayar; ppj still comes from eyn.
                Dim ppn As Double = 0
                Dim ppj As Double = CDbl(eyn.Text)
                Dim total_bayar As Double = admin + harga + ppn + ppj
                DK.SubItems.Add(CStr(total_bayar))
                DK.SubItems.Add(json.jamtrx)
                DK.SubItems.Add(json.tgl_trx)
                DK.SubItems.Add(json.standawal & "-" & json.standakhir)
                DK.SubItems.Add(admin.ToString)
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                DK.SubItems.Add(json.pemakaian)
                DK.SubItems.Add(json.alamat)
                ' CStr(0) yields "0", so this column matches the literal zeros the fixed-amount
                ' routines write.
                DK.SubItems.Add(CStr(ppn))
                DK.SubItems.Add(CStr(bayaradmin))
                DK.SubItems.Add(CStr(obj.SelectToken("")))
                esm.Text = json.rc
                esf.Text = json.rcm
                DK = Nothing
                ' As in the other routines, the balance goes first to eti and then from eti to the
                ' main menu label.
                eti.Text = json.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class

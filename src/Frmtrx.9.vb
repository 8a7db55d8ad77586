' Turns JSON replies held in the ers text box into screen updates for a payment form: one balance
' refresh that re-enables controls, and five PDAM bill handlers that each append one result row to
' the esn list. Each PDAM handler selects fco's first item and reads ers.Text twice, once as a
' JObject for path lookups and once as a typed JSON_pdam. It copies rc and rcm into esm and esf,
' and builds a row only when rc matches a decoded success constant. Every row carries a total of
' nominal plus a scaled admin fee, and the reply's saldo is copied to eti and to lblsaldo on
' My.dui.menuutama. Callers must put the reply in ers first, and an empty Catch swallows every
' exception, so a failure shows only as a missing or partial row.
Imports System.Text
Imports System.Net.WebRequestMethods
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two independent checks on the reply in ers. Each check, when it passes, hides fbe, faq
    ''' and fbf, enables erq, shows saldo in eti and on the main menu label, reports esf.Text and
    ''' clears ers. The first check needs eqe.Text to equal one decoded constant and esm.Text to
    ''' differ from another. The second needs eqc.Text to equal a decoded constant and eub.Text to
    ''' equal another.
    ''' </summary>
    Sub unfreezecekpending()
        Try
            ' JObject.Parse throws on text that is not a JSON object, which jumps straight to the
            ' empty Catch before any control is touched.
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If esm.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = trx.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                    ' Invoke runs ShowResultMessage on the thread that owns the form and waits for
                    ' it to return before ers is cleared.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ers.Clear()
                End If
            End If

            ' Reads ers.Text again, so it sees whatever the first block left there, including the
            ' text cleared just above.
            trx = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If eub.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = trx.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ers.Clear()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a result row mostly from typed JSON_pdam fields. Its columns are rc, idpel, nama,
    ''' nama_trx, ref twice, the euo/eun range, nominal, the computed total, time, date, the meter
    ''' stand range, the scaled admin, bulan and one path lookup on the raw reply.
    ''' </summary>
    Sub pdambjm()
        ' Declared outside the Try but only assigned inside it, where it holds the row total.
        Dim rup As Double
        Try

            fco.Select()
            ' If fco has no items, the indexer throws and the method leaves through the empty
            ' Catch before the reply is read.
            fco.Items(0).Selected = True
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim rupiahpaket As Double
            Dim rupiahadmin As Double
            Dim rupiahjumlah As Double
            Dim rupiahtotal As Double
            Dim rupiah As Double
            Dim liss As ListViewItem
            liss = New ListViewItem

            ' esm and esf are updated whatever rc is, so a failed reply still leaves its code and
            ' message there for other code to read.
            esm.Text = trx.rc
            esf.Text = trx.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The item is added to esn before it is filled. Later SubItems.Add calls still
                ' appear in that row because the list holds the same item. Its own Text column
                ' stays empty, so the added values start at the second column.
                esn.Items.Add(liss)
                liss.SubItems.Add(trx.rc)
                liss.SubItems.Add(trx.idpel)
                liss.SubItems.Add(trx.nama)
                liss.SubItems.Add(trx.nama_trx)
                liss.SubItems.Add(trx.ref)
                liss.SubItems.Add(trx.ref)

                ' Joins the euo and eun texts with the decoded separator constant that is also
                ' used for the meter stand range.
                liss.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                liss.SubItems.Add(trx.nominal)
                ' eub and exk are written here as well as shown, and eub is parsed back just below
                ' to form the total.
                eub.Text = trx.nominal
                exk.Text = trx.admin
                ' The ratio of these two decoded constants scales the admin fee before it is added
                ' to the nominal.
                rupiahpaket = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahjumlah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiah = rupiahpaket / rupiahjumlah
                ' Worked example: if the constants give a ratio of 2, admin 1500 becomes 3000, and
                ' with nominal 40000 the total rup is 43000.
                rupiahadmin = CDbl(trx.admin) * rupiah
                ' CDbl throws if eub.Text is not numeric. Because the row is already in esn, it
                ' stays there holding only the columns added so far.
                rupiahtotal = CDbl(eub.Text)
                rup = rupiahadmin + rupiahtotal
                ' rup is a Double passed where text is expected, so it is converted to a string
                ' using the current culture's number format.
                liss.SubItems.Add(rup)
                liss.SubItems.Add(trx.jamtrx)
                liss.SubItems.Add(trx.tgl_trx)
                liss.SubItems.Add(trx.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & trx.standakhir)
                liss.SubItems.Add(rupiahadmin.ToString)
                liss.SubItems.Add(trx.bulan)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                esm.Text = trx.rc
                esf.Text = trx.rcm
                ' Only drops the local reference; the row stays in esn.
                liss = Nothing
                ' The same saldo text goes to the local eti box and to the main menu label, so
                ' both show one balance.
                eti.Text = trx.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows pdambjm's flow, but most column values, nominal and admin come from path lookups on
    ''' the raw JObject instead of typed fields.
    ''' </summary>
    Sub pdamsurabaya()
        Dim rup As Double
        Try

            fco.Select()
            fco.Items(0).Selected = True
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim rupiahpaket As Double
            Dim rupiahadmin As Double
            Dim rupiahjumlah As Double
            Dim rupiahtotal As Double
            Dim rupiah As Double
            Dim liss As ListViewItem
            liss = New ListViewItem

            esm.Text = trx.rc
            esf.Text = trx.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(liss)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The JToken found by the lookup is converted to text for eub, which the total
                ' below parses with CDbl.
                eub.Text = responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                exk.Text = responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahpaket = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahjumlah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiah = rupiahpaket / rupiahjumlah
                ' The admin amount is taken from eyk.Text rather than the reply, so eyk must
                ' already hold a number when this runs.
                rupiahadmin = CDbl(eyk.Text) * rupiah
                rupiahtotal = CDbl(eub.Text)
                rup = rupiahadmin + rupiahtotal
                liss.SubItems.Add(rup)
                liss.SubItems.Add(trx.jamtrx)
                liss.SubItems.Add(trx.tgl_trx)
                liss.SubItems.Add(trx.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & trx.standakhir)
                liss.SubItems.Add(rupiahadmin.ToString)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                esm.Text = trx.rc
                esf.Text = trx.rcm
                liss = Nothing
                eti.Text = trx.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles a reply whose values sit deeper in the JSON. Each column is reached by chaining
    ''' SelectToken calls three levels down, or five for one column near the end. If any step finds
    ''' nothing, the next call is made on Nothing and throws, ending the method in the empty Catch.
    ''' </summary>
    Sub pdamwska()
        Dim rup As Double
        Try

            fco.Select()
            fco.Items(0).Selected = True
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim rupiahpaket As Double
            Dim rupiahadmin As Double
            Dim rupiahjumlah As Double
            Dim rupiahtotal As Double
            Dim rupiah As Double
            Dim liss As ListViewItem
            liss = New ListViewItem

            esm.Text = trx.rc
            esf.Text = trx.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(liss)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))) 'rc
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                eub.Text = responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                exk.Text = responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahpaket = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahjumlah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiah = rupiahpaket / rupiahjumlah
                ' Here the admin amount comes from fdd.Text instead of the reply or eyk.
                rupiahadmin = CDbl(fdd.Text) * rupiah
                rupiahtotal = CDbl(eub.Text)
                rup = rupiahadmin + rupiahtotal
                liss.SubItems.Add(rup)
                liss.SubItems.Add(trx.jamtrx)
                liss.SubItems.Add(trx.tgl_trx)
                liss.SubItems.Add(trx.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & trx.standakhir)
                liss.SubItems.Add(rupiahadmin.ToString)
                ' A five-level chain, so this column needs a longer path to exist than the others.
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                esm.Text = trx.rc
                esf.Text = trx.rcm
                liss = Nothing
                eti.Text = trx.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the first six columns by path lookups and nominal from the typed field. It takes the
    ''' admin amount from eyk.Text and copies that same text into exk. The last column is a fixed
    ''' decoded string, not a reply value.
    ''' </summary>
    Sub pdamjember()
        Dim rup As Double
        Try

            fco.Select()
            fco.Items(0).Selected = True
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim rupiahpaket As Double
            Dim rupiahadmin As Double
            Dim rupiahjumlah As Double
            Dim rupiahtotal As Double
            Dim rupiah As Double
            Dim liss As ListViewItem
            liss = New ListViewItem

            esm.Text = trx.rc
            esf.Text = trx.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(liss)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                liss.SubItems.Add(trx.nominal)
                eub.Text = trx.nominal
                ' exk mirrors eyk here instead of taking an admin value from the reply.
                exk.Text = eyk.Text
                rupiahpaket = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiahjumlah = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                rupiah = rupiahpaket / rupiahjumlah
                rupiahadmin = CDbl(eyk.Text) * rupiah
                rupiahtotal = CDbl(eub.Text)
                rup = rupiahadmin + rupiahtotal
                liss.SubItems.Add(rup)
                liss.SubItems.Add(trx.jamtrx)
                liss.SubItems.Add(trx.tgl_trx)
                liss.SubItems.Add(trx.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & trx.standakhir)
                liss.SubItems.Add(rupiahadmin.ToString)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' A constant text column, so this row's last cell does not depend on the reply.
                liss.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esm.Text = trx.rc
                esf.Text = trx.rcm
                liss = Nothing
                eti.Text = trx.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like pdamjember, except the admin fee comes from trx.admin and is used unscaled. The first
    ''' column is the typed rc and the rest come from path lookups.
    ''' </summary>
    Sub pdamlainnya()
        Dim rup As Double
        Try

            fco.Select()
            fco.Items(0).Selected = True
            Dim responses As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim trx As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim rupiahpaket As Double
            Dim rupiahadmin As Double
            Dim rupiahjumlah As Double
            Dim rupiahtotal As Double
            Dim rupiah As Double
            Dim liss As ListViewItem
            liss = New ListViewItem

            esm.Text = trx.rc
            esf.Text = trx.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(liss)
                liss.SubItems.Add(trx.rc)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                liss.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                liss.SubItems.Add(trx.nominal)
                eub.Text = trx.nominal
                exk.Text = eyk.Text
                ' Both operands come from the same admin value, so the ratio is 1 whenever admin
                ' is non-zero.
                rupiahpaket = CDbl(trx.admin)
                rupiahjumlah = CDbl(trx.admin)
                ' With admin 0 the division is skipped and rupiah keeps its default 0, so
                ' rupiahadmin is 0 and the total equals the nominal.
                If rupiahjumlah <> 0 Then rupiah = rupiahpaket / rupiahjumlah
                ' Worked example: admin 2500 gives rupiah 1 and rupiahadmin 2500; with nominal
                ' 50000 the total rup is 52500.
                rupiahadmin = rupiahpaket * rupiah
                rupiahtotal = CDbl(eub.Text)
                rup = rupiahadmin + rupiahtotal
                liss.SubItems.Add(rup)
                liss.SubItems.Add(trx.jamtrx)
                liss.SubItems.Add(trx.tgl_trx)
                liss.SubItems.Add(trx.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & trx.standakhir)
                liss.SubItems.Add(rupiahadmin.ToString)
                liss.SubItems.Add(responses.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' As in pdamjember, the last column is fixed decoded text, not a reply value.
                liss.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esm.Text = trx.rc
                esf.Text = trx.rcm
                liss = Nothing
                eti.Text = trx.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class

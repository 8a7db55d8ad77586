' Adds one row to the fco list view from a JSON response held in ers.Text, in five variants that
' differ in where the base amount, the multiplier and some columns come from. Each method reads
' the response twice: once as a JObject for token lookups and once as a JSON_cekplnpospsy object
' for typed fields. It copies rc and rcm into esm and esf, and builds a row only when rc is "1".
' The row total is admin times a multiplier plus the base amount, and it is also written to euf.
' All but AddBillItem also push the balance and server date to My.dui.menuutama.
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Besides adding the row, refreshes the main menu's balance and server date; the subitem
    ''' columns match AddBillItem.
    ''' </summary>
    Public Sub AddBillItemWithBalance()
        ' Malformed text throws here, before any control has been changed.
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim dM As JSON_cekplnpospsy
        ' The typed object supplies rc, rcm, admin and saldo, while the JObject above serves the
        ' untyped SelectToken lookups.
        dM = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dM.rc
        esf.Text = dM.rcm
        Dim item As ListViewItem = New System.Windows.Forms.ListViewItem()
        ' esm and esf are set before this check, so they hold the response's code and message even
        ' when rc is not "1" and no row is added.
        If esm.Text = "1" Then
            eyk.Text = dM.admin
            My.dui.menuutama.lblsaldo.Text = dM.saldo
            My.dui.menuutama.tooltglserver2.Text = dM.tanggalserver
            ' Add the ListViewItem to the ListView.
            item.Text = (fco.Items.Count + 1)
            ' The item goes into the list before its subitems; the list holds this same
            ' ListViewItem object, so subitems appended afterwards appear in the row. The number
            ' is Count + 1 read before the add, so a list with 3 rows labels the new one 4.
            fco.Items.Add(item)
            item.SubItems.Add("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            eub.Text = json.SelectToken("")
            item.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = json.SelectToken("")
            exk.Text = json.SelectToken("")
            ' Text is converted to Double implicitly, so non-numeric text in exk throws
            ' InvalidCastException here.
            Dim Temp As Double = exk.Text
            Dim Temp2 As Double = ""
            Dim R_pri As Double = Temp / Temp2

            ' Worked example: admin 2500 and R_pri 2 give TinggiBadan1 5000, and with eub at
            ' 100000 the total HasilJumlah is 105000.
            Dim TinggiBadan1 As Double = eyk.Text * R_pri
            Dim TinggiBadan2 As Double = eub.Text
            Dim HasilJumlah As Double = TinggiBadan1 + TinggiBadan2
            ' Each amount is stored twice: currency-formatted by FormatCurrency in the current
            ' culture here, and as plain numbers in the three subitems that follow.
            item.SubItems.Add(FormatCurrency(TinggiBadan1))
            item.SubItems.Add(FormatCurrency(HasilJumlah))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(TinggiBadan1)
            item.SubItems.Add(HasilJumlah)
            ' euf keeps the total outside the list once the row is built.
            euf.Text = HasilJumlah
            ewx.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            ' Composite column joining eqc, ewx and the multiplier with commas; with R_pri 2 it
            ' ends in ",2".
            item.SubItems.Add(eqc.Text + "," + ewx.Text + "," + R_pri.ToString + "")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text)
            item.SubItems.Add(R_pri.ToString)
            item.SubItems.Add(exi.Text)
            item.SubItems.Add(exj.Text)
            ' Clearing the local only drops this reference; the row stays in fco.
            item = Nothing
            eti.Text = dM.saldo
            ' lblsaldo already got dM.saldo above; this assigns it again through eti, so both
            ' controls end with the same balance.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' Same row layout as AddBillItemWithBalance, but it leaves the main menu labels and eti
    ''' unchanged.
    ''' </summary>
    Public Sub AddBillItem()
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim dM As JSON_cekplnpospsy
        dM = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dM.rc
        esf.Text = dM.rcm
        Dim item As ListViewItem = New System.Windows.Forms.ListViewItem()
        If esm.Text = "1" Then
            eyk.Text = dM.admin
            ' Add the ListViewItem to the ListView.
            item.Text = (fco.Items.Count + 1)
            fco.Items.Add(item)
            item.SubItems.Add("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            eub.Text = json.SelectToken("")
            item.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = json.SelectToken("")
            exk.Text = json.SelectToken("")
            Dim Temp As Double = exk.Text
            Dim Temp2 As Double = ""
            Dim R_pri As Double = Temp / Temp2

            Dim TinggiBadan1 As Double = eyk.Text * R_pri
            Dim TinggiBadan2 As Double = eub.Text
            Dim HasilJumlah As Double = TinggiBadan1 + TinggiBadan2
            item.SubItems.Add(FormatCurrency(TinggiBadan1))
            item.SubItems.Add(FormatCurrency(HasilJumlah))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(TinggiBadan1)
            item.SubItems.Add(HasilJumlah)
            euf.Text = HasilJumlah
            ewx.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text + "," + ewx.Text + "," + R_pri.ToString + "")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text)
            item.SubItems.Add(R_pri.ToString)
            item.SubItems.Add(exi.Text)
            item.SubItems.Add(exj.Text)
            item = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Differs from AddBillItemWithBalance by filling exi and exj from the response and putting
    ''' their concatenation, with no separator, in the column after the blank one.
    ''' </summary>
    Public Sub AddBillItemWithCustomerName()
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim dM As JSON_cekplnpospsy
        dM = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dM.rc
        esf.Text = dM.rcm
        Dim item As ListViewItem = New System.Windows.Forms.ListViewItem()
        If esm.Text = "1" Then
            eyk.Text = dM.admin
            My.dui.menuutama.lblsaldo.Text = dM.saldo
            My.dui.menuutama.tooltglserver2.Text = dM.tanggalserver
            ' Add the ListViewItem to the ListView.
            item.Text = (fco.Items.Count + 1)
            fco.Items.Add(item)
            item.SubItems.Add("")
            exi.Text = json.SelectToken("")
            exj.Text = json.SelectToken("")
            ' If exi holds "AB" and exj holds "CD", the column shows "ABCD".
            item.SubItems.Add(exi.Text + exj.Text)
            item.SubItems.Add(json.SelectToken(""))
            eub.Text = json.SelectToken("")
            item.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = json.SelectToken("")
            exk.Text = json.SelectToken("")
            Dim Temp As Double = exk.Text
            Dim Temp2 As Double = ""
            Dim R_pri As Double = Temp / Temp2
            Dim TinggiBadan1 As Double = eyk.Text * R_pri
            Dim TinggiBadan2 As Double = eub.Text
            Dim HasilJumlah As Double = TinggiBadan1 + TinggiBadan2
            item.SubItems.Add(FormatCurrency(TinggiBadan1))
            item.SubItems.Add(FormatCurrency(HasilJumlah))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(TinggiBadan1)
            item.SubItems.Add(HasilJumlah)
            euf.Text = HasilJumlah
            ewx.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text + "," + ewx.Text + "," + R_pri.ToString + "")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text)
            item.SubItems.Add(R_pri.ToString)
            item.SubItems.Add(exi.Text)
            item.SubItems.Add(exj.Text)
            item = Nothing
            eti.Text = dM.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' Takes the multiplier straight from one response token instead of a quotient, and fills exz
    ''' from dM.bulan.
    ''' </summary>
    Public Sub AddBillItemWithRate()
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim dM As JSON_cekplnpospsy
        dM = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dM.rc
        esf.Text = dM.rcm
        Dim item As ListViewItem = New System.Windows.Forms.ListViewItem()
        If esm.Text = "1" Then
            eyk.Text = dM.admin
            My.dui.menuutama.lblsaldo.Text = dM.saldo
            My.dui.menuutama.tooltglserver2.Text = dM.tanggalserver
            ' Add the ListViewItem to the ListView.
            item.Text = (fco.Items.Count + 1)
            fco.Items.Add(item)
            item.SubItems.Add("")
            exi.Text = json.SelectToken("")
            exj.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            eub.Text = json.SelectToken("")
            item.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = json.SelectToken("")
            exk.Text = json.SelectToken("")
            ' exz replaces ewx in the composite column and exj in the last column of this
            ' variant's row.
            exz.Text = dM.bulan
            Dim Temp2 As Double = json.SelectToken("")
            Dim R_pri As Double = Temp2

            ' With admin 2500 and a multiplier token of 3, TinggiBadan1 is 7500, which is then
            ' added to eub.
            Dim TinggiBadan1 As Double = eyk.Text * R_pri
            Dim TinggiBadan2 As Double = eub.Text
            Dim HasilJumlah As Double = TinggiBadan1 + TinggiBadan2
            item.SubItems.Add(FormatCurrency(TinggiBadan1))
            item.SubItems.Add(FormatCurrency(HasilJumlah))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(TinggiBadan1)
            item.SubItems.Add(HasilJumlah)
            euf.Text = HasilJumlah
            ewx.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            ' The middle part is exz (dM.bulan), whereas AddBillItem and
            ' AddBillItemWithCustomerName put ewx here.
            item.SubItems.Add(eqc.Text + "," + exz.Text + "," + R_pri.ToString + "")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text)
            item.SubItems.Add(R_pri.ToString)
            item.SubItems.Add(exi.Text)
            item.SubItems.Add(exz.Text)
            item = Nothing
            eti.Text = dM.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' The base amount is dM.nominal rather than a token; eud, ewx and exz all take dM.bulan, exk
    ''' is fixed at "0", and the column that holds eqc in the other variants is blank.
    ''' </summary>
    Public Sub AddBillItemFromNominal()
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim dM As JSON_cekplnpospsy
        dM = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = dM.rc
        esf.Text = dM.rcm
        Dim item As ListViewItem = New System.Windows.Forms.ListViewItem()
        If esm.Text = "1" Then
            eyk.Text = dM.admin
            My.dui.menuutama.lblsaldo.Text = dM.saldo
            My.dui.menuutama.tooltglserver2.Text = dM.tanggalserver
            ' Add the ListViewItem to the ListView.
            item.Text = (fco.Items.Count + 1)
            fco.Items.Add(item)
            item.SubItems.Add("")
            exi.Text = json.SelectToken("")
            exj.Text = json.SelectToken("")
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            eub.Text = dM.nominal
            item.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = dM.bulan
            ' exk plays no part in this variant's arithmetic, because the multiplier comes from a
            ' token, so it only receives a fixed "0".
            exk.Text = "0"
            exz.Text = dM.bulan
            Dim Temp2 As Double = json.SelectToken("")
            Dim R_pri As Double = Temp2
            Dim TinggiBadan1 As Double = eyk.Text * R_pri
            ' With nominal 50000, admin 2500 and a multiplier of 1, HasilJumlah is 52500.
            Dim TinggiBadan2 As Double = eub.Text
            Dim HasilJumlah As Double = TinggiBadan1 + TinggiBadan2
            item.SubItems.Add(FormatCurrency(TinggiBadan1))
            item.SubItems.Add(FormatCurrency(HasilJumlah))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(TinggiBadan1)
            item.SubItems.Add(HasilJumlah)
            euf.Text = HasilJumlah
            ewx.Text = dM.bulan
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(json.SelectToken(""))
            item.SubItems.Add(eqc.Text + "," + exz.Text + "," + R_pri.ToString + "")
            item.SubItems.Add(json.SelectToken(""))
            ' Blank where the other variants repeat eqc; eqc still appears in the composite column
            ' above.
            item.SubItems.Add("")
            item.SubItems.Add(R_pri.ToString)
            item.SubItems.Add(exi.Text)
            item.SubItems.Add(exz.Text)
            item = Nothing
            eti.Text = dM.saldo
            ' The menu balance is set a second time, matching the other balance-updating variants.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub

End Class

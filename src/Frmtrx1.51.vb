' Turns a JSON reply held in the getjsondata text box into one new row of the lvx list view, and
' sets label values on this form and on the menuutama form. The reply is read twice: once as a
' loose JObject for path lookups, and once into the typed JSON_cekplnposrpi for the rcx, rcm,
' admin, saldo and tanggalserver fields. A row is added only when rcx matches a decoded constant
' and a second token, read into labeltsel, matches one of four decoded constants. Each of the four
' branches fills the same fifteen sub-item columns, but builds the description columns from a
' different number of labels.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and reads everything from getjsondata.Text, so that box must already hold
    ''' the whole reply. Its only results are the label texts and the appended row. Both parses run
    ''' before any check, so malformed JSON throws here before any control is touched.
    ''' </summary>
    Sub FillPlnPostpaidResult()
        ' The JObject serves every SelectToken lookup below, while the typed object supplies the
        ' named fields; both parse the same text independently.
        Dim json As JObject = JObject.Parse(getjsondata.Text)
        Dim J_getdata As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(getjsondata.Text)

        ' rcx is stored in Label49 and then compared as text, so the check below depends on the
        ' label holding exactly the string the reply carried; rcm goes to Label1 whatever the
        ' outcome.
        Label49.Text = J_getdata.rcx
        Label1.Text = J_getdata.rcm

        ' The item is created up front but only added to lvx inside a matching branch; when either
        ' check fails it is discarded and no row appears.
        Dim lvs As New ListViewItem
        ' Only when rcx equals this decoded constant does any further work happen; otherwise the
        ' method ends after setting Label49 and Label1.
        If Label49.Text = System.Text.ASCIIEncoding.UTF8.GetString(
                          System.Convert.FromBase64String("MQ==")) Then
            ' labeltsel picks which of the four branches runs; if its text matches none of the
            ' four decoded constants, no row is added and no totals are computed.
            labeltsel.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
            If labeltsel.Text = System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("MQ==")) Then
                ' Label34 receives the admin fee first because the total calculation below reads
                ' it back from this label.
                Label34.Text = J_getdata.admin
                My.dui.menuutama.Label11.Text = J_getdata.saldo
                My.dui.menuutama.Label2.Text = J_getdata.tanggalserver
                ' The row number is the count before the add, so with three existing rows the new
                ' one is labelled 4; the Integer is converted to text implicitly.
                lvs.Text = lvx.Items.Count + 1
                ' The item joins lvx before its sub-items exist; sub-items added afterwards still
                ' show on the same row, but if a later conversion throws, a partly filled row
                ' stays in the list.
                lvx.Items.Add(lvs)
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                Label20.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' FormatCurrency converts the label text to a number and formats it with the
                ' current culture's currency settings; non-numeric text throws here.
                lvs.SubItems.Add(FormatCurrency(Label20.Text))
                Label30.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label31.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' Label41 mirrors Label30 so that the description column below can end with it.
                Label41.Text = Label30.Text
                Label40.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' The admin total multiplies the count in Label40 by the per-item admin fee, then
                ' the bill amount is added. For example, a count of 2, an admin fee of 2500 and a
                ' bill of 150000 give totalAdmin 5000 and totalPay 155000. Each label string is
                ' converted to Double implicitly, so empty or non-numeric text throws an
                ' InvalidCastException.
                Dim billCount As Double
                Dim adminFee As Double
                Dim billAmount As Double
                Dim totalAdmin As Double
                Dim totalPay As Double
                billCount = Label40.Text
                adminFee = Label34.Text
                billAmount = Label20.Text
                totalAdmin = billCount * adminFee
                totalPay = totalAdmin + billAmount
                ' Bill, admin total and payable total are each written twice: once formatted as
                ' currency, and once in later columns as plain unformatted numbers produced by
                ' CStr.
                lvs.SubItems.Add(FormatCurrency(totalAdmin))
                lvs.SubItems.Add(FormatCurrency(totalPay))
                lvs.SubItems.Add(Label20.Text)
                lvs.SubItems.Add(CStr(totalAdmin))
                lvs.SubItems.Add(CStr(totalPay))
                ' Label33 keeps the unformatted payable total, the same value written to the last
                ' numeric column.
                Label33.Text = CStr(totalPay)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' The description column joins the count, the Label31 value and Label41 with
                ' decoded separator constants; the other branches chain more labels into this same
                ' column.
                lvs.SubItems.Add(Label40.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label41.Text)
                lvs.SubItems.Add(Label40.Text)
                lvs.SubItems.Add(Label31.Text)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                ' Clearing lvs only drops the local reference; the item remains in lvx.
                lvs = Nothing
                ' The balance is written to menuutama.Label11 a second time, here through Label70,
                ' so both labels end with the same saldo value.
                Label70.Text = J_getdata.saldo
                My.dui.menuutama.Label11.Text = Label70.Text
            ElseIf labeltsel.Text = System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("Mg==")) Then
                ' Same flow as the first branch, with extra values read into Label36, Label37 and
                ' Label39 and a summed amount placed inside the description.
                Label34.Text = J_getdata.admin
                My.dui.menuutama.Label11.Text = J_getdata.saldo
                My.dui.menuutama.Label2.Text = J_getdata.tanggalserver
                lvs.Text = lvx.Items.Count + 1
                lvx.Items.Add(lvs)
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                Label20.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(FormatCurrency(Label20.Text))
                Label30.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label31.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label36.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label37.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' Label37 serves as scratch space: it first holds one token whose value is saved
                ' in dblnilai1, then is overwritten with a second token saved in dblnilai2, so
                ' afterwards it shows only the second value. With 120000 and 3000 the sum
                ' dblnilaiT is 123000.
                Dim dblnilai1 As Double
                dblnilai1 = Label37.Text
                Label37.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Dim dblnilai2 As Double
                dblnilai2 = Label37.Text
                Dim dblnilaiT As Double
                dblnilaiT = dblnilai1 + dblnilai2
                ' Label39 holds an amount that is later formatted as currency inside the
                ' description column.
                Label39.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label41.Text = Label30.Text
                Label40.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Dim billCount As Double
                Dim adminFee As Double
                Dim billAmount As Double
                Dim totalAdmin As Double
                Dim totalPay As Double
                billCount = Label40.Text
                adminFee = Label34.Text
                billAmount = Label20.Text
                ' dblnilaiT appears only in the description text; the payable total still comes
                ' from the count, the admin fee and Label20 alone.
                totalAdmin = billCount * adminFee
                totalPay = totalAdmin + billAmount
                lvs.SubItems.Add(FormatCurrency(totalAdmin))
                lvs.SubItems.Add(FormatCurrency(totalPay))
                lvs.SubItems.Add(Label20.Text)
                lvs.SubItems.Add(CStr(totalAdmin))
                lvs.SubItems.Add(CStr(totalPay))
                Label33.Text = CStr(totalPay)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                ' This description interleaves the count, Label31, the formatted sum dblnilaiT,
                ' Label36 and the formatted Label39 with decoded constants; FormatCurrency here
                ' throws if Label39 is not numeric.
                lvs.SubItems.Add(Label40.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("PT4=")) & FormatCurrency(dblnilaiT).ToString & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label36.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("PT4=")) & FormatCurrency(Label39.Text) & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label41.Text)
                lvs.SubItems.Add(Label40.Text)
                ' Instead of Label31 alone, this column holds Label31 and Label36 joined by a
                ' decoded separator constant, keeping the column count equal to the first branch.
                lvs.SubItems.Add(Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label36.Text)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs = Nothing
                Label70.Text = J_getdata.saldo
                My.dui.menuutama.Label11.Text = Label70.Text
            ElseIf labeltsel.Text = System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("Mw==")) Then
                ' Same flow as the first branch, but three values, Label31, Label36 and Label38,
                ' are read and chained with a decoded separator in both description columns.
                Label34.Text = J_getdata.admin
                My.dui.menuutama.Label11.Text = J_getdata.saldo
                My.dui.menuutama.Label2.Text = J_getdata.tanggalserver
                lvs.Text = lvx.Items.Count + 1
                lvx.Items.Add(lvs)
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                Label20.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(FormatCurrency(Label20.Text))
                Label30.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label31.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label36.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label38.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label41.Text = Label30.Text
                Label40.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Dim billCount As Double
                Dim adminFee As Double
                Dim billAmount As Double
                Dim totalAdmin As Double
                Dim totalPay As Double
                billCount = Label40.Text
                adminFee = Label34.Text
                billAmount = Label20.Text
                ' The extra labels read above do not enter the calculation, so totalAdmin and
                ' totalPay are computed exactly as in the first branch.
                totalAdmin = billCount * adminFee
                totalPay = totalAdmin + billAmount
                lvs.SubItems.Add(FormatCurrency(totalAdmin))
                lvs.SubItems.Add(FormatCurrency(totalPay))
                lvs.SubItems.Add(Label20.Text)
                lvs.SubItems.Add(CStr(totalAdmin))
                lvs.SubItems.Add(CStr(totalPay))
                Label33.Text = CStr(totalPay)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(Label40.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label36.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label38.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label41.Text)
                lvs.SubItems.Add(Label40.Text)
                lvs.SubItems.Add(Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label36.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label38.Text)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs = Nothing
                Label70.Text = J_getdata.saldo
                My.dui.menuutama.Label11.Text = Label70.Text
            ElseIf labeltsel.Text = System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("NA==")) Then
                ' Same flow again with a fourth value in Label46, giving four labels chained in
                ' each description column.
                Label34.Text = J_getdata.admin
                My.dui.menuutama.Label11.Text = J_getdata.saldo
                My.dui.menuutama.Label2.Text = J_getdata.tanggalserver
                lvs.Text = lvx.Items.Count + 1
                lvx.Items.Add(lvs)
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                Label20.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(FormatCurrency(Label20.Text))
                Label30.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label31.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label36.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label38.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label46.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Label41.Text = Label30.Text
                Label40.Text = json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                Dim billCount As Double
                Dim adminFee As Double
                Dim billAmount As Double
                Dim totalAdmin As Double
                Dim totalPay As Double
                billCount = Label40.Text
                adminFee = Label34.Text
                billAmount = Label20.Text
                totalAdmin = billCount * adminFee
                totalPay = totalAdmin + billAmount
                lvs.SubItems.Add(FormatCurrency(totalAdmin))
                lvs.SubItems.Add(FormatCurrency(totalPay))
                lvs.SubItems.Add(Label20.Text)
                lvs.SubItems.Add(CStr(totalAdmin))
                lvs.SubItems.Add(CStr(totalPay))
                Label33.Text = CStr(totalPay)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")))
                lvs.SubItems.Add(Label40.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label36.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label38.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label46.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("")) & Label41.Text)
                lvs.SubItems.Add(Label40.Text)
                ' This column lists the same four labels as the description, without the count or
                ' Label41.
                lvs.SubItems.Add(Label31.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label36.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label38.Text & System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String("LA==")) & Label46.Text)
                lvs.SubItems.Add(json.SelectToken(System.Text.ASCIIEncoding.UTF8.GetString(
                                  System.Convert.FromBase64String(""))))
                lvs = Nothing
                ' As in the other branches, lvx keeps the item and the balance label on menuutama
                ' is refreshed from Label70.
                Label70.Text = J_getdata.saldo
                My.dui.menuutama.Label11.Text = Label70.Text
            End If
        End If


    End Sub
End Class

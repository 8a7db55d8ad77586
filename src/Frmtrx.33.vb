' Turns a JSON payment response held in ers.Text into a receipt row in the fco list, and copies
' its figures into the form's fields. There is one method per product, and all follow the same
' path. Each method parses the JSON twice: as a JObject for key lookups and as a JSON_cekplnpospsy
' object for typed fields. It then writes rcx and rcm into esm and esf. Only when esm reads "1"
' does it number and add a row, fill its sub-items in a fixed column order, and put admin plus
' amount into euf.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Math
Imports System.Security.Cryptography
Imports System.Net.Mime.MediaTypeNames
Imports System.Drawing.Printing
Imports Newtonsoft.Json

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

#Region "FUNGSIPPOB"


    ''' <summary>
    ''' Builds the row mostly from JObject key lookups. Unlike the multifinance and BPJS handlers,
    ''' it also pushes saldo and tanggalserver to the main menu.
    ''' </summary>
    Public Sub proses_plngas_tiket()

        Dim n, j, tot As Double
        ' Both parses read the same ers.Text. Text that is not valid JSON throws here, before esm,
        ' esf or fco change.
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)
        Dim maskJSONplngas As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        ' esm and esf are written whatever the result code, so a failed response still leaves its
        ' rcx and rcm on the form.
        esm.Text = maskJSONplngas.rcx
        esf.Text = maskJSONplngas.rcm


        Dim list As New ListViewItem
        ' The check is a text comparison with "1". Any other rcx value, including an empty one,
        ' skips everything below and adds no row.
        If esm.Text = "1" Then


            eyj.Text = maskJSONplngas.admin

            My.dui.menuutama.lblsaldo.Text = maskJSONplngas.saldo
            My.dui.menuutama.tooltglserver2.Text = maskJSONplngas.tanggalserver

            ' The row number is the count before adding plus one, so with two rows already present
            ' this one gets 3. The item goes into fco before its sub-items are filled; fco holds
            ' the same ListViewItem object, so the later SubItems.Add calls still appear in the
            ' list.
            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            ' The first sub-item is a fixed label from Myconverter, not a value from the response.
            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))
            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            fcv.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            fcu.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            eub.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(FormatCurrency(eub.Text))

            eud.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            ' eyj and eub hold text, so these lines rely on VB's implicit string-to-Double
            ' conversion. Text that is not a number, such as an empty admin, raises
            ' InvalidCastException after the row has already been added with only some of its
            ' columns.
            n = eyj.Text
            j = eub.Text
            ' For example, admin 2500 and amount 100000 give tot 102500. That total is shown
            ' through FormatCurrency in the current culture's currency format and stored raw as
            ' "102500" in euf.
            tot = n + j

            ' Columns are positional: formatted admin and total come first, then the raw amount,
            ' admin and total as plain text. Reordering these calls shifts every later column.
            list.SubItems.Add(FormatCurrency(n))
            list.SubItems.Add(FormatCurrency(tot))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(n)
            list.SubItems.Add(tot)
            ' euf is the only field outside the row that receives the sum.
            euf.Text = tot
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            ' eud was filled before the sum but is only used here, joined onto a fixed label.
            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            ' Clearing the local reference does not remove the item, because fco still holds it.
            list = Nothing

            ' lblsaldo already received saldo above; setting it again through eti leaves both
            ' controls showing the same balance.
            eti.Text = maskJSONplngas.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as proses_plngas_tiket. The one difference is that the second column
    ''' is taken from fcy.Text, a value already on the form, instead of from the response.
    ''' </summary>
    Public Sub proses_pln_tiket()
        Dim n, j, tot As Double
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)
        Dim maskJSONpln As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = maskJSONpln.rcx
        esf.Text = maskJSONpln.rcm


        Dim list As New ListViewItem

        If esm.Text = "1" Then

            eyj.Text = maskJSONpln.admin

            My.dui.menuutama.lblsaldo.Text = maskJSONpln.saldo
            My.dui.menuutama.tooltglserver2.Text = maskJSONpln.tanggalserver


            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))
            list.SubItems.Add(fcy.Text)

            fcv.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            fcu.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            eub.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            list.SubItems.Add(FormatCurrency(eub.Text))

            eud.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            ' Same Double conversion as in the gas handler: non-numeric admin or amount text
            ' throws with the row partly filled.
            n = eyj.Text
            j = eub.Text
            tot = n + j

            list.SubItems.Add(FormatCurrency(n))
            list.SubItems.Add(FormatCurrency(tot))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(n)
            list.SubItems.Add(tot)
            euf.Text = tot
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            list = Nothing

            eti.Text = maskJSONpln.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub
    ''' <summary>
    ''' Same steps as proses_plngas_tiket, with le, l and se holding the admin, the amount and their
    ''' sum.
    ''' </summary>
    Public Sub proses_plnpra_tiket()
        Dim le, l, se As Double
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)
        Dim maskJSONPLN As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = maskJSONPLN.rcx
        esf.Text = maskJSONPLN.rcm


        Dim list As New ListViewItem

        If esm.Text = "1" Then

            eyj.Text = maskJSONPLN.admin

            My.dui.menuutama.lblsaldo.Text = maskJSONPLN.saldo
            My.dui.menuutama.tooltglserver2.Text = maskJSONPLN.tanggalserver


            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))
            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            fcv.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            fcu.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            eub.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(FormatCurrency(eub.Text))

            eud.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            le = eyj.Text
            l = eub.Text
            ' For example, le 3000 and l 50000 give se 53000, which goes both into the row and
            ' into euf.
            se = le + l

            list.SubItems.Add(FormatCurrency(le))
            list.SubItems.Add(FormatCurrency(se))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(le)
            list.SubItems.Add(se)
            euf.Text = se
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            list = Nothing

            eti.Text = maskJSONPLN.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' Takes the second column from fcy.Text, like proses_pln_tiket. It never touches lblsaldo,
    ''' tooltglserver2 or eti, so the balance display keeps its previous value after this call.
    ''' </summary>
    Public Sub proses_multifinance_tiket()
        Dim n, j, tot As Double
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)

        Dim maskJSONfinance As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = maskJSONfinance.rcx
        esf.Text = maskJSONfinance.rcm


        Dim list As New ListViewItem

        If esm.Text = "1" Then

            eyj.Text = maskJSONfinance.admin


            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))
            list.SubItems.Add(fcy.Text)

            fcv.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            fcu.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            eub.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(FormatCurrency(eub.Text))

            eud.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            ' The sum follows the same rule as the other handlers; only eyj and eub feed it.
            n = eyj.Text
            j = eub.Text
            tot = n + j

            list.SubItems.Add(FormatCurrency(n))
            list.SubItems.Add(FormatCurrency(tot))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(n)
            list.SubItems.Add(tot)
            euf.Text = tot
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            list = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reads idpel, nama, nominal and bulan from the typed object rather than by key lookup, and
    ''' leaves fcv and fcu unchanged.
    ''' </summary>
    Public Sub proses_streaming_tiket()
        Dim n, j, tot As Double
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)
        Dim maskJSONst As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = maskJSONst.rcx
        esf.Text = maskJSONst.rcm


        Dim list As New ListViewItem

        If esm.Text = "1" Then

            eyj.Text = maskJSONst.admin

            My.dui.menuutama.lblsaldo.Text = maskJSONst.saldo
            My.dui.menuutama.tooltglserver2.Text = maskJSONst.tanggalserver


            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))

            list.SubItems.Add(maskJSONst.idpel)
            list.SubItems.Add(maskJSONst.nama)
            ' nominal is routed through eub so that the shared sum and column code below works
            ' unchanged. For example, nominal "75000" with admin "2000" gives tot 77000.
            eub.Text = maskJSONst.nominal
            list.SubItems.Add(FormatCurrency(eub.Text))

            ' bulan goes into eud, which ends up appended to the fixed label in the next-to-last
            ' column.
            eud.Text = maskJSONst.bulan
            n = eyj.Text
            j = eub.Text
            tot = n + j

            list.SubItems.Add(FormatCurrency(n))
            list.SubItems.Add(FormatCurrency(tot))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(n)
            list.SubItems.Add(tot)
            euf.Text = tot
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            list = Nothing

            ' As in the electricity handlers, the balance is written to eti and lblsaldo, so both
            ' match the response's saldo.
            eti.Text = maskJSONst.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' Same steps as proses_plngas_tiket, but with no balance or server-date updates. After a
    ''' successful call, eti and the main menu still show their earlier values.
    ''' </summary>
    Public Sub proses_bpjs_tiket()
        Dim n, j, tot As Double
        Dim objJson As Linq.JObject = Linq.JObject.Parse(ers.Text)
        Dim maskJSONbpjs As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        esm.Text = maskJSONbpjs.rcx
        esf.Text = maskJSONbpjs.rcm


        Dim list As New ListViewItem

        If esm.Text = "1" Then

            eyj.Text = maskJSONbpjs.admin


            list.Text = fco.Items.Count + 1
            fco.Items.Add(list)

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()))
            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            fcv.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            fcu.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            list.SubItems.Add(objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))

            eub.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            list.SubItems.Add(FormatCurrency(eub.Text))

            ' eud is set here but is read only when building the next-to-last column.
            eud.Text = (objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText())))
            n = eyj.Text
            j = eub.Text
            tot = n + j

            list.SubItems.Add(FormatCurrency(n))
            list.SubItems.Add(FormatCurrency(tot))
            list.SubItems.Add(eub.Text)
            List.SubItems.Add(n)
            list.SubItems.Add(tot)
            ' euf receives the same total as the row's last numeric column.
            euf.Text = tot
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))
            list.SubItems.Add((objJson.SelectToken(Myconverter.DecodeText(Myconverter.EncodedText()))))

            list.SubItems.Add(Myconverter.DecodeText(Myconverter.EncodedText()) & eud.Text)
            list.SubItems.Add(euc.Text)
            list = Nothing
        End If
    End Sub
#End Region
End Class

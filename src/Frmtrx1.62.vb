' Six methods turn the JSON response held in fgq.Text into one new row of the ListView frn. Each
' parses that text twice: as a JObject for lookups by the cd* token paths, and as
' JSON_cekplnpospsy for typed fields. A row is added only when rcx is "1". The row holds PLNPR,
' looked-up values, the bill amount, the admin fee and their sum, both formatted and raw. Values
' pass through text boxes on this form, so each call overwrites what the last one left there, and
' four of the methods also update the balance and server date on the main menu form.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' fgq.Text must hold the complete response before this is called, because both parses throw on
    ''' malformed JSON. The column after the time takes the cdcbTK value itself rather than a token
    ''' looked up by it.
    ''' </summary>
    Public Sub cekplnpospsy()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        ' Status and message are copied before the check, so the caller can read them in fhk and
        ' fhd even when no row is added.
        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        ' When rcx is not "1", this item is never added, and only fhk and fhd change.
        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            ' The row number is the count before adding plus one, so with three rows already
            ' listed the new one reads "4".
            ly.Text = frn.Items.Count + 1
            ' The item goes into the list before its subitems are filled, and the subitems added
            ' afterwards still show because the list holds this same object.
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            ' fiz keeps the bill amount as text, and it is read back below as a Double, so the
            ' token must be numeric text in the current culture or the conversion throws.
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            ' The total is admin plus bill, both converted implicitly from text: an admin of 2500
            ' and a bill of 150000 give 152500.
            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ' Amounts appear twice, formatted as currency for display and then raw via CStr. The
            ' order of these Add calls fixes every column index, so inserting or moving one shifts
            ' all later columns.
            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            ' fjd keeps the total after the method returns.
            fjd.Text = dblC

            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ly.SubItems.Add(cdcbTK)
            ly.SubItems.Add(fja.Text)

            ' This only drops the local reference, and the row stays in frn.
            ly = Nothing

            ' The balance reaches the main menu a second time, through fig, with the same value
            ' written earlier.
            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

    ''' <summary>
    ''' This works like cekplnpospsy, except that the column after the time comes from the cdjwb
    ''' token in the response.
    ''' </summary>
    Public Sub cekplnpostwo()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            ly.Text = frn.Items.Count + 1
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            fjd.Text = dblC

            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdjwb), String))
            ly.SubItems.Add(fja.Text)

            ly = Nothing

            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

    ''' <summary>
    ''' This builds the same row as cekplnpostwo, but it leaves the main menu labels and fig
    ''' untouched, so the displayed balance is not refreshed here.
    ''' </summary>
    Public Sub pln_postpaid()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin

            ly.Text = frn.Items.Count + 1
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            ' The amount set here is the one converted to a Double below, so a non-numeric value
            ' stops the method after the row has already been added with its first columns.
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            fjd.Text = dblC

            ' The trailing columns, transaction id, time, the cdjwb value and fja.Text, keep the
            ' same positions as in cekplnpostwo, so code reading rows by index can treat both
            ' kinds of row alike.
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdjwb), String))
            ly.SubItems.Add(fja.Text)

            ly = Nothing

        End If
    End Sub

    ''' <summary>
    ''' In effect this is the same as pln_postpaid: same columns, same text boxes, and no main menu
    ''' update.
    ''' </summary>
    Public Sub pln_postpaid_kedua()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin

            ly.Text = frn.Items.Count + 1
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            fjd.Text = dblC

            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdjwb), String))
            ly.SubItems.Add(fja.Text)

            ly = Nothing

        End If
    End Sub

    ''' <summary>
    ''' This works like cekplnpospsy, with the cdcbTK value in the column after the time.
    ''' </summary>
    Public Sub cekplnpostkir()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            ly.Text = frn.Items.Count + 1
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            fjd.Text = dblC

            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ' A blank line separates this Add from the next one, but the order of columns is
            ' unchanged from cekplnpospsy.
            ly.SubItems.Add(cdcbTK)

            ly.SubItems.Add(fja.Text)

            ly = Nothing

            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

    ''' <summary>
    ''' This works like cekplnpostwo, including the balance and server date updates on the main
    ''' menu.
    ''' </summary>
    Public Sub cekplnpostiga()
        Dim jsonData As JObject = JObject.Parse(fgq.Text)
        Dim JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = JSON.rcx
        fhd.Text = JSON.rcm

        Dim ly As New ListViewItem
        If fhk.Text = "1" Then
            fob.Text = JSON.admin
            My.dui.menuutama.lblsaldo.Text = JSON.saldo
            My.dui.menuutama.tooltglserver2.Text = JSON.tanggalserver

            ly.Text = frn.Items.Count + 1
            frn.Items.Add(ly)
            ly.SubItems.Add(PLNPR)
            ly.SubItems.Add(CType(jsonData.SelectToken(cdDRP), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdno), String))
            fiz.Text = CType(jsonData.SelectToken(cdinqnv), String)
            ly.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = CType(jsonData.SelectToken(cdnvold), String)

            Dim dblA As Double, dblB As Double, dblC As Double
            dblA = fob.Text
            dblB = fiz.Text
            dblC = dblA + dblB

            ly.SubItems.Add(FormatCurrency(dblA)) ' admin
            ly.SubItems.Add(FormatCurrency(dblC)) ' totalharga
            ly.SubItems.Add(fiz.Text)
            ly.SubItems.Add(CStr(dblA)) ' admin
            ly.SubItems.Add(CStr(dblC)) ' totalharga

            ' The total is written to fjd before the remaining columns are added, so if a later
            ' lookup throws, fjd already holds the new total.
            fjd.Text = dblC

            ly.SubItems.Add(CType(jsonData.SelectToken(cdtrxid), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdtime), String))
            ly.SubItems.Add(CType(jsonData.SelectToken(cdjwb), String))
            ly.SubItems.Add(fja.Text)

            ly = Nothing

            ' As in the other methods that update the main menu, the balance passes through fig,
            ' so fig and lblsaldo match after a successful call.
            fig.Text = JSON.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub
End Class

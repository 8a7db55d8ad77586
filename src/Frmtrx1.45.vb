' Turns a JSON reply held in the fgq text box into a row of a transaction list on this form, with
' one method per bill type grouped by region. Every method deserializes fgq.Text into
' JSON_cekplnpospsy and copies rcx and rcm into fhk and fhd. Only when rcx is "1" does it append a
' numbered ListViewItem built from the reply's fields. Each row's total is the admin fee plus the
' nominal, and the methods also leave the admin fee, nominal and total in the text boxes fnh, fiz
' and fjd. fgq must already hold the reply text before any method runs.
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form
#Region "PLN pasca bayar"

    ''' <summary>
    ''' Besides the row, this variant pushes the reply's saldo and tanggalserver to menuutama's
    ''' labels. fig ends up holding saldo, and lblsaldo is set again from it, so both hold the same
    ''' value.
    ''' </summary>
    Sub ceo() 'cek plnpasca
        ' JObject.Parse and DeserializeObject both read fgq.Text, so malformed or empty JSON
        ' throws here, before any control changes.
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        ' Status is kept as text. Only the exact string "1" in rcx leads to a row; any other value
        ' leaves the list untouched, and only fhk and fhd change.
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            menuutama.lblsaldo.Text = selectedItems.saldo
            menuutama.tooltglserver2.Text = selectedItems.tanggalserver
            ' Row number is 1-based from the current count: an empty list gives "1", and three
            ' existing rows give "4".
            fm.Text = frn.Items.Count + 1
            ' The item is added before its subitems, but the list holds this same object, so the
            ' subitems added afterwards still show in that row.
            frn.Items.Add(fm)
            ' Column layout, in order: row number, a constant 0, idpel, nama, nominal as currency,
            ' admin as currency, total as currency, then raw nominal, admin and total, pesan,
            ' server date, "pelanggan  " plus reserve1, and fja's current text.
            fm.SubItems.Add(0)
            fm.SubItems.Add(selectedItems.idpel)
            TextBox62.Text = selectedItems.idpel
            TextBox61.Text = selectedItems.nama

            fm.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.reserve1
            ' Implicit String-to-Double conversion: an empty or non-numeric admin or nominal
            ' throws InvalidCastException, after the row is already in the list with only its
            ' first columns filled.
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            ' Worked example: admin "2500" and nominal "150000" give 152500, which is shown in
            ' currency form in the total column and stored as "152500" in fjd.
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            ' Clearing the local variable does not remove the row, because the list keeps its own
            ' reference to the item.
            fm = Nothing
            fig.Text = selectedItems.saldo
            menuutama.lblsaldo.Text = fig.Text

        End If

    End Sub
    ''' <summary>
    ''' Same row building as ceo, but it leaves menuutama's saldo and server-date labels untouched.
    ''' </summary>
    Sub DoOZlQawazHUfEZnHO68wIykIqGWlT9MLc1tnKEziISl3FSmHz8kizzvp3QuJNKRZuIDc5zxK7qoqMQC8TPlkp4Md() 'pln pasca

        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin

            fm.Text = frn.Items.Count + 1
            frn.Items.Add(fm)
            fm.SubItems.Add(0)
            fm.SubItems.Add(selectedItems.idpel)
            TextBox62.Text = selectedItems.idpel
            TextBox61.Text = selectedItems.nama

            fm.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.reserve1
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            ' fjd keeps the raw total as plain text, while the row holds both a formatted and a
            ' raw copy.
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            fm = Nothing


        End If

    End Sub
#End Region

#Region "Pln pra bayar"
    ''' <summary>
    ''' Differs from the other variants in the third column, which takes the ID typed into TextBox63
    ''' rather than the idpel from the reply. TextBox62 still gets the reply's idpel.
    ''' </summary>
    Sub cep() 'cek plnpra
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            fm.Text = frn.Items.Count + 1
            frn.Items.Add(fm)
            fm.SubItems.Add(0)
            fm.SubItems.Add(TextBox63.Text)
            TextBox62.Text = selectedItems.idpel
            TextBox61.Text = selectedItems.nama

            fm.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.reserve1
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            fm = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Same as cep except that the third column holds the reply's idpel instead of TextBox63's
    ''' text.
    ''' </summary>
    Sub fA8YOjoSUE8E3G40dgpPHMfa7jSMuI1AIqXImIUkzCuhwD99pNieSdq3Vyr40bYMd8wdiVe5VFPFRyd4JiXg0ni4z() 'cek plnpra
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            fm.Text = frn.Items.Count + 1
            frn.Items.Add(fm)
            fm.SubItems.Add(0)
            fm.SubItems.Add(selectedItems.idpel)
            TextBox62.Text = selectedItems.idpel
            TextBox61.Text = selectedItems.nama

            fm.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.reserve1
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            fm = Nothing

        End If

    End Sub
#End Region
#Region "PDAM"
    ''' <summary>
    ''' For this variant the name column comes from reserve6, and the "pelanggan  " column is
    ''' followed by the reply's nama rather than reserve1. TextBox61 and TextBox62 are not touched.
    ''' </summary>
    Sub unoRpTXeiDYGwr39NSMXlLXUWViOhlqq1dn8qN5ms19uPXNrtGM45HOj03u4bIwwN8eTDvjzm04Uc2FzIqVa9VUUY() 'cek pdam
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            fm.Text = frn.Items.Count + 1
            frn.Items.Add(fm)
            fm.SubItems.Add(0)
            fm.SubItems.Add(selectedItems.idpel)
            fm.SubItems.Add(selectedItems.reserve6)

            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.nama
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            fm = Nothing
        End If

    End Sub
    ''' <summary>
    ''' The name column is nama here, and fjb, and therefore the "pelanggan  " column, takes bulan.
    ''' </summary>
    Sub EHWTBKj4chgitoyXMiEctHyYuWknVXrNUuyoXglPlqzkYQOCXNWdQh5wJxYe0vJPq3XzpKA6worDINAdHi0IAOxdY() 'cek pdam
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim fm As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            fm.Text = frn.Items.Count + 1
            frn.Items.Add(fm)
            fm.SubItems.Add(0)
            fm.SubItems.Add(selectedItems.idpel)
            fm.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            fm.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = selectedItems.bulan
            Dim hs As Double = fnh.Text
            Dim i As Double = fiz.Text
            Dim countrjk As Double = hs + i

            fm.SubItems.Add(FormatCurrency(hs))
            fm.SubItems.Add(FormatCurrency(countrjk))
            fm.SubItems.Add(fiz.Text)
            fm.SubItems.Add(hs)
            fm.SubItems.Add(countrjk)
            fjd.Text = countrjk
            fm.SubItems.Add(selectedItems.pesan)
            fm.SubItems.Add(selectedItems.tanggalserver)
            fm.SubItems.Add("pelanggan  " + fjb.Text)
            fm.SubItems.Add(fja.Text)
            fm = Nothing
        End If

    End Sub
#End Region
#Region "speedy"
    ''' <summary>
    ''' Writes to the fqf list instead of frn and builds a shorter row: number, 0, idpel, nama, a
    ''' "-" placeholder, nominal and total, with no pesan, date or raw-number columns.
    ''' </summary>
    Sub BeZRGppgjuvtPMNMpg1p2ovxl6i5APc5jan5aPqzCWYTFks5NvK75nwNj259HUf4SZJfYhcaq2nFZcrAeMRFFEAwd()
        Dim g As JObject = JObject.Parse(fgq.Text)
        Dim selectedItems As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = selectedItems.rcx
        fhd.Text = selectedItems.rcm

        Dim aix As New ListViewItem
        If fhk.Text = "1" Then
            fnh.Text = selectedItems.admin
            ' Numbering follows fqf's own count, independent of the rows in frn.
            aix.Text = fqf.Items.Count + 1
            fqf.Items.Add(aix)
            aix.SubItems.Add(0)
            aix.SubItems.Add(selectedItems.idpel)
            aix.SubItems.Add(selectedItems.nama)
            fiz.Text = selectedItems.nominal
            aix.SubItems.Add("-")
            Dim i As Double = fiz.Text
            fjb.Text = selectedItems.reserve1

            Dim hs As Double = fnh.Text
            i = fiz.Text
            Dim countrjk As Double = hs + i
            ' The "0,000" pattern groups thousands with the current culture's separator, so 150000
            ' shows as 150,000 and a total of 152500 as 152,500 under an en-US culture.
            aix.SubItems.Add(Format(i, "0,000"))
            aix.SubItems.Add(Format(countrjk, "0,000"))

            aix = Nothing

        End If

    End Sub

#End Region
End Class

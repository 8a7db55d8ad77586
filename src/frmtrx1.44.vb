' Turns a JSON reply, already placed as text in fgq, into a new row of the frn list view, with one
' method per bill region sharing the same skeleton. Each method parses fgq.Text twice: once as a
' JObject for path lookups and once as a JSON_cekplnpospsy for named fields. It copies rcx and rcm
' into fhk and fhd, and builds a row only when fhk matches the method's success constant. The row
' holds display and raw copies of the amount, the admin value and their sum, and the same figures
' are left in fiz, fnh and fjd. The saldo goes to fig and to lblsaldo on My.dui.menuutama. fgq
' must be filled before any of these methods runs, because each reads it directly and throws on
' text that is not valid JSON.
Imports System.Text
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Imports System
Imports System.Data
Imports System.Security
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Windows.Forms
Imports System.Math
Imports agsXMPP
Imports System.Net
Imports System.Net.Mail
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#Region "bayar"


#If False Then
    Public Sub ieXmY3VTVHEgyDdBNMdKPOe7wvtlEBU4qwJeokhXtpeoD66Bd3E1O7t4Apq399OTmapBuyN24QR09p40YsIaxsQSC()
        Dim htmlcontent1 As String
        Try
            Dim ss As Integer
            For ss = 0 To (Me.frn.Items.Count - 1)
                If Me.frn.Items(ss).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim key1 As String = Encoding.UTF8.GetString(Convert.FromBase64String("OQ=="))
                    Dim Des As New TripleDES(key1)
                    If Me.flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                        htmlcontent1 = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(fgr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Uri.EscapeDataString(frn.Items(ss).SubItems(3).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Des.dub(Me.fgv.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgx.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fls.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        fgq.Text = htmlcontent1
                        jenBWBWP9EoBH7HHFzO0GpF1ZRi39JYHPKTH2znEKemDIHHngpJbsvnt9VcETtfZfglwNzfGLKP2DBSSKunkzmPUW()
                        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            frn.Items(ss).SubItems(0).ForeColor = Color.Green
                            frn.Items(ss).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            l43gd3ObJ6gUF4G3tFdm6kvH9Nyd1cWKifO8ZRZ6pMsroEXSuqjkr2LA9VH05aK6K5bZP8EcfHxTrES4qgjasbSQ4()
                        Else
                            Me.frn.Items(ss).SubItems(0).ForeColor = Color.Red
                            Me.frn.Items(ss).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.frn.Items(ss).SubItems(12).Text = Me.fhd.Text
                            Me.frn.Items(ss).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.frn.Items(ss).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.frn.Items(ss).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf Me.flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                        Dim usernames As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim passwords As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim mergedCredentialss As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(usernames & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & passwords))
                        Dim requesst As HttpWebRequest = DirectCast(System.Net.WebRequest.Create(fgr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Uri.EscapeDataString(frn.Items(ss).SubItems(3).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Des.dub(Me.fgv.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgx.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgw.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.frn.Items(ss).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fls.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))), HttpWebRequest)
                        requesst.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & mergedCredentialss
                        Dim responsee As HttpWebResponse = DirectCast(requesst.GetResponse(), HttpWebResponse)
                        Dim readerr As New StreamReader(responsee.GetResponseStream())
                        htmlcontent1 = readerr.ReadToEnd()
                        fgq.Text = htmlcontent1
                        jenBWBWP9EoBH7HHFzO0GpF1ZRi39JYHPKTH2znEKemDIHHngpJbsvnt9VcETtfZfglwNzfGLKP2DBSSKunkzmPUW()
                        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                            frn.Items(ss).SubItems(0).ForeColor = Color.Green
                            frn.Items(ss).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            l43gd3ObJ6gUF4G3tFdm6kvH9Nyd1cWKifO8ZRZ6pMsroEXSuqjkr2LA9VH05aK6K5bZP8EcfHxTrES4qgjasbSQ4()
                        Else
                            Me.frn.Items(ss).SubItems(0).ForeColor = Color.Red
                            Me.frn.Items(ss).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            Me.frn.Items(ss).SubItems(12).Text = Me.fhd.Text
                            Me.frn.Items(ss).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.frn.Items(ss).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            Me.frn.Items(ss).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Exit Sub
        End Try
    End Sub
#End If

#End Region

#Region "rcx"
    ''' <summary>
    ''' Builds one frn row from the reply in fgq, taking most column values by JSON path through
    ''' SelectToken. Nothing here catches exceptions, so a parse failure, a missing typed object or
    ''' a non-numeric amount propagates to the caller with no row added.
    ''' </summary>
    Public Sub feyuOnTaVC2g5HeQcwxQ3uKUZEh0eWtU7yOUO8Q3xqNnBksl4TVwSB9k3d4JGsvyIIJ7sTCDg4TdgXTfMvwUBxB5Z()
        Dim jss As JObject = Nothing
        ' Assigning Nothing to a Double gives 0, so all three running values start at zero.
        Dim tbalance As Double = Nothing
        Dim tnext As Double = Nothing
        Dim tjml As Double = Nothing
        ' The JObject is kept for path-based lookups; the typed object below serves the fields
        ' that have property names. Both read the same text, so they always agree.
        jss = JObject.Parse(fgq.Text)
        Dim j As JSON_cekplnpospsy
        ' DeserializeObject returns Nothing for a literal null reply, and the next line would then
        ' throw a NullReferenceException.
        j = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        ' fhk and fhd are set before the success test, so callers can read the reply code and
        ' message even when no row is added.
        Me.fhk.Text = j.rcx
        Me.fhd.Text = j.rcm
        Dim lvt As New ListViewItem
        ' Only a reply whose rcx equals this constant adds a row. Any other code leaves frn, fnh,
        ' fiz and fjd as they were.
        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ' fnh holds j.admin, and it is this value, not a balance, that feeds tbalance below.
            Me.fnh.Text = j.admin
            ' lblsaldo is written here and again at the end from fig; both writes carry j.saldo.
            My.dui.menuutama.lblsaldo.Text = j.saldo
            My.dui.menuutama.tooltglserver2.Text = j.tanggalserver
            ' The row number is the count before insertion plus one, so with three rows already
            ' present the new row is labelled 4.
            lvt.Text = CStr(frn.Items.Count + 1)

            ' The item is added before its sub-items. Because the list holds the same object, the
            ' sub-items added afterwards still appear in the row.
            Me.frn.Items.Add(lvt)

            ' Column 1 starts as a fixed status text, and frn column 0 keeps the row number.
            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' SelectToken returns Nothing for a path absent from the reply, and the String
            ' conversion then yields Nothing rather than throwing, so the column ends up empty.
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            Me.fiz.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' FormatCurrency uses the current culture. CDbl-style parsing of fiz therefore also
            ' depends on that culture, and an empty or non-numeric amount throws here.
            lvt.SubItems.Add(FormatCurrency(Me.fiz.Text))
            Me.fjb.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' tbalance is the admin value and tnext the amount, despite their names.
            tbalance = CDbl(Me.fnh.Text)
            tnext = CDbl(Me.fiz.Text)
            ' Example: admin 2500 and amount 100000 give tjml 102500, shown formatted in column 6
            ' and raw in column 9.
            tjml = tbalance + tnext

            ' Columns 4 to 6 hold the formatted amount, admin and total, and columns 7 to 9 hold
            ' their raw text, so later code can read plain numbers without undoing the currency
            ' format.
            lvt.SubItems.Add(FormatCurrency(tbalance))
            lvt.SubItems.Add(FormatCurrency(tjml))
            lvt.SubItems.Add(Me.fiz.Text)
            lvt.SubItems.Add(CStr(tbalance))
            lvt.SubItems.Add(CStr(tjml))

            ' fjd keeps the raw total outside the list for use after this method returns.
            Me.fjd.Text = CStr(tjml)
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' Column 12 joins a fixed prefix with the period text stored in fjb.
            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjb.Text)
            ' Column 13 copies fja as it stands at the time of the call, so fja must already hold
            ' its value.
            lvt.SubItems.Add(Me.fja.Text)

            ' Clearing the local reference does not remove the row, which stays owned by frn.
            lvt = Nothing
            ' fig mirrors j.saldo so the form and the main menu label show the same figure.
            Me.fig.Text = j.saldo
            My.dui.menuutama.lblsaldo.Text = Me.fig.Text
        End If
    End Sub
#End Region

#Region "bpjs"
    ''' <summary>
    ''' Same skeleton and column layout as the method above. Columns 2 and 3, the amount and the
    ''' period are taken from the typed fields idpel, nama, nominal and bulan instead of JSON paths.
    ''' </summary>
    Public Sub cen()
        Dim jss As JObject = Nothing
        Dim tbalance As Double = Nothing
        Dim tnext As Double = Nothing
        Dim tjml As Double = Nothing
        jss = JObject.Parse(fgq.Text)
        Dim j As JSON_cekplnpospsy
        j = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Me.fhk.Text = j.rcx
        Me.fhd.Text = j.rcm
        Dim lvt As New ListViewItem
        ' As above, a failing reply code only updates fhk and fhd.
        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fnh.Text = j.admin
            My.dui.menuutama.lblsaldo.Text = j.saldo
            My.dui.menuutama.tooltglserver2.Text = j.tanggalserver
            lvt.Text = CStr(frn.Items.Count + 1)

            Me.frn.Items.Add(lvt)

            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' A reply without idpel or nama leaves these columns with no text, the same as a
            ' missing JSON path in the other methods.
            lvt.SubItems.Add(j.idpel)
            lvt.SubItems.Add(j.nama)
            ' nominal lands in fiz and is converted by CDbl below, so a missing or non-numeric
            ' nominal throws before the totals are computed.
            Me.fiz.Text = j.nominal
            lvt.SubItems.Add(FormatCurrency(Me.fiz.Text))
            Me.fjb.Text = j.bulan
            tbalance = CDbl(Me.fnh.Text)
            tnext = CDbl(Me.fiz.Text)
            ' The total again sums the admin value and the amount, then fills columns 5 to 9 in
            ' the same order as the other methods.
            tjml = tbalance + tnext

            lvt.SubItems.Add(FormatCurrency(tbalance))
            lvt.SubItems.Add(FormatCurrency(tjml))
            lvt.SubItems.Add(Me.fiz.Text)
            lvt.SubItems.Add(CStr(tbalance))
            lvt.SubItems.Add(CStr(tjml))

            Me.fjd.Text = CStr(tjml)
            ' Columns 10 and 11 still come from JSON paths, so this method relies on both the
            ' typed object and the JObject.
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjb.Text)
            lvt.SubItems.Add(Me.fja.Text)

            lvt = Nothing
            Me.fig.Text = j.saldo
            My.dui.menuutama.lblsaldo.Text = Me.fig.Text
        End If
    End Sub
#End Region

#Region "pln postpaid"
    ''' <summary>
    ''' Follows the shared skeleton. It also copies two reply values into TextBox62 and TextBox61,
    ''' and those text boxes keep their previous contents when the reply code fails.
    ''' </summary>
    Public Sub ziKm1wFYJMeHcaEN2C8SQmVW3BEynECsF93zf5OjYo2MOd46GTkZU9XNWoSZrGbFJmCDHE7xoot2UJHp78s3Td76L()
        Dim jss As JObject = Nothing
        Dim tbalance As Double = Nothing
        Dim tnext As Double = Nothing
        Dim tjml As Double = Nothing
        jss = JObject.Parse(fgq.Text)
        Dim j As JSON_cekplnpospsy
        j = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Me.fhk.Text = j.rcx
        Me.fhd.Text = j.rcm
        Dim lvt As New ListViewItem
        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fnh.Text = j.admin
            My.dui.menuutama.lblsaldo.Text = j.saldo
            My.dui.menuutama.tooltglserver2.Text = j.tanggalserver
            lvt.Text = CStr(frn.Items.Count + 1)

            Me.frn.Items.Add(lvt)

            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            ' These two text boxes are filled between column 2 and column 3, but they do not
            ' change the column order, which matches the other methods.
            Me.TextBox62.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            Me.TextBox61.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            Me.fiz.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            lvt.SubItems.Add(FormatCurrency(Me.fiz.Text))
            Me.fjb.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' Each run overwrites tbalance, tnext and fjd, so the totals always refer to the last
            ' row added, not to a sum over rows.
            tbalance = CDbl(Me.fnh.Text)
            tnext = CDbl(Me.fiz.Text)
            tjml = tbalance + tnext

            lvt.SubItems.Add(FormatCurrency(tbalance))
            lvt.SubItems.Add(FormatCurrency(tjml))
            lvt.SubItems.Add(Me.fiz.Text)
            lvt.SubItems.Add(CStr(tbalance))
            lvt.SubItems.Add(CStr(tjml))

            Me.fjd.Text = CStr(tjml)
            ' Columns 10 and 11 finish the row before the prefixed period in column 12 and fja in
            ' column 13.
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjb.Text)
            lvt.SubItems.Add(Me.fja.Text)

            lvt = Nothing
            Me.fig.Text = j.saldo
            My.dui.menuutama.lblsaldo.Text = Me.fig.Text
        End If
    End Sub
#End Region

#Region "pdam"
    ''' <summary>
    ''' Follows the shared skeleton, except that column 2 copies TextBox63 from the form instead of
    ''' a reply value, so that text box must be filled before the call.
    ''' </summary>
    Public Sub QcrMpsRMWC2b1ZBlmb6fvsNg3rSOIl6O6rq1glzwcPxGfOGJqh7CBqPXZKix9DEb6NE98aFAb9DgvHAOlJY1O4Nfb()
        Dim jss As JObject = Nothing
        Dim tbalance As Double = Nothing
        Dim tnext As Double = Nothing
        Dim tjml As Double = Nothing
        jss = JObject.Parse(fgq.Text)
        Dim j As JSON_cekplnpospsy
        j = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Me.fhk.Text = j.rcx
        Me.fhd.Text = j.rcm
        Dim lvt As New ListViewItem
        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fnh.Text = j.admin
            My.dui.menuutama.lblsaldo.Text = j.saldo
            My.dui.menuutama.tooltglserver2.Text = j.tanggalserver
            lvt.Text = CStr(frn.Items.Count + 1)

            Me.frn.Items.Add(lvt)

            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Unlike the other methods, column 2 here does not depend on the reply at all.
            lvt.SubItems.Add(Me.TextBox63.Text)
            ' TextBox62 and TextBox61 are filled from the reply as in the postpaid method, and
            ' only on a success code.
            Me.TextBox62.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            Me.TextBox61.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            Me.fiz.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            lvt.SubItems.Add(FormatCurrency(Me.fiz.Text))
            Me.fjb.Text = CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            ' CDbl throws on an empty fnh, so a successful reply without an admin value adds a
            ' half-built row: the item is already in frn, holding only the sub-items added so far.
            tbalance = CDbl(Me.fnh.Text)
            tnext = CDbl(Me.fiz.Text)
            tjml = tbalance + tnext

            lvt.SubItems.Add(FormatCurrency(tbalance))
            lvt.SubItems.Add(FormatCurrency(tjml))
            lvt.SubItems.Add(Me.fiz.Text)
            lvt.SubItems.Add(CStr(tbalance))
            lvt.SubItems.Add(CStr(tjml))

            ' fjd again receives the raw sum, for example 105000 for admin 5000 and amount 100000.
            Me.fjd.Text = CStr(tjml)
            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

            lvt.SubItems.Add(CType(jss.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
            lvt.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjb.Text)
            lvt.SubItems.Add(Me.fja.Text)

            lvt = Nothing
            ' The saldo from the typed reply goes to fig and then to the main menu label,
            ' replacing the value written at the start of the branch.
            Me.fig.Text = j.saldo
            My.dui.menuutama.lblsaldo.Text = Me.fig.Text
        End If
    End Sub
#End Region

End Class

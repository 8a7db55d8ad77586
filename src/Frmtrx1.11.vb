' Turns a JSON reply held in the fgq text box into rows in the frn or fhl list views, and updates
' balance and server-date labels on My.dui.menuutama. Each handler parses fgq.Text twice: once as
' a JObject for SelectToken lookups and once into a typed class (JSON_cekplnpospsy,
' JSON_resulsaldo or JSON_tv). The row builders copy rc and rcm into fhk and fhd and go on only
' when fhk holds the success code they test for. They then multiply the admin fee by a quantity
' jml to get a charge and add the nominal to get a total. The two JSON_resulsaldo handlers do not
' set fhk themselves, so they act on whatever an earlier handler left there.
Imports System.Drawing.Drawing2D
Imports System.Timers
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json


Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one row to frn when rc is "1". The columns are: index, an empty column, idpel, nama,
    ''' the currency-formatted nominal, charge and total, then the same three values raw, two token
    ''' columns, the ffa/flv/jml text, kodeproduk, ffa, jml, fmg and fmh.
    ''' </summary>
    Sub MbOuWEwrQROzPr74u0E3WNU34krFAZmbueFLAIC8VgndRdAgtTXFUYtzRk0bMqqr4cEalV4mY6Ig0gMqkKMhBhQ6k()
        Dim jsonObject As JObject
        Dim totalharga_per_item As Double
        Dim totalharga As Double
        Dim scharjtransaksi As Double
        Dim x As Double
        Dim y As Double
        Dim jml As Double

        ' There is no Try here, so malformed JSON in fgq makes JObject.Parse throw to the caller
        ' before any control is changed.
        jsonObject = JObject.Parse(fgq.Text)
        Dim helloJson As JSON_cekplnpospsy = Nothing
        helloJson = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = helloJson.rc
        fhd.Text = helloJson.rcm

        Dim lvitransaksi As New ListViewItem()
        ' The code is compared as text, so a reply whose rc is "01" or " 1" adds no row, although
        ' fhk and fhd have already been updated.
        If fhk.Text = "1" Then

            fni.Text = helloJson.admin

            My.dui.menuutama.lblsaldo.Text = helloJson.saldo
            My.dui.menuutama.tooltglserver2.Text = helloJson.tanggalserver


            ' The number is taken before the add, so an empty list gives "1" and a list of three
            ' rows gives "4". The item is added first and filled afterwards; its sub-items still
            ' appear because the list holds the same item object.
            lvitransaksi.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(lvitransaksi)

            lvitransaksi.SubItems.Add("")
            lvitransaksi.SubItems.Add(helloJson.idpel)
            lvitransaksi.SubItems.Add(helloJson.nama)
            fiz.Text = helloJson.nominal
            lvitransaksi.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = helloJson.kodeproduk
            fmi.Text = helloJson.admin

            x = ""
            y = ""
            ' jml is the quotient of x by y and scales the admin fee. For example, admin 2500 with
            ' jml 2 gives a charge of 5000, and a nominal of 100000 then gives a total of 105000.
            jml = (x / y)
            ' CDbl throws on admin text that is not numeric. The row has already been added by
            ' then, so it stays in frn holding only the columns filled so far.
            scharjtransaksi = CDbl(helloJson.admin) * jml
            totalharga_per_item = CDbl(fiz.Text)
            totalharga = scharjtransaksi + totalharga_per_item
            lvitransaksi.SubItems.Add(FormatCurrency(scharjtransaksi))
            lvitransaksi.SubItems.Add(FormatCurrency(totalharga))

            ' The row keeps both the formatted and the raw forms of nominal, charge and total. The
            ' raw Doubles become text through the sub-item conversion.
            lvitransaksi.SubItems.Add(fiz.Text)
            lvitransaksi.SubItems.Add(scharjtransaksi)
            lvitransaksi.SubItems.Add(totalharga)
            fjd.Text = totalharga

            flv.Text = helloJson.bulan


            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))


            ' The ffa, flv and jml values are joined into a single text column, with jml in its
            ' default Double text form.
            lvitransaksi.SubItems.Add(ffa.Text & "" & flv.Text & "" & jml.ToString & "")
            lvitransaksi.SubItems.Add(helloJson.kodeproduk)
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jml.ToString)
            lvitransaksi.SubItems.Add(fmg.Text)
            lvitransaksi.SubItems.Add(fmh.Text)
            ' Clearing the variable only drops this local reference; the row stays in frn.
            lvitransaksi = Nothing

            ' lblsaldo is written a second time, now through fig, so it ends up equal to fig.
            fig.Text = helloJson.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

    ''' <summary>
    ''' Works like the first row builder, but stores admin in fnh, puts ffa.Text in the second
    ''' column, and reads most fields through SelectToken on jsonObject rather than the typed
    ''' object.
    ''' </summary>
    Sub GuPi0V4pwJe9Zu7pbgnPM9b8arBdJpmV8pf0ODyLdr367RVQfs0B3Q87ThH8TrfGWSA9PGa7hbcVFEBT6lyRYlsRR()
        Dim jsonObject As JObject
        Dim totalharga_per_item As Double
        Dim totalharga As Double
        Dim scharjtransaksi As Double
        Dim x As Double
        Dim y As Double
        Dim jml As Double

        jsonObject = JObject.Parse(fgq.Text)
        Dim helloJson As JSON_cekplnpospsy = Nothing
        helloJson = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = helloJson.rc
        fhd.Text = helloJson.rcm

        Dim lvitransaksi As New ListViewItem()
        If fhk.Text = "1" Then

            fnh.Text = helloJson.admin

            My.dui.menuutama.lblsaldo.Text = helloJson.saldo
            My.dui.menuutama.tooltglserver2.Text = helloJson.tanggalserver


            lvitransaksi.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(lvitransaksi)
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            ' The JToken is converted to text when it is assigned. Later CDbl and FormatCurrency
            ' calls parse that text again.
            fiz.Text = jsonObject.SelectToken("")
            lvitransaksi.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = jsonObject.SelectToken("")
            fmi.Text = jsonObject.SelectToken("")

            x = ""
            y = ""
            jml = (x / y)
            ' The fee is read back from fnh, which was set from helloJson.admin above, so it is
            ' the same value the first handler reads directly.
            scharjtransaksi = CDbl(fnh.Text) * jml
            totalharga_per_item = CDbl(fiz.Text)
            totalharga = scharjtransaksi + totalharga_per_item
            lvitransaksi.SubItems.Add(FormatCurrency(scharjtransaksi))
            lvitransaksi.SubItems.Add(FormatCurrency(totalharga))

            lvitransaksi.SubItems.Add(fiz.Text)
            lvitransaksi.SubItems.Add(scharjtransaksi)
            lvitransaksi.SubItems.Add(totalharga)
            fjd.Text = totalharga

            ' flv is filled only after the charge is computed, but before the combined text column
            ' that uses it is built.
            flv.Text = jsonObject.SelectToken("")


            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))


            lvitransaksi.SubItems.Add(ffa.Text & "" & flv.Text & "" & jml.ToString & "")
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jml.ToString)
            lvitransaksi.SubItems.Add(fmg.Text)
            lvitransaksi.SubItems.Add(fmh.Text)
            lvitransaksi = Nothing

            fig.Text = helloJson.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text

        End If
    End Sub

    ''' <summary>
    ''' Same row layout as the first handler, except that the second column is ffa.Text. The
    ''' fifth-from-last data column comes from adminca, and jml comes straight from jumlah in the
    ''' reply.
    ''' </summary>
    Sub IH7wZsmMXKOQlA8RtTrdN1PgoC7sXib0iSHzCbSiqIitmCll0A42AeEgsrHXVtoe9n73t9PSAInEjVtlRl2XNIZEN()

        Dim jsonObject As JObject
        Dim totalharga_per_item As Double
        Dim totalharga As Double
        Dim scharjtransaksi As Double
        Dim x As Double
        Dim y As Double
        Dim jml As Double

        jsonObject = JObject.Parse(fgq.Text)
        Dim helloJson As JSON_cekplnpospsy = Nothing
        helloJson = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = helloJson.rc
        fhd.Text = helloJson.rcm

        Dim lvitransaksi As New ListViewItem()
        If fhk.Text = "1" Then

            fni.Text = helloJson.admin

            My.dui.menuutama.lblsaldo.Text = helloJson.saldo
            My.dui.menuutama.tooltglserver2.Text = helloJson.tanggalserver


            lvitransaksi.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(lvitransaksi)
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(helloJson.nama)
            fiz.Text = helloJson.nominal
            lvitransaksi.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = helloJson.kodeproduk
            fmi.Text = helloJson.admin

            x = ""
            y = ""
            ' With jumlah 3 and admin 2000, the charge is 6000, and a nominal of 50000 gives a
            ' total of 56000.
            jml = helloJson.jumlah
            scharjtransaksi = CDbl(helloJson.admin) * jml
            totalharga_per_item = CDbl(fiz.Text)
            totalharga = scharjtransaksi + totalharga_per_item
            lvitransaksi.SubItems.Add(FormatCurrency(scharjtransaksi))
            lvitransaksi.SubItems.Add(FormatCurrency(totalharga))

            lvitransaksi.SubItems.Add(fiz.Text)
            lvitransaksi.SubItems.Add(scharjtransaksi)
            lvitransaksi.SubItems.Add(totalharga)
            fjd.Text = totalharga

            flv.Text = helloJson.bulan


            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(helloJson.adminca)


            lvitransaksi.SubItems.Add(ffa.Text & "" & flv.Text & "" & jml.ToString & "")
            lvitransaksi.SubItems.Add(helloJson.kodeproduk)
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jml.ToString)
            lvitransaksi.SubItems.Add(fmg.Text)
            lvitransaksi.SubItems.Add(fmh.Text)
            lvitransaksi = Nothing

            fig.Text = helloJson.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text


        End If
    End Sub

    ''' <summary>
    ''' Builds the same row as the previous handler, with an empty second column and admin stored in
    ''' fnh. It never touches lblsaldo, tooltglserver2 or fig, so the shown balance does not change.
    ''' </summary>
    Sub cbh()
        Dim jsonObject As JObject
        Dim totalharga_per_item As Double
        Dim totalharga As Double
        Dim scharjtransaksi As Double
        Dim x As Double
        Dim y As Double
        Dim jml As Double

        jsonObject = JObject.Parse(fgq.Text)
        Dim helloJson As JSON_cekplnpospsy = Nothing
        helloJson = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = helloJson.rc
        fhd.Text = helloJson.rcm

        Dim lvitransaksi As New ListViewItem()
        If fhk.Text = "1" Then

            ' fnh keeps this admin value for the JSON_tv handler, which multiplies it by its own
            ' quantity.
            fnh.Text = helloJson.admin


            lvitransaksi.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(lvitransaksi)
            lvitransaksi.SubItems.Add("")
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(helloJson.nama)
            fiz.Text = helloJson.nominal
            lvitransaksi.SubItems.Add(FormatCurrency(fiz.Text))

            fjb.Text = helloJson.kodeproduk
            fmi.Text = helloJson.admin

            x = ""
            y = ""
            jml = helloJson.jumlah
            scharjtransaksi = CDbl(helloJson.admin) * jml
            totalharga_per_item = CDbl(fiz.Text)
            totalharga = scharjtransaksi + totalharga_per_item
            lvitransaksi.SubItems.Add(FormatCurrency(scharjtransaksi))
            lvitransaksi.SubItems.Add(FormatCurrency(totalharga))

            lvitransaksi.SubItems.Add(fiz.Text)
            lvitransaksi.SubItems.Add(scharjtransaksi)
            lvitransaksi.SubItems.Add(totalharga)
            fjd.Text = totalharga

            flv.Text = helloJson.bulan


            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(helloJson.adminca)


            lvitransaksi.SubItems.Add(ffa.Text & "" & flv.Text & "" & jml.ToString & "")
            lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
            lvitransaksi.SubItems.Add(ffa.Text)
            lvitransaksi.SubItems.Add(jml.ToString)
            lvitransaksi.SubItems.Add(fmg.Text)
            lvitransaksi.SubItems.Add(fmh.Text)
            lvitransaksi = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Handles a balance reply. Every exception is swallowed, so a parse failure leaves the form as
    ''' it was and shows no message.
    ''' </summary>
    Sub ysqgPyVrDHUNw3MudU0OxNEJCjGfDMJjnA16qgHHeYMYjrJNdumZ0AFkohe5rforxaZwBgDwMS98AfZLatBI0kSnv()
        Try
            Dim jsonObject As JObject
            jsonObject = JObject.Parse(fgq.Text)
            Dim helloJson As JSON_resulsaldo = Nothing
            helloJson = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            ' Acts only when ffc is empty and fhk, set by an earlier handler, is anything but "1".
            ' In that case it hides three controls, re-enables fgo, shows the new balance and
            ' reports fhd.
            If ffc.Text = "" Then
                If fhk.Text = "1" Then
                Else
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = helloJson.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    ' Invoke runs ShowResultMessage on the thread that owns the form, passing the
                    ' message text already in fhd. It blocks until that call returns.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    ' Clearing fgq after the message leaves the input box empty for the next
                    ' reply.
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Has the same body as the previous balance handler, so it has the same conditions and
    ''' effects.
    ''' </summary>
    Sub ghJCbPy9V1I1MLxqpMH06kJR2vyeg1NScBVyutbCayeOQjYiDRa7LWYw8sagRTtuNqoKqzwvbEq7FuAj7QbYqgGQd()
        Try
            Dim jsonObject As JObject
            jsonObject = JObject.Parse(fgq.Text)
            Dim helloJson As JSON_resulsaldo = Nothing
            helloJson = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If ffc.Text = "" Then
                If fhk.Text = "1" Then
                Else
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = helloJson.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles a JSON_tv reply whose rc is "00" and adds its row to fhl, not frn. The item Text is
    ''' never set, so the first column stays blank.
    ''' </summary>
    Sub YZCTvlQFkA0uNsDVfvG6qqerqJBi5D7k871atbgS92VtaoTY7CLkzjm8lK3mk89h3fVg031DPoxY5kQBpdK3snkpk()
        Try
            frn.Select()
            ' If frn is empty, Items(0) throws ArgumentOutOfRangeException. The Catch swallows it,
            ' so fhk, fhd, fhl and the balance stay untouched.
            frn.Items(0).Selected = True
            Dim jsonObject As JObject

            Dim totalharga_per_item As Double
            Dim totalharga As Double
            Dim scharjtransaksi As Double
            Dim x As Double
            Dim y As Double
            Dim jml As Double

            jsonObject = JObject.Parse(fgq.Text)
            Dim helloJson As JSON_tv = Nothing
            helloJson = JsonConvert.DeserializeObject(Of JSON_tv)(fgq.Text)
            Dim lvitransaksi As New ListViewItem()
            fhk.Text = helloJson.rc
            fhd.Text = helloJson.rcm
            If fhk.Text = "00" Then
                fhl.Items.Add(lvitransaksi)
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                lvitransaksi.SubItems.Add(helloJson.pemakaian)
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                ' The fjm and fjl values are shown as one range separated by a hyphen.
                lvitransaksi.SubItems.Add(fjm.Text & "-" & fjl.Text)
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                fiz.Text = jsonObject.SelectToken("")
                fmi.Text = jsonObject.SelectToken("")
                ' Here the quantity's numerator comes from fmi.Text, the token just stored there.
                x = fmi.Text
                y = ""
                jml = (x / y)
                ' The roles are the reverse of the other handlers: totalharga_per_item holds fee
                ' times jml, and scharjtransaksi holds that plus the nominal. fnh must already
                ' hold a numeric fee from one of the handlers that write it, or CDbl throws and
                ' the row stays half filled.
                totalharga_per_item = CDbl(fnh.Text) * jml
                totalharga = CDbl(fiz.Text)
                scharjtransaksi = totalharga_per_item + totalharga

                ' The summed amount goes in as plain text, and the fee part is added later as its
                ' own column in default Double form.
                lvitransaksi.SubItems.Add(CStr(scharjtransaksi))
                lvitransaksi.SubItems.Add(helloJson.jamtrx)
                lvitransaksi.SubItems.Add(helloJson.tgl_trx)
                ' The start and end readings are joined with a hyphen into one column.
                lvitransaksi.SubItems.Add(helloJson.standawal & "-" & helloJson.standakhir)
                lvitransaksi.SubItems.Add(totalharga_per_item.ToString)
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                lvitransaksi.SubItems.Add(jsonObject.SelectToken(""))
                ' rc and rcm are written again from the same reply, so fhk and fhd do not change.
                fhk.Text = helloJson.rc
                fhd.Text = helloJson.rcm

                TextBox3.Text = jsonObject.SelectToken("")
                Select Case TextBox3.Text
                    Case ""
                        fsd.Text = ""
                    Case ""
                        fsd.Text = ""
                End Select
                lvitransaksi = Nothing
                fig.Text = helloJson.saldo
                My.dui.menuutama.lblsaldo.Text = fig.Text
            Else
                ' Any code other than "00" ends the method, leaving fhl and the balance as they
                ' were. fhk and fhd still hold the new reply's code and message.
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class

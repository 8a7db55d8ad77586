' Fills the form's list views from a JSON response held as text in fgq, and copies its result code
' and message into fhk and fhd. Five of the methods parse that text twice: once as a JObject for
' path lookups and once into a typed result class. They add a row only when the result code is
' "00", and they push the balance on to the main form's lblsaldo label. Four of them first select
' row 0 of frn, which stays empty until the last method fills it from embedded JSON, so that
' method must run first. Any exception in the first five is swallowed and leaves the list as far
' as it got.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports agsXMPP
Imports Newtonsoft.Json.Linq
Imports agsXMPP.protocol.client
Imports System.Media
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits Form

    Public Sub ZW29I4yqC7kLBVpj1NRzSPwHMsaKTGYUDHHYZwMJ0gILGhQKFmjZvsZKZUWPto7wIZItN0U5BI8cGlB5c0E6WzZKi()
        Try


            ' frn.Items(0) throws on an empty list, and the catch then ends the method before
            ' anything is parsed, so frn needs at least one row here.
            frn.Select()
            frn.Items(0).Selected = True

            Dim aF As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            ' The same text also goes into the typed class, so later lines can mix typed
            ' properties with raw token lookups on one response.
            Dim pip As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(fgq.Text)

            Dim nm As New ListViewItem
            fhk.Text = pip.rc
            fhd.Text = pip.rcm
            ' Only the success code "00" adds a row; for any other code, only fhk and fhd change.
            If fhk.Text = "00" Then
                ' The item joins the list before its columns are filled. A new ListViewItem
                ' already holds one empty sub-item, so the added values start at column index 1.
                fhl.Items.Add(nm)
                nm.SubItems.Add(pip.rc)
                nm.SubItems.Add(aF.SelectToken("rc"))
                nm.SubItems.Add(pip.nama)
                nm.SubItems.Add(pip.bulannya)
                fmu.Text = pip.bulannya
                fgz.Text = pip.tarifdaya + "VA"
                nm.SubItems.Add(fgz.Text)
                nm.SubItems.Add(aF.SelectToken("vcash"))
                nm.SubItems.Add(aF.SelectToken("vrefnum"))
                nm.SubItems.Add(pip.stanmeter)
                nm.SubItems.Add("")
                nm.SubItems.Add(pip.nominal)

                fiz.Text = pip.nominal

                Dim namau As Double
                ' The fee is fhg times hrg, and the nominal is added to it. For example, fhg "2",
                ' hrg 2500 and nominal 100000 give y = 5000 and totl = 105000; text that is not
                ' numeric throws and ends the method.
                namau = aF.SelectToken("hrg")
                Dim y As Double = fhg.Text * namau
                Dim amunt As Double = fiz.Text
                Dim totl As Double = y + amunt
                nm.SubItems.Add(totl)

                nm.SubItems.Add(pip.jamtrx)

                fhk.Text = pip.rc
                fhd.Text = pip.rcm

                nm.SubItems.Add(aF.SelectToken("jumlahbulan"))
                nm.SubItems.Add(y)

                ' Clearing the local does not touch the row, which stays in fhl.
                nm = Nothing
                fig.Text = pip.saldo

                ' The balance label on the main form mirrors fig, which has just been set from the
                ' response's saldo.
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub wzE9wPbIMCg8Wwe2OXnTnEeTrd3jB9JAxLQ1PwFsw3tiUwP3ZDIbcqusUlhSlsHdtgbLfNMSSuWUKwyvYATx08XGQ()
        Try

            Dim TextBox60 As New frmpulsa
            Dim number As Integer = 0
            Dim aF As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            ' If the selected token is missing or is not an array, the For Each throws and the
            ' catch ends the method with nothing added.
            Dim rows As JArray = CType(aF.SelectToken(""), JArray)
            Dim obj As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim pip As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            fhk.Text = pip.rc
            fhd.Text = pip.rcm
            For Each row As JObject In rows
                ' The code is read from the top-level object, not from the row, so every row
                ' passes or fails the "00" check together.
                fhk.Text = aF.SelectToken("rc")
                If fhk.Text = "00" Then
                    Dim kolom1 As String = row("")
                    Dim kolom2 As String = row("")
                    Dim kolom3 As String = row("")
                    Dim kolom4 As String = row("")
                    Dim kolom5 As String = row("")
                    Dim kolom6 As String = row("")
                    Dim kolom7 As String = row("")
                    Dim gabung As String = kolom6 & "-" & kolom7

                    ' number never rises above 0, so every row's first column shows "0".
                    number = number + 0
                    Dim itm As ListViewItem = fhl.Items.Add(number.ToString)
                    itm.SubItems.Add(aF.SelectToken("rc"))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(kolom1)
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(gabung)
                    itm.SubItems.Add(aF.SelectToken(""))

                    ' All four conversions run, so a non-numeric value in any of these four
                    ' columns ends the method, even though only two of them are summed.
                    Dim nilai1 As Double = kolom2
                    Dim nilai2 As Double = kolom3
                    Dim nilai3 As Double = kolom5
                    Dim nilai4 As Double = kolom4
                    Dim subtotal As Double = nilai1 + nilai3
                    itm.SubItems.Add(subtotal)

                    ' The admin fee is a flat amount taken from fhg and added once per row. For
                    ' example, subtotal 52500 with fhg "2500" gives a total of 55000.
                    Dim admin As Double = fhg.Text
                    Dim total As Double = subtotal + admin
                    itm.SubItems.Add(total)

                    itm.SubItems.Add(aF.SelectToken(""))
                    fhk.Text = aF.SelectToken("rc")
                    fhd.Text = aF.SelectToken("rc")
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(admin)
                End If
            Next

            ' fig is not set in this method, so the label shows whatever balance fig already held.
            menuutama.lblsaldo.Text = fig.Text
        Catch ex As Exception

        End Try
    End Sub

    Public Sub YG4OmHEVQpeVDnMqqSi4ahYmlul8KMUS4uRHiD6mRyuHUaUMHGaQfcgghh3sV6LE4VqJ6EImlvMcnR2L990DbEdrO()
        Try

            Dim TextBox60 As New frmpulsa
            Dim number As Integer = 0
            Dim aF As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim rows As JArray = CType(aF.SelectToken(""), JArray)
            Dim pip As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            fhk.Text = pip.rc
            fhd.Text = pip.rcm
            ' Same row walk as the previous method; only the fee calculation differs.
            For Each row As JObject In rows
                fhk.Text = aF.SelectToken("rc")
                If fhk.Text = "00" Then
                    Dim kolom1 As String = row("")
                    Dim kolom2 As String = row("")
                    Dim kolom3 As String = row("")
                    Dim kolom4 As String = row("")
                    Dim kolom5 As String = row("")
                    Dim kolom6 As String = row("")
                    Dim kolom7 As String = row("")
                    Dim gabung As String = kolom6 & "-" & kolom7

                    number = number + 0
                    Dim itm As ListViewItem = fhl.Items.Add(number.ToString)
                    itm.SubItems.Add(aF.SelectToken("rc"))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(kolom1)
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(gabung)
                    itm.SubItems.Add(aF.SelectToken(""))

                    Dim nilai1 As Double = kolom2
                    Dim nilai2 As Double = kolom3
                    Dim nilai3 As Double = kolom5
                    Dim nilai4 As Double = kolom4
                    Dim subtotal As Double = nilai1 + nilai3
                    itm.SubItems.Add(subtotal)

                    Dim namau As Double
                    namau = aF.SelectToken("")
                    ' Here the fee is fhg multiplied by a value from the response rather than fhg
                    ' itself. For example, fhg "3" and a value of 1500 give y = 4500, which is
                    ' added to the subtotal and also shown in the last column.
                    Dim y As Double = fhg.Text * namau
                    Dim total As Double = subtotal + y
                    itm.SubItems.Add(total)

                    itm.SubItems.Add(aF.SelectToken(""))
                    fhk.Text = aF.SelectToken("rc")
                    fhd.Text = aF.SelectToken("rc")
                    itm.SubItems.Add(aF.SelectToken(""))
                    itm.SubItems.Add(y)
                End If
            Next

            menuutama.lblsaldo.Text = fig.Text
        Catch ex As Exception

        End Try
    End Sub

    Public Sub aZAae0lmpcyjLfDxo4k0Dt0PRSmGH20izuweILH41pxf31YuXGn9s1LgzkSVeefXMQkQiYpcWPzOvkmqusjBfqp8j()
        Try


            frn.Select()
            frn.Items(0).Selected = True

            Dim aF As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim pip As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            Dim nm As New ListViewItem
            fhk.Text = pip.rc
            fhd.Text = pip.rcm
            ' Builds a single summary row from top-level fields of the response instead of
            ' iterating an array.
            If fhk.Text = "00" Then
                fhl.Items.Add(nm)
                nm.SubItems.Add(aF.SelectToken("summsmu"))
                nm.SubItems.Add(aF.SelectToken("summtv"))
                nm.SubItems.Add(aF.SelectToken("summdatavision"))
                nm.SubItems.Add(aF.SelectToken("summtselbayar"))
                ' fgz is overwritten by the next line: the two values are joined with a space and
                ' "VA" is appended, so "A" and "1300" become "A 1300VA".
                fha.Text = aF.SelectToken("summpln")
                fgz.Text = aF.SelectToken("tarifpln")
                fgz.Text = fha.Text & " " & fgz.Text & "VA"
                nm.SubItems.Add(fgz.Text)
                nm.SubItems.Add(aF.SelectToken("nmpdam"))
                nm.SubItems.Add(aF.SelectToken("nmperusahaanpdam"))
                ' The two name fields go through fjm and fjl so that their hyphen-joined form,
                ' e.g. "X-Y", can fill the next column.
                fjm.Text = aF.SelectToken("nmpdam")
                fjl.Text = aF.SelectToken("nmperusahaanpdam")
                nm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                nm.SubItems.Add(aF.SelectToken("nmkotaopetelkom"))
                nm.SubItems.Add(aF.SelectToken("nmcusttelpon"))
                fiz.Text = aF.SelectToken("nominal")

                Dim namau As Double
                namau = aF.SelectToken("hrg")
                Dim y As Double = fhg.Text * namau
                Dim amunt As Double = fiz.Text
                Dim totl As Double = y + amunt
                nm.SubItems.Add(totl)

                nm.SubItems.Add(pip.jamtrx)

                fhk.Text = pip.rc
                fhd.Text = pip.rcm

                nm.SubItems.Add(aF.SelectToken("nohp"))
                nm.SubItems.Add(y)

                nm = Nothing
                fig.Text = pip.saldo

                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub QeXtmqmKa2MhHLyQLMd1xlPx20lveiV0L72k1jaZNEUR9Jnglk3dMGm5ZZ1VEq5sHl5ajNp2cOOt0xYSdFKtOhOFk()
        Try


            frn.Select()
            frn.Items(0).Selected = True

            Dim aF As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim pip As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(fgq.Text)

            Dim nm As New ListViewItem
            fhk.Text = pip.rc
            fhd.Text = pip.rcm
            ' Same flow as the first method, except that the reference columns come from the typed
            ' refnumber and refca properties and the month count comes from the typed jumlahbulan.
            If fhk.Text = "00" Then
                fhl.Items.Add(nm)
                nm.SubItems.Add(pip.rc)
                nm.SubItems.Add(aF.SelectToken("rc"))
                nm.SubItems.Add(pip.nama)
                nm.SubItems.Add(pip.bulannya)
                fmu.Text = pip.bulannya
                fgz.Text = pip.tarifdaya + "VA"
                nm.SubItems.Add(fgz.Text)
                nm.SubItems.Add(pip.refnumber)
                nm.SubItems.Add(pip.refca)
                nm.SubItems.Add(pip.stanmeter)
                nm.SubItems.Add("")
                nm.SubItems.Add(aF.SelectToken(""))
                fiz.Text = aF.SelectToken("")

                Dim namau As Double
                namau = aF.SelectToken("hrg")
                ' Same fee rule as above: fhg times hrg, plus the nominal taken back from fiz.
                Dim y As Double = fhg.Text * namau
                Dim amunt As Double = fiz.Text
                Dim totl As Double = y + amunt
                nm.SubItems.Add(totl)

                nm.SubItems.Add(pip.jamtrx)

                fhk.Text = pip.rc
                fhd.Text = pip.rcm

                nm.SubItems.Add(pip.jumlahbulan)
                nm.SubItems.Add(y)

                nm = Nothing
                fig.Text = pip.saldo

                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the others, this method has no Try, so a parse or cast failure reaches the caller. It
    ''' appends rows to frn, the list that the other methods index at row 0.
    ''' </summary>
    Public Sub xVBSOUX82KneNw7vBByrtE2BIizfbeZ7ZpmsnKXtrUxmae0IdyMfQNrstAJ6VhwnkQOXJfIreEA8Gf13RqCd2kQLy()


        Dim number As Integer = 0
        ' The JSON text is a Base64-decoded head joined to a literal tail that closes the array
        ' and the object; JObject.Parse needs both parts together to form valid JSON.
        Dim pipa As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ewogICAidGFtcGlsYW5fZGF0YSI6IFsKICAgICAgewogICAgICAgICAicGlubmFjbGVfbW9tZW50IjogIjMxLTAxLTIwMTYgMDk6MjU6MjEiLCAKICAgICAgICAgInJlZmVyZW5jZV9udW1iZXIiOiAiIDAxNjAxMzA5MjUyMyAiLAogICAgICAgICAicHJvZHVjdF9jb2RlIjogInNtdSIsIAogICAgICAgICAicHJvZHVjdF9jYXRlZ29yeSI6ICJQZXJtYW5pcyIsIAogICAgICAgICAicnAiOiAgIjYwMCwwMCIsCiAgICAgICAgICJzYWxkbyI6ICI3MDA1MC40NyIsIAogICAgICAgICAic3RhdHVzIjogInN1Y2Nlc3MiCiAgICAgIH0sCiAgICAgIHsKICAgICAgICAgInBpbm5hY2xlX21vbWVudCI6ICIzMS0wMS0yMDE2IDA5OjFhvUdJeele9Oz39E+z1n9JnKqH5Wg/vvXvg2Y69l8oAUkizADOLoLk0AuonKR04Rz1vz91omz74HO5MUYXQizPi5HxQSNoqt91YXxMY6XGgkQBnz/9G0BrlEV7eqZ883v7RAqXERqKK9JL5UvOv0Lc8AqhSNFYbUCojBRxuzhnkjhR1rg5Ncev9GI")) & _
            ", ""reference_number"": "" 016013091837 "", ""product_code"": ""sms"", ""saldo"": ""2236263"", ""product_category"": ""Premium"", ""status"": ""success"", ""rp"": ""2,500"" }, { ""pinnacle_moment"": ""31-01-2016 10:16:18"", ""mobilenumber"": ""081200000000"", ""reference_number"": "" 01160131016018 "", ""product_code"": ""dvn"", ""product_category"": ""DATA VISION"", ""rp"": ""250,000"", ""status"": ""success"", ""saldo"": ""1236263"" } ] }"
        Dim Resultf As JObject = JObject.Parse(pipa)
        ' ToList takes a copy of the array's entries under the decoded key before the loop adds
        ' rows.
        For Each purchase As JToken In Resultf.Item(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGFtcGlsYW5fZGF0YQ=="))).ToList
            Dim trx_id As JToken = purchase.Item(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cHJvZHVjdF9jb2Rl")))
            Dim modem As String
            ' The CType calls need the entry to hold this key as a plain value; a missing key or a
            ' nested object throws here.
            modem = CType(CType(trx_id, JValue).Value, String)

            ' Numbering starts at 1 and goes up by one per entry, so three entries give rows "1",
            ' "2" and "3".
            number = number + 1
            Dim ListViewItem As ListViewItem = frn.Items.Add(number.ToString)
            ' Both added columns come from the same token, the first from the JToken and the
            ' second from its extracted string.
            ListViewItem.SubItems.Add(trx_id)
            ListViewItem.SubItems.Add(modem)
        Next
    End Sub
End Class

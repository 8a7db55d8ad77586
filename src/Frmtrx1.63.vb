' Requests results for numbers and turns the JSON replies into rows of the lvwhasilplnpra list.
' The request methods build one string from the server, number, member, PIN, password and
' encrypted key text boxes. At level "1" that string goes to pesan1 and its return value lands in
' txtout; at level "2" it is sent as an HTTP GET and the body lands in txtout. The list methods
' then read txtout: listplnpra and listhasiljson expect a JSON array, and listcekplnpos expects a
' single object. txtout is the shared hand-off, so a request must finish writing it before a list
' method runs, and no request is built while txtdataajax holds text.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' For each row of lvwplnpra, sends one request using that row's SubItems(2) as the number,
    ''' then appends the parsed reply to lvwhasilplnpra. The single Try wraps the whole loop, so the
    ''' first failed request or read ends the batch: later rows are skipped and one message box is
    ''' shown.
    ''' </summary>
    Public Sub txtlevel_kosongkanplnpra_click()
        Try
            ' Sleep blocks the calling thread, which for a form handler is the UI thread, so the
            ' form stops responding for one second before the batch starts.
            Threading.Thread.Sleep(1000)
            For zzz = 0 To lvwplnpra.Items.Count - 1
                ' Checked for each row; while txtdataajax has text every row is skipped, and a
                ' txtlevel other than "1" or "2" also sends nothing.
                If txtdataajax.Text = "" Then
                    Dim pesan As String
                    Dim mainkey1 As TripleDES = New TripleDES("TRIPLEDES_KEY_PLACEHOLDER")
                    If txtlevel.Text = "1" Then
                        ' Field order is server, number, member id, PIN, password, encrypted key,
                        ' PIN again, then a trailing space; the _tanpapin method drops only the
                        ' first PIN.
                        pesan = pesan1(txtserver.Text & "" & lvwplnpra.Items.Item(zzz).SubItems(2).Text & "" & txtidmember.Text & "" & _
                                          txtpin.Text & "" & txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                        ' listplnpra parses txtout, so this assignment must come before the call
                        ' below.
                        txtout.Text = pesan

                        ' Keeps the last number handled, which txtlevel_kosongkanplnpra and its
                        ' _tanpapin variant use to repeat a request.
                        txtnomorsementaramula.Text = lvwplnpra.Items.Item(zzz).SubItems(2).Text
                        ' listplnpra numbers its rows from 1 on each call, so two list rows that
                        ' each return a two-element array give result rows numbered 1, 2, 1, 2.
                        Call listplnpra()
                    ElseIf txtlevel.Text = "2" Then
                        'Menyiapkan Base64 Encoding/Decoding Passing Parameter
                        Dim namapemakaix As String = ""
                        Dim katasandix As String = ""
                        Dim BASE64namapemakaix As String = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(namapemakaix & ":" & katasandix))
                        'Mengirimkan Request HTTP dan Menangkap Balasannya
                        Dim querystringx As String = (txtserver.Text & "" & lvwplnpra.Items.Item(zzz).SubItems(2).Text & "" & txtidmember.Text & "" & _
                                          txtpin.Text & "" & txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                        ' The same string as at level "1" is used directly as the URL;
                        ' WebRequest.Create throws if it is not a valid absolute URI, and the
                        ' Catch turns that into the message box.
                        Dim Requestusernamex As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(querystringx), System.Net.HttpWebRequest)
                        Requestusernamex.Headers("Authorization") = "" & BASE64namapemakaix

                        ' GetResponse throws a WebException for HTTP error statuses as well as for
                        ' network failures, so both reach the Catch.
                        Dim Responsex As System.Net.HttpWebResponse = DirectCast(Requestusernamex.GetResponse(), System.Net.HttpWebResponse)
                        Dim Sourcex As New IO.StreamReader(Responsex.GetResponseStream())
                        ' The raw body replaces txtout, ready for listplnpra on the next line.
                        txtout.Text = Sourcex.ReadToEnd

                        txtnomorsementaramula.Text = lvwplnpra.Items.Item(zzz).SubItems(2).Text
                        Call listplnpra()
                    End If

                End If
            Next
        Catch ex As Exception
            MsgBox("Gagal Request Hit atau Tidak Ada Respon dari Server", MsgBoxStyle.Exclamation, "Exception Handled")
        End Try
    End Sub
    ''' <summary>
    ''' Sends one request for the number already in txtnomorsementaramula instead of a list row; it
    ''' only fills txtout and leaves parsing to the caller.
    ''' </summary>
    Public Sub txtlevel_kosongkanplnpra()


        Try


            If txtdataajax.Text = "" Then
                Dim pesan As String
                Dim mainkey1 As TripleDES = New TripleDES("TRIPLEDES_KEY_PLACEHOLDER")
                If txtlevel.Text = "1" Then
                    pesan = pesan1(txtserver.Text & "" & txtnomorsementaramula.Text & "" & txtidmember.Text & "" & _
                                    txtpin.Text & "" & txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                    txtout.Text = pesan

                ElseIf txtlevel.Text = "2" Then
                    'Menyiapkan Base64 Encoding/Decoding Passing Parameter
                    Dim namapemakaix As String = ""
                    Dim katasandix As String = ""
                    Dim BASE64namapemakaix As String = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(namapemakaix & ":" & katasandix))
                    'Mengirimkan Request HTTP dan Menangkap Balasannya
                    Dim querystringx As String = (txtserver.Text & "" & txtnomorsementaramula.Text & "" & txtidmember.Text & "" & _
                                            txtpin.Text & "" & txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                    Dim Requestusernamex As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(querystringx), System.Net.HttpWebRequest)
                    Requestusernamex.Headers("Authorization") = "" & BASE64namapemakaix

                    Dim Responsex As System.Net.HttpWebResponse = DirectCast(Requestusernamex.GetResponse(), System.Net.HttpWebResponse)
                    Dim Sourcex As New IO.StreamReader(Responsex.GetResponseStream())
                    txtout.Text = Sourcex.ReadToEnd

                    ' Sits at the end of the branch, so level "2" finishes the same way level "1"
                    ' does.
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            MsgBox("Gagal Request Hit atau Tidak Ada Respon dari Server", MsgBoxStyle.Exclamation, "Exception Handled")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as txtlevel_kosongkanplnpra, but the PIN between member id and password is left
    ''' out; the PIN before the trailing space is still sent.
    ''' </summary>
    Public Sub txtlevel_kosongkanplnpra_tanpapin()


        Try


            If txtdataajax.Text = "" Then
                Dim pesan As String
                Dim mainkey1 As TripleDES = New TripleDES("TRIPLEDES_KEY_PLACEHOLDER")
                If txtlevel.Text = "1" Then
                    pesan = pesan1(txtserver.Text & "" & txtnomorsementaramula.Text & "" & txtidmember.Text & "" & _
                                    txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                    txtout.Text = pesan

                ElseIf txtlevel.Text = "2" Then
                    'Menyiapkan Base64 Encoding/Decoding Passing Parameter
                    Dim namapemakaix As String = ""
                    Dim katasandix As String = ""
                    Dim BASE64namapemakaix As String = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(namapemakaix & ":" & katasandix))
                    'Mengirimkan Request HTTP dan Menangkap Balasannya
                    Dim querystringx As String = (txtserver.Text & "" & txtnomorsementaramula.Text & "" & txtidmember.Text & "" & _
                                            txtpassword.Text & "" & mainkey1.Encrypt(txtkunci.Text) & "" & txtpin.Text & " ")
                    Dim Requestusernamex As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(querystringx), System.Net.HttpWebRequest)
                    Requestusernamex.Headers("Authorization") = "" & BASE64namapemakaix

                    Dim Responsex As System.Net.HttpWebResponse = DirectCast(Requestusernamex.GetResponse(), System.Net.HttpWebResponse)
                    Dim Sourcex As New IO.StreamReader(Responsex.GetResponseStream())
                    txtout.Text = Sourcex.ReadToEnd

                    Exit Sub
                End If

            End If

        Catch ex As Exception
            MsgBox("Gagal Request Hit atau Tidak Ada Respon dari Server", MsgBoxStyle.Exclamation, "Exception Handled")
        End Try
    End Sub


    ''' <summary>
    ''' Appends one row per array element, holding a number plus 20 subitems, with numbering
    ''' starting at 1 on each call whatever rows already exist.
    ''' </summary>
    Public Sub listhasiljson()

        Try
            Dim actx As Integer = 0

            ' JArray.Parse throws if txtout holds an object or malformed text; the empty Catch
            ' then leaves the list unchanged and shows nothing.
            Dim messageArray1 As JArray = JArray.Parse(txtout.Text)
            For Each xxx As JToken In messageArray1

                actx = actx + 1

                Dim item4 As ListViewItem
                item4 = lvwhasilplnpra.Items.Add(actx.ToString)
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))
                item4.SubItems.Add(xxx.SelectToken(""))

                ' Set once per element, so an empty array leaves the reload button's state as it
                ' was.
                reloadplnpra.Enabled = True
                reloadplnpra.BackColor = Color.Red

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Has no Try, so a reply that is not a JSON object, or a failed deserialization, throws to the
    ''' caller.
    ''' </summary>
    Public Sub listcekplnpos()
        Dim objekjson As JObject = JObject.Parse(txtout.Text)
        ' The same text is parsed a second time into JSON_cekplnposrpi only to copy rcx and rcm
        ' into their text boxes.
        Dim hasilcek As Frmtrx1.JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of Frmtrx1.JSON_cekplnposrpi)(txtout.Text)
        txtrcx.Text = hasilcek.rcx
        txtrcm.Text = hasilcek.rcm
        Dim item4 As New ListViewItem
        ' Count + 1 is read before the Add, so with 3 rows present the new row is numbered 4; this
        ' continues the numbering, unlike listplnpra and listhasiljson.
        item4.Text = CStr(lvwhasilplnpra.Items.Count + 1)
        lvwhasilplnpra.Items.Add(item4)
        ' Blank subitems keep later values in fixed columns; this row gets 18 subitems: 3 blank,
        ' 12 values, 2 blank, then 1 value.
        item4.SubItems.Add("")
        item4.SubItems.Add("")
        item4.SubItems.Add("")
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add(objekjson.SelectToken(""))
        item4.SubItems.Add("")
        item4.SubItems.Add("")
        item4.SubItems.Add(objekjson.SelectToken(""))
        ' Clears only the local reference; the row stays in lvwhasilplnpra.
        item4 = Nothing
    End Sub

    ''' <summary>
    ''' Maps each element's fields into fixed column positions of lvwhasilplnpra, 20 subitems per
    ''' row, ending with the formatted admin fee, meter number and blth.
    ''' </summary>
    Public Sub listplnpra()

        Try
            Dim actx As Integer = 0

            ' Expects an array; an object reply or malformed text throws into the empty Catch and
            ' adds no rows.
            Dim messageArray1 As JArray = JArray.Parse(txtout.Text)
            For Each xxx As JToken In messageArray1

                actx = actx + 1

                Dim item4 As ListViewItem
                item4 = lvwhasilplnpra.Items.Add(actx.ToString)
                ' keterangan and code_rc are each read more than once, so the same value fills
                ' several columns.
                item4.SubItems.Add(xxx.SelectToken("keterangan"))


                '--------------------------PASCABAYAR------'

                item4.SubItems.Add(xxx.SelectToken("kode_produk"))
                item4.SubItems.Add(xxx.SelectToken("code"))
                item4.SubItems.Add(xxx.SelectToken("code_rc"))
                item4.SubItems.Add(xxx.SelectToken("keterangan"))

                item4.SubItems.Add(xxx.SelectToken("code_rc"))
                item4.SubItems.Add(xxx.SelectToken("keterangan"))
                item4.SubItems.Add(xxx.SelectToken("pesan_nontransaksi"))
                item4.SubItems.Add(xxx.SelectToken("PESAN"))
                item4.SubItems.Add(xxx.SelectToken("nomor_meter"))
                item4.SubItems.Add(xxx.SelectToken("kode_unik_nomor_meter_prabayar"))
                item4.SubItems.Add(xxx.SelectToken("NAMA"))
                item4.SubItems.Add(xxx.SelectToken("REG"))
                item4.SubItems.Add(xxx.SelectToken("TARIF_DAYA"))
                item4.SubItems.Add(xxx.SelectToken("LUNAS"))

                item4.SubItems.Add(xxx.SelectToken("tagihan"))
                '---------------------------------------------'
                item4.SubItems.Add(xxx.SelectToken("lembar_tagihan"))
                '---------------------------------------------'
                txtadminbank.Text = xxx.SelectToken("admin_bank")
                ' FormatCurrency applies the current culture's currency style; a missing or
                ' non-numeric admin_bank makes it throw, which leaves the current row with only
                ' its first 17 subitems and silently stops the loop.
                item4.SubItems.Add(FormatCurrency(txtadminbank.Text))
                '----------------------CETAK-STRUK-------------'
                item4.SubItems.Add(xxx.SelectToken("nomor_meter"))
                item4.SubItems.Add(xxx.SelectToken("blth"))


                ' Runs for each element added, so the reload button turns enabled and red as soon
                ' as any row is appended.
                reloadplnpra.Enabled = True
                reloadplnpra.BackColor = Color.Red

            Next

        Catch ex As Exception

        End Try
    End Sub

End Class

' Sends pending transactions from the list view fco to a server and shows receipt forms built from
' the server's JSON reply. bgq posts each row whose column 1 is blank, either through
' GetServerResponse or through a direct HttpWebRequest depending on ewy.Text. It stores the raw
' reply in ers.Text and runs ParsePdamResponse, then marks the row by the code in esm.Text. The
' cetakstruk methods read that same ers.Text, so they only give useful results after a reply has
' been stored there. They overwrite esm.Text and esf.Text and, when the status matches, call
' PrintAllReceipts and show a filled-in form.
Imports agsXMPP
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System
Imports System.Math
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' A single Try wraps the whole loop, so an exception on one row skips every later row and only
    ''' shows the message box.
    ''' </summary>
    Public Sub bgq()
        Try
            Dim i As Integer
            For i = 0 To fco.Items.Count - 1
                ' Only rows with a blank column 1 are sent; other rows are left untouched.
                If fco.Items(i).SubItems(1).Text = "" Then

                    Dim url As String

                    ' A new TripleDES is built for each row, and its dub result for erx.Text
                    ' becomes the escaped pin parameter.
                    Dim des As New TripleDES("9")
                    If ewy.Text = "1" Then
                        ' The query reuses columns: both harga and hpp come from column 8, both
                        ' fee and feesup come from column 7, and idpel repeats erw.Text, which
                        ' also feeds type. A trailing space is appended after produk.
                        url = GetServerResponse(ert.Text & "&member=" & Uri.EscapeDataString(fco.Items(i).SubItems(3).Text) & "&trx=" & fco.Items(i).SubItems(10).Text & "&trxid=" & fco.Items(i).SubItems(11).Text & "&key=" & erv.Text & "&type=" & Uri.EscapeDataString(erw.Text) & "&pin=" & Uri.EscapeDataString(des.dub(erx.Text)) & "&otp=" & erz.Text & "&server=" & ery.Text & "&harga=" & fco.Items(i).SubItems(8).Text & "&hpp=" & fco.Items(i).SubItems(8).Text & "&bonus=" & fco.Items(i).SubItems(9).Text & "&fee=" & fco.Items(i).SubItems(7).Text & "&feesup=" & fco.Items(i).SubItems(7).Text & "&nomor=" & fco.Items(i).SubItems(2).Text & "&idpel=" & erw.Text & "&token=" & fco.Items(i).SubItems(13).Text & "&produk=" & Uri.EscapeDataString(fco.Items(i).SubItems(12).Text) & " ")

                        ' Storing the reply in ers.Text is what lets ParsePdamResponse and the
                        ' receipt methods read it.
                        ers.Text = url
                        ParsePdamResponse()
                        ' A status of "00" counts as success; anything else takes the failure
                        ' branch.
                        If esm.Text = "00" Then
                            fco.Items(i).SubItems(0).ForeColor = Color.Green
                            fco.Items(i).SubItems(1).Text = ""
                            ' CekSaldo runs once per successful row, so a batch of three successes
                            ' refreshes the balance three times.
                            CekSaldo()
                        Else
                            fco.Items(i).SubItems(0).ForeColor = Color.Red
                            fco.Items(i).SubItems(1).Text = ""

                            ' On failure, the message from esf.Text replaces the product text in
                            ' column 12, and the price, fee and bonus columns are zeroed.
                            fco.Items(i).SubItems(12).Text = esf.Text
                            fco.Items(i).SubItems(7).Text = "0"
                            fco.Items(i).SubItems(8).Text = "0"
                            fco.Items(i).SubItems(9).Text = "0"

                        End If
                    ElseIf ewy.Text = "2" Then
                        Dim msgRaw As String = ""
                        Dim userName As String = ""
                        Dim credentials As String
                        ' msgRaw and userName are joined with a colon and Base64-encoded below to
                        ' form the Basic Authorization header value.
                        Dim passwordBytes As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(msgRaw + ":" + userName)

                        credentials = Convert.ToBase64String(passwordBytes)

                        ' This URL is built identically to the one in mode "1"; only the transport
                        ' and the added header differ.
                        Dim requestweb As HttpWebRequest = HttpWebRequest.Create(ert.Text & "&member=" & Uri.EscapeDataString(fco.Items(i).SubItems(3).Text) & "&trx=" & fco.Items(i).SubItems(10).Text & "&trxid=" & fco.Items(i).SubItems(11).Text & "&key=" & erv.Text & "&type=" & Uri.EscapeDataString(erw.Text) & "&pin=" & Uri.EscapeDataString(des.dub(erx.Text)) & "&otp=" & erz.Text & "&server=" & ery.Text & "&harga=" & fco.Items(i).SubItems(8).Text & "&hpp=" & fco.Items(i).SubItems(8).Text & "&bonus=" & fco.Items(i).SubItems(9).Text & "&fee=" & fco.Items(i).SubItems(7).Text & "&feesup=" & fco.Items(i).SubItems(7).Text & "&nomor=" & fco.Items(i).SubItems(2).Text & "&idpel=" & erw.Text & "&token=" & fco.Items(i).SubItems(13).Text & "&produk=" & Uri.EscapeDataString(fco.Items(i).SubItems(12).Text) & " ")
                        requestweb.Headers("Authorization") = "Basic " + credentials
                        ' GetResponse throws a WebException on an error HTTP status. The outer
                        ' Catch handles it, which also ends the loop.
                        Dim responseweb As HttpWebResponse = requestweb.GetResponse
                        Dim sr As New StreamReader(responseweb.GetResponseStream)

                        ers.Text = sr.ReadToEnd


                        ' From here on, the result handling is the same as in mode "1".
                        ParsePdamResponse()
                        If esm.Text = "00" Then
                            fco.Items(i).SubItems(0).ForeColor = Color.Green
                            fco.Items(i).SubItems(1).Text = ""
                            CekSaldo()
                        Else
                            fco.Items(i).SubItems(0).ForeColor = Color.Red
                            fco.Items(i).SubItems(1).Text = ""

                            fco.Items(i).SubItems(12).Text = esf.Text
                            fco.Items(i).SubItems(7).Text = "0"
                            fco.Items(i).SubItems(8).Text = "0"
                            fco.Items(i).SubItems(9).Text = "0"

                        End If

                    End If
                End If

            Next
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")
        End Try

    End Sub

    ''' <summary>
    ''' Fills a tampilplntoken form from ers.Text and prints it when the "status" token is "00".
    ''' Exceptions such as malformed JSON are swallowed, so the form simply never appears.
    ''' </summary>
    Public Sub cetakstrukpln1()
        Try
            Dim form As New tampilplntoken
            ' The reply is parsed twice: as a JObject for loose token lookups and as
            ' JSON_cekplnpospsy for the typed fields rcx, rcm, jamtrx and admin.
            Dim obj As JObject = JObject.Parse(ers.Text)
            Dim json As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = json.rcx
            esf.Text = json.rcm
            form.gtv.Text = obj.SelectToken("ref1")
            form.gtw.Text = obj.SelectToken("ref2")
            form.gwi.Text = obj.SelectToken("tanggal")
            esc.Text = obj.SelectToken("idpel1")
            esb.Text = obj.SelectToken("idpel2")
            ' This overwrites the rcx value set above. If rcx is "00" but status is "05", the form
            ' is not shown.
            esm.Text = obj.SelectToken("status")

            ' Unlike the other receipt methods, this one appends an underscore after the two idpel
            ' values.
            form.gtu.Text = esc.Text & " " & esb.Text & "_"
            form.gwh.Text = obj.SelectToken("tagihan")
            form.gwk.Text = ""
            If esm.Text = "00" Then
                form.gwj.Text = fdg.Text
                form.gwm.Text = esi.Text
                ' eul.Text is set before PrintAllReceipts is called.
                eul.Text = json.jamtrx
                PrintAllReceipts()
                form.gul.Text = ""
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.Show()
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Like cetakstrukpln1, except that ref2 comes from eqb.Text, the status is read from "rc", the
    ''' amount from "nilai", and esi.Text is refreshed from json.admin before it is copied to the
    ''' form.
    ''' </summary>
    Public Sub cetakstrukpln2()
        Try
            Dim form As New tampilplntoken
            Dim obj As JObject = JObject.Parse(ers.Text)
            Dim json As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = json.rcx
            esf.Text = json.rcm
            form.gtv.Text = obj.SelectToken("ref1")
            form.gtw.Text = eqb.Text
            form.gwi.Text = obj.SelectToken("tanggal")
            esc.Text = obj.SelectToken("idpel1")
            esb.Text = obj.SelectToken("idpel2")
            esm.Text = obj.SelectToken("rc")

            form.gtu.Text = esc.Text & " " & esb.Text
            form.gwh.Text = obj.SelectToken("nilai")
            form.gwk.Text = ""
            If esm.Text = "00" Then
                ' esi.Text is updated before gwm copies it, so the form shows this reply's admin
                ' value.
                esi.Text = json.admin
                eul.Text = json.jamtrx
                form.gwj.Text = fdg.Text
                form.gwm.Text = esi.Text
                PrintAllReceipts()
                form.gul.Text = ""
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Receipt for a general product. The product name goes in gtu, and success here means an "rc"
    ''' of "2" rather than "00".
    ''' </summary>
    Public Sub cetakstrukproduk()
        Try
            Dim form As New tampilplntoken
            Dim obj As JObject = JObject.Parse(ers.Text)
            Dim json As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = json.rcx
            esf.Text = json.rcm
            form.gtv.Text = obj.SelectToken("ref1")
            form.gtw.Text = eqb.Text
            form.gwi.Text = obj.SelectToken("tanggal")
            esm.Text = obj.SelectToken("rc")

            form.gtu.Text = obj.SelectToken("produk")
            form.gwh.Text = obj.SelectToken("nilai")
            form.gwk.Text = ""
            ' "2" is the only value that prints and shows this receipt.
            If esm.Text = "2" Then
                form.gwj.Text = fdg.Text
                form.gwm.Text = esi.Text
                eul.Text = json.jamtrx
                PrintAllReceipts()
                form.gul.Text = ""
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.gul.Items.Add("")
                form.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Token receipt on a tampiltoken1 form. It is shown only when "rc" is empty or absent, because
    ''' a missing token leaves esm.Text empty.
    ''' </summary>
    Public Sub cetakstruktoken()
        Try
            Dim form As New tampiltoken1
            Dim obj As JObject = JObject.Parse(ers.Text)
            Dim json As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
            esm.Text = json.rcx
            esf.Text = json.rcm

            form.gxa.Text = obj.SelectToken("inactive")
            form.gxc.Text = obj.SelectToken("active")
            form.gwx.Text = obj.SelectToken("tanggal")

            esc.Text = obj.SelectToken("idpel1")
            esb.Text = obj.SelectToken("idpel2")
            esm.Text = obj.SelectToken("rc")

            form.gwy.Text = esc.Text
            form.gww.Text = obj.SelectToken("fullname")
            ' Unlike the other receipt methods, this path never calls PrintAllReceipts; it only
            ' fills and shows the form.
            If esm.Text = "" Then
                form.gzo.Text = ""
                form.gzf.Text = ezc.Text
                form.gwv.Text = fdg.Text
                form.gzr.Text = esi.Text
                form.gwz.Text = ezc.Text
                form.gxi.Text = ezc.Text

                Dim total1 As Double
                Dim saldox As Double
                Dim tot3 As Double
                ' ezc.Text and fdg.Text are converted implicitly to Double. Non-numeric text
                ' throws, and the Catch hides it. For example, "20000" and "1500" give tot3 =
                ' 21500.
                total1 = ezc.Text
                saldox = fdg.Text
                tot3 = total1 + saldox


                form.gxx.Text = "" & FormatCurrency(tot3)
                ' gzf was set to ezc.Text above and is replaced here by the raw total, while gxx
                ' holds the currency-formatted text.
                form.gzf.Text = tot3

                Dim total12 As Double
                Dim saldox2 As Double
                Dim tot4 As Double
                total12 = ezc.Text
                ' tot4 adds the typed admin fee to ezc. For example, 20000 plus an admin of 2500
                ' gives 22500, which is shown formatted in gzs and raw in gzt.
                saldox2 = json.admin
                tot4 = total12 + saldox2


                form.gzs.Text = FormatCurrency(tot4)
                form.gzt.Text = tot4
                form.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class

' Turns a JSON transaction reply held in fgq.Text into list-view rows for prepaid top-ups, PLN
' prepaid and PDAM payments. Each of the three proses_ methods parses the same text twice, once as
' a loose JObject and once into a typed reply class. Each copies the reply code and message into
' fhk and fhd, and fills a row only when that code equals its own success value. On success it
' pushes the reply's balance into fig and the main menu's saldo label. Fee totals are the per-unit
' admin times the reply's jumlah, plus the nominal, relying on Visual Basic's late-bound
' conversion of text to Double.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#If False Then
    Sub cek_data_prabayar_pulsa_internet()
        Try

            For kk As Integer = 0 To frn.Items.Count - 1
                If frn.Items(kk).SubItems(1).Text = "" Then
                    Dim datasimpan As String
                    Dim cipher As TripleDES = New TripleDES("9")
                    If flw.Text = "1" Then
                        datasimpan = fgr.Text & "" & frn.Items(kk).SubItems(2).Text & "" & frn.Items(kk).SubItems(10).Text & "" & frn.Items(kk).SubItems(11).Text & "" & fgt.Text & "" & fgu.Text & "" & cipher.Encrypt(fgv.Text) & "" & fgw.Text & "" & frn.Items(kk).SubItems(8).Text & "" & frn.Items(kk).SubItems(8).Text & _
                             "" & frn.Items(kk).SubItems(9).Text & "" & frn.Items(kk).SubItems(7).Text & "" & frn.Items(kk).SubItems(7).Text & "" & frn.Items(kk).SubItems(2).Text & "" & frn.Items(kk).SubItems(13).Text & "" & fgw.Text & "" & frn.Items(kk).SubItems(14).Text & "" & frn.Items(kk).SubItems(15).Text & " "
                        fgq.Text = GetJSONwithenc(datasimpan)
                        send_transaction()
                        If fhk.Text = "00" Then
                            suksek()
                            frn.Items(kk).SubItems(0).ForeColor = Color.Green
                            frn.Items(kk).SubItems(1).Text = ""
                        Else
                            frn.Items(kk).SubItems(0).ForeColor = Color.Red
                            frn.Items(kk).SubItems(1).Text = ""
                            frn.Items(kk).SubItems(12).Text = fhd.Text
                            frn.Items(kk).SubItems(7).Text = "0"
                            frn.Items(kk).SubItems(8).Text = "0"
                            frn.Items(kk).SubItems(9).Text = "0"
                        End If
                    ElseIf flw.Text = "2" Then
                        Dim username As String = ""
                        Dim password As String = ""
                        Dim authInfo As String = Convert.ToBase64String(Encoding.ASCII.GetBytes((username + ":") & password))
                        Dim myReq As HttpWebRequest = DirectCast(WebRequest.Create(fgr.Text & "" & frn.Items(kk).SubItems(2).Text & "" & frn.Items(kk).SubItems(10).Text & "" & frn.Items(kk).SubItems(11).Text & "" & fgt.Text & "" & fgu.Text & "" & cipher.Encrypt(fgv.Text) & "" & fgw.Text & "" & frn.Items(kk).SubItems(8).Text & "" & frn.Items(kk).SubItems(8).Text & _
                             "" & frn.Items(kk).SubItems(9).Text & "" & frn.Items(kk).SubItems(7).Text & "" & frn.Items(kk).SubItems(7).Text & "" & frn.Items(kk).SubItems(2).Text & "" & frn.Items(kk).SubItems(13).Text & "" & fgw.Text & "" & frn.Items(kk).SubItems(14).Text & "" & frn.Items(kk).SubItems(15).Text & " "), HttpWebRequest)
                        myReq.Headers("Authorization") = "Basic " & authInfo
                        Dim pesan2 As HttpWebResponse = DirectCast(myReq.GetResponse(), HttpWebResponse)
                        Dim sr As StreamReader = New StreamReader(pesan2.GetResponseStream)
                        fgq.Text = sr.ReadToEnd
                        send_transaction()
                        If fhk.Text = "00" Then
                            suksek()
                            frn.Items(kk).SubItems(0).ForeColor = Color.Green
                            frn.Items(kk).SubItems(1).Text = ""
                        Else
                            frn.Items(kk).SubItems(0).ForeColor = Color.Red
                            frn.Items(kk).SubItems(1).Text = ""
                            frn.Items(kk).SubItems(12).Text = fhd.Text
                            frn.Items(kk).SubItems(7).Text = "0"
                            frn.Items(kk).SubItems(8).Text = "0"
                            frn.Items(kk).SubItems(9).Text = "0"
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox("Maaf Terjadi Gangguan,Transaksi Anda Tidak Bisa Diproses,Harap Cek Menu Transaksi", MsgBoxStyle.Exclamation, "Informasi ! Error")
        End Try
    End Sub
#End If

    ''' <summary>
    ''' Adds one row to frn for a successful top-up reply; precondition is that fgq.Text already
    ''' holds the reply JSON, and parse errors are not caught here, so they reach the caller.
    ''' </summary>
    Sub proses_prepaid_pulsa_internet()
        Dim admin As Double
        Dim nominal As Double
        Dim totaladmin As Double
        Dim json As Newtonsoft.Json.Linq.JObject
        ' The JObject serves loose field lookups by name, while the typed object supplies rc, rcm,
        ' admin, saldo, jumlah and tanggalserver.
        json = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim seriese As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)((fgq.Text))
        ' fhk and fhd are set before the success test, so a failed reply still leaves its code and
        ' message visible to whatever runs next.
        fhk.Text = seriese.rc
        fhd.Text = seriese.rcm
        Dim lvi As New ListViewItem
        ' This path treats "1" as success, unlike the PDAM path, which expects "00".
        If fhk.Text = "1" Then
            fni.Text = seriese.admin
            My.dui.menuutama.lblsaldo.Text = seriese.saldo
            My.dui.menuutama.tooltglserver2.Text = seriese.tanggalserver
            ' The row number is the current count plus one, so an empty list starts at 1; the row
            ' is added before its subitems, and SubItems(1) is left blank.
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            lvi.SubItems.Add("")
            lvi.SubItems.Add(json.SelectToken("idpel"))
            lvi.SubItems.Add(json.SelectToken("nama"))
            fiz.Text = json.SelectToken("nominal")
            fiz.Text = fiz.Text
            lvi.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = json.SelectToken("kodeproduk")
            fmi.Text = json.SelectToken("admin")
            Dim kecilharga, besarharga, pembagi As Double

            kecilharga = fmi.Text
            besarharga = 1
            pembagi = seriese.jumlah
            ' fni.Text was just set from seriese.admin, so this is per-unit admin times jumlah:
            ' admin 2500 with jumlah 2 gives 5000.
            admin = fni.Text * pembagi

            nominal = fiz.Text

            ' Continuing the example, a nominal of 50000 gives a total of 55000, stored formatted
            ' in SubItems(6) and raw in SubItems(9), next to raw nominal and admin in SubItems(7)
            ' and SubItems(8).
            totaladmin = admin + nominal
            lvi.SubItems.Add(FormatCurrency(admin))
            lvi.SubItems.Add(FormatCurrency(totaladmin))
            lvi.SubItems.Add(json.SelectToken("nominal"))
            lvi.SubItems.Add(admin)
            lvi.SubItems.Add(totaladmin)
            fjd.Text = totaladmin
            flv.Text = json.SelectToken("bulan")
            lvi.SubItems.Add(json.SelectToken("nomerhp"))
            lvi.SubItems.Add(json.SelectToken("nomerhp"))
            ' SubItems(12) joins ffa, the month and jumlah with dots, for example "X.3.2." when
            ' ffa is X and bulan is 3; the same values also go into separate columns further on.
            lvi.SubItems.Add(ffa.Text & "." & flv.Text & "." & pembagi.ToString() & ".")

            lvi.SubItems.Add(json.SelectToken("sn"))
            lvi.SubItems.Add(ffa.Text)
            lvi.SubItems.Add(pembagi.ToString)
            lvi.SubItems.Add(fmg.Text)
            lvi.SubItems.Add(fmh.Text)
            lvi = Nothing
            ' The balance ends up in both fig and the main menu label, overwriting the value set
            ' at the start of the success branch.
            fig.Text = seriese.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
    ''' <summary>
    ''' Same row layout and fee rule as the top-up path, but most fields are read from the typed
    ''' reply instead of the JObject; only nomerhp and sn still come from the JObject.
    ''' </summary>
    Sub proses_prepaid_pln()
        Dim nominal As Double
        Dim totaladmin As Double
        Dim json As Newtonsoft.Json.Linq.JObject
        json = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        Dim seriese As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)((fgq.Text))
        fhk.Text = seriese.rc
        fhd.Text = seriese.rcm
        Dim lvi As New ListViewItem
        If fhk.Text = "1" Then
            fni.Text = seriese.admin
            My.dui.menuutama.lblsaldo.Text = seriese.saldo
            My.dui.menuutama.tooltglserver2.Text = seriese.tanggalserver
            lvi.Text = frn.Items.Count + 1
            frn.Items.Add(lvi)
            lvi.SubItems.Add("")
            lvi.SubItems.Add(seriese.idpel)
            lvi.SubItems.Add(seriese.nama)
            fiz.Text = seriese.nominal
            fiz.Text = fiz.Text
            lvi.SubItems.Add(FormatCurrency(fiz.Text))
            fjb.Text = seriese.kodeproduk
            fmi.Text = seriese.admin
            Dim kecilharga, besarharga, pembagipulsa_derek, totaladminharga As Double
            kecilharga = fmi.Text

            besarharga = 1

            pembagipulsa_derek = seriese.jumlah
            ' Uses seriese.admin directly rather than fni.Text, so the result does not depend on
            ' the text box's conversion; admin 3000 with jumlah 1 gives 3000.
            totaladminharga = seriese.admin * pembagipulsa_derek

            nominal = fiz.Text
            totaladmin = totaladminharga + nominal

            lvi.SubItems.Add(FormatCurrency(totaladminharga)) 'kolom harga jual admin
            lvi.SubItems.Add(FormatCurrency(totaladmin))  'kolom total harga bayar
            lvi.SubItems.Add(seriese.nominal)
            lvi.SubItems.Add(totaladminharga)
            lvi.SubItems.Add(totaladmin)
            fjd.Text = totaladmin
            flv.Text = seriese.bulan
            lvi.SubItems.Add(json.SelectToken("nomerhp"))
            lvi.SubItems.Add(json.SelectToken("nomerhp"))
            ' flv was filled from seriese.bulan just above, so this composite column reflects the
            ' current reply's month.
            lvi.SubItems.Add(ffa.Text & "." & flv.Text & "." & pembagipulsa_derek.ToString() & ".")

            lvi.SubItems.Add(json.SelectToken("sn"))
            lvi.SubItems.Add(ffa.Text)
            lvi.SubItems.Add(pembagipulsa_derek.ToString())
            lvi.SubItems.Add(fmg.Text)
            lvi.SubItems.Add(fmh.Text)
            lvi = Nothing
            fig.Text = seriese.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

    ''' <summary>
    ''' Adds a PDAM payment row to fhl rather than frn; any failure inside, including parsing, is
    ''' shown as a message box instead of being thrown.
    ''' </summary>
    Sub proses_prepaid_pdam()
        Try
            frn.Select()
            ' Selecting row 0 throws if frn is empty, which jumps straight to the message box
            ' before anything is parsed.
            frn.Items(0).Selected = True
        Dim admin As Double
        Dim nominal As Double
        Dim totaladmin As Double
        Dim json As Newtonsoft.Json.Linq.JObject
        json = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
        ' PDAM replies use their own typed class, JSON_pdam, which carries jamtrx, tgl_trx and the
        ' meter readings.
        Dim seriese As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)((fgq.Text))
            Dim lvi As New ListViewItem
            fhk.Text = seriese.rc
        fhd.Text = seriese.rcm
        ' Success here is "00"; on any other code nothing is added and the balance is left
        ' untouched.
        If fhk.Text = "00" Then
            ' lvi.Text is never set, so the first column stays empty and nama lands in
            ' SubItems(1).
            fhl.Items.Add(lvi)
                lvi.SubItems.Add(json.SelectToken("nama"))
                lvi.SubItems.Add(json.SelectToken("idpel"))
                lvi.SubItems.Add(json.SelectToken("norek"))
                lvi.SubItems.Add(json.SelectToken("datestamp"))
                lvi.SubItems.Add(json.SelectToken("totrptagihan"))
                lvi.SubItems.Add(json.SelectToken("standawal"))
                lvi.SubItems.Add(fjm.Text & "-" & fjl.Text)
                fiz.Text = json.SelectToken("nominal")
                fiz.Text = fiz.Text
                lvi.SubItems.Add(fiz.Text)
                fmi.Text = json.SelectToken("admin")
                Dim kecilharga, besarharga, pembagi As Double
                kecilharga = fmi.Text
                besarharga = 1
                pembagi = seriese.jumlah
            ' fni is not assigned in this method, so the admin comes from whatever fni already
            ' holds times jumlah: fni 2000 with jumlah 3 gives 6000.
            admin = fni.Text * pembagi
            nominal = fiz.Text
            totaladmin = admin + nominal
            lvi.SubItems.Add(totaladmin)
                lvi.SubItems.Add(seriese.jamtrx)
                lvi.SubItems.Add(seriese.tgl_trx)
                ' Joins the start and end meter readings with a dash, for example 120 and 145 give
                ' "120-145".
                lvi.SubItems.Add(seriese.standawal & "-" & seriese.standakhir)
            lvi.SubItems.Add(admin.ToString)
                lvi.SubItems.Add(json.SelectToken("sn"))
                lvi.SubItems.Add(json.SelectToken("baseOneData"))
                fhk.Text = seriese.rc
                fhd.Text = seriese.rcm
                lvi = Nothing
            fig.Text = seriese.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If
        Catch ex As Exception
            ' Shows the raw exception text, so an empty frn or malformed JSON both surface here.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
End Class

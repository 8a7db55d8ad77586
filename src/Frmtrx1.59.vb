' Reads the JSON response held in fgq's text, parses it into a JObject and into typed result
' classes, and copies the fields into this form's controls and into menuutama. The row-building
' routines share one sequence. They select the first item of frn and write rc and rcm into fhk and
' fhd. Only when rc is "00" do they append one row to fhl and push the returned saldo to
' menuutama.lblsaldo. The remaining routines only copy status or balance fields. fgq must already
' hold the response text before any routine runs, because none of them takes parameters.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Security.Cryptography

Partial Public Class Frmtrx1
    Inherits Form

#Region "JS 231"
    Sub JSon_tampilkan_tagihan_multiple()

        ' Any exception ends the routine in the empty Catch with no message. This covers bad JSON,
        ' a missing token or non-numeric text. Controls and the fhl row keep whatever was written
        ' before the failure.
        Try
            frn.Select()
            frn.Items(0).Selected = True
            ' The same text is parsed twice. The JObject serves ad hoc token lookups, and the
            ' typed object supplies rc, rcm, saldo and the transaction time, date and name.
            Dim j As JObject = JObject.Parse((fgq.Text))

            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            'tampilkan detil details 
            Dim klm As New ListViewItem
            fhk.Text = myObj22.rc
            fhd.Text = myObj22.rcm
            Dim uaa As Double
            Dim uab As Double
            ' The rc value just copied into fhk decides the branch. Any code other than "00"
            ' leaves fhl and the balance label unchanged, and only fhk and fhd show the response.
            If fhk.Text = "00" Then
                ' The item is added to fhl before its subitems are filled. The list holds the same
                ' object, so the later SubItems.Add calls still appear in the row. The item's own
                ' Text is never set, so the first column stays empty.
                fhl.Items.Add(klm)


                klm.SubItems.Add((myObj22.rc))
                klm.SubItems.Add((j.SelectToken("reff")))
                ' The path walks details, then "0", then nama, then name. If any step yields
                ' Nothing, the next SelectToken call throws and the Catch leaves the row only
                ' partly filled.
                klm.SubItems.Add(j.SelectToken("details").SelectToken("0").SelectToken("nama").SelectToken("name"))


                klm.SubItems.Add(j.SelectToken("details").SelectToken("0").SelectToken("harga").SelectToken("HARGA_AKHIR"))
                

                klm.SubItems.Add(j.SelectToken("saldo_kopkar"))
                klm.SubItems.Add(j.SelectToken("").SelectToken("").SelectToken("").SelectToken(""))
                ' This column joins the texts of fjm and fjl with a hyphen, for example "A" and
                ' "B" give "A-B".
                klm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                klm.SubItems.Add(j.SelectToken("details").SelectToken("0").SelectToken("harga").SelectToken("Admin_Bank"))


                ' Admin_Bank is both shown as a column and copied into fiz, because the total
                ' below reads it back from fiz.
                fiz.Text = j.SelectToken("details").SelectToken("0").SelectToken("harga").SelectToken("Admin_Bank")


                ' Both strings are converted to Double by implicit conversion. For example,
                ' "100000" plus "2500" gives uaa = 102500, which becomes the next column. Empty or
                ' non-numeric text throws and ends the routine through the Catch.
                Dim abc As Double = txtuternorecs.Text
                Dim abd As Double = fiz.Text
                uaa = abc + abd

                klm.SubItems.Add(uaa)
                klm.SubItems.Add(myObj22.jamtrx)
                klm.SubItems.Add(myObj22.tgl_trx)
                klm.SubItems.Add(myObj22.nama_trx)


                fhk.Text = myObj22.rc
                fhd.Text = myObj22.rcm

                ' This only drops the local reference. The row stays in fhl.
                klm = Nothing

                'menuutama 

                fig.Text = myObj22.saldo

                ' The balance is written to fig first and then copied from fig to the main menu
                ' label, so both show the same text.
                menuutama.lblsaldo.Text = fig.Text ' manual tulis dari menuutama


            End If


        Catch ex As Exception

        End Try

        '---------

    End Sub
#End Region

#Region "JS 1007"
    Sub JSon_tampilkan_tagihan_multihsal()

        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim j As JObject = JObject.Parse((fgq.Text))

            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            'tampilkan detil details 
            Dim klm As New ListViewItem
            fhk.Text = myObj22.rc
            fhd.Text = myObj22.rcm
            Dim uaa As Double
            Dim uab As Double
            ' This uses the same "00" gate as the routine above. Here the columns come from
            ' top-level tokens, with norek as the second column, and admin_bank is read from the
            ' root.
            If fhk.Text = "00" Then
                fhl.Items.Add(klm)


                klm.SubItems.Add(j.SelectToken("reff"))
                klm.SubItems.Add(j.SelectToken("norek"))
                klm.SubItems.Add(j.SelectToken("nama"))
                klm.SubItems.Add(j.SelectToken("kodeproduk"))
                klm.SubItems.Add(j.SelectToken("namaproduk"))
                klm.SubItems.Add(j.SelectToken("harga"))

                klm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                klm.SubItems.Add(j.SelectToken("saldo_kopkar"))

                fiz.Text = j.SelectToken("admin_bank")


                Dim abc As Double = txtuternorecs.Text
                Dim abd As Double = fiz.Text
                ' The total is txtuternorecs plus the admin_bank value placed in fiz. It is
                ' computed the same way as in the routine above.
                uaa = abc + abd

                klm.SubItems.Add(uaa)
                klm.SubItems.Add(myObj22.jamtrx)
                klm.SubItems.Add(myObj22.tgl_trx)
                klm.SubItems.Add(myObj22.nama_trx)


                fhk.Text = myObj22.rc
                fhd.Text = myObj22.rcm

                klm = Nothing

                'menuutama 

                fig.Text = myObj22.saldo

                menuutama.lblsaldo.Text = fig.Text ' manual tulis dari menuutama


            End If


        Catch ex As Exception

        End Try

        '---------

    End Sub
#End Region

    ''' <summary>
    ''' Follows the same rc check, row append, total and balance update as the named routines around
    ''' it.
    ''' </summary>
    Public Sub cfg()

        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim j As JObject = JObject.Parse((fgq.Text))

            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim klm As New ListViewItem
            fhk.Text = myObj22.rc
            fhd.Text = myObj22.rcm
            Dim uaa As Double
            Dim uab As Double
            If fhk.Text = "00" Then
                fhl.Items.Add(klm)


                klm.SubItems.Add(j.SelectToken(""))
                klm.SubItems.Add(j.SelectToken(""))
                klm.SubItems.Add(j.SelectToken(""))
                klm.SubItems.Add(j.SelectToken(""))
                klm.SubItems.Add(j.SelectToken(""))
                klm.SubItems.Add(j.SelectToken(""))

                klm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                klm.SubItems.Add(j.SelectToken(""))

                fiz.Text = j.SelectToken("")


                Dim abc As Double = txtuternorecs.Text
                Dim abd As Double = fiz.Text
                uaa = abc + abd

                klm.SubItems.Add(uaa)
                klm.SubItems.Add(myObj22.jamtrx)
                klm.SubItems.Add(myObj22.tgl_trx)
                klm.SubItems.Add(myObj22.nama_trx)


                fhk.Text = myObj22.rc
                fhd.Text = myObj22.rcm

                klm = Nothing

                ' The saldo is mirrored into fig and then into menuutama.lblsaldo, as in the other
                ' row-building routines.
                fig.Text = myObj22.saldo

                menuutama.lblsaldo.Text = fig.Text


            End If


        Catch ex As Exception

        End Try

    End Sub

#Region "JS 1001"
    Sub JSon_tampilkan_tagihan_multi()

        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim j As JObject = JObject.Parse((fgq.Text))

            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            'tampilkan detil details 
            Dim klm As New ListViewItem
            fhk.Text = myObj22.rc
            fhd.Text = myObj22.rcm
            Dim uaa As Double
            Dim uab As Double
            ' This is the same flow as the multihsal routine. The only difference is that noid
            ' fills the second column where that routine uses norek.
            If fhk.Text = "00" Then
                fhl.Items.Add(klm)


                klm.SubItems.Add(j.SelectToken("reff"))
                klm.SubItems.Add(j.SelectToken("noid"))
                klm.SubItems.Add(j.SelectToken("nama"))
                klm.SubItems.Add(j.SelectToken("kodeproduk"))
                klm.SubItems.Add(j.SelectToken("namaproduk"))
                klm.SubItems.Add(j.SelectToken("harga"))

                klm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                klm.SubItems.Add(j.SelectToken("saldo_kopkar"))

                fiz.Text = j.SelectToken("admin_bank")


                Dim abc As Double = txtuternorecs.Text
                Dim abd As Double = fiz.Text
                uaa = abc + abd

                klm.SubItems.Add(uaa)
                klm.SubItems.Add(myObj22.jamtrx)
                klm.SubItems.Add(myObj22.tgl_trx)
                klm.SubItems.Add(myObj22.nama_trx)


                fhk.Text = myObj22.rc
                fhd.Text = myObj22.rcm

                klm = Nothing

                'menuutama 

                fig.Text = myObj22.saldo

                menuutama.lblsaldo.Text = fig.Text ' manual tulis dari menuutama


            End If


        Catch ex As Exception

        End Try

        '---------

    End Sub
#End Region

#Region "JS 901"
    Sub JSon_tampilkan_tagihan_ektra()

        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim j As JObject = JObject.Parse((fgq.Text))

            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            'tampilkan detil details 
            Dim klm As New ListViewItem
            fhk.Text = myObj22.rc
            fhd.Text = myObj22.rcm
            Dim uaa As Double
            Dim uab As Double
            If fhk.Text = "00" Then
                fhl.Items.Add(klm)


                ' This variant puts rc itself in the first subitem and has no kodeproduk column,
                ' so its later columns sit one position differently from the two routines above.
                klm.SubItems.Add(myObj22.rc)
                klm.SubItems.Add(j.SelectToken("reff"))
                klm.SubItems.Add(j.SelectToken("noid"))
                klm.SubItems.Add(j.SelectToken("nama"))
                klm.SubItems.Add(j.SelectToken("namaproduk"))
                klm.SubItems.Add(j.SelectToken("harga"))

                klm.SubItems.Add(fjm.Text & "-" & fjl.Text)
                klm.SubItems.Add(j.SelectToken("saldo_kopkar"))

                fiz.Text = j.SelectToken("admin_bank")


                Dim abc As Double = txtuternorecs.Text
                Dim abd As Double = fiz.Text
                ' The total is computed the same way as above, from txtuternorecs and the
                ' admin_bank value stored in fiz.
                uaa = abc + abd

                klm.SubItems.Add(uaa)
                klm.SubItems.Add(myObj22.jamtrx)
                klm.SubItems.Add(myObj22.tgl_trx)
                klm.SubItems.Add(myObj22.nama_trx)


                fhk.Text = myObj22.rc
                fhd.Text = myObj22.rcm

                klm = Nothing

                'menuutama 

                fig.Text = myObj22.saldo

                menuutama.lblsaldo.Text = fig.Text ' manual tulis dari menuutama


            End If


        Catch ex As Exception

        End Try

        '---------

    End Sub
#End Region

#Region "JS 3-3"

    'JSON PSYPAYA
    Sub JSon_Result_alat()
        Try

            ' This reads the response as JSON_resultpsypaya and copies only rcm and rcx. It does
            ' not update fhk, so any earlier rc shown there stays.
            Dim myObj22 = JsonConvert.DeserializeObject(Of JSON_resultpsypaya)(fgq.Text)


            fhd.Text = myObj22.rcm
            fhb.Text = myObj22.rcx


        Catch ex As Exception

        End Try

        '---------
    End Sub

#End Region

#Region "JS 3-4"
    Sub jsOn_result_cekstatus_tubank()
        Try

            ' There is no "00" check here. Whatever status the response carries is shown in fhd
            ' and fhk.
            Dim squ = JsonConvert.DeserializeObject(Of JSON_statusee)(fgq.Text)

            fhd.Text = squ.rcm ' "rcm": "Bukan transaksi terakhir",
            fhk.Text = squ.rc ' "rc": "05",

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "JS 1006"
    Public Sub cfh()
        Try
            ' The admin fee goes to fhg. The sw value goes to TextBox48 and menuutama.txtswtoken.
            ' Saldo and the server date go to the main menu.
            Dim squ = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            fhg.Text = squ.admin
            TextBox48.Text = squ.sw
            menuutama.lblsaldo.Text = squ.saldo
            menuutama.txtswtoken.Text = squ.sw

            menuutama.tooltglserver2.Text = squ.tanggalserver

        Catch ex As Exception

        End Try


    End Sub
#End Region

#Region "JS 1000"
    Public Sub JSon_Result_saldo_post()
        Try

            ' This has the same fields as the routine above, except that sw lands in fgx and
            ' menuutama.txtsw instead of TextBox48 and txtswtoken.
            Dim squ = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            fhg.Text = squ.admin
            fgx.Text = squ.sw
            menuutama.lblsaldo.Text = squ.saldo
            menuutama.txtsw.Text = squ.sw

            menuutama.tooltglserver2.Text = squ.tanggalserver

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "JS 1004"
    Public Sub JSon_Result_saldo_topup()
        Try


            ' Only the balance label on menuutama is refreshed. The admin, sw and server date
            ' fields in the response are ignored.
            Dim squ = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            'menuutama 
            menuutama.lblsaldo.Text = squ.saldo

        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class

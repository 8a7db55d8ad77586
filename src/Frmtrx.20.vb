' Turns the JSON reply held in hasil_server into a new numbered row of lv_transaksi and fills the
' form's fields from it. Each of the three routines reads the same text twice, once as a JObject
' for path lookups and once as JSON_cekplnpospsy for named fields. Each routine copies rc and rcm
' first and builds a row only when rc is "1". They differ in how the admin fee is worked out
' before it is added to the nominal to give the total shown in feew. The reply must already be in
' hasil_server before any of them is called.
Imports agsXMPP

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits Form



    Sub balasan_rekpo()

        ' JObject.Parse throws on text that is not valid JSON, so a bad reply stops the routine
        ' before rc or rcm change.
        Dim obj As JObject = JObject.Parse(hasil_server.Text)
        Dim dataku As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(hasil_server.Text)

        rc.Text = dataku.rc
        rcm.Text = dataku.rcm


        ' The item is created before the rc check, but it is only used when rc is "1". On any
        ' other code, only rc and rcm are updated and no row is added.
        Dim item As New ListViewItem()

        If rc.Text = "1" Then

            admcb1.Text = dataku.admin
            ' The count is read before Add, so the row number is one-based. With three rows
            ' already listed, the new row gets "4".
            item.Text = lv_transaksi.Items.Count + 1
            ' The row goes into the list before its columns are filled. Because the list holds the
            ' same ListViewItem object, the sub-items added below still appear in it.
            lv_transaksi.Items.Add(item)

            item.SubItems.Add("")

            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(obj.SelectToken(""))

            nominal_cbp2.Text = obj.SelectToken("")
            prfx_cbp2.Text = obj.SelectToken("")
            ' Assigning text to a Double relies on VB's implicit string conversion. Text that is
            ' not a number throws here.
            Dim hgfk1 As Double = nominal_cbp2.Text
            item.SubItems.Add(FormatCurrency(hgfk1))


            adminp1.Text = obj.SelectToken("")

            Dim hgadmhna As Double = admcb1.Text
            Dim hgadmhnaa As Double = ""
            Dim hgadmhnaaa As Double = obj.SelectToken("")
            Dim hgadmhnaaad As Double = (admcb1.Text) * hgadmhnaaa

            Dim hgadmhnaaase, hgadmhnaaaq1 As Double
            hgadmhnaaaq1 = hgfk1
            hgadmhnaaase = hgadmhnaaad + hgadmhnaaaq1


            ' The fee and the total are stored twice: once formatted as currency for the current
            ' culture, and once as plain numbers in the later columns.
            item.SubItems.Add(FormatCurrency(hgadmhnaaad))
            item.SubItems.Add(FormatCurrency(hgadmhnaaase))
            item.SubItems.Add(nominal_cbp2.Text)
            item.SubItems.Add(hgadmhnaaad)
            item.SubItems.Add(hgadmhnaaase)
            feew.Text = hgadmhnaaase

            pulsafr_cbp2.Text = obj.SelectToken("")
            ref_cbp2.Text = ""
            ket_cbp2.Text = ""
            saldo_cbp2.Text = ""
            sisa_saldo_cbp2.Text = ""
            misc1_cbp2.Text = ""
            misc2_cbp2.Text = ""
            trid_cbp2.Text = ""
            bulancek.Text = ""

            Dim rectetdrt As String = textsms1.Text

            If rectetdrt = "" Then

                SMSH0_cbp2.Text = ""

            ElseIf rectetdrt = "" Then
                SMSH0_cbp2.Text = ""

            End If

            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(obj.SelectToken(""))


            item.SubItems.Add("" & wkwkbbm.Text & "" & pulsafr_cbp2.Text & " ")
            item.SubItems.Add(wkwkbbm.Text)
            item.SubItems.Add(textsms1.Text)
            item.SubItems.Add(hgadmhnaaa.ToString())
            item.SubItems.Add(pulsafr_cbp2.Text)

            ' Clearing the local variable does not remove the row, which stays in lv_transaksi.
            item = Nothing


        End If

    End Sub


    Sub balasan_rekpo_ca()

        Dim obj As JObject = JObject.Parse(hasil_server.Text)
        Dim dataku As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(hasil_server.Text)

        rc.Text = dataku.rc
        rcm.Text = dataku.rcm


        Dim item As New ListViewItem()

        If rc.Text = "1" Then

            ' In this variant, admcb1 takes adminca rather than admin, and the nominal comes from
            ' the typed field instead of a token.
            admcb1.Text = dataku.adminca
            item.Text = lv_transaksi.Items.Count + 1
            lv_transaksi.Items.Add(item)

            item.SubItems.Add("")

            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(obj.SelectToken(""))

            nominal_cbp2.Text = dataku.nominal
            prfx_cbp2.Text = obj.SelectToken("")
            Dim hgfk1 As Double = nominal_cbp2.Text
            item.SubItems.Add(FormatCurrency(hgfk1))


            adminp1.Text = obj.SelectToken("")

            Dim hgadmhna As Double = dataku.admin
            Dim hgadmhnaa As Double = ""

            Dim adminv As Double = hgadmhna / hgadmhnaa
            ' The fee is the adminca value in admcb1 multiplied by adminv. The total is again fee
            ' plus nominal.
            Dim hgadmhnaaad As Double = (admcb1.Text) * adminv

            Dim hgadmhnaaase, hgadmhnaaaq1 As Double
            hgadmhnaaaq1 = hgfk1
            hgadmhnaaase = hgadmhnaaad + hgadmhnaaaq1


            item.SubItems.Add(FormatCurrency(hgadmhnaaad))
            item.SubItems.Add(FormatCurrency(hgadmhnaaase))
            item.SubItems.Add(nominal_cbp2.Text)
            item.SubItems.Add(hgadmhnaaad)
            item.SubItems.Add(hgadmhnaaase)
            feew.Text = hgadmhnaaase

            pulsafr_cbp2.Text = obj.SelectToken("")
            ref_cbp2.Text = ""
            ket_cbp2.Text = ""
            saldo_cbp2.Text = ""
            sisa_saldo_cbp2.Text = ""
            misc1_cbp2.Text = ""
            misc2_cbp2.Text = ""
            trid_cbp2.Text = ""
            bulancek.Text = ""

            Dim rectetdrt As String = textsms1.Text

            If rectetdrt = "" Then

                SMSH0_cbp2.Text = ""

            End If

            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(obj.SelectToken(""))


            item.SubItems.Add("" & SMSH0_cbp2.Text & "" & pulsafr_cbp2.Text & " ")
            item.SubItems.Add(wkwkbbm.Text)
            item.SubItems.Add(textsms1.Text)
            ' The row ends with adminv, without the pulsafr column that balasan_rekpo appends.
            item.SubItems.Add(adminv.ToString())

            item = Nothing


        End If

    End Sub


    Sub balasan_rekpo_ca_sort()

        Dim obj As JObject = JObject.Parse(hasil_server.Text)
        Dim dataku As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(hasil_server.Text)

        rc.Text = dataku.rc
        rcm.Text = dataku.rcm


        Dim item As New ListViewItem()

        If rc.Text = "1" Then
            admcb1.Text = dataku.admin
            ' Writes the saldo and server date into the menuutama form through the VB default form
            ' instance.
            My.Forms.menuutama.kdag.Text = dataku.saldo
            My.Forms.menuutama.WaktuNet.Text = dataku.tanggalserver
            item.Text = lv_transaksi.Items.Count + 1
            lv_transaksi.Items.Add(item)


            item.SubItems.Add("")

            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(obj.SelectToken(""))


            nominal_cbp2.Text = dataku.nominal
            item.SubItems.Add(FormatCurrency(nominal_cbp2.Text))


            adminp1.Text = obj.SelectToken("")
            prfx_cbp2.Text = dataku.adminca

            Dim hgadmhna, hgadmhnaa As Double

            hgadmhna = prfx_cbp2.Text
            hgadmhnaa = obj.SelectToken("")
            ' In this variant, the fee is dataku.admin used as is, with no multiplication. With an
            ' admin of 2500 and a nominal of 50000, feew shows 52500.
            Dim hgadmhnaaad As Double = dataku.admin

            Dim hgadmhnaaase, hgadmhnaaaq1 As Double

            hgadmhnaaaq1 = nominal_cbp2.Text
            hgadmhnaaase = hgadmhnaaad + hgadmhnaaaq1
            item.SubItems.Add(FormatCurrency(hgadmhnaaad))
            item.SubItems.Add(FormatCurrency(hgadmhnaaase))
            item.SubItems.Add(nominal_cbp2.Text)
            item.SubItems.Add(hgadmhnaaad)
            item.SubItems.Add(hgadmhnaaase)
            feew.Text = hgadmhnaaase

            bulancek.Text = dataku.bulan

            item.SubItems.Add(obj.SelectToken(""))

            item.SubItems.Add(obj.SelectToken(""))

            ' Joins wkwkbbm, the bulan value and hgadmhnaa into one column.
            item.SubItems.Add("" & wkwkbbm.Text & "" & bulancek.Text & "" & hgadmhnaa.ToString() & "")


            item.SubItems.Add(obj.SelectToken(""))
            item.SubItems.Add(textsms1.Text)
            item.SubItems.Add(hgadmhnaa.ToString())
            item = Nothing
            uangdepo.Text = dataku.saldo
            ' Writes the same saldo into kdag again, this time through uangdepo, so both controls
            ' end with the reply's balance.
            My.Forms.menuutama.kdag.Text = uangdepo.Text

        End If

    End Sub


End Class

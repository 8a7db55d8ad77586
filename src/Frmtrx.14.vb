' Turns the JSON text held in ers into rows on the form's list views and keeps the status and
' balance boxes in step. Every method parses the same text twice, as a JObject for dotted path
' lookups and as a typed object for rc, rcm, admin, saldo and similar fields. Each copies rc into
' esm and rcm into esf first, then acts only on a success code. Inquiry methods need "1" and
' append to fbg, storing the admin value in eyk. Payment result methods need "00", append to esn,
' read eyk back for their amounts and push the new balance into eti and menuutama.lblsaldo.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Adds one inquiry row to fbg from a response whose fields sit under pdam.data, and fills the
    ''' detail boxes from the same fields.
    ''' </summary>
    Public Sub ShowPdamInquiry()
        Dim profit, aset, total As Double
        ' The JObject serves the nested pdam.data paths, while the typed object supplies the
        ' top-level rc, rcm and admin fields.
        Dim objs As JObject = JObject.Parse(ers.Text)
        Dim obj As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = obj.rc
        esf.Text = obj.rcm
        Dim lsvitem As New ListViewItem
        ' Any other code leaves the list untouched, with only esm and esf showing the status.
        If esm.Text = "1" Then
            eyk.Text = obj.admin

            ' The row number is taken before the add, so an empty list gets "1", and the next row
            ' gets "2".
            lsvitem.Text = fbg.Items.Count + 1
            fbg.Items.Add(lsvitem)
            lsvitem.SubItems.Add("") 'no_reff
            exi.Text = CStr(objs.SelectToken("pdam.data.idpel")) 'customer id
            exj.Text = CStr(objs.SelectToken("pdam.data.nama")) 'nama
            ' Id and name are joined with no separator, so "123" and "AB" show as "123AB".
            lsvitem.SubItems.Add(exi.Text + exj.Text) 'reg
            lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.productnom"))) 'operator
            exw.Text = CStr(objs.SelectToken("pdam.data.period"))
            ' Only the first comma-separated period is shown; for "202301,202302" the first entry
            ' is "202301", giving year "2023" and month "01".
            Dim springs As String() = exw.Text.Split(",")
            exp.Text = Strings.Left(springs(0), 4)
            exo.Text = Strings.Right(springs(0), 2)
            ' "2023-01" is converted to a Date by Visual Basic's string conversion and then shown
            ' as a short month and two-digit year, such as "Jan-23" under an English culture.
            Dim tgl As Date = exp.Text & "-" & exo.Text
            exw.Text = tgl.ToString("MMM-yy")
            lsvitem.SubItems.Add(exw.Text)

            ' The nominal, phone number and purchase price also stay in eub, eud and exk for other
            ' code on the form to read.
            eub.Text = CStr(objs.SelectToken("pdam.data.nominal"))
            eud.Text = CStr(objs.SelectToken("pdam.data.no_hp")) 'hp
            exk.Text = CStr(objs.SelectToken("pdam.data.hrgbeliproduk"))
            Dim hrg_rata2 As Double
            Dim hrg_1 As Double
            Dim hrg_2 As Double
            hrg_1 = CDbl(exk.Text)
            hrg_2 = CDbl("")
            hrg_rata2 = CDbl(hrg_1 / hrg_2)
            aset = CDbl(eyk.Text * hrg_rata2)
            profit = CDbl(eub.Text)
            total = aset + profit

            lsvitem.SubItems.Add(Format(profit, "N2")) 'profit
            lsvitem.SubItems.Add(Format(total, "N2")) 'total
            ' Only the local reference is dropped; the row stays in fbg because the list holds it.
            lsvitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the PDAM inquiry, but reads a flat data object with no period, and the row
    ''' shows only the customer id.
    ''' </summary>
    Public Sub ShowBillInquiry()
        Dim profit, aset, total, hrg_beli As Double
        Dim objs As JObject = JObject.Parse(ers.Text)
        Dim obj As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = obj.rc
        esf.Text = obj.rcm
        Dim lsvitem As New ListViewItem
        If esm.Text = "1" Then
            eyk.Text = obj.admin

            lsvitem.Text = fbg.Items.Count + 1
            fbg.Items.Add(lsvitem)
            lsvitem.SubItems.Add("") 'no_reff
            exi.Text = CStr(objs.SelectToken("data.pelanggan_id")) 'customer id
            ' The name is kept in exj for the form but left out of the row, unlike the PDAM and
            ' token rows.
            exj.Text = CStr(objs.SelectToken("data.pelanggan_nama"))
            lsvitem.SubItems.Add(exi.Text) 'reg
            lsvitem.SubItems.Add(CStr(objs.SelectToken("data.produk_nama"))) 'operator
            ' "-" fills the date column because this response has no period to format.
            exw.Text = "-" 'tgl_trx
            lsvitem.SubItems.Add(exw.Text)

            eub.Text = CStr(objs.SelectToken("data.pel_admin")) 'nom
            eud.Text = ""
            ' Admin count times purchase price, plus the admin fee from pel_admin, gives the
            ' total; admin 2, price 2500 and fee 3000 give 5000 + 3000 = 8000, shown as "8,000.00"
            ' by the N2 format.
            hrg_beli = CDbl(objs.SelectToken("data.produk_hargabeli"))
            aset = CDbl(eyk.Text * hrg_beli)
            profit = CDbl(eub.Text)
            total = aset + profit

            lsvitem.SubItems.Add(Format(profit, "N2")) 'profit
            lsvitem.SubItems.Add(Format(total, "N2")) 'total
            lsvitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Like the bill inquiry, but the amount added to the total comes from the typed object's
    ''' nominal field, and no customer name is kept.
    ''' </summary>
    Public Sub ShowNominalInquiry()
        Dim profit, aset, total, hrg_beli As Double
        Dim objs As JObject = JObject.Parse(ers.Text)
        Dim obj As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = obj.rc
        esf.Text = obj.rcm
        Dim lsvitem As New ListViewItem
        If esm.Text = "1" Then
            eyk.Text = obj.admin

            lsvitem.Text = fbg.Items.Count + 1
            fbg.Items.Add(lsvitem)
            lsvitem.SubItems.Add("") 'no_reff
            exi.Text = CStr(objs.SelectToken("data.pelanggan_id")) 'customer id
            exj.Text = ""
            lsvitem.SubItems.Add(exi.Text) 'reg
            lsvitem.SubItems.Add(CStr(objs.SelectToken("data.produk_nama"))) 'operator
            exw.Text = "-" 'tgl_trx
            lsvitem.SubItems.Add(exw.Text)

            ' Taken from the top-level nominal field rather than from the data object.
            eub.Text = obj.nominal
            eud.Text = ""
            hrg_beli = CDbl(objs.SelectToken("data.produk_hargabeli"))
            aset = CDbl(eyk.Text * hrg_beli)
            profit = CDbl(eub.Text)
            total = aset + profit

            lsvitem.SubItems.Add(Format(profit, "N2")) 'profit
            lsvitem.SubItems.Add(Format(total, "N2")) 'total
            lsvitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Same layout as the PDAM inquiry, but reads tok_listrik.data, where the number field holds
    ''' the customer id.
    ''' </summary>
    Public Sub ShowElectricityTokenInquiry()
        Dim profit, aset, total As Double
        Dim objs As JObject = JObject.Parse(ers.Text)
        Dim obj As JSON_cekplnpospsy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = obj.rc
        esf.Text = obj.rcm
        Dim lsvitem As New ListViewItem
        If esm.Text = "1" Then

            eyk.Text = obj.admin

            lsvitem.Text = fbg.Items.Count + 1
            fbg.Items.Add(lsvitem)
            lsvitem.SubItems.Add("") 'no_reff
            exi.Text = CStr(objs.SelectToken("tok_listrik.data.nomor")) 'customer id
            exj.Text = CStr(objs.SelectToken("tok_listrik.data.nama")) 'nama

            lsvitem.SubItems.Add(exi.Text + exj.Text) 'reg
            lsvitem.SubItems.Add(CStr(objs.SelectToken("tok_listrik.data.productnom"))) 'operator
            exw.Text = CStr(objs.SelectToken("tok_listrik.data.period"))
            Dim springs As String() = exw.Text.Split(",")
            exp.Text = Strings.Left(springs(0), 4)
            exo.Text = Strings.Right(springs(0), 2)
            Dim tgl As Date = exp.Text & "-" & exo.Text
            exw.Text = tgl.ToString("MMM-yy")
            lsvitem.SubItems.Add(exw.Text)

            eub.Text = CStr(objs.SelectToken("tok_listrik.data.nominal"))
            ' The token value goes to eud, which holds the phone number in the PDAM inquiry.
            eud.Text = CStr(objs.SelectToken("tok_listrik.data.token"))
            exk.Text = CStr(objs.SelectToken("tok_listrik.data.hrgbeliproduk"))
            Dim hrg_rata2 As Double
            Dim hrg_1 As Double
            Dim hrg_2 As Double
            hrg_1 = CDbl(exk.Text)
            hrg_2 = CDbl("")
            hrg_rata2 = CDbl(hrg_1 / hrg_2)
            aset = CDbl(eyk.Text * hrg_rata2)
            profit = CDbl(eub.Text)
            total = aset + profit

            lsvitem.SubItems.Add(Format(profit, "N2")) 'profit
            lsvitem.SubItems.Add(Format(total, "N2")) 'total
            lsvitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Adds a completed PDAM payment to esn and refreshes the balance shown here and on menuutama.
    ''' </summary>
    Public Sub ShowPdamPaymentResult()
        Dim aset As Double
        ' Any exception from selection, parsing or filling the row is caught, and the method
        ' returns without adding more.
        Try
            ' Focuses fco and selects its first item; with an empty fco this throws, and the catch
            ' ends the method.
            fco.Select()
            fco.Items(0).Selected = True
            Dim profit, total, hrg_rata2, hrg1, hrg2 As Double
            Dim objs As JObject = JObject.Parse(ers.Text)
            Dim obj As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim lsvitem As New ListViewItem
            esm.Text = obj.rc
            esf.Text = obj.rcm

            ' Payments report success as "00", not the "1" the inquiry methods check.
            If esm.Text = "00" Then
                ' The item's own text is never set, so the first column stays blank and the id
                ' lands in the second column.
                esn.Items.Add(lsvitem)
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.idpel")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.nama")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.pecahan_blth")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.pecahan_idpel")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.pecahan_nama")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.product_nom")))

                ' Joins the values of two other boxes with a dash, e.g. "A" and "B" give "A-B".
                lsvitem.SubItems.Add(Me.euo.Text + "-" + Me.eun.Text)

                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.nominal")))
                Me.eub.Text = CStr(objs.SelectToken("pdam.data.nominal"))
                exk.Text = CStr(objs.SelectToken("pdam.data.hrgbeliproduk"))
                hrg1 = CDbl(Me.exk.Text)
                hrg2 = CDbl("")
                hrg_rata2 = CDbl(hrg1 / hrg2)
                aset = CDbl(Me.eyk.Text * hrg_rata2)
                profit = CDbl(Me.eub.Text)
                total = aset + profit

                ' Added as a raw Double turned into text, so unlike the inquiry rows it carries no
                ' N2 grouping or fixed decimals.
                lsvitem.SubItems.Add((total))
                lsvitem.SubItems.Add(obj.jamtrx)
                lsvitem.SubItems.Add(obj.tgl_trx)
                ' Meter start and end readings share one column, e.g. "100-150".
                lsvitem.SubItems.Add(obj.standawal & "-" & obj.standakhir)
                lsvitem.SubItems.Add(aset.ToString)
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.bulan")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pdam.data.tahun")))
                Me.esm.Text = obj.rc
                Me.esf.Text = obj.rcm
                Me.fda.Text = ""
                lsvitem = Nothing
                ' The balance from the response is copied to this form and to the main menu label,
                ' so both show the same figure.
                Me.eti.Text = obj.saldo
                menuutama.lblsaldo.Text = Me.eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a completed PLN payment to esn using pln.data fields, with the result code as the first
    ''' visible column.
    ''' </summary>
    Public Sub ShowPlnPaymentResult()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim profit, total, hrg1, hrg2 As Double
            Dim objs As JObject = JObject.Parse(ers.Text)
            Dim obj As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim lsvitem As New ListViewItem
            esm.Text = obj.rc
            esf.Text = obj.rcm
            If esm.Text = "00" Then
                esn.Items.Add(lsvitem)
                ' The result code is written into the row, unlike the PDAM row, which starts with
                ' the customer id.
                lsvitem.SubItems.Add(obj.rc)
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.idpel")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.nama")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.jumlah_meteran")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.bulan")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.tahun")))
                lsvitem.SubItems.Add("")
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.totalrptag")))
                Me.eub.Text = CStr(objs.SelectToken("pln.data.nominal"))
                ' Admin count in eyk times the purchase price gives the fee part; 2 × 2500 = 5000,
                ' and with nominal 100000 the total is 105000.
                hrg2 = CDbl(objs.SelectToken("pln.data.hrgbeliproduk"))
                profit = CDbl(Me.eyk.Text * hrg2)
                hrg1 = CDbl(Me.eub.Text)
                total = profit + hrg1
                lsvitem.SubItems.Add(total)
                lsvitem.SubItems.Add(obj.jamtrx)
                lsvitem.SubItems.Add(obj.tgl_trx)
                lsvitem.SubItems.Add("")
                ' This column receives the fee part alone, which the PDAM row fills with its aset
                ' value.
                lsvitem.SubItems.Add(profit.ToString)
                ' The month comes from the typed object's top-level bulan field, not the
                ' pln.data.bulan value added to the row earlier.
                Me.exz.Text = obj.bulan
                lsvitem.SubItems.Add(Me.exz.Text)
                lsvitem.SubItems.Add("")
                Me.esm.Text = obj.rc
                Me.esf.Text = obj.rcm
                Me.fda.Text = ""
                lsvitem = Nothing
                Me.eti.Text = obj.saldo
                menuutama.lblsaldo.Text = Me.eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same as the PLN payment result, except the meter column is blank and the amount comes from
    ''' the top-level nominal field instead of pln.data.
    ''' </summary>
    Public Sub ShowPlnNominalPaymentResult()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim profit, total, hrg1, hrg2 As Double
            Dim objs As JObject = JObject.Parse(ers.Text)
            Dim obj As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(ers.Text)
            Dim lsvitem As New ListViewItem
            esm.Text = obj.rc
            esf.Text = obj.rcm
            If esm.Text = "00" Then
                esn.Items.Add(lsvitem)
                lsvitem.SubItems.Add(obj.rc)
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.idpel")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.nama")))
                lsvitem.SubItems.Add("")
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.bulan")))
                lsvitem.SubItems.Add(CStr(objs.SelectToken("pln.data.tahun")))
                lsvitem.SubItems.Add("")
                ' The nominal is shown both as the bill amount and in eub, which feeds the total
                ' below.
                lsvitem.SubItems.Add(obj.nominal)
                Me.eub.Text = obj.nominal
                hrg2 = CDbl(objs.SelectToken("pln.data.hrgbeliproduk"))
                profit = CDbl(Me.eyk.Text * hrg2)
                hrg1 = CDbl(Me.eub.Text)
                total = profit + hrg1
                lsvitem.SubItems.Add(total)
                lsvitem.SubItems.Add(obj.jamtrx)
                lsvitem.SubItems.Add(obj.tgl_trx)
                lsvitem.SubItems.Add("")
                lsvitem.SubItems.Add(profit.ToString)
                Me.exz.Text = obj.bulan
                lsvitem.SubItems.Add(Me.exz.Text)
                lsvitem.SubItems.Add("")
                Me.esm.Text = obj.rc
                Me.esf.Text = obj.rcm
                Me.fda.Text = ""
                lsvitem = Nothing
                Me.eti.Text = obj.saldo
                menuutama.lblsaldo.Text = Me.eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles a response that did not succeed by hiding the transaction panels, re-enabling erq,
    ''' refreshing the balance and showing the status message.
    ''' </summary>
    Public Sub HandleFailedTransaction()
        Try
            Dim objs As JObject = JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            ' Acts only while eqe is empty and esm holds anything other than "1", so it depends on
            ' an earlier method having stored the response code in esm.
            If Me.eqe.Text = "" Then
                If Me.esm.Text <> "1" Then
                    ' Hiding fbe, faq and fbf and enabling erq returns the form to a state where a
                    ' new request can start.
                    Me.fbe.Visible = False
                    Me.faq.Visible = False
                    Me.fbf.Visible = False
                    Me.erq.Enabled = True
                    Me.eti.Text = obj.saldo
                    menuutama.lblsaldo.Text = Me.eti.Text


                    ' Invoke runs ShowResultMessage with the status text on the thread that owns
                    ' the form's handle and waits for it to finish before going on.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), Me.esf.Text)
                    ' Clearing ers means later calls that parse it no longer see this response.
                    Me.ers.Clear()

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class

' This code runs an electricity purchase flow on a form. Each operation first sends a status
' request built from ecd and dyx, stores the reply in dyw, calls ReadResponseStatus and then
' branches on dyv.Text. On "ON" with a matching PREPAID or POSTPAID mode, it sends a second
' request whose reply lands in dye or ketpln1. The display methods parse those text boxes into
' listview_datapln2, so an inquiry or load has to run before its display step.
' PaySelectedTransaction reads columns back from the selected row, pays, then reports, prints and
' appends to a per-day log file.
Imports System.IO
Imports Newtonsoft.Json.Linq

Partial Public Class Form1
    Inherits Form

    Public Sub InquiryPrepaid()
        Try
            ' ecd and dyx are sent here as plain text, while LoadTransactions and
            ' PaySelectedTransaction pass dyx through TripleDES.EncryptData first.
            Dim hasil_login As String = SendRequest("" & ecd.Text & "" & dyx.Text & " ")
            dyw.Text = hasil_login
            ReadResponseStatus()
            If dyv.Text = "ON" Then
                ' When the status is ON but the mode is not PREPAID, nothing matches and the
                ' method ends with no message and no change to the controls.
                If txtstatusplnprepost1.Text = "PREPAID" Then
                    Dim rawResponse As String = SendRequest("" & txtHP.Text & "" & txtNominal.Text & "" & txtKodeProduk.Text & "" & txtKodeLoket.Text & "" & txttokensecu.Text)
                    ' dye is the hand-off to ShowInquiryResult, which parses this text.
                    dye.Text = rawResponse
                    Return
                End If
            ElseIf dyv.Text = "" Then
                ' An empty status also clears the grid, while the final Else resets the same
                ' controls but keeps the existing rows.
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("", MsgBoxStyle.Critical)
                listview_datapln2.Items.Clear()
            Else
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ShowInquiryResult()
        Try
            Dim jsondynamic As JSON_result1234
            Dim num As Integer = 0
            ' The grid is cleared before parsing, so a response that fails to parse leaves it
            ' empty rather than showing old rows, and the exception ends the method silently.
            listview_datapln2.Items.Clear()
            Dim Result_transaksi As String = dye.Text
            ' dye.Text is read as one object, not an array, so this adds exactly one row numbered
            ' 1, followed by IDPEL1, name, PERIODE, NOMINAL and ADMIN.
            jsondynamic = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_result1234)(Result_transaksi)
            num += 1
            Dim lv1 As ListViewItem = listview_datapln2.Items.Add(num.ToString)
            lv1.SubItems.Add(jsondynamic.IDPEL1)
            lv1.SubItems.Add(jsondynamic.NAMA_PELANGGAN)
            lv1.SubItems.Add(jsondynamic.PERIODE)
            lv1.SubItems.Add(jsondynamic.NOMINAL)
            lv1.SubItems.Add(jsondynamic.ADMIN)
            listview_datapln2.Update()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub WriteInquiryLog()

        ' The name is today's day, month and year, so every call on the same day appends to one
        ' file in C:\transaksi. There is no Try here, so a missing folder raises an exception to
        ' the caller.
        Dim filePath As String = String.Format("C:\transaksi\{0}.json", DateTime.Today.ToString("ddMMyyy"))
        ' Existence is checked before the StreamWriter opens, because append mode creates the
        ' file; a check made after opening would always be true and skip the leading line.
        Dim exists As Boolean = System.IO.File.Exists(filePath)
        Using w As StreamWriter = New StreamWriter(filePath, True)

            If Not exists Then
                w.WriteLine("")
            End If
            ' Each call appends one line that starts with a comma and joins phone, customer ID,
            ' the balance label on menuutama and the whole ketpln1 response with colons.
            w.WriteLine("," + """msg1"":""transaksi Pembelian INQ Listrik:" & txtHP.Text + ":" & txtIdPelanggan.Text + ":" + My.Forms.menuutama.lblsaldo.Text + ":" + ketpln1.Text + "}")

        End Using
    End Sub

    Public Sub LoadTransactions()

        Try

            Dim crypt As New TripleDES("YOUR_3DES_KEY")

            Dim Transaksi_listrik As String = SendRequest("" & ecd.Text & "" & crypt.EncryptData(dyx.Text))
            dyw.Text = Transaksi_listrik
            ReadResponseStatus()

            If dyv.Text = "ON" Then
                If txtstatusplnprepost1.Text = "PREPAID" Then
                    Dim rawResponse As String = SendRequest("" & txtPeriode.Text & "" & txtHP.Text & "" & txtKodeProduk.Text & "" & txtKodeLoket.Text)
                    ' ketpln1 feeds ShowTransactionList and both log writers, and btnBayar is
                    ' enabled only on this path.
                    ketpln1.Text = rawResponse
                    btnBayar.Enabled = True
                    Return
                End If
            ElseIf dyv.Text = "FAILED" Then
                ' On FAILED, btnBayar is disabled and both the grid and ketpln1 are cleared, so no
                ' later step reuses the old response; any other status leaves them as they are.
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                btnBayar.Enabled = False
                MsgBox("transaksi gagal, nominal tidak sesuai", MsgBoxStyle.Critical)
                listview_datapln2.Items.Clear()
                ketpln1.Clear()
            Else
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("Mohon Maaf transaksi terpending IDPEL TIDAK TERDAFTAR atau  GANGGUAN pastikan ID pelanggan benar, harap periksa riwayat transaksi beberapa saat lagi", MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Public Sub ShowTransactionList()
        Try
            listview_datapln2.Items.Clear()
            Dim num As Integer = 0

            ' ketpln1 must hold a JSON array; an object or empty text throws here and the grid
            ' stays empty.
            Dim dataJson As JArray = JArray.Parse(ketpln1.Text)

            'loop through data in json data
            For Each jTok As JToken In dataJson

                num += 1
                ' The columns are 0 counter, 1 TransactionId, 2 ProductCode, 3 CustNo, 4 CustName,
                ' 5 nominal as currency and 6 phone; PaySelectedTransaction reads 1, 4 and 6 by
                ' index.
                Dim lv As ListViewItem = listview_datapln2.Items.Add(num.ToString)
                lv.SubItems.Add(CStr(jTok.SelectToken("TransactionId")))
                lv.SubItems.Add(CStr(jTok.SelectToken("ProductCode")))
                lv.SubItems.Add(CStr(jTok.SelectToken("CustNo")))
                lv.SubItems.Add(CStr(jTok.SelectToken("CustName")))
                ' txtHarga is overwritten on each pass, so afterwards it holds the NominalValue of
                ' the last element.
                txtHarga.Text = CStr(jTok.SelectToken("NominalValue"))
                lv.SubItems.Add(FormatCurrency(txtHarga.Text))
                lv.SubItems.Add(txtHP.Text)
                ' This sleeps 30 ms per element on the calling thread, so 20 elements add about
                ' 600 ms.
                Threading.Thread.Sleep(30)

            Next

            listview_datapln2.Update()
        Catch ex As Exception
        End Try

    End Sub

    Public Sub WritePaymentLog()
        Dim filePath As String = String.Format("C:\transaksi\{0}.json", DateTime.Today.ToString("ddMMyyy"))
        Dim exists As Boolean = System.IO.File.Exists(filePath)
        Using w As StreamWriter = New StreamWriter(filePath, True)

            If Not exists Then
                w.WriteLine("")
            End If
            ' This matches the inquiry log except for the label text, and both append to the same
            ' per-day file.
            w.WriteLine("," + """msg1"":""transaksi Pembelian listrik:" & txtHP.Text + ":" & txtIdPelanggan.Text + ":" + My.Forms.menuutama.lblsaldo.Text + ":" + ketpln1.Text + "}")

        End Using
    End Sub

    Public Sub PaySelectedTransaction()
        Try

            ' A row must be both selected and checked; a selected but unchecked row gets the same
            ' prompt.
            If listview_datapln2.SelectedItems.Count = 0 OrElse listview_datapln2.SelectedItems(0).Checked = False Then
                MsgBox("Pilih ID Pelanggan PLN" & " - " & "Nama Pelanggan", MsgBoxStyle.Information, "Pemberitahuan")
                Return
            Else
                If listview_datapln2.SelectedItems.Count > 0 Then

                    ' Rows built by ShowInquiryResult have only indexes 0 to 5, so reading index 6
                    ' throws and the Catch ends the method before any request is sent.
                    productname.Text = listview_datapln2.SelectedItems(0).SubItems.Item(1).Text
                    txtsaldomate2.Text = listview_datapln2.SelectedItems(0).SubItems.Item(6).Text
                    txtsaldomate1.Text = listview_datapln2.SelectedItems(0).SubItems.Item(4).Text

                End If
            End If
            Dim crypt As New TripleDES("YOUR_3DES_KEY")
            Dim Transaksi_listrik As String = SendRequest("" & ecd.Text & "" & crypt.EncryptData(dyx.Text))
            dyw.Text = Transaksi_listrik
            ReadResponseStatus()

            If dyv.Text = "ON" Then
                ' Val takes the leading number and gives 0 for text without one. For example,
                ' "15000" against "10000" is greater, so the method stops before the payment
                ' request.
                If Val(txtsaldomate1.Text) > Val(My.Forms.menuutama.Label5.Text) Then
                    ekg.Visible = False
                    ekt.Visible = False
                    dxz.Enabled = True

                    MsgBox("Nominal Yang Anda Masukan Tidak Sesuai, Saldo Mate Anda Melebihi dari Harga Mate", MsgBoxStyle.Critical, "INFORMATION")
                    Return
                End If
                If txtstatusplnprepost1.Text = "PREPAID" Then

                    ' txtKodeProduk is joined twice in a row into this request.
                    Dim rawResponse As String = SendRequest("" & txtsaldomate2.Text & "" & productname.Text & "" & txtKodeProduk.Text & "" & txtKodeProduk.Text & "" & txtBiayaAdmin.Text & "" & txtsaldomate1.Text & "" & txtTotalBayar.Text & "" & txtNoReferensi.Text & "" & txtKodeLoket.Text & "" & txttokensecu.Text & "" & ecd.Text & " ")
                    dye.Text = rawResponse
                    ' The response is copied into both dye and dyw before
                    ' PostDataInquiryvsiprepaid runs, and edk is checked only after that call.
                    dyw.Text = rawResponse

                    eku.Visible = False
                    ekg.Visible = False
                    ekt.Visible = False
                    dxz.Enabled = True
                    PostDataInquiryvsiprepaid()
                    ' Any edk value other than "00" shows edm and returns before the report, print
                    ' and log steps, so none of them run for that payment.
                    If edk.Text <> "00" Then
                        MsgBox(edm.Text, MsgBoxStyle.Critical)
                        Return
                    End If
                    MsgBox("Pembayaran Mate Berhasil", MsgBoxStyle.Information)
                    ' ReadResponseStatus now reads dyw holding the payment response, then the
                    ' deposit report, printing and WritePaymentLog run in that order.
                    ReadResponseStatus()
                    tacFG2AdOpd28iEAf2TT7NWJHpMEQC0tMDB99WvLz4mT3mlUbaGtqH3fO3xRQvWMZjP4g41T7IUD1DfUEs2fv6DF9() ' REPORT DEPOSIT
                    cetakotomatis() ' print ALL
                    WritePaymentLog() ' report pln

                    Return

                End If

            ElseIf dyv.Text = "" Then
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("", MsgBoxStyle.Critical)
            Else
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("", MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Public Sub InquiryPostpaid()
        Try
            ' This sends the same plain status request as InquiryPrepaid, but only POSTPAID mode
            ' continues.
            Dim hasil_login As String = SendRequest("" & ecd.Text & "" & dyx.Text & " ")
            dyw.Text = hasil_login
            ReadResponseStatus()
            If dyv.Text = "ON" Then
                If txtstatusplnprepost1.Text = "POSTPAID" Then

                    ' No nominal is sent for postpaid; the response goes to dye for
                    ' ShowInquiryResult.
                    Dim rawResponse As String = SendRequest("" & txtHP.Text & "" & txtKodeProduk.Text & "" & txtKodeLoket.Text & " ")
                    dye.Text = rawResponse
                    btnBayar.Enabled = True
                    Return

                End If
            ElseIf dyv.Text = "" Then
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                ' An empty status disables btnBayar and clears the grid and ketpln1, while the
                ' final Else leaves those untouched.
                btnBayar.Enabled = False
                MsgBox("", MsgBoxStyle.Critical)
                listview_datapln2.Items.Clear()
                ketpln1.Clear()
            Else
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                MsgBox("", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

' Validates three inputs when the process button is clicked, then picks a mode from the text of
' dyi or dyl and starts one of six background workers. Before each start it calls the reset
' routine, which clears the previous response and appends a row to a daily log file. All six
' workers share one DoWork handler, which sends a request built from dyh and dyr and stores the
' raw reply in dye. They also share one completion handler, which runs the deposit status check,
' maps dye's JSON onto labels through adj, hides the three progress controls and re-enables the
' button.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ProsesButton_Click(sender As System.Object, e As System.EventArgs) Handles dxz.Click
        ' Or does not short-circuit, so all three fields are read, and the whole click stops if
        ' any one of them is empty.
        If dyh.Text = "" Or dyi.Text = "" Or dyl.Text = "" Then
            MsgBox("Data yang Anda masukan tidak lengkap !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Peringatan")
        Else
            ' The IsBusy check makes a second click during a running request do nothing, since
            ' RunWorkerAsync on a busy worker would throw.
            If dyi.Text = "Home" Then
                If dyu.IsBusy <> True Then
                    SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                    dxz.Enabled = False
                    eku.Visible = True
                    ekg.Visible = True
                    ekt.Visible = True
                    dyu.RunWorkerAsync()
                    ebh.Focus()
                    ebp.Visible = True
                    ebq.Enabled = True
                    ' Items.Add does not check for an existing entry, so each Home run appends
                    ' another "HOME" item to dyl.
                    dyl.Items.Add("HOME")
                    ebh.Items.Clear()
                    ebh.Enabled = True
                End If
            ElseIf dyi.Text = "Cek SN" Then
                ' FindItemWithText matches the first item whose text begins with the given string,
                ' so an ID of 123 also matches an existing 12345.
                Dim lvi As ListViewItem = eew.FindItemWithText(dyh.Text)
                If lvi IsNot Nothing Then
                    ' Index is zero-based, so the item at Index 4 is reported as row 5.
                    MessageBox.Show("ID SUDAH ADA DI HOME - BARIS KE : " + (lvi.Index + 1).ToString, "PERHATIAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If ecv.IsBusy <> True Then
                        ' Each reset call also appends a log row, so this pair of calls writes two
                        ' rows before the worker starts.
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        dxz.Enabled = False
                        eem.Enabled = True
                        eku.Visible = True
                        ekg.Visible = True
                        ekt.Visible = True
                        ecv.RunWorkerAsync()
                    End If
                End If
            ElseIf dyl.Text = "DEPOSIT" Then
                ' This branch is reached only when dyi is neither "Home" nor "Cek SN", because the
                ' earlier ElseIf tests read dyi rather than dyl.
                If eac.IsBusy <> True Then
                    SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                    SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                    dxz.Enabled = False
                    eku.Visible = True
                    ekg.Visible = True
                    ekt.Visible = True
                    eac.RunWorkerAsync()
                End If
            ElseIf dyl.Text = "DEPOSIT" Then
                Dim lvi As ListViewItem = efa.FindItemWithText(dyh.Text)
                If lvi IsNot Nothing Then
                    MessageBox.Show("ID SUDAH ADA DI DEPOSIT - BARIS KE : " + (lvi.Index + 1).ToString, "PERHATIAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If efb.IsBusy <> True Then
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        dxz.Enabled = False
                        eku.Visible = True
                        ekg.Visible = True
                        ekt.Visible = True
                        efb.RunWorkerAsync()
                    End If
                End If
            ElseIf dyl.Text = "DEPOSIT" Then
                If eaf.Text = "" Then
                    MsgBox("Tambahkan ID Penitipan Terlebih dahulu !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Peringatan")
                Else
                    If eag.IsBusy <> True Then
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        dxz.Enabled = False
                        eku.Visible = True
                        ekg.Visible = True
                        ekt.Visible = True
                        eag.RunWorkerAsync()
                    End If
                End If
            ElseIf dyi.Text = "Order Reguler" Then
                If dyh.Text = "" Then
                    MsgBox("Tambahkan ID Pelanggan Terlebih dahulu !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Peringatan")
                Else
                    If ecw.IsBusy <> True Then
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                        dxz.Enabled = False
                        eku.Visible = True
                        ekg.Visible = True
                        ekt.Visible = True
                        ecw.RunWorkerAsync()
                        ' eei is enabled only when the worker actually starts; if it is already
                        ' busy, eei keeps its previous state.
                        eei.Enabled = True
                    End If
                End If
            ElseIf txtstatusplnprepost1.Text = "PREPAID" Then
                InquiryPrepaid()
                ShowInquiryResult()
                LoadTransactions()
                ShowTransactionList()
            ElseIf txtstatusplnprepost1.Text = "POSTPAID" Then
                InquiryPostpaid()
                ShowInquiryResult()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Goes through the My.Forms default instance of menuutama, so it changes that shared instance
    ''' rather than any separately created copy.
    ''' </summary>
    Public Sub adg()
        My.Forms.menuutama.btntrx.Visible = True
        My.Forms.menuutama.btngantipassword.Visible = True
        My.Forms.menuutama.btnkeluaraplikasi.Visible = True
        My.Forms.menuutama.btnkolektif.Visible = True
        My.Forms.menuutama.btnlaporan.Visible = True
        My.Forms.menuutama.btnprinter.Visible = True
        My.Forms.menuutama.panelinfo.Visible = True
        My.Forms.menuutama.utility.Enabled = True
        My.Forms.menuutama.ToolStripMenuItem2.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. With dyh "12345" and dyr "abc", the request string is
    ''' "BkiosKEQ12345tesMKIOsrabc". Cancellation is tested on dyp, and only after SendRequest
    ''' returns, so it cannot interrupt a request that is in progress. Any exception is caught and
    ''' dropped, so the completion handler still runs with dye left as the reset routine cleared it.
    ''' </summary>
    Private Sub ProsesWorker_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles dyu.DoWork, ecv.DoWork, eac.DoWork, efb.DoWork, eag.DoWork, ecw.DoWork
        Try
            Dim hsl As String = SendRequest("BkiosKEQ" + dyh.Text + "tesMKIOsr" + dyr.Text)
            dye.Text = hsl
            If dyp.CancellationPending = True Then
                e.Cancel = True
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ProsesWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles dyu.RunWorkerCompleted, ecv.RunWorkerCompleted, eac.RunWorkerCompleted, efb.RunWorkerCompleted, eag.RunWorkerCompleted, ecw.RunWorkerCompleted
        ' Runs before adj, so edk as tested there still holds the status from the previous
        ' response; adj then overwrites it from the new JSON.
        OzDI2ig56IsY2wYjOhqneiIZwCV2QKRh7aDxkkzloyrsA0wMj1uB4DG6qeL0WOPWrKqst1y4hFyfrQY5FIipPQN43()
        adj()
        eku.Visible = False
        ekg.Visible = False
        ekt.Visible = False
        dxz.Enabled = True
    End Sub
    Private Sub ClearResponse_Click(sender As System.Object, e As System.EventArgs) Handles Button26.Click
        dye.Clear()
    End Sub
    ''' <summary>
    ''' If dye is empty, DeserializeObject returns Nothing and the first property access throws; the
    ''' catch then leaves every label unchanged. Labels assigned before a later exception keep their
    ''' new values.
    ''' </summary>
    Public Sub adj()
        Try
            Dim json_object As JSON_resultpsypaya
            json_object = JsonConvert.DeserializeObject(Of JSON_resultpsypaya)(dye.Text)
            edk.Text = json_object.STATUS
            edi.Text = json_object.NAMA_PELANGGAN
            dzj.Text = json_object.IDPEL1
            dyv.Text = json_object.KET
            edm.Text = json_object.KET
            ' edt is taken from the dyr input, not from the response.
            edt.Text = dyr.Text
            edu.Text = json_object.REF2
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads fields from the "data" object of the JSON in dye. If "data" is absent, the chained
    ''' SelectToken throws and the catch ends the method, so the remaining fields are not assigned.
    ''' </summary>
    Public Sub IcT21580vJjxA6hogqr3vUa9dFJIVD4QLEFTp62PDkaTfKh3eDDgwInnCjoVWZFse2mw0XyJXbZKkQu3Yg4RznTCR()
        Try
            Dim message As String = dye.Text
            Dim b As JObject = JObject.Parse(message)
            dzj.Text = (CStr(b.SelectToken("data").SelectToken("customer_id")))
            ecz.Text = (CStr(b.SelectToken("data").SelectToken("subscription_plan")))
            eaa.Text = (CStr(b.SelectToken("data").SelectToken("subscription_power")))
            ' No separator is inserted, so plan "R1" and power "900" give "R1900VA".
            dzd.Text = (ecz.Text + eaa.Text) + CStr("VA")
            dzq.Text = (CStr(b.SelectToken("data").SelectToken("serial_number_meter")))
            dzh.Text = (CStr(b.SelectToken("data").SelectToken("current_balance")))
            dzl.Text = (CStr(b.SelectToken("data").SelectToken("admin_fee")))
            dzo.Text = (CStr(b.SelectToken("data").SelectToken("selling_price")))
            dzk.Text = (CStr(b.SelectToken("data").SelectToken("customer_name")))
            dzg.Text = (CStr(b.SelectToken("data").SelectToken("minor_unit_of_energy")))
            dzr.Text = (CStr(b.SelectToken("data").SelectToken("transaction_date")))
            dzp.Text = (CStr(b.SelectToken("data").SelectToken("buy_power_succeed")))
            dzm.Text = (CStr(b.SelectToken("data").SelectToken("unknown_field_1")))
            dzs.Text = (CStr(b.SelectToken("data").SelectToken("unknown_field_2")))
            Dim tesn As String
            Dim hasil As String
            tesn = dya.Text
            ' Keeps the last 13 characters, then the first 10 of those. For the 16-character
            ' "ABCDEFGHIJKLMNOP", dyd becomes "DEFGHIJKLMNOP" and dya becomes "DEFGHIJKLM".
            ' Strings shorter than 13 characters pass through whole.
            hasil = Strings.Right(tesn, 13)
            dyd.Text = CStr(hasil)
            Dim tesn2 As String
            Dim hasil2 As String
            tesn2 = CStr(dyd.Text)
            hasil2 = Strings.Left(tesn2, 10)
            ' dya is overwritten with the cut value, which is at most 10 characters; a later run
            ' therefore leaves it unchanged.
            dya.Text = (hasil2)
            dzn.Text = (dya.Text)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Takes the text after the first colon in eay and collapses runs of spaces. " Tarif : R1   900
    ''' VA" becomes "R1 900 VA". Text after a second colon is dropped. With no colon, r(1) is out of
    ''' range, the catch runs and dzd keeps its value.
    ''' </summary>
    Public Sub SRFhHtefheMXkDQEtSVjcDlpVxfuntrIjfIGt1Qhk5CchGddOMG4ySeO5QWJOkromEdEvKL1CezHAIHPTCgbmWK0B()
        Dim r As String()
        Dim txt As String
        Dim txt2 As String
        Dim y As String
        Try
            y = eay.Text
            r = y.Split(New Char() {":"c})
            dzd.Text = r(1)
            txt = dzd.Text
            txt2 = Join(txt.Split(New [Char]() {" "c}, StringSplitOptions.RemoveEmptyEntries), " ")
            dzd.Text = txt2.Trim()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub tacFG2AdOpd28iEAf2TT7NWJHpMEQC0tMDB99WvLz4mT3mlUbaGtqH3fO3xRQvWMZjP4g41T7IUD1DfUEs2fv6DF9()
        ' The relative path resolves against the process's current directory, and the
        ' day-month-year stamp gives one file per day.
        Dim DIRR As String = String.Format("LogDeposit_{0}.txt", DateTime.Today.ToString("dd-MM-yyyy"))
        ' Existence is checked before the writer opens the file in append mode, which creates it,
        ' so the header is written only for a new file.
        Dim fileExists As Boolean = File.Exists(DIRR)
        Using write As New StreamWriter(DIRR, True)
            If (Not fileExists) Then
                write.WriteLine("ID PELANGGAN" + "" + ";" + "NOMINAL" + "" + ";" + "ADMIN" + "" + ";" + "NO REF")
            End If
            ' Each row carries two fields, dyh and ekf, under the four-column header.
            write.WriteLine("" + dyh.Text + "" + ";" + ekf.Text + "")
        End Using
    End Sub
    ''' <summary>
    ''' Of the three Focus calls, the last one runs after the others, so dyh ends up with focus. The
    ''' log row at the end records dyh and ekf as they stand when a request is about to start.
    ''' </summary>
    Public Sub SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
        edh.Text = ("")
        ebp.Enabled = False
        dyb.Text = ("")
        dyb.Focus()

        eki.Visible = False
        dyk.Text = ("")
        ebr.Text = ("")
        edi.Text = ("")
        edj.Text = ("")
        ebh.Items.Clear()
        ebh.Focus()
        dyh.Focus()
        dye.Clear()
        tacFG2AdOpd28iEAf2TT7NWJHpMEQC0tMDB99WvLz4mT3mlUbaGtqH3fO3xRQvWMZjP4g41T7IUD1DfUEs2fv6DF9()
    End Sub
    Public Sub OzDI2ig56IsY2wYjOhqneiIZwCV2QKRh7aDxkkzloyrsA0wMj1uB4DG6qeL0WOPWrKqst1y4hFyfrQY5FIipPQN43()
        Try
            ' Acts only when dyi reads "DEPOSIT", edo is empty and the edk status left by the
            ' previous adj is not "GAGAL".
            If dyi.Text = "DEPOSIT" Then
                If edo.Text = "" Then
                    If edk.Text <> "GAGAL" Then
                        eku.Visible = False
                        ekg.Visible = False
                        ekt.Visible = False
                        dxz.Enabled = True
                        ' Sets "88" as a placeholder status; adj, which runs next in the
                        ' completion handler, replaces it with STATUS from the new response.
                        edk.Text = "88"
                        ' Called from the completion handler, which is already on the UI thread,
                        ' so Invoke runs WriteText2 synchronously with edm's current text.
                        Me.Invoke(New MyDelegate1(AddressOf WriteText2), New Object() {edm.Text})
                        edi.Text = ("--")
                        edh.Text = ("--")
                        edj.Text = ("--")
                        ebh.Text = ("")
                        eat.Visible = True
                        eki.Visible = False
                        ebh.Enabled = False
                    End If
                ElseIf edo.Text = "" Then
                    If edk.Text <> "00" Then
                        eku.Visible = False
                        ekg.Visible = False
                        ekt.Visible = False
                        dxz.Enabled = True
                        edk.Text = "88"
                        edi.Text = ("--")
                        edh.Text = ("--")
                        edj.Text = ("--")
                        ebh.Items.Clear()
                        Me.Invoke(New MyDelegate1(AddressOf WriteText2), New Object() {edm.Text})
                        eat.Visible = True
                        eki.Visible = False
                        ebh.Enabled = False
                        dye.Clear()
                    End If
                ElseIf edo.Text = "" Then
                    If edk.Text <> "" Then
                        eku.Visible = False
                        ekg.Visible = False
                        ekt.Visible = False
                        dxz.Enabled = True
                        edk.Text = "88"
                        edi.Text = ("--")
                        edh.Text = ("--")
                        edj.Text = ("--")
                        ebh.Items.Clear()
                        Me.Invoke(New MyDelegate1(AddressOf WriteText2), New Object() {edm.Text})
                        eat.Visible = True
                        eki.Visible = False
                        ebh.Enabled = False
                        dye.Clear()
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

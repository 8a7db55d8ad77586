' Parses the JSON response held in fgq.Text and applies it to the form. The three cek methods copy
' rc and rcm into fhk and fhd. When rc is "1" they also add a row to the ListView frn with the
' admin fee and total, and update the balance labels here and on My.DUI.menuutama. perbaruiSaldo,
' perbaruiSaldo2 and cca share one body: when the trigger fields match, they hide fqd, fpp and
' fqe, re-enable fgo, show the balance, raise ShowResultMessage with fhd.Text and clear fgq.
' Because those methods read fhk and fhd, the values they see come from the cek method last run on
' the current response.
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits Form


    ''' <summary>
    ''' Builds one frn row from the response in fgq.Text. The admin value goes into TextBox5 and
    ''' drives the fee calculation. Only this method reports an exception, through a message box;
    ''' the other methods drop it silently.
    ''' </summary>
    Sub cekplnpospsy()
        Try
            ' The text is parsed twice: the JObject serves the token lookups, and the typed
            ' JSON_cekplnpospsy object supplies rc, rcm, admin, saldo, tanggalserver and nominal.
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            ' fhk and fhd are written before the rc check, so they hold the latest rc and rcm even
            ' when no row is added.
            fhk.Text = dataJson.rc
            fhd.Text = dataJson.rcm
            Dim lvi As New ListViewItem
            Dim harga As Double = Nothing
            Dim uang As Double = Nothing
            Dim hasil As Double = Nothing
            Dim kali As Double = Nothing
            Dim bagi As Double = Nothing
            Dim bagihasil As Double = Nothing
            ' Only an rc of exactly "1" adds a row and touches the balance; any other code changes
            ' only fhk and fhd.
            If fhk.Text = "1" Then
                TextBox5.Text = dataJson.admin
                My.DUI.menuutama.lblsaldo.Text = dataJson.saldo
                My.DUI.menuutama.tooltglserver2.Text = dataJson.tanggalserver
                ' The row number is one past the current count: with 3 rows already in frn, the
                ' new row shows "4".
                lvi.Text = frn.Items.Count + 1
                ' The item goes into the list before its subitems are appended; they still appear
                ' because the list holds this same item object. Columns are positional, so their
                ' order below fixes each value's column index.
                frn.Items.Add(lvi)
                lvi.SubItems.Add("") ' type transaksi panjangnya  11 ".1_POSPAY"
                lvi.SubItems.Add(reader.SelectToken("Result").SelectToken("Trxid").SelectToken("")) 'ref id transaksi
                lvi.SubItems.Add(reader.SelectToken("Result").SelectToken("Trxid").SelectToken("")) 'ref  3HF2012210000011
                fiz.Text = dataJson.nominal
                lvi.SubItems.Add(FormatCurrency(fiz.Text)) 'nominal
                fjb.Text = reader.SelectToken("Result").SelectToken("Trxid").SelectToken("") ' id produk POSPAY
                fmi.Text = reader.SelectToken("Result").SelectToken("Trxid").SelectToken("") 'id member ini adalah no hp member yang bertransaksi
                Dim chargesup1 As Double = ""  'harga support
                Dim salessup1 As Double = "" ' nominal sup
                ' The fee is the admin amount scaled by chargesup1 / salessup1. For example, admin
                ' 2500 with a ratio of 0.5 gives a harga of 1250.
                Dim convpsp As Double = chargesup1 / salessup1
                ' TextBox5.Text is a string, so VB converts it to Double with the current culture
                ' before the multiplication.
                harga = TextBox5.Text * convpsp ' hitung harga (admin * harga supp / nominalnya supp)
                uang = fiz.Text
                ' The total adds the fee to the nominal: with a nominal of 100000 and a harga of
                ' 1250, hasil is 101250.
                hasil = harga + uang
                lvi.SubItems.Add(FormatCurrency(harga)) 'harga / biaya admin
                lvi.SubItems.Add(FormatCurrency(hasil)) 'total harga
                lvi.SubItems.Add(fiz.Text) 'nominal produk
                ' These columns repeat the nominal, fee and total without currency formatting,
                ' next to the formatted copies above them.
                lvi.SubItems.Add(harga) 'harga / biaya admin (tanpa FormatCurrency)
                lvi.SubItems.Add(hasil) 'total harga (tanpa FormatCurrency)
                fjd.Text = hasil
                TextBox57.Text = reader.SelectToken("Result").SelectToken("Trxid").SelectToken("1").SelectToken("").SelectToken("") ' status pembayaran
                flv.Text = reader.SelectToken("Result").SelectToken("Trxid").SelectToken("1").SelectToken("") ' waktu pembayaran
                lvi.SubItems.Add(reader.SelectToken("Result").SelectToken("Trxid").SelectToken("")) 'sisa saldo ke berapa (setelah transaksi telah gagal)
                lvi.SubItems.Add(reader.SelectToken("Result").SelectToken("Trxid").SelectToken("")) 'idmember untuk giro =emailkita|idmember
                ' The composite column joins ffa, TextBox57 and flv with "|" separators, in that
                ' order.
                lvi.SubItems.Add(ffa.Text & "|" & TextBox57.Text & "|" & flv.Text) '"3HF2012210000011|SUCCESS|2021-12-21 00:00:12"

                lvi.SubItems.Add(reader.SelectToken("Result").SelectToken("Trxid").SelectToken("")) 'jam pembayaran
                lvi.SubItems.Add(ffa.Text) 'refid transaksi gue
                lvi.SubItems.Add(convpsp.ToString)
                lvi.SubItems.Add(fmg.Text)
                lvi.SubItems.Add(fmh.Text)
                ' Clearing lvi drops only the local reference; the row stays in frn.
                lvi = Nothing
                ' The balance label was already set from dataJson.saldo above; this sets it again
                ' through fig, so both show the same value.
                fig.Text = dataJson.saldo
                My.DUI.menuutama.lblsaldo.Text = fig.Text
            End If


        Catch exc As Exception
            MsgBox(exc.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same row layout as cekplnpospsy, with these differences: the admin goes into fni, fmi is set
    ''' to an empty string, tokens are read with the dotted path "Result.Trxid", and exceptions are
    ''' swallowed without a message.
    ''' </summary>
    Sub cekplnpospsypasca()
        Try
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = dataJson.rc
            fhd.Text = dataJson.rcm
            Dim lvi As New ListViewItem
            Dim harga As Double = Nothing
            Dim uang As Double = Nothing
            Dim hasil As Double = Nothing
            Dim kali As Double = Nothing
            Dim bagi As Double = Nothing
            Dim bagihasil As Double = Nothing
            If fhk.Text = "1" Then
                fni.Text = dataJson.admin
                My.DUI.menuutama.lblsaldo.Text = dataJson.saldo
                My.DUI.menuutama.tooltglserver2.Text = dataJson.tanggalserver
                lvi.Text = frn.Items.Count + 1
                frn.Items.Add(lvi)
                lvi.SubItems.Add("") ' type transaksi panjangnya  11 ".1_POSPAY"
                ' The dotted path "Result.Trxid" reaches the same token as chaining
                ' SelectToken("Result") and SelectToken("Trxid").
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'ref id transaksi
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'ref  3HF2012210000011
                fiz.Text = dataJson.nominal
                lvi.SubItems.Add(FormatCurrency(fiz.Text)) 'nominal
                fjb.Text = reader.SelectToken("Result.Trxid") ' id produk POSPAYXL1
                fmi.Text = "" 'id member ini adalah no hp member yang bertransaksi
                Dim chargesup1 As Double = "" 'harga support
                Dim salessup1 As Double = "" ' nominal sup
                Dim convpsp As Double = chargesup1 / salessup1
                ' The fee follows the same formula as the prepaid method, but it reads the admin
                ' from fni.Text.
                harga = fni.Text * convpsp ' hitung harga (admin * harga supp / nominalnya supp)
                uang = fiz.Text
                hasil = harga + uang
                lvi.SubItems.Add(FormatCurrency(harga)) 'harga / biaya admin
                lvi.SubItems.Add(FormatCurrency(hasil)) 'total harga
                lvi.SubItems.Add(fiz.Text) 'nominal produk
                lvi.SubItems.Add(harga) 'harga / biaya admin (tanpa FormatCurrency)
                lvi.SubItems.Add(hasil) 'total harga (tanpa FormatCurrency)
                fjd.Text = hasil
                TextBox57.Text = reader.SelectToken("Result.Trxid") ' status pembayaran
                flv.Text = reader.SelectToken("Result.Trxid") ' waktu pembayaran
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'sisa saldo ke berapa (setelah transaksi telah gagal)
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'idmember untuk giro =emailkita|idmember
                ' This composite differs from the other methods: it holds ffa, flv and the ratio,
                ' and ends with a trailing "|".
                lvi.SubItems.Add(ffa.Text & "|" & flv.Text & "|" & convpsp.ToString & "|") '"3HF2012210000011|SUCCESS|2021-12-21 00:00:12"

                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'jam pembayaran
                lvi.SubItems.Add(ffa.Text) 'refid transaksi gue
                lvi.SubItems.Add(convpsp.ToString)
                lvi.SubItems.Add(fmg.Text)
                lvi.SubItems.Add(fmh.Text)
                lvi = Nothing
                fig.Text = dataJson.saldo
                My.DUI.menuutama.lblsaldo.Text = fig.Text
            End If


        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the same columns as the other cek methods, but both operands of the ratio come from
    ''' dataJson.admin, and fmi receives the admin value.
    ''' </summary>
    Sub cekplnpln()
        Try
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = dataJson.rc
            fhd.Text = dataJson.rcm
            Dim lvi As New ListViewItem
            Dim harga As Double = Nothing
            Dim uang As Double = Nothing
            Dim hasil As Double = Nothing
            Dim laba As Double = Nothing
            If fhk.Text = "1" Then
                fni.Text = dataJson.admin
                My.DUI.menuutama.lblsaldo.Text = dataJson.saldo
                My.DUI.menuutama.tooltglserver2.Text = dataJson.tanggalserver
                lvi.Text = frn.Items.Count + 1
                frn.Items.Add(lvi)
                lvi.SubItems.Add("") 'Transaction Type
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'ref id transaksi
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'ref ID (bukan nomor telepon)
                fiz.Text = dataJson.nominal
                lvi.SubItems.Add(FormatCurrency(fiz.Text)) 'nominal
                fjb.Text = reader.SelectToken("Result.Trxid") ' id produk BPJSKES
                fmi.Text = dataJson.admin

                Dim chargesup1 As Double = dataJson.admin 'ambil harga supp
                Dim salessup1 As Double = dataJson.admin 'ambil nominal supp
                ' Dividing admin by itself gives 1 for any non-zero admin; an admin of 0 gives
                ' 0/0, which is NaN for Double.
                Dim convpsp As Double = chargesup1 / salessup1 'hitung biaya admin (ambil kolom nominal sup admin / nominal produk(standarnya))
                ' fmi.Text holds the admin, so with a ratio of 1 the fee equals the admin: 2500 *
                ' 1 = 2500.
                harga = fmi.Text * convpsp 'hitung harga (Tranasksi Sup Harga / pembagi standar nominal sup)
                uang = fiz.Text 'harga produk yang di trasaksikan (admin + harga produk)
                ' For example, a nominal of 100000 plus an admin of 2500 gives a hasil of 102500,
                ' which also goes into fjd.
                hasil = harga + uang ' pendapatan laba (harga produk harian + admin)

                lvi.SubItems.Add(FormatCurrency(harga)) 'harga / biaya admin
                lvi.SubItems.Add(FormatCurrency(hasil)) 'total harga
                lvi.SubItems.Add(fiz.Text)
                lvi.SubItems.Add(harga)
                lvi.SubItems.Add(hasil) 'total harga (tanpa FormatCurrency)
                fjd.Text = hasil
                TextBox57.Text = reader.SelectToken("Result.Trxid") ' status pembayaran
                flv.Text = reader.SelectToken("Result.Trxid") ' waktu pembayaran
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'sisa saldo ke berapa (setelah transaksi telah gagal)
                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'idmember untuk giro =emailkita|idmember
                lvi.SubItems.Add(ffa.Text & "|" & TextBox57.Text & "|" & flv.Text) '"3HF2012210000011|SUCCESS|2021-12-21 00:00:12"

                lvi.SubItems.Add(reader.SelectToken("Result.Trxid")) 'jam pembayaran
                lvi.SubItems.Add(ffa.Text) 'refid transaksi gue
                ' The ratio is stored in its own column so the multiplier used for this row stays
                ' visible next to the row.
                lvi.SubItems.Add(convpsp.ToString)
                lvi.SubItems.Add(fmg.Text)
                lvi.SubItems.Add(fmh.Text)
                lvi = Nothing
                fig.Text = dataJson.saldo
                My.DUI.menuutama.lblsaldo.Text = fig.Text
            End If


        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the form after a response and refreshes the balance from JSON_resulsaldo.saldo. It
    ''' runs two checks one after the other, so one call can reset the form twice.
    ''' </summary>
    Sub perbaruiSaldo()
        Try
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            ' The first reset needs an empty ffc and an rc in fhk other than "1", so it handles
            ' responses that the cek methods did not turn into rows.
            If ffc.Text = "" Then 'perbaharui saldo
                If fhk.Text <> "1" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    ' Invoke runs ShowResultMessage on the thread that owns the form and waits for
                    ' it to finish; the message is fhd.Text, the rcm from the last cek call.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    ' Clearing fgq removes the handled response, and the next statement
                    ' deserializes this now-empty text.
                    fgq.Clear()

                End If
            End If
            ' fgq.Text is deserialized again here, so this block sees the cleared text whenever
            ' the first branch ran.
            dataJson = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                ' This is a plain string comparison: only the exact text "0" matches, not "0.00"
                ' or an empty string.
                If fiz.Text = "0" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()

                End If
            End If
        Catch exc As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Has the same body as perbaruiSaldo: the same two checks, the same resets and the same
    ''' clearing of fgq.
    ''' </summary>
    Sub perbaruiSaldo2()
        Try
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If ffc.Text = "" Then 'perbaharui saldo
                If fhk.Text <> "1" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()

                End If
            End If
            dataJson = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fiz.Text = "0" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()

                End If
            End If
        Catch exc As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Also repeats the perbaruiSaldo body, so any change to the reset steps has to be made in all
    ''' three methods to keep them the same.
    ''' </summary>
    Sub cca()
        Try
            Dim reader As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim dataJson As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If ffc.Text = "" Then 'perbaharui saldo
                If fhk.Text <> "1" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()

                End If
            End If
            dataJson = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fiz.Text = "0" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = dataJson.saldo
                    My.DUI.menuutama.lblsaldo.Text = fig.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()

                End If
            End If
        Catch exc As Exception
        End Try
    End Sub
End Class

' Sends marked rows of the lvTrx transaction list to a remote service and turns the service's JSON
' replies into new list rows and balance updates. Form controls hold the shared state.
' lblresultbukalink holds the raw reply text, lblresultrc and lblresultrcm hold its result code
' and message, and lvTrx columns hold each row's amounts. The pembayaran...11 builders add rows
' whose columns 2 and 7 to 15 are read back by pembayaranelektrik11, which sends each marked row
' and calls HTTPSGET before reading lblresultrc. ceksaldopascabayar11 reads a balance reply from
' the same text buffer and passes the stored result message to cekstatusbayaran.
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits Form


    ''' <summary>
    ''' Walks every row of lvTrx and handles only rows whose column 1 equals the encoded marker
    ''' literal. For each such row it builds a request from the row's columns and the login text
    ''' boxes, and the mode in lblwebservice decides how the request is sent. It then decides the
    ''' row's outcome from lblresultrc.
    ''' </summary>
    Sub pembayaranelektrik11()

        ' Any exception from conversion, encryption, the web call or savetransaksi leaves this
        ' loop, so later rows are not processed while earlier rows keep their changes.
        Try
            ' An empty list gives row = -1, so the loop body never runs.
            Dim row As Integer = lvTrx.Items.Count - 1
            For i As Integer = 0 To row
                ' pembayaranlistrikpa11 writes this same encoded literal into column 1 of each row
                ' it adds, so its rows are picked here. Rows from pembayaranbpjs211 and
                ' pembayarantv11 carry lblproduk.Text in column 1 and are picked only when that
                ' text matches.
                If lvTrx.Items(i).SubItems(1).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("VFY="))) Then
                    Dim dataString As String
                    ' A new cipher helper is built for each matching row from an encoded key
                    ' literal, and its encrypt result replaces the raw txtpwd text in the request.
                    Dim desCipher As New TripleDES((System.Text.UTF8Encoding.UTF8.GetString(Convert.FromBase64String("OQ=="))))
                    ' lblwebservice selects one of two modes by matching two encoded literals. Any
                    ' other value leaves the row untouched.
                    If lblwebservice.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MQ=="))) Then
                        ' Joins txtdomain, row columns 2, 10, 11, member, pin, encrypted password,
                        ' spkey, then columns 8, 8, 9, 7, 7, 2, 13, spkey, 14 and 15, with
                        ' literals between them. In rows built by this class, 7 is the raw
                        ' nominal, 8 the computed admin and 9 the total. The string returned by
                        ' getSHA1 becomes the payload.
                        dataString = getSHA1(txtdomain.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(2).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(10).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(11).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtmember.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtpin.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + desCipher.encrypt(txtpwd.Text) + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtspkey.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(8).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(8).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(9).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(7).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(7).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(2).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(13).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtspkey.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(14).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(15).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("IA=="))))
                        ' lblresultbukalink is the shared buffer that the parsing subs below read,
                        ' so this overwrites any earlier reply.
                        lblresultbukalink.Text = dataString
                        HTTPSGET()
                        ' lblresultrc is compared right after HTTPSGET returns, so the result code
                        ' must already be in place by then. Only the encoded success literal
                        ' counts as success.
                        If lblresultrc.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MDA="))) Then
                            ' savetransaksi runs before the row is recoloured. If it throws, the
                            ' catch ends the loop and this row keeps its old colour and column 1.
                            savetransaksi()
                            lvTrx.Items(i).SubItems(0).ForeColor = Drawing.Color.Green
                            lvTrx.Items(i).SubItems(1).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                        Else
                            ' On failure, column 0 turns red and column 1 is overwritten. The
                            ' service message goes into column 12, which the builders filled with
                            ' the product/ID/fee text.
                            lvTrx.Items(i).SubItems(0).ForeColor = Drawing.Color.Red
                            lvTrx.Items(i).SubItems(1).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                            lvTrx.Items(i).SubItems(12).Text = lblresultrcm.Text
                            ' The raw amount columns 7, 8 and 9 get the same literal, so later
                            ' reads of this row no longer see the old amounts.
                            lvTrx.Items(i).SubItems(7).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                            lvTrx.Items(i).SubItems(8).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                            lvTrx.Items(i).SubItems(9).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                        End If
                    ElseIf lblwebservice.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("Mg=="))) Then

                        ' The credentials come from literals, not from the login text boxes used
                        ' in the request path.
                        Dim user As String = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                        Dim pass As String = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                        ' The user and pass are joined with an encoded separator literal, and the
                        ' ASCII bytes of the result are Base64-encoded into the header token.
                        Dim auth = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(user + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("Og=="))) + pass))

                        ' The same concatenation as the first mode is used directly as the request
                        ' URL. It must have an http or https scheme for the HttpWebRequest
                        ' assignment to succeed.
                        Dim wrJsonOwner As HttpWebRequest = WebRequest.Create(txtdomain.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(2).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(10).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(11).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtmember.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtpin.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + desCipher.encrypt(txtpwd.Text) + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtspkey.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(8).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(8).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(9).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(7).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(7).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(2).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(13).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + txtspkey.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(14).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lvTrx.Items(i).SubItems(15).Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("IA=="))))
                        ' The header name and the value prefix are literals, and the value is that
                        ' prefix followed by the Base64 token.
                        wrJsonOwner.Headers(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))) = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + auth
                        ' A non-success HTTP status raises WebException here, which ends the loop
                        ' through the outer catch.
                        Dim wresJsonOwner As HttpWebResponse = wrJsonOwner.GetResponse()
                        Dim srJsonOwner As New StreamReader(wresJsonOwner.GetResponseStream)
                        ' The whole response body replaces the shared buffer before HTTPSGET is
                        ' called, just as the hashed string does in the first mode.
                        lblresultbukalink.Text = srJsonOwner.ReadToEnd()
                        HTTPSGET()
                        ' The success and failure handling repeats the first mode, so changes to
                        ' row outcomes must be made in both branches.
                        If lblresultrc.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MDA="))) Then
                            savetransaksi()
                            lvTrx.Items(i).SubItems(0).ForeColor = Drawing.Color.Green
                            lvTrx.Items(i).SubItems(1).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                        Else
                            lvTrx.Items(i).SubItems(0).ForeColor = Drawing.Color.Red
                            lvTrx.Items(i).SubItems(1).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
                            lvTrx.Items(i).SubItems(12).Text = lblresultrcm.Text
                            lvTrx.Items(i).SubItems(7).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                            lvTrx.Items(i).SubItems(8).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                            lvTrx.Items(i).SubItems(9).Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MA==")))
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            ' The same message box is shown for every kind of failure, and the exception details
            ' are not displayed.
            MsgBox("", MsgBoxStyle.Exclamation, "")
        End Try
      
    End Sub


    ''' <summary>
    ''' Parses the reply in lblresultbukalink both as a JObject and as JSON_cekplnpospsy. It always
    ''' copies rc and rcm into the result labels. Only on the encoded success code does it append a
    ''' new lvTrx row, which pembayaranelektrik11 can later send.
    ''' </summary>
    Sub pembayaranlistrikpa11()
        ' Parsing happens before any check, so text that is not valid JSON throws to the caller,
        ' because this sub has no Try.
        Dim JsonOwner As JObject = JObject.Parse(lblresultbukalink.Text)
        ' -------------create result----------------
        Dim createResultOwner As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(lblresultbukalink.Text)

        ' rc and rcm are stored even when the code is not success, so the caller can read the
        ' failure message from lblresultrcm. The empty Else adds no row.
        lblresultrc.Text = createResultOwner.rc
        lblresultrcm.Text = createResultOwner.rcm
  

        Dim itemtrx As New ListViewItem
        If lblresultrc.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MQ=="))) Then
            lblresultadmin.Text = createResultOwner.admin


            ' The main menu's balance and date labels are updated from the reply before the row is
            ' built.
            menuutama.lblsaldo.Text = createResultOwner.saldo
            menuutama.lbltgl.Text = createResultOwner.tanggalserver

            ' The row number is Count + 1, taken before Add, so the first row shows 1.
            itemtrx.Text = lvTrx.Items.Count + 1
            ' The item is added to the list before its subitems. Subitems appended afterwards
            ' still show, because the list holds this same item object.
            lvTrx.Items.Add(itemtrx)
            itemtrx.SubItems.Add(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("VFY="))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            lblrefnum.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(FormatCurrency(lblrefnum.Text))
            lblkodeproduk.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            lbladmin.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            ' These two locals are converted implicitly from string literals to Double, and their
            ' ratio becomes FeePV.
            Dim lbladminagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            Dim lbltotagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            ' Example: if lbladminagen were 1500 and lbltotagen 2500, FeePV would be 0.6.
            Dim FeePV As Double = lbladminagen / lbltotagen

            ' The admin text is converted to Double using the current culture. Continuing the
            ' example, an admin of 2500 gives lbladminpa = 2500 × 0.6 = 1500.
            Dim lbladminpa As Double = lblresultadmin.Text * FeePV
            Dim lbladminca As Double = lblrefnum.Text
            ' The nominal in lblrefnum is added, so a nominal of 100000 gives lbltotpa = 101500.
            ' Column 4 shows it formatted and column 9 holds it raw.
            Dim lbltotpa As Double = lbladminpa + lbladminca
            itemtrx.SubItems.Add(FormatCurrency(lbladminpa))
            itemtrx.SubItems.Add(FormatCurrency(lbltotpa))
            itemtrx.SubItems.Add(lblrefnum.Text)
            itemtrx.SubItems.Add(lbladminpa)
            itemtrx.SubItems.Add(lbltotpa)
            lblnominalpayment.Text = lbltotpa
            lblidpel.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            ' Column 12 holds this combined product, ID and fee text, which the failure path in
            ' pembayaranelektrik11 replaces with the service message.
            itemtrx.SubItems.Add(lblproduk.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lblidpel.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + FeePV.ToString + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(lblproduk.Text)
            itemtrx.SubItems.Add(FeePV.ToString)
            itemtrx.SubItems.Add(lblbalanceca.Text)
            itemtrx.SubItems.Add(lbladminga.Text)
            ' Setting the local to Nothing only drops this reference, and the row stays in lvTrx.
            itemtrx = Nothing
            ' The main menu balance is written again here from the same saldo value it received at
            ' the start.
            lblsaldopayment.Text = createResultOwner.saldo
            menuutama.lblsaldo.Text = lblsaldopayment.Text
        Else

        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow and column layout as pembayaranlistrikpa11. The differences are that
    ''' column 1 gets lblproduk.Text and that most values are read from typed fields rather than
    ''' SelectToken.
    ''' </summary>
    Sub pembayaranbpjs211()
        Dim JsonOwner As JObject = JObject.Parse(lblresultbukalink.Text)
        ' -------------create result----------------
        Dim createResultOwner As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(lblresultbukalink.Text)

        lblresultrc.Text = createResultOwner.rc
        lblresultrcm.Text = createResultOwner.rcm


        Dim itemtrx As New ListViewItem
        If lblresultrc.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MQ=="))) Then
            lblresultadmin.Text = createResultOwner.admin


            menuutama.lblsaldo.Text = createResultOwner.saldo
            menuutama.lbltgl.Text = createResultOwner.tanggalserver

            itemtrx.Text = lvTrx.Items.Count + 1
            lvTrx.Items.Add(itemtrx)
            itemtrx.SubItems.Add(lblproduk.Text)
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(createResultOwner.nama)
            lblrefnum.Text = createResultOwner.nominal
            itemtrx.SubItems.Add(FormatCurrency(lblrefnum.Text))
            lblkodeproduk.Text = createResultOwner.kodeproduk
            lbladmin.Text = createResultOwner.admin
            Dim lbladminagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            Dim lbltotagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            ' Here FeePV is the reply's jumlah, not a ratio, and column 15 stores that value.
            Dim FeePV As Double = createResultOwner.jumlah
            ' Example: an admin of 2500 and a jumlah of 3 give lbladminpa = 7500. With a nominal
            ' of 50000, lbltotpa becomes 57500.
            Dim lbladminpa As Double = createResultOwner.admin * FeePV
            Dim lbladminca As Double = lblrefnum.Text
            Dim lbltotpa As Double = lbladminpa + lbladminca
            itemtrx.SubItems.Add(FormatCurrency(lbladminpa))
            itemtrx.SubItems.Add(FormatCurrency(lbltotpa))
            itemtrx.SubItems.Add(lblrefnum.Text)
            itemtrx.SubItems.Add(lbladminpa)
            itemtrx.SubItems.Add(lbltotpa)
            lblnominalpayment.Text = lbltotpa
            ' lblidpel is taken from bulan, so the combined text in column 12 carries that value
            ' instead of a customer ID.
            lblidpel.Text = createResultOwner.bulan
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(createResultOwner.adminca)
            itemtrx.SubItems.Add(lblproduk.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lblidpel.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + FeePV.ToString + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(createResultOwner.kodeproduk)
            itemtrx.SubItems.Add(lblproduk.Text)
            itemtrx.SubItems.Add(FeePV.ToString)
            itemtrx.SubItems.Add(lblbalanceca.Text)
            itemtrx.SubItems.Add(lbladminga.Text)
            itemtrx = Nothing
            lblsaldopayment.Text = createResultOwner.saldo
            menuutama.lblsaldo.Text = lblsaldopayment.Text
        Else

        End If
    End Sub


    ''' <summary>
    ''' Mirrors pembayaranlistrikpa11, but it writes the admin into lblresultadmin2 and puts
    ''' lblproduk.Text in column 1.
    ''' </summary>
    Sub pembayarantv11()
        Dim JsonOwner As JObject = JObject.Parse(lblresultbukalink.Text)
        ' -------------create result----------------
        Dim createResultOwner As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(lblresultbukalink.Text)

        lblresultrc.Text = createResultOwner.rc
        lblresultrcm.Text = createResultOwner.rcm


        Dim itemtrx As New ListViewItem
        If lblresultrc.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MQ=="))) Then
            ' lblresultadmin2 is the label whose text is multiplied by FeePV below, not
            ' lblresultadmin.
            lblresultadmin2.Text = createResultOwner.admin


            menuutama.lblsaldo.Text = createResultOwner.saldo
            menuutama.lbltgl.Text = createResultOwner.tanggalserver

            itemtrx.Text = lvTrx.Items.Count + 1
            lvTrx.Items.Add(itemtrx)
            itemtrx.SubItems.Add(lblproduk.Text)
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            lblrefnum.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(FormatCurrency(lblrefnum.Text))
            lblkodeproduk.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            lbladmin.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            Dim lbladminagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            Dim lbltotagen As Double = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))
            Dim FeePV As Double = lbladminagen / lbltotagen

            ' lblresultadmin2 is converted from text to Double using the current culture, then
            ' scaled by FeePV exactly as in pembayaranlistrikpa11.
            Dim lbladminpa As Double = lblresultadmin2.Text * FeePV
            Dim lbladminca As Double = lblrefnum.Text
            Dim lbltotpa As Double = lbladminpa + lbladminca
            itemtrx.SubItems.Add(FormatCurrency(lbladminpa))
            itemtrx.SubItems.Add(FormatCurrency(lbltotpa))
            itemtrx.SubItems.Add(lblrefnum.Text)
            itemtrx.SubItems.Add(lbladminpa)
            itemtrx.SubItems.Add(lbltotpa)
            lblnominalpayment.Text = lbltotpa
            lblidpel.Text = JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(lblproduk.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + lblidpel.Text + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) + FeePV.ToString + System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))))
            itemtrx.SubItems.Add(JsonOwner.SelectToken(System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("")))))
            itemtrx.SubItems.Add(lblproduk.Text)
            itemtrx.SubItems.Add(FeePV.ToString)
            itemtrx.SubItems.Add(lblbalanceca.Text)
            itemtrx.SubItems.Add(lbladminga.Text)
            itemtrx = Nothing
            lblsaldopayment.Text = createResultOwner.saldo
            menuutama.lblsaldo.Text = lblsaldopayment.Text
        Else

        End If
    End Sub

    ''' <summary>
    ''' Reads a balance reply from lblresultbukalink, then updates the payment panels and balances
    ''' once a post-payment check is pending. Any exception is swallowed, so a bad reply leaves the
    ''' screen unchanged with no message.
    ''' </summary>
    Sub ceksaldopascabayar11()
        Try
            ' Invalid JSON throws here, and the empty catch hides it.
            Dim JsonOwner As JObject = JObject.Parse(lblresultbukalink.Text)
            ' -------------create result----------------
            Dim createResultOwner As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(lblresultbukalink.Text)
            ' The UI updates only happen while lblrequestcekpascabayar holds the expected literal.
            If lblrequestcekpascabayar.Text = System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String(""))) Then

                ' lblresultrc is not set in this sub, so this tests the code left by an earlier
                ' parse.
                If lblresultrc.Text <> System.Text.UTF8Encoding.UTF8.GetString((Convert.FromBase64String("MQ=="))) Then
                    Label8.Visible = False
                    Panel2.Visible = False
                    Panel1.Visible = False
                    btnnexceksaldo.Enabled = True
                    lblsaldopayment.Text = createResultOwner.saldo
                    menuutama.lblsaldo.Text = lblsaldopayment.Text

                    ' Me.Invoke runs cekstatusbayaran on the form's UI thread and waits for it,
                    ' passing the stored result message as its argument.
                    Me.Invoke(New MyDelegate1(AddressOf cekstatusbayaran), lblresultrcm.Text)
                    ' The buffer is cleared only after the callback finishes, so cekstatusbayaran
                    ' can still read the reply, while a later parse of the buffer finds no text.
                    lblresultbukalink.Clear()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


End Class

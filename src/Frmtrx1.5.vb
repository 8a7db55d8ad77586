' Fetches transaction data and turns it into screen rows, balance updates and printed receipts,
' using the form's text boxes as shared state. HttpPostGEInquiry and HttpPostGEPayment either
' build a string with Tripledes2key or run an HTTP request, and write the result into textjson.
' The parse methods read a JSON array from textjson into listdetail rows, and the Tunggu methods
' deserialize a saldo from textjson and then clear it, so one of the fetch methods has to run
' first. jenis_jabber is overwritten by each parsed row and later decides which balance branch
' runs. The print methods set paper size bzg and margins on prtreceipt or prtreceiptkhusus, then
' either preview or print.
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.JsonTextReader
Imports System.Drawing.Printing
Imports System.DateTime
Imports System.Text
Imports System.Drawing


Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes the saldo from the JSON in textjson to labelsaldo and the main menu label, passes
    ''' saldottotal to Simpantrxsaldo, and clears textjson. Three guarded blocks run in order, and
    ''' any exception ends the method silently through the empty Catch.
    ''' </summary>
    Public Sub Tunggutransaksicancelhaji()
        Try
            ' JObject.Parse throws unless textjson holds a single JSON object, so arrays or empty
            ' text stop the method here before any control changes. The parsed value is not read
            ' again.
            Dim joss As JObject = JObject.Parse(textjson.Text)
            Dim rslt As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(textjson.Text)

            ' Outer gate for the first block; both it and the inner jenis_muamalat test must hold
            ' before the balance is shown.
            If stat_Bukanclosing.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                If jenis_muamalat.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then


                    ' Hides all three NewBtn buttons and enables reprint, so after a balance
                    ' update only btn_ulprint is left for the user.
                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    ' rslt.saldo is copied first to this form's label and then to menuutama, so
                    ' both screens show the same value.
                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text

                    ' Invoke runs Simpantrxsaldo on the thread that owns the form and blocks until
                    ' it returns, so the save completes before textjson is cleared on the next
                    ' line.
                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If

            End If
            rslt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(textjson.Text)

            ' The second and third blocks share this stat_muamalat test and compare jenis_jabber
            ' with two different encoded constants. Because jenis_jabber is not changed between
            ' them, at most one of the two can match on a call.
            If stat_muamalat.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                ' jenis_jabber is last written by the parse methods, so which branch runs depends
                ' on the final row parsed there.
                If jenis_jabber.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text

                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If

            End If
            If stat_muamalat.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                If jenis_jabber.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text
                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If


            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Performs the same three guarded balance updates as Tunggutransaksicancelhaji, with the same
    ''' order and the same silent Catch. Any change to one copy has to be repeated here to keep both
    ''' callers behaving alike.
    ''' </summary>
    Public Sub Tunggutransaksicancelhaji2()
        Try
            Dim joss As JObject = JObject.Parse(textjson.Text)
            Dim rslt As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(textjson.Text)

            If stat_Bukanclosing.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                If jenis_muamalat.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then


                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text

                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If

            End If
            rslt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(textjson.Text)

            If stat_muamalat.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                If jenis_jabber.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text

                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If

            End If
            If stat_muamalat.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                If jenis_jabber.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                    NewBtn2.Visible = False
                    NewBtn1.Visible = False
                    NewBtn.Visible = False

                    btn_ulprint.Enabled = True

                    labelsaldo.Text = rslt.saldo
                    menuutama.lblsaldo.Text = labelsaldo.Text
                    Me.Invoke(New MyDelegate1(AddressOf Simpantrxsaldo), saldottotal.Text)
                    textjson.Clear()

                End If


            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills textjson with inquiry data. The method does nothing unless textnameuser matches the
    ''' encoded constant, and textpin then chooses between a locally built string and a server
    ''' response.
    ''' </summary>
    Public Sub HttpPostGEInquiry()
        Try

            If textnameuser.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                ' The TripleDES instance is built from an encoded constant and is used below only
                ' through StringToHexString, which turns texthashpos into hex before it is joined.
                Dim TripleDES As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                Dim datainquiry As [String]

                ' One textpin value sends the joined fields through Tripledes2key and stores the
                ' result, with no network call.
                If textpin.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                    ' The field order is token, captcha, device id, secret, si, hex of
                    ' texthashpos, then the secret again, each joined by an encoded separator.
                    ' Whatever reads the result depends on this order.
                    datainquiry = Tripledes2key(texttoken.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textcaptcha.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textdevid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textsi.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + TripleDES.StringToHexString(texthashpos.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    textjson.Text = datainquiry

                Else
                    ' The other textpin value sends the same joined fields as a request URL. Any
                    ' other textpin value leaves textjson unchanged.
                    If textpin.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then

                        '-----------------------------------------------
                        Dim myHttpWebRequestN As HttpWebRequest '' digunakan untuk receive banyak kode

                        Dim responseFromServer As HttpWebResponse
                        Dim readerN As StreamReader

                        Dim client_id As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

                        Dim client_secret As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

                        ' Joins client_id and client_secret with an encoded separator, then
                        ' Base64-encodes the ASCII bytes. For an id "abc" and secret "xyz", the
                        ' bytes of "abc", the separator and "xyz" are encoded as one string.
                        ' Encoding.ASCII turns any non-ASCII character into "?" before encoding.
                        Dim app_creds As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(client_id + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + client_secret))
                        ' WebRequest.Create parses the joined text as a URI, so if token does not
                        ' start with a usable scheme and host it throws, and control goes to the
                        ' message box. No method is set, so the request is a GET.
                        myHttpWebRequestN = DirectCast(WebRequest.Create(texttoken.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textcaptcha.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textdevid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textsi.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + TripleDES.StringToHexString(texthashpos.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))), HttpWebRequest)

                        ' The header value is an encoded prefix followed by app_creds, so the
                        ' credentials are sent with every request this branch makes.
                        myHttpWebRequestN.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + app_creds

                        ' GetResponse throws a WebException on error status codes and network
                        ' failures, so a failed call reaches the Catch and never overwrites
                        ' textjson.
                        responseFromServer = DirectCast(myHttpWebRequestN.GetResponse, HttpWebResponse)
                        readerN = New StreamReader(responseFromServer.GetResponseStream)
                        ' The whole response body is stored as text. ParseJSONCarigelombang or the
                        ' Tunggu methods then read it from textjson.
                        textjson.Text = readerN.ReadToEnd() '' mengubah data json menjadi text

                        '-----------------------------------------------  
                    End If
                End If
            End If

        Catch eXCEPTION2 As Exception
            ' Any failure in either branch ends in this warning box, and textjson keeps whatever
            ' it held before.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub

    ''' <summary>
    ''' Turns each element of the JSON array in textjson into a numbered listdetail row, and enables
    ''' btnproses once at least one element has been read.
    ''' </summary>
    Public Sub ParseJSONCarigelombang()
        Try
            Dim i As Integer = 0
            ' JArray.Parse throws if textjson is not an array, for example after a Tunggu method
            ' has cleared it, and the Catch then leaves the list untouched.
            Dim results = JArray.Parse(textjson.Text)

            ' Existing listdetail rows are not removed, so calling this twice appends the second
            ' set of rows after the first.
            For Each child As JToken In results
                i = i + 1
                ' The first column is a 1-based counter. Three elements give rows labelled "1",
                ' "2" and "3", and numbering restarts at 1 on each call even when rows are
                ' appended.
                Dim lstDetails As ListViewItem = listdetail.Items.Add(i.ToString)
                ' Each SelectToken reads one encoded path from the element. The order of these Add
                ' calls fixes the column order that listdetail's headers must follow.
                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                ' Overwrites jenis_jabber on every row, so after the loop it holds the last
                ' element's value. The Tunggu methods later branch on that value.
                jenis_jabber.Text = CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                ' FormatCurrency uses the current culture's currency format. For example, 15000 is
                ' shown with that culture's symbol and grouping. Text that is not numeric throws,
                ' which ends the loop and leaves this row only partly filled.
                lstDetails.SubItems.Add(FormatCurrency(jenis_jabber.Text))
                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                ' Set inside the loop, so an empty array adds no rows and leaves btnproses as it
                ' was.
                btnproses.Enabled = True
                btnproses.BackColor = Color.Red


            Next


        Catch eXCEPTION2 As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Performs the same steps as HttpPostGEInquiry: the same textnameuser gate, the same textpin
    ''' choice between Tripledes2key and an HTTP GET, the same header and the same warning on
    ''' failure. Changes made to one copy have to be mirrored in the other.
    ''' </summary>
    Public Sub HttpPostGEPayment()

        Try

            If textnameuser.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                Dim TripleDES As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                Dim datainquiry As [String]

                If textpin.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                    ' Field order and separators match the inquiry method exactly, so both
                    ' requests are built from the same form values.
                    datainquiry = Tripledes2key(texttoken.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textcaptcha.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textdevid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textsi.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + TripleDES.StringToHexString(texthashpos.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    textjson.Text = datainquiry

                Else
                    If textpin.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then

                        '-----------------------------------------------
                        Dim myHttpWebRequestN As HttpWebRequest '' digunakan untuk receive banyak kode

                        Dim responseFromServer As HttpWebResponse
                        Dim readerN As StreamReader

                        Dim client_id As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

                        Dim client_secret As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

                        Dim app_creds As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(client_id + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + client_secret))
                        ' The URL is built from the same text boxes as the inquiry, so this
                        ' request differs from the inquiry only if those boxes have changed in
                        ' between.
                        myHttpWebRequestN = DirectCast(WebRequest.Create(texttoken.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textcaptcha.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textdevid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + textsi.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + TripleDES.StringToHexString(texthashpos.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + texsecrethashpos.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))), HttpWebRequest)

                        myHttpWebRequestN.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + app_creds

                        responseFromServer = DirectCast(myHttpWebRequestN.GetResponse, HttpWebResponse)
                        readerN = New StreamReader(responseFromServer.GetResponseStream)
                        ' The response body lands in textjson, where ParseJSONPaymentgelombang
                        ' reads it as an array.
                        textjson.Text = readerN.ReadToEnd() '' mengubah data json menjadi text

                        '-----------------------------------------------  
                    End If
                End If
            End If


        Catch eXCEPTION2 As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try

    End Sub

    ''' <summary>
    ''' Fills listdetail from the array in textjson, like ParseJSONCarigelombang, but adds two more
    ''' columns and maps each element's approval value to text in nmrapprove.
    ''' </summary>
    Public Sub ParseJSONPaymentgelombang()
        Try
            Dim i As Integer = 0
            ' Throws when textjson is not a JSON array, and the silent Catch then leaves the list
            ' and labels unchanged.
            Dim results = JArray.Parse(textjson.Text)

            For Each child As JToken In results
                i = i + 1
                Dim lstDetails As ListViewItem = listdetail.Items.Add(i.ToString)
                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                ' As in the inquiry parser, jenis_jabber ends up holding the final element's
                ' value, which later selects the Tunggu branch.
                jenis_jabber.Text = CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                lstDetails.SubItems.Add(FormatCurrency(jenis_jabber.Text))
                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lstDetails.SubItems.Add(CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                ' approval and nmrapprove are overwritten on each element, so after the loop they
                ' reflect the last element only.
                approval.Text = CType(child.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
                ' Select Case takes the first Case that equals approval. If approval matches
                ' neither constant, nmrapprove keeps its earlier text.
                Select Case approval.Text
                    Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        nmrapprove.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        nmrapprove.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                End Select

                btnproses.Enabled = True
                btnproses.BackColor = Color.Red

            Next

        Catch eXCEPTION2 As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a full-screen preview of prtreceiptkhusus at 100% zoom with zero margins, and returns
    ''' only after the user closes the dialog.
    ''' </summary>
    Public Sub viewreceiptkhusus()
        Dim preview As New PrintPreviewDialog
        prtreceiptkhusus.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ' bzg is assigned before the margins, and both go into DefaultPageSettings, so every page
        ' the document prints uses them.
        prtreceiptkhusus.DefaultPageSettings.PaperSize = bzg

        preview.Document = prtreceiptkhusus
        ' Margins are in hundredths of an inch, ordered left, right, top, bottom, so zero lets the
        ' page drawing start at the paper edge.
        Dim pagemargin As Margins = New Margins(0, 0, 0, 0)
        prtreceiptkhusus.DefaultPageSettings.Margins = pagemargin

        preview.Height = My.Computer.Screen.Bounds.Height
        preview.Width = My.Computer.Screen.Bounds.Width

        preview.PrintPreviewControl.Zoom = 1.0
        preview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints prtreceiptkhusus once per item in listtransaksi with no preview. Three items give
    ''' three Print calls, and an empty list prints nothing.
    ''' </summary>
    Public Sub viewreceiptkhusus2()
        For z As Integer = 0 To listtransaksi.Items.Count - 1
            Dim preview As New PrintPreviewDialog
            prtreceiptkhusus.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' The paper size and margins are reapplied on every pass, so each printout uses bzg
            ' with zero margins.
            prtreceiptkhusus.DefaultPageSettings.PaperSize = bzg
            Dim pagemargin As Margins = New Margins(0, 0, 0, 0)
            prtreceiptkhusus.DefaultPageSettings.Margins = pagemargin

            ' Print sends the job straight to the document's printer, which is the default printer
            ' unless its PrinterSettings were changed elsewhere.
            prtreceiptkhusus.Print()
        Next
    End Sub

    ''' <summary>
    ''' Opens a full-screen preview of prtreceipt. Unlike the special receipt, it keeps margins so
    ''' the drawn content sits away from the paper edges.
    ''' </summary>
    Public Sub viewreceipt()
        Dim preview As New PrintPreviewDialog
        prtreceipt.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        prtreceipt.DefaultPageSettings.PaperSize = bzg

        preview.Document = prtreceipt
        ' In hundredths of an inch this is 0.15 in on the left, none on the right, 0.15 in at the
        ' top and 0.30 in at the bottom.
        Dim pagemargin As Margins = New Margins(15, 0, 15, 30)
        prtreceipt.DefaultPageSettings.Margins = pagemargin

        preview.Height = My.Computer.Screen.Bounds.Height
        preview.Width = My.Computer.Screen.Bounds.Width

        ' A zoom of 1.0 shows the page at actual size. ShowDialog blocks until the preview is
        ' closed.
        preview.PrintPreviewControl.Zoom = 1.0
        preview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints prtreceipt straight to the printer without a preview, using bzg and zero margins. A
    ''' page drawn this way therefore sits 0.15 in further left and higher than in viewreceipt's
    ''' preview.
    ''' </summary>
    Public Sub printreceiptx()
        Dim preview As New PrintPreviewDialog
        prtreceipt.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        prtreceipt.DefaultPageSettings.PaperSize = bzg


        Dim pagemargin As Margins = New Margins(0, 0, 0, 0)
        ' This overwrites the margins viewreceipt sets on the same document, so whichever method
        ' runs last decides the margins of later prints.
        prtreceipt.DefaultPageSettings.Margins = pagemargin

        prtreceipt.Print()

    End Sub


End Class

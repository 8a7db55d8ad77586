' Works out bill totals for the rows of the efa list, sends requests built from control text
' through SendRequest, copies JSON replies into controls and appends rows to a CSV log. The
' controls are the shared state: each sending method stores the first reply in dyw, calls
' ReadResponseStatus, then branches on dyv or ehq, and stores the second reply in dye. The
' Post*Inquiry methods and JSON_Parse_postpaidvsi read dye, so a sending method must fill it
' before they are called.
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.IO
Imports System.Security.Cryptography
Imports System.Security
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Chooses the formula once for all rows. Val gives 0 for non-numeric text, so if ehr and ehs
    ''' are both empty, 0 &gt;= 0 holds and the profit branch runs.
    ''' </summary>
    Public Sub hitungtagihan()
        Dim tagihan As Double
        Dim profit As Double
        Dim tagihannet As Double
        Dim statustagihan As String
        Dim admin As Double
        Dim nominal As Double
        Dim adminnominal As Integer
        Dim tagihandenganadmin As Integer
        Dim tagihanfix As Double
        If Val(ehr.Text) >= Val(ehs.Text) Then
            For i As Integer = 0 To efa.Items.Count - 1
                ' There is no Try here, so text that cannot become a Double (in eht or any cell
                ' read below) throws out of this method, and rows already processed keep their new
                ' values.
                profit = eht.Text
                tagihan = efa.Items(i).SubItems(6).Text
                tagihannet = efa.Items(i).SubItems(7).Text
                statustagihan = efa.Items(i).SubItems(8).Text
                admin = efa.Items(i).SubItems(9).Text
                nominal = efa.Items(i).SubItems(11).Text
                ' Assigning the sum to an Integer rounds it. For example, 10000 + 2500 + "0" gives
                ' 12500, because the string cell is converted to a number before adding.
                tagihandenganadmin = tagihan + tagihannet + statustagihan
                ' This is the profit percentage of the rounded sum, again rounded to an Integer.
                ' For example, profit 2 on 12345 gives 246.9, which is stored as 247.
                adminnominal = (profit / 100) * tagihandenganadmin
                ' For example, 10000 + 2500 + 0 + 250 + a nominal of 0 gives 12750.
                tagihanfix = tagihan + tagihannet + statustagihan + adminnominal + nominal
                ' Overwriting column 9 means a later run of the other branch adds this computed
                ' fee as the admin value.
                efa.Items(i).SubItems(9).Text = adminnominal
                efa.Items(i).SubItems(3).Text = tagihanfix
                ' FormatCurrency uses the current culture's currency format, while column 3 keeps
                ' the plain number.
                efa.Items(i).SubItems(18).Text = FormatCurrency(tagihanfix)
            Next
        Else
            ' This branch adds the stored admin cell as it stands and does not apply any profit
            ' percentage.
            For i As Integer = 0 To efa.Items.Count - 1
                tagihan = efa.Items(i).SubItems(6).Text
                tagihannet = efa.Items(i).SubItems(7).Text
                statustagihan = efa.Items(i).SubItems(8).Text
                admin = efa.Items(i).SubItems(9).Text
                nominal = efa.Items(i).SubItems(11).Text
                tagihanfix = tagihan + tagihannet + statustagihan + admin + nominal
                efa.Items(i).SubItems(3).Text = tagihanfix
                efa.Items(i).SubItems(18).Text = FormatCurrency(tagihanfix)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The second request is sent only when ReadResponseStatus leaves dyv as "ON". Failures from
    ''' SendRequest are not caught here.
    ''' </summary>
    Public Sub simulateyourtransaction()
        Dim crypto As TripleDES
        crypto = New TripleDES("")
        Dim sign As String
        sign = Me.SendRequest("" + Me.ecd.Text + "" + crypto.Dub(Me.dyx.Text) + "")
        Me.dyw.Text = sign
        Me.ReadResponseStatus()
        If Me.dyv.Text = "ON" Then
            Dim url As String
            url = Me.SendRequest("" + Me.egr.Text + "" + Me.egt.Text + "" + Me.dyy.Text + "" + Me.ebg.Text + "" + Me.ebg.Text + "" + Me.ebf.Text + "" + Me.eau.Text + "" + Me.ebc.Text + "" + Me.ebb.Text + "" + Me.ebi.Text + "" + Me.dzo.Text + "" + Me.dzm.Text + "" + Me.dzp.Text + "" + Me.dzk.Text + "" + Me.dzr.Text + "" + Me.dzd.Text.ToString + "" + Me.dzg.Text + "" + Me.dzh.Text + "" + Me.dzq.Text + "" + Me.dzs.Text + " ")
            Me.dye.Text = url
        End If
    End Sub
    Sub buatlogtransaksi()
        ' The file name is built from DateTime.Today.
        Dim strDirectoryLog As String = String.Format("C:/Aplikasi/log/log_auto_watcher_transaksi{0}.csv", System.DateTime.Today.ToString(""))
        ' Existence is checked before the StreamWriter opens, because opening with append True
        ' creates the file. This way the header is written only into a new file.
        Dim fileExistslog As Boolean = File.Exists(strDirectoryLog)
        Using SwLog As New System.IO.StreamWriter(strDirectoryLog, True)
            If Not fileExistslog Then
                SwLog.WriteLine("| waktu        | trxid | pulsa | status | keterangan ")
            End If
            ' The row joins dyh, ekf, the lblsaldo label on the menuutama form, and edm.
            SwLog.WriteLine("| " + Me.dyh.Text + "" + Me.ekf.Text + "" + My.Forms.menuutama.lblsaldo.Text + "" + Me.edm.Text + "}")
        End Using
    End Sub
    ''' <summary>
    ''' The empty Catch swallows every failure, so an exception partway through leaves the controls
    ''' only partly updated.
    ''' </summary>
    Sub PostTokenListrikvsi()
        Try
            Dim crypto As TripleDES
            crypto = New TripleDES("")
            Dim sign As String
            sign = Me.SendRequest("" + Me.ecd.Text + "" + crypto.Dub(Me.dyx.Text) + "")
            Me.dyw.Text = sign
            Me.ReadResponseStatus()
            ' An ehq of "00" resets the UI and skips the second request. Invoke runs WriteText2
            ' synchronously on the form's thread.
            If Me.ehq.Text = "00" Then
                Me.ekg.Visible = False
                Me.ekt.Visible = False
                Me.dxz.Enabled = True
                Me.Invoke(New MyDelegate1(AddressOf WriteText2), "")

                Me.edk.Text = ""
            Else
                ' The second request is sent only when dyv is "ON" and dyi is empty.
                If Me.dyv.Text = "ON" Then
                    If Me.dyi.Text = "" Then
                        Dim crypto1 As TripleDES
                        crypto1 = New TripleDES("")
                        Dim url As String
                        url = Me.SendRequest("" + Me.dyh.Text + "" + Me.dyr.Text + "" + Me.dyy.Text + "" + Me.ebg.Text + "" + Me.edk.Text + "" + Me.dyr.Text + "" + Me.edo.Text + "" + Me.ecd.Text + "" + crypto1.Dub(Me.dyx.Text) + " ")
                        Me.dye.Text = url


                        ' Items.Add appends to the list and nothing clears ebh.Items here, so each
                        ' run adds nine more entries.
                        Me.ebh.Text = ""
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                        Me.ebh.Items.Add("")
                    End If
                ElseIf Me.dyv.Text = "" Then
                    Me.ekg.Visible = False
                    Me.ekt.Visible = False
                    Me.dxz.Enabled = True
                    Me.Invoke(New MyDelegate1(AddressOf WriteText2), "")
                    Me.edk.Text = ""
                    ' Only this branch clears eew.
                    Me.eew.Items.Clear()
                Else
                    Me.ekg.Visible = False
                    Me.ekt.Visible = False
                    Me.dxz.Enabled = True
                    Me.Invoke(New MyDelegate1(AddressOf WriteText2), "")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads the reply stored in dye, so the request must run first. Some values are copied into
    ''' two controls each (eju, ejs, ejr as well as the main ones).
    ''' </summary>
    Sub PostDataInquiryvsi()
        Try
            Dim result As JSON_resultvsi = JsonConvert.DeserializeObject(Of JSON_resultvsi)(Me.dye.Text)
            Me.edh.Text = result.msn
            Me.eju.Text = result.msn
            Me.edk.Text = result.rc 'rc
            Me.edi.Text = result.nama
            Me.ejs.Text = result.nama
            Me.edh.Text = result.msn

            Me.ejl.Text = result.idpel
            Me.edj.Text = result.tarifdaya
            Me.ejr.Text = result.tarifdaya

            Me.dzq.Text = result.rptoken
            Me.dzp.Text = result.ppn
            Me.dzr.Text = result.ppj
            Me.ege.Text = result.angsuran
            Me.dzo.Text = result.materai
            Me.dzj.Text = result.token
            Me.ejk.Text = result.rcm
            Me.edm.Text = result.rcm
            Me.edu.Text = result.trxid
            Me.dzs.Text = result.jmlkwh

            ' Strings.Right keeps the last 32 characters. A 40-character value keeps characters 9
            ' to 40, and a value shorter than 32 is kept whole.
            Dim arrayLayanana As String = Strings.Right(Me.ejk.Text, 32)
            Me.ejk.Text = arrayLayanana
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the same controls as PostDataInquiryvsi but not the duplicate controls eju, ejs and
    ''' ejr.
    ''' </summary>
    Sub PostDataInquiryvsiprepaid()
        Try
            Dim result As JSON_resultvsi = JsonConvert.DeserializeObject(Of JSON_resultvsi)(Me.dye.Text)
            Me.edh.Text = result.msn
            Me.edk.Text = result.rc 'rc
            Me.edi.Text = result.nama
            Me.edh.Text = result.msn

            Me.ejl.Text = result.idpel
            Me.edj.Text = result.tarifdaya

            Me.dzq.Text = result.rptoken
            Me.dzp.Text = result.ppn
            Me.dzr.Text = result.ppj
            Me.ege.Text = result.angsuran
            Me.dzo.Text = result.materai
            Me.dzj.Text = result.token
            Me.ejk.Text = result.rcm
            Me.edm.Text = result.rcm
            Me.edu.Text = result.trxid
            Me.dzs.Text = result.jmlkwh

            Dim arrayLayanana As String = Strings.Right(Me.ejk.Text, 32)
            Me.ejk.Text = arrayLayanana
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes to the same file, with the same header and row, as buatlogtransaksi.
    ''' </summary>
    Sub buatlogtransaksiget()
        Dim strDirectoryLog As String = String.Format("C:/Aplikasi/log/log_auto_watcher_transaksi{0}.csv", System.DateTime.Today.ToString(""))
        Dim fileExistslog As Boolean = File.Exists(strDirectoryLog)
        Using SwLog As New System.IO.StreamWriter(strDirectoryLog, True)
            If Not fileExistslog Then
                SwLog.WriteLine("| waktu        | trxid | pulsa | status | keterangan ")
            End If
            SwLog.WriteLine("| " + Me.dyh.Text + "" + Me.ekf.Text + "" + My.Forms.menuutama.lblsaldo.Text + "" + Me.edm.Text + "}")
        End Using
    End Sub
    ''' <summary>
    ''' Unlike simulateyourtransaction, this one stops early on a balance check and resets the UI
    ''' when dyv is not "ON".
    ''' </summary>
    Sub simulateyourtransactionpostpaid()
        Try
            Dim crypto As TripleDES
            crypto = New TripleDES("")
            Dim sign As String
            sign = Me.SendRequest("" + Me.ecd.Text + "" + crypto.Dub(Me.dyx.Text) + "")
            Me.dyw.Text = sign
            Me.ReadResponseStatus()
            If Me.dyv.Text = "ON" Then
                ' Val reads the leading number of each text. For example, an eau of 15000 against
                ' a Label5 of 10000 takes this branch, and Exit Sub then skips the second request.
                If Val(Format(Me.eau.Text, "")) > Val(Format(My.Forms.menuutama.Label5.Text, "")) Then
                    Me.eku.Visible = False
                    Me.ekg.Visible = False
                    Me.ekt.Visible = False
                    Me.dxz.Enabled = True
                    Me.edk.Text = ""

                    Me.SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                    Me.edm.Text = ""
                    Exit Sub

                End If

                If Me.dyi.Text = "" Then
                    Dim url As String
                    ' Reuses the crypto instance created for the first request.
                    url = Me.SendRequest("" + Me.edh.Text + "" + Me.ejk.Text + "" + Me.edu.Text + "" + Me.dyy.Text + "" + Me.edi.Text + "" + Me.ebg.Text + "" + Me.ebg.Text + "" + Me.ebf.Text + "" + Me.eau.Text + "" + Me.ebc.Text + "" + Me.ebb.Text + "" + Me.ebi.Text + "" + Me.ecd.Text + "" + Me.ecd.Text + "" + crypto.Dub(Me.dyx.Text) + " ")

                    ' The reply goes into both dye and dyw, so a parser reading dye sees this
                    ' reply rather than the status reply.
                    Me.dye.Text = url
                    Me.dyw.Text = url
                End If
            Else
                If Me.dyv.Text = "" Then
                    Me.ekg.Visible = False
                    Me.ekt.Visible = False
                    Me.dxz.Enabled = True
                    Me.edk.Text = ""

                    Me.SbFvIJajnr9Ag5bJXKG3qOqmtN6u64JzrNKqx1H1bdl7H8bim797JHbEkTBucgNSiaJ3UlLwDesN3SeUcoHyubqkc()
                    Me.edm.Text = ""

                Else
                    Me.ekg.Visible = False
                    Me.ekt.Visible = False
                    Me.dxz.Enabled = True
                    Me.edm.Text = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Differs from the other inquiry parsers: it reads tarif into edj and refnum into ejk, with no
    ''' 32-character trimming.
    ''' </summary>
    Sub PostDataInquirygeneral()
        Try
            Dim result As JSON_resultvsi = JsonConvert.DeserializeObject(Of JSON_resultvsi)(Me.dye.Text)
            Me.edk.Text = result.rc 'rc
            Me.edi.Text = result.nama
            Me.edh.Text = result.msn
            Me.ejl.Text = result.idpel
            Me.edj.Text = result.tarif
            Me.ejk.Text = result.refnum
            Me.edm.Text = result.rcm
            Me.edu.Text = result.trxid
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' No Try is used here, so text in dye that is not valid JSON throws a JsonReaderException. If
    ''' there is no "data" object, the first SelectToken gives Nothing and the chained call throws.
    ''' </summary>
    Public Sub JSON_Parse_postpaidvsi()
        Dim objects As JObject = JObject.Parse(Me.dye.Text)
        Me.dzd.Text = objects.SelectToken("data").SelectToken("TRXID")
        Me.ejn.Text = objects.SelectToken("data").SelectToken("TRXID")
        Me.dzq.Text = objects.SelectToken("data").SelectToken("RPTOKEN")
        Me.dzs.Text = objects.SelectToken("data").SelectToken("JMLKWH")
    End Sub

End Class

' Turns a JSON reply held in responseTextBox into on-screen state: the reply code and message
' boxes, balanceTextBox mirrored to the balance label of the menuutama form, and new rows in
' transactionListView or resultListView. Each method parses responseTextBox.Text itself, so that
' text must be filled before any of them is called. The methods share no state other than the
' form's controls. Success and failure are told apart by comparing the reply code with
' Base64-encoded constants. DispatchByProductType reads the first row of resultListView, so one of
' the Add methods must have put a row there first; it then hands off to a HandleProductType method
' chosen by productTypeTextBox.
Imports renrebex.MySharedFunctions
Imports renrebex.ModPrinter
Imports System.Text
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Xml
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports renrebex.ZXing
Imports renrebex.ZXing.Common
Imports renrebex.ZXing.QrCode
Imports System.Runtime.Serialization.Json
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Shows a balance-only reply deserialized as JSON_resulsaldo. Controls change only when
    ''' modeTextBox matches its constant and the reply code does not match the other constant; in
    ''' every other case the method returns with the busy indicators still visible.
    ''' </summary>
    Public Sub ApplyBalanceResponse()
        Try
            ' JObject.Parse throws on text whose top level is not a JSON object, such as an array
            ' or empty text; the catch turns that into an exclamation message box before any
            ' control is touched.
            Dim responseJson = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resulsaldo)(responseTextBox.Text)

            If modeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Else
                    ' Hides all three busy indicators and re-enables submitButton so another
                    ' request can be sent.
                    busyIndicator1.Visible = False
                    busyIndicator2.Visible = False
                    busyIndicator3.Visible = False
                    submitButton.Enabled = True
                    ' The saldo is written to the local box first and then copied to the menu
                    ' form's label, so both show the same figure; My.Forms.menuutama is the
                    ' default instance of that form, created on first access if it does not exist
                    ' yet.
                    balanceTextBox.Text = trxnontaglis.saldo
                    My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
                    ' Control.Invoke runs ShowResponseMessage synchronously on the thread that
                    ' owns this form's handle, passing the current message text, so this line
                    ' works whether the method runs on the UI thread or a worker thread.
                    Invoke(New MyDelegate1(AddressOf ShowResponseMessage), responseMessageTextBox.Text)
                    ' After clearing, a repeat call before new reply text arrives throws in
                    ' JObject.Parse and ends in the message box.
                    responseTextBox.Clear()
                    If optionTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Else
                        responseTextBox.Clear()
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Records a failed reply as a new row in transactionListView, and refreshes the balance.
    ''' Nothing is added when the reply code matches the compared constant. Parse or deserialize
    ''' errors go to an exclamation message box.
    ''' </summary>
    Public Sub AddFailedTransaction()
        Try
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resulsaldo)(responseTextBox.Text)
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            Else
                busyIndicator1.Visible = False
                busyIndicator2.Visible = False
                busyIndicator3.Visible = False
                ' The row number is Count + 1 read before the Add, so with 3 rows already listed
                ' the new row is labelled 4; the Integer is converted to text implicitly.
                Dim failedItem As New ListViewItem
                failedItem.Text = transactionListView.Items.Count + 1
                transactionListView.Items.Add(failedItem)
                ' Thirteen sub-items follow in a fixed order: a constant, the customer ID, a
                ' constant, eight copies of one constant, then the reply message twice. The column
                ' positions in transactionListView depend on this order.
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                failedItem.SubItems.Add(customerIdTextBox.Text)
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                failedItem.SubItems.Add(responseMessageTextBox.Text)
                failedItem.SubItems.Add(responseMessageTextBox.Text)
                ' SubItems(0) is the item's own text column, the row number, so the red colour
                ' marks the failed row by its number.
                failedItem.SubItems(0).ForeColor = Color.Red
                ' The balance is refreshed from the reply even on this failure path.
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
                If optionTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Else
                    responseTextBox.Clear()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a resultListView row from a reply deserialized as JSON_nontaglispln. Columns come
    ''' mostly from typed fields, and a few come from SelectToken paths. Any exception, including
    ''' the one thrown below on an empty list, is reported in an exclamation message box.
    ''' </summary>
    Public Sub AddNonTaglisResult()
        Try
            ' Focuses transactionListView and selects its first row; with an empty list Items(0)
            ' throws ArgumentOutOfRangeException, so the reply is not parsed at all.
            transactionListView.Select()
            transactionListView.Items(0).Selected = True
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_nontaglispln)(responseTextBox.Text)
            Dim kfcitemX As New ListViewItem
            ' Code and message are copied before the check, so these boxes show the reply even
            ' when no row is added.
            responseCodeTextBox.Text = trxnontaglis.rc
            responseMessageTextBox.Text = trxnontaglis.rcm
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The item is added with empty text before its sub-items are filled. The sub-items
                ' belong to the same object, so the list shows them. Because the text is empty,
                ' SubItems(1) is the first data column, which DispatchByProductType reads.
                resultListView.Items.Add(kfcitemX)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(trxnontaglis.idpel)
                kfcitemX.SubItems.Add(trxnontaglis.nama)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The period column joins the from and to boxes with a separator constant between
                ' them.
                kfcitemX.SubItems.Add(periodFromTextBox.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & periodToTextBox.Text)
                kfcitemX.SubItems.Add(trxnontaglis.nominal)
                nominalTextBox.Text = trxnontaglis.nominal
                ' Total = admin fee + nominal, both converted from text to Double with the current
                ' culture. For example, a fee of "2500" and a nominal of "50000" give 52500.
                ' Non-numeric text throws InvalidCastException, and the row added above stays in
                ' the list with only its earlier columns.
                Dim xmValComm As Double = adminFeeTextBox.Text
                Dim xmValComm2 As Double = nominalTextBox.Text
                Dim IDcommTot As Double = xmValComm + xmValComm2
                kfcitemX.SubItems.Add(IDcommTot)
                kfcitemX.SubItems.Add(trxnontaglis.jamtrx)
                kfcitemX.SubItems.Add(trxnontaglis.tgl_trx)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                responseCodeTextBox.Text = trxnontaglis.rc
                responseMessageTextBox.Text = trxnontaglis.rcm
                ' Clears only the local reference; the row stays in resultListView.
                kfcitemX = Nothing
                ' The balance label on the menu form is refreshed only on this success path.
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as AddNonTaglisResult, except that most columns and the nominal come from
    ''' SelectToken paths instead of typed fields. The catch is empty, so any failure, such as an
    ''' empty transactionListView, bad JSON or non-numeric amounts, ends the method with no message,
    ''' and a row already added stays in place.
    ''' </summary>
    Public Sub AddPaymentResult2()
        Try
            transactionListView.Select()
            transactionListView.Items(0).Selected = True
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_nontaglispln)(responseTextBox.Text)
            Dim kfcitemX As New ListViewItem
            responseCodeTextBox.Text = trxnontaglis.rc
            responseMessageTextBox.Text = trxnontaglis.rcm
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                resultListView.Items.Add(kfcitemX)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(periodFromTextBox.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & periodToTextBox.Text)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The nominal box is filled from a token and then converted to Double below, so
                ' that token must hold numeric text or the total step throws.
                nominalTextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim xmValComm As Double = adminFeeTextBox.Text
                Dim xmValComm2 As Double = nominalTextBox.Text
                Dim IDcommTot As Double = xmValComm + xmValComm2
                kfcitemX.SubItems.Add(IDcommTot)
                kfcitemX.SubItems.Add(trxnontaglis.jamtrx)
                kfcitemX.SubItems.Add(trxnontaglis.tgl_trx)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                responseCodeTextBox.Text = trxnontaglis.rc
                responseMessageTextBox.Text = trxnontaglis.rcm
                kfcitemX = Nothing
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps, token paths and column order as AddPaymentResult2, with the same
    ''' empty catch.
    ''' </summary>
    Public Sub AddPaymentResult3()
        Try
            transactionListView.Select()
            transactionListView.Items(0).Selected = True
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_nontaglispln)(responseTextBox.Text)
            Dim kfcitemX As New ListViewItem
            responseCodeTextBox.Text = trxnontaglis.rc
            responseMessageTextBox.Text = trxnontaglis.rcm
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                resultListView.Items.Add(kfcitemX)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(periodFromTextBox.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & periodToTextBox.Text)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                nominalTextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim xmValComm As Double = adminFeeTextBox.Text
                Dim xmValComm2 As Double = nominalTextBox.Text
                Dim IDcommTot As Double = xmValComm + xmValComm2
                kfcitemX.SubItems.Add(IDcommTot)
                kfcitemX.SubItems.Add(trxnontaglis.jamtrx)
                kfcitemX.SubItems.Add(trxnontaglis.tgl_trx)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                responseCodeTextBox.Text = trxnontaglis.rc
                responseMessageTextBox.Text = trxnontaglis.rcm
                kfcitemX = Nothing
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as AddPaymentResult2, but the first sub-item is the typed rc field. A row added
    ''' here therefore holds the reply code in SubItems(1), and rows are added only when rc matches
    ''' the compared constant.
    ''' </summary>
    Public Sub AddPaymentResult4()
        Try
            transactionListView.Select()
            transactionListView.Items(0).Selected = True
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_nontaglispln)(responseTextBox.Text)
            Dim kfcitemX As New ListViewItem
            responseCodeTextBox.Text = trxnontaglis.rc
            responseMessageTextBox.Text = trxnontaglis.rcm
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                resultListView.Items.Add(kfcitemX)
                ' DispatchByProductType compares SubItems(1) of row 0 with the same constant. Row
                ' 0 is the earliest row added, which need not be the row added by this call.
                kfcitemX.SubItems.Add(trxnontaglis.rc)

                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(periodFromTextBox.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & periodToTextBox.Text)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                nominalTextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim xmValComm As Double = adminFeeTextBox.Text
                Dim xmValComm2 As Double = nominalTextBox.Text
                Dim IDcommTot As Double = xmValComm + xmValComm2
                kfcitemX.SubItems.Add(IDcommTot)
                kfcitemX.SubItems.Add(trxnontaglis.jamtrx)
                kfcitemX.SubItems.Add(trxnontaglis.tgl_trx)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                responseCodeTextBox.Text = trxnontaglis.rc
                responseMessageTextBox.Text = trxnontaglis.rcm
                kfcitemX = Nothing
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as AddPaymentResult2, but two tokens are also stored in the extraInfo boxes, and
    ''' the first of them becomes the third sub-item. Failures end silently through the empty catch.
    ''' </summary>
    Public Sub AddPaymentResult5()
        Try
            transactionListView.Select()
            transactionListView.Items(0).Selected = True
            Dim responseJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(responseTextBox.Text)
            Dim trxnontaglis = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_nontaglispln)(responseTextBox.Text)
            Dim kfcitemX As New ListViewItem
            responseCodeTextBox.Text = trxnontaglis.rc
            responseMessageTextBox.Text = trxnontaglis.rcm
            If responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                resultListView.Items.Add(kfcitemX)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The extraInfo boxes keep these values after the method returns, so other code on
                ' the form can read them.
                extraInfo1TextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                extraInfo2TextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The column is taken from the text box after assignment, so it shows the token as
                ' converted to a string by the text box.
                kfcitemX.SubItems.Add(extraInfo1TextBox.Text)


                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                kfcitemX.SubItems.Add(periodFromTextBox.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & periodToTextBox.Text)
                kfcitemX.SubItems.Add(responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                nominalTextBox.Text = responseJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim xmValComm As Double = adminFeeTextBox.Text
                Dim xmValComm2 As Double = nominalTextBox.Text
                Dim IDcommTot As Double = xmValComm + xmValComm2
                ' The total column is the same fee plus nominal sum as in the other Add methods,
                ' for example 1000 + 20000 = 21000.
                kfcitemX.SubItems.Add(IDcommTot)
                kfcitemX.SubItems.Add(trxnontaglis.jamtrx)
                kfcitemX.SubItems.Add(trxnontaglis.tgl_trx)
                kfcitemX.SubItems.Add(trxnontaglis.nama_trx)
                responseCodeTextBox.Text = trxnontaglis.rc
                responseMessageTextBox.Text = trxnontaglis.rcm
                kfcitemX = Nothing
                balanceTextBox.Text = trxnontaglis.saldo
                My.Forms.menuutama.balanceLabel.Text = balanceTextBox.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hands work to a HandleProductType method when the first row of resultListView carries the
    ''' compared code in its first data column. There is no Try block here: an empty resultListView
    ''' throws ArgumentOutOfRangeException to the caller, and so does a first row with fewer than
    ''' two sub-items.
    ''' </summary>
    Public Sub DispatchByProductType()
        ' SubItems(1) is the first column after the empty item text written by the Add methods.
        If resultListView.Items(0).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
            ' In this ElseIf chain only the first branch whose constant equals productTypeTextBox
            ' runs; if none matches, nothing is called and the response code box is left
            ' unchanged.
            If productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                HandleProductType1()
                ' The response code box is set after the handler returns, so it ends up holding
                ' this constant whatever the handler left there.
                responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                HandleProductType2()
                responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                HandleProductType3()
                responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                HandleProductType4()
                responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' This branch calls HandleProductType3, like the earlier branch, and is reached
                ' only when the earlier comparisons fail.
                HandleProductType3()
                responseCodeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
            ElseIf productTypeTextBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' In this last branch the response code box keeps whatever HandleProductType5 left
                ' in it.
                HandleProductType5()
            End If
        End If
    End Sub

End Class

' Turns transaction data into printed text and fetches and lists PPOB reversal records for this
' form. Both footer writers take the first row of lsv_TransactionList, write its columns to a
' StreamWriter, then remove that row, so repeated calls work through the list one row at a time.
' The reversal methods run only for the Sinarmas partner and put the raw response into
' txt_HasilPostApi. GetListReversalPPOB then reads that same text box as a JSON array, so a
' reversal call must fill it before the list is built.
Imports renrebex.ClsGLobal
Imports renrebex.ClsGlobalPay
Imports renrebex.ClsGlobalPayTrx
Imports agsXMPP
Imports renrebex.ClsEncrDecr
Imports Newtonsoft.Json.Linq
Imports System.Net
Imports System.IO
Imports System.Text

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the merchant footer from the first list row. Each Write(String, Object) call treats
    ''' its first argument as a composite format string with the joined text as argument {0}.
    ''' Several columns (4, 5, 6, 8, 11, 13, 16) are written twice through different format strings.
    ''' </summary>
    Protected Sub TransactionWriteFooterMerchant(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)


        ' The list must hold at least one row, because Items(0) is indexed before the count check
        ' and throws ArgumentOutOfRangeException on an empty list.
        lsv_TransactionList.Select()
        lsv_TransactionList.Items(0).Selected = True
        If lsv_TransactionList.SelectedItems.Count > 0 Then
            xFileWriter.Write(PublicA, vbTab + lbl_NumberItem.Text + lsv_TransactionList.SelectedItems.Item(0).SubItems(1).Text + " " + lsv_TransactionList.SelectedItems.Item(0).SubItems(2).Text + PublicC + lbl_NumberItem.Text + PublicA + vbTab + lsv_TransactionList.SelectedItems.Item(0).SubItems(1).Text + " " + lsv_TransactionList.SelectedItems.Item(0).SubItems(2).Text + PublicC)
            xFileWriter.Write(PublicD, PublicE)
            xFileWriter.Write(PublicF, PublicG + lsv_TransactionList.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(PublicH, PublicI + lsv_TransactionList.SelectedItems.Item(0).SubItems(10).Text)
            xFileWriter.Write(PublicJ, PublicK + lsv_TransactionList.SelectedItems.Item(0).SubItems(5).Text + vbCrLf)
            xFileWriter.Write(PublicL, PublicM + lsv_TransactionList.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write(PublicN, PublicO + lsv_TransactionList.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(PublicP, vbCrLf)
            xFileWriter.Write(PublicP, PublicQ + lsv_TransactionList.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(PublicR, PublicS + lsv_TransactionList.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(PublicT, PublicU + lsv_TransactionList.SelectedItems.Item(0).SubItems(11).Text + vbCrLf)
            xFileWriter.Write(PublicV, PublicW + lsv_TransactionList.SelectedItems.Item(0).SubItems(11).Text)
            ' FormatCurrency uses the current culture and throws InvalidCastException if the
            ' column text is not numeric, which leaves the row in the list.
            xFileWriter.Write(PublicX, PublicY + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(6).Text) + vbCrLf)
            xFileWriter.Write(PublicZ, PublicAA + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(PublicAB, PublicAC + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(PublicAD, vbCrLf)
            xFileWriter.Write(PublicAE, PublicAF + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.Write(PublicAG, PublicAH + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(16).Text) + vbCrLf)
            xFileWriter.Write(PublicAI, PublicAJ + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(16).Text))
            xFileWriter.Write(PublicAK, vbCrLf)
            xFileWriter.Write(PublicAL, vbCrLf)
            xFileWriter.Write(PublicAM, vbCrLf)
            xFileWriter.Write(vbCrLf)
        End If
        ' Removing the written row moves the next transaction to index 0, ready for the next call.
        lsv_TransactionList.Items.Remove(lsv_TransactionList.SelectedItems.Item(0))
    End Sub



    ''' <summary>
    ''' Writes the shorter footer from the same first row. It uses WriteLine, so each field ends its
    ''' own line, and it writes each column once rather than twice.
    ''' </summary>
    Protected Sub TransactionWriteFooter(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)


        ' Same precondition as the merchant footer: an empty list fails at Items(0).
        lsv_TransactionList.Select()
        lsv_TransactionList.Items(0).Selected = True
        If lsv_TransactionList.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine(PublicA, lbl_NumberItem.Text + " " + lsv_TransactionList.SelectedItems.Item(0).SubItems(1).Text + " " + lsv_TransactionList.SelectedItems.Item(0).SubItems(2).Text + PublicB)
            xFileWriter.WriteLine(PublicC, PublicD)
            xFileWriter.WriteLine(PublicE, PublicF + lsv_TransactionList.SelectedItems.Item(0).SubItems(10).Text)
            xFileWriter.WriteLine(PublicG, PublicH + lsv_TransactionList.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.WriteLine(PublicI, PublicJ + lsv_TransactionList.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.WriteLine(PublicK, PublicL + lsv_TransactionList.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.WriteLine(PublicM, PublicN + lsv_TransactionList.SelectedItems.Item(0).SubItems(11).Text)
            xFileWriter.WriteLine(PublicO, PublicP + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.WriteLine(PublicQ, PublicR + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(13).Text) + PublicS)
            xFileWriter.WriteLine(PublicT, PublicU + FormatCurrency(lsv_TransactionList.SelectedItems.Item(0).SubItems(16).Text) + vbCrLf)
            xFileWriter.WriteLine(PublicV, PublicW)
            xFileWriter.WriteLine(PublicX, PublicY)
            xFileWriter.WriteLine(PublicZ, PublicAA)
            xFileWriter.WriteLine(PublicAB, vbCrLf)
        End If
        ' Consumes the row so that the following call reads the next transaction.
        lsv_TransactionList.Items.Remove(lsv_TransactionList.SelectedItems.Item(0))
    End Sub


    ''' <summary>
    ''' Sends the reversal request, but only when the partner label matches Mitra_Sinarmas.
    ''' lbl_Status_BayarPPOB selects the transport. Any value other than "1" or "2" does nothing.
    ''' </summary>
    Public Sub ReversalBillerPPOB()

        Try
            If lbl_MitraIDGlobal.Text = Mitra_Sinarmas Then

                Dim EncriptText As String
                Dim EnDecr As New TripleDES("TRIPLEDES_KEY")

                ' With status "1", the URL text (base URL, partner, TID, MID, date, encrypted
                ' token, MID again, and a trailing space) goes to
                ' CallApiSSLMitraGlobal3DES_Base64SinarmasGlobal, and its return value is stored
                ' as the response.
                If lbl_Status_BayarPPOB.Text = "1" Then
                    EncriptText = CallApiSSLMitraGlobal3DES_Base64SinarmasGlobal(txt_Url_ReversalBillerPPOB.Text + "" + txt_PartnerID_ReversalBillerPPOB.Text + "" + txt_TID_ReversalBillerPPOB.Text + "" + txt_MID_ReversalBillerPPOB.Text + "" + txt_TDate_ReversalBillerPPOB.Text + "" + EnDecr.EncryptData(txt_token_ReversalBillerPPOB.Text) + "" + txt_MID_ReversalBillerPPOB.Text + " ")
                    txt_HasilPostApi.Text = EncriptText
                ElseIf lbl_Status_BayarPPOB.Text = "2" Then
                    Dim username As String = ""
                    Dim password As String = ""
                    ' With status "2", the Basic credential is Base64 of the ASCII bytes of
                    ' "username:password".
                    Dim authinfo As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(username & ":" & password))
                    Dim theWebRequest As HttpWebRequest
                    ' The request URL is built exactly as in the status "1" branch, with the token
                    ' passed through TripleDES.EncryptData. The "" pieces add nothing to the text.
                    theWebRequest = DirectCast(WebRequest.Create(txt_Url_ReversalBillerPPOB.Text + "" + txt_PartnerID_ReversalBillerPPOB.Text + "" + txt_TID_ReversalBillerPPOB.Text + "" + txt_MID_ReversalBillerPPOB.Text + "" + txt_TDate_ReversalBillerPPOB.Text + "" + EnDecr.EncryptData(txt_token_ReversalBillerPPOB.Text) + "" + txt_MID_ReversalBillerPPOB.Text + " "), HttpWebRequest)
                    theWebRequest.Headers("Authorization") = "Basic " + authinfo

                    Dim theResponse As HttpWebResponse
                    ' No method is set, so HttpWebRequest sends a GET. A non-success HTTP status
                    ' makes GetResponse throw WebException, which the Catch turns into the message
                    ' box.
                    theResponse = DirectCast(theWebRequest.GetResponse(), HttpWebResponse)
                    Dim theStreamReader As New StreamReader(theResponse.GetResponseStream())

                    ' The whole body is stored unparsed. GetListReversalPPOB later expects it to
                    ' be a JSON array.
                    txt_HasilPostApi.Text = theStreamReader.ReadToEnd
                End If
            End If
        Catch ex As Exception
            MsgBox("Silahkan cek kembali, mungkin ada gangguan third step", MsgBoxStyle.Exclamation, "Informasi")
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same steps as ReversalBillerPPOB, with the same partner check, status branches
    ''' and URL, and it also writes its result to txt_HasilPostApi.
    ''' </summary>
    Public Sub ReversalBillerPPOB2()


        Try
            If lbl_MitraIDGlobal.Text = Mitra_Sinarmas Then

                Dim EncriptText As String
                Dim EnDecr As New TripleDES("TRIPLEDES_KEY")

                If lbl_Status_BayarPPOB.Text = "1" Then
                    EncriptText = CallApiSSLMitraGlobal3DES_Base64SinarmasGlobal(txt_Url_ReversalBillerPPOB.Text + "" + txt_PartnerID_ReversalBillerPPOB.Text + "" + txt_TID_ReversalBillerPPOB.Text + "" + txt_MID_ReversalBillerPPOB.Text + "" + txt_TDate_ReversalBillerPPOB.Text + "" + EnDecr.EncryptData(txt_token_ReversalBillerPPOB.Text) + "" + txt_MID_ReversalBillerPPOB.Text + " ")
                    txt_HasilPostApi.Text = EncriptText
                ElseIf lbl_Status_BayarPPOB.Text = "2" Then
                    Dim username As String = ""
                    Dim password As String = ""
                    Dim authinfo As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(username & ":" & password))
                    Dim theWebRequest As HttpWebRequest
                    theWebRequest = DirectCast(WebRequest.Create(txt_Url_ReversalBillerPPOB.Text + "" + txt_PartnerID_ReversalBillerPPOB.Text + "" + txt_TID_ReversalBillerPPOB.Text + "" + txt_MID_ReversalBillerPPOB.Text + "" + txt_TDate_ReversalBillerPPOB.Text + "" + EnDecr.EncryptData(txt_token_ReversalBillerPPOB.Text) + "" + txt_MID_ReversalBillerPPOB.Text + " "), HttpWebRequest)
                    theWebRequest.Headers("Authorization") = "Basic " + authinfo

                    Dim theResponse As HttpWebResponse
                    theResponse = DirectCast(theWebRequest.GetResponse(), HttpWebResponse)
                    Dim theStreamReader As New StreamReader(theResponse.GetResponseStream())

                    txt_HasilPostApi.Text = theStreamReader.ReadToEnd
                End If
            End If
        Catch ex As Exception
            MsgBox("Silahkan cek kembali, mungkin ada gangguan third step", MsgBoxStyle.Exclamation, "Informasi")
        End Try

    End Sub
    ''' <summary>
    ''' Appends one lsv_ppob row per element of the JSON array in txt_HasilPostApi. It does not
    ''' clear earlier rows. If parsing or any conversion throws, the empty Catch swallows the error,
    ''' and rows already added stay in place.
    ''' </summary>
    Public Sub GetListReversalPPOB()
        Try

            Dim iCounter As Integer
            ' JArray.Parse throws if the text is empty, an object or any other non-array JSON, so
            ' nothing is listed.
            Dim ObjectResponse As JArray = JArray.Parse(txt_HasilPostApi.Text)

            iCounter = 0
            Dim TotalAmount As Double
            Dim IFee As Double
            Dim GrandTot As Double

            For Each item In ObjectResponse

                ' The counter starts at 1 and becomes the row's first column. The sub-items that
                ' follow occupy indexes 1 to 19 in the order they are added.
                iCounter = iCounter + 1
                Dim lsvItem As ListViewItem
                lsvItem = lsv_ppob.Items.Add(iCounter.ToString)
                lsvItem.SubItems.Add(CType(item.SelectToken("NoTrx"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("JenisTrxName"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("NamaTrxType"), String))

                lsvItem.SubItems.Add(CType(item.SelectToken("Additional2"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("Reff"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("StatusName"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("CreateDate"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("ResponseCode"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("ResponseCodeDate"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("ErrorCode"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("ErrorCodeDate"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("NamaBiller"), String))
                ' A missing or non-numeric TotalAmount token fails the conversion and stops the
                ' loop at this element.
                TotalAmount = CType(item.SelectToken("TotalAmount"), Double)
                ' The fee is read from the text box for every element. Empty or non-numeric text
                ' throws InvalidCastException, so no rows are added after that point.
                IFee = CType(txtGlobalIfee.Text, Double)
                ' Example: a TotalAmount of 50000 with a fee of 2500 gives a GrandTot of 52500.
                GrandTot = TotalAmount + IFee
                lsvItem.SubItems.Add(CStr(IFee))
                lsvItem.SubItems.Add(CType(item.SelectToken("Phone2"), String))
                lsvItem.SubItems.Add(CType(item.SelectToken("KodeProdak"), String))
                ' The label is overwritten on each pass, so after the loop it holds the grand
                ' total of the last element only.
                lbl_TotalTrx.Text = CStr(GrandTot)
                lsvItem.SubItems.Add(CStr(GrandTot))
                lsvItem.SubItems.Add(CStr(GrandTot))
                ' Columns 16 and 17 hold the plain total, and column 18 holds the same value
                ' formatted through FormatCurrency from the label text.
                lsvItem.SubItems.Add(FormatCurrency(lbl_TotalTrx.Text))

                lsvItem.SubItems.Add(CType(item.SelectToken("JenisTrxID"), String))

                ' The print button is enabled inside the loop, so it becomes available only when
                ' the array has at least one element.
                btn_Cetak.Enabled = True
                btn_Cetak.BackColor = Color.Red

            Next

        Catch ex As Exception
        End Try
    End Sub


End Class

' Fills ListViews from JSON text held in txt_Reponse and turns the rows of listView_resultv into
' printed receipts. test_over_sms_rcv_printig_queue parses a JSON array into listView_queue rows,
' while test_over_sms_rcv_det reads a single result object and reports on its success field. The
' printig methods loop once per row of listView_resultv and use the text of txt_PrinterActive as a
' flag that picks which printing process runs, and for some methods alternates it. ExportFile and
' ExportFile1 each write the first row of listView_resultv to a StreamWriter as a receipt and then
' remove that row, so repeated calls consume the list from the top. JSON keys, labels and flag
' values are kept as Base64 text and decoded at each use.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer settings whose PrinterName is copied into PrinterName before every print call in the
    ''' printig methods.
    ''' </summary>
    Private pd As PrinterSettings

    ''' <summary>
    ''' Parses txt_Reponse.Text as a JSON array and appends one listView_queue row per element,
    ''' numbered from 1. Existing rows are kept, and because n starts at 0 on each call, a second
    ''' call numbers its rows from 1 again.
    ''' </summary>
    Sub test_over_sms_rcv_printig_queue()

        Try

            Dim n As Integer = 0
            ' Any failure here or inside the loop, such as text that is not a JSON array, jumps to
            ' the empty Catch. Rows added before the failure stay in the list.
            Dim new_arr As JArray = JArray.Parse(txt_Reponse.Text)
            For Each trx_data As JToken In new_arr

                n = n + 1
                Dim lvi As ListViewItem = Me.listView_queue.Items.Add(n.ToString)
                ' Subitems are added in a fixed order, one per decoded key, so their order sets
                ' the column indexes. Inserting or reordering a key shifts every later column.
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Cm9kZQ=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRkcmVzcw=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bmFtZQ=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdHNfc2VydmljZXM="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cXVhbnRpdHk="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dW5pdF9wcmljZQ=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YW1vdW50"))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bm90ZXM="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWdlbnRfY29kZQ=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9ubw=="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("ZGF0ZQ=="))), String))

                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9jb2RlX3N1YWdlbnRfY29kZV9yZWNlaXB0X25v"))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9jb2RlX3N1YWdlbnRfY29kZV9jb2Rl"))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9jb2RlX3N1YWdlbnRfY29kZV90b3RhbF9hbW91bnQ="))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))

                ' txt_earnings is overwritten by each element, so after the loop it holds the
                ' value from the last element processed.
                Me.txt_earnings.Text = CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9jb2RlX3N1YWdlbnRfY29kZV9lYXJuaW5ncw=="))), String)
                ' FormatCurrency converts the text to a number before formatting. Text that cannot
                ' be converted throws, which ends the loop through the Catch and leaves this row
                ' without its remaining columns.
                lvi.SubItems.Add(FormatCurrency(Me.txt_earnings.Text))

                lvi.SubItems.Add(CType(trx_data.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGlsbF9jb2RlX3N1YWdlbnRfY29kZV9hY2NvdW50X3R5cGU="))), String))
                ' Runs once per element, so the button is enabled and turned red only when at
                ' least one element gets this far. An empty array leaves the button unchanged.
                Button60.Enabled = True
                Button60.BackColor = Color.Red
            Next trx_data
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Deserializes txt_Reponse.Text into a JSON_resultxxx and copies its success value into
    ''' txt_Success. It then shows one of two messages, depending on whether that text equals a
    ''' decoded constant. Both messages use the same caption.
    ''' </summary>
    Public Sub test_over_sms_rcv_det()
        Try

            ' Parse errors are swallowed by the empty Catch, so no message appears. This includes
            ' a null result from the JSON literal null, which fails when success is read.
            Dim new_arr = JsonConvert.DeserializeObject(Of JSON_resultxxx)(txt_Reponse.Text)

            txt_Success.Text = new_arr.success
            If txt_Success.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NTU=")) Then
                MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("SGFrdW5hIFB1YWU=")), MsgBoxStyle.Information, Encoding.UTF8.GetString(Convert.FromBase64String("T01FUkExMjM=")))
            Else
                MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("VG9rZW4gRXJyb3I=")), MsgBoxStyle.Information, Encoding.UTF8.GetString(Convert.FromBase64String("T01FUkExMjM=")))
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Loops once per row present in listView_resultv when the loop starts, because the For bound
    ''' is evaluated only once.
    ''' </summary>
    Public Sub test_over_sms_rcv_printig1()
        For n As Integer = 0 To Me.listView_resultv.Items.Count - 1
            ' When the flag matches, the user is asked to confirm before printing. Answering Yes
            ' prints and sets the flag to a different value, so later iterations take the Else
            ' branch and print without asking. Answering No prints nothing for this row and asks
            ' again on the next iteration.
            If txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
                Dim pdp As New PrintDialog

                If MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("S2FtaWtvcGEgd2EgUHJpbnRhIFN0QS8gQWNrdWxpa3UgbXRhYnVsaWEuIEFjdGl2YXRlIHByaW50YSB5YWtvZmk=")) _
                 , MsgBoxStyle.YesNo, Encoding.UTF8.GetString(Convert.FromBase64String("S2FtaWtvcGEhIQ=="))) = MsgBoxResult.Yes Then
                    PrinterName = pd.PrinterName
                    test_sms_rcv_printing_process(cb_Remote.Checked)
                    txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                End If
            Else
                PrinterName = pd.PrinterName
                test_sms_rcv_printing_process(cb_Remote.Checked)

            End If
        Next
    End Sub


    ''' <summary>
    ''' Alternates between two print routines, one call per row, and toggles txt_PrinterActive
    ''' between two values after each call.
    ''' </summary>
    Public Sub test_over_sms_rcv_printig2()
        For n As Integer = 0 To Me.listView_resultv.Items.Count - 1
            ' Worked example: with three rows and the flag starting at this first value, the calls
            ' run process2, then the plain process, then process2, and the flag ends at the second
            ' value. A flag holding neither value prints nothing for any row.
            If txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim pdp As New PrintDialog

                PrinterName = pd.PrinterName
                test_sms_rcv_printing_process2(cb_Remote.Checked)
                txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            ElseIf txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                PrinterName = pd.PrinterName
                test_sms_rcv_printing_process(cb_Remote.Checked)

                txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same alternation as test_over_sms_rcv_printig2, but between
    ''' test_sms_rcv_printing_process3 for the first flag value and
    ''' test_sms_rcv_printing_process3_next for the second. The flag persists between calls, so the
    ''' next call resumes the alternation where the last one stopped.
    ''' </summary>
    Public Sub test_over_sms_rcv_printig3()
        For n As Integer = 0 To Me.listView_resultv.Items.Count - 1
            If txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim pdp As New PrintDialog

                PrinterName = pd.PrinterName
                test_sms_rcv_printing_process3(cb_Remote.Checked)
                txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            ElseIf txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                PrinterName = pd.PrinterName
                test_sms_rcv_printing_process3_next(cb_Remote.Checked)

                txt_PrinterActive.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Calls test_sms_rcv_printing_process4 once per row and neither reads nor changes
    ''' txt_PrinterActive.
    ''' </summary>
    Public Sub test_over_sms_rcv_printig4()
        For n As Integer = 0 To Me.listView_resultv.Items.Count - 1
            PrinterName = pd.PrinterName
            test_sms_rcv_printing_process4(cb_Remote.Checked)

        Next
    End Sub
    ''' <summary>
    ''' Writes the first row of listView_resultv to xFileWriter as a receipt and then removes that
    ''' row. The writer is neither flushed nor closed here.
    ''' </summary>
    Protected Sub ExportFile1(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Selecting Items(0) ensures the block below sees a selection, and SelectedItems(0) then
        ' refers to that first row. An empty list throws at Items(0) before anything is written.
        Me.listView_resultv.Select()
        Me.listView_resultv.Items(0).Selected = True


        If Me.listView_resultv.SelectedItems.Count > 0 Then
            ' The header joins an encoded label, txt_Mchoro.Text, subitem 7 and subitem 19.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWljaG8tYTogIA=="))) & txt_Mchoro.Text & (Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))) & listView_resultv.SelectedItems(0).SubItems(7).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))) & listView_resultv.SelectedItems(0).SubItems(19).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQoNCg=="))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (""))
            ' The body writes fields in pairs: a labelled left field with no terminator, then a
            ' labelled right field followed by an encoded suffix. This groups subitems 2 with 8, 3
            ' with 9, 4 with 10, 5 with 11 and 6 with 12.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("SmluYSBsYSBtdHVtaWppOiA="))) & listView_resultv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VHJ4ICMgOiA="))) & listView_resultv.SelectedItems(0).SubItems(8).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("SmluYSBsYWtvOiA="))) & listView_resultv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("RGF0ZSA6IA=="))) & listView_resultv.SelectedItems(0).SubItems(9).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFlbGVsbw=="))) & listView_resultv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFkZWhlbyA6IA=="))) & listView_resultv.SelectedItems(0).SubItems(10).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFmaXRhOiA="))) & listView_resultv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TmFtYmEgeWEga2l0dW8gOiA="))) & listView_resultv.SelectedItems(0).SubItems(11).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("QmVpIHlhIGtpdHVvOiA="))) & listView_resultv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("U2VyaWFsaTogIA=="))) & listView_resultv.SelectedItems(0).SubItems(12).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))


            ' Subitems 18 and 17 pass through FormatCurrency, which throws on text that is not
            ' numeric. With no Try in this method, the exception reaches the caller and the
            ' removal at the end is skipped, so the row stays in the list.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWxpIEFraWJhOiAgICAg"))) & FormatCurrency(listView_resultv.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("RnVhbWlzaHdhOiA="))) & listView_resultv.SelectedItems(0).SubItems(13).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWwgQmFsYW5jZTogICAgIA=="))) & FormatCurrency(listView_resultv.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("Q2xvc2UgU3VCIENvZGU6IA=="))) & listView_resultv.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitem 15 is written as it is, with no label.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (listView_resultv.SelectedItems(0).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))


        End If

        ' Removing the written row moves the following row to index 0, so the next call writes
        ' that row.
        Me.listView_resultv.Items.Remove(Me.listView_resultv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same receipt as ExportFile1, adds one more encoded suffix after the last field,
    ''' and then removes the row it wrote.
    ''' </summary>
    Protected Sub ExportFile(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        Me.listView_resultv.Select()
        Me.listView_resultv.Items(0).Selected = True


        If Me.listView_resultv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWljaG8tYTogIA=="))) & txt_Mchoro.Text & (Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))) & listView_resultv.SelectedItems(0).SubItems(7).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))) & listView_resultv.SelectedItems(0).SubItems(19).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQoNCg=="))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (""))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("SmluYSBsYSBtdHVtaWppOiA="))) & listView_resultv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VHJ4ICMgOiA="))) & listView_resultv.SelectedItems(0).SubItems(8).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("SmluYSBsYWtvOiA="))) & listView_resultv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("RGF0ZSA6IA=="))) & listView_resultv.SelectedItems(0).SubItems(9).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFlbGVsbw=="))) & listView_resultv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFkZWhlbyA6IA=="))) & listView_resultv.SelectedItems(0).SubItems(10).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TWFmaXRhOiA="))) & listView_resultv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("TmFtYmEgeWEga2l0dW8gOiA="))) & listView_resultv.SelectedItems(0).SubItems(11).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("QmVpIHlhIGtpdHVvOiA="))) & listView_resultv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("U2VyaWFsaTogIA=="))) & listView_resultv.SelectedItems(0).SubItems(12).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))


            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWxpIEFraWJhOiAgICAg"))) & FormatCurrency(listView_resultv.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("RnVhbWlzaHdhOiA="))) & listView_resultv.SelectedItems(0).SubItems(13).Text & (Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWwgQmFsYW5jZTogICAgIA=="))) & FormatCurrency(listView_resultv.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("Q2xvc2UgU3VCIENvZGU6IA=="))) & listView_resultv.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (listView_resultv.SelectedItems(0).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' This extra write is the only difference from ExportFile1.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))


        End If
        Me.listView_resultv.Items.Remove(Me.listView_resultv.SelectedItems(0))
    End Sub

End Class

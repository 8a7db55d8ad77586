' Records transaction results parsed from a JSON response as rows in ListView1 and prints receipts
' from those rows. tambah_data_pdam appends a row only when the response code is "00", and the
' subitem positions it fills are the indexes PrintListView1_PrintPage reads back. detil_print
' checks the first row's code and the mauprint selection to pick a print route. The print routines
' loop over ListView1 rows, copying printerSetting.PrinterName into printerpon before each call,
' while cek_printer.Text ("0", "1" or "4") decides which routine runs. Each PrintPage handler
' draws the first row of its ListView and then removes that row.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO.Ports
Imports System.Media

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Its PrinterName is copied into printerpon before every print call in the print region, so it
    ''' must be assigned before those routines run.
    ''' </summary>
    Private printerSetting As System.Drawing.Printing.PrinterSettings
    ''' <summary>
    ''' Supplies the line height that advances y in both PrintPage handlers, and the font for most
    ''' receipt lines.
    ''' </summary>
    Private printfont150 As System.Drawing.Font
    ''' <summary>
    ''' Applied as the paper size of PrintDocument1 or PrintDocument2 before each print or preview.
    ''' </summary>
    Private customPaperSize As System.Drawing.Printing.PaperSize
    Dim printerpon As String

#Region "Pencatatan"
    ''' <summary>
    ''' Selecting ListView2's first item throws when ListView2 is empty; the catch below then shows
    ''' the message and no row is added.
    ''' </summary>
    Public Sub tambah_data_pdam()
        Dim jum As Double
        Try
            ListView2.Select()
            ListView2.Items(0).Selected = True
            Dim check, check1, hsltharga, dsasdasdas, dasdasasd, total As Double
            ' Text that is not valid JSON throws here and is reported by the catch; the same text
            ' is then deserialized separately into JSON_pdam.
            Dim jsonox As JObject = JObject.Parse(txtresult.Text)
            Dim hasil As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(txtresult.Text)
            Dim itm1 As ListViewItem = New ListViewItem

            txtrc.Text = hasil.rc
            txtrcmsg.Text = hasil.rcm
            ' Any code other than "00" leaves only txtrc and txtrcmsg updated.
            If txtrc.Text = "00" Then
                ' A new ListViewItem already holds one subitem, so rc lands at index 1, idpel at
                ' 2, nama at 3, nama_trx at 4, ref at 5, ref1 at 6, nominal at 8, total at 9,
                ' jamtrx at 10, admin at 13 and the last TXTPON() at 15; the print handler and
                ' detil_print depend on this order.
                ListView1.Items.Add(itm1)
                itm1.SubItems.Add(hasil.rc)
                itm1.SubItems.Add(hasil.idpel)
                itm1.SubItems.Add(hasil.nama)
                itm1.SubItems.Add(hasil.nama_trx)
                itm1.SubItems.Add(hasil.ref)
                itm1.SubItems.Add(hasil.ref1)
                itm1.SubItems.Add(lblminppob.Text + "-" + lblmaxppob.Text)
                itm1.SubItems.Add(hasil.nominal)
                txtnominal.Text = hasil.nominal
                txtadmin.Text = hasil.admin
                dsasdasdas = TXTXX()
                dasdasasd = TXTXX()
                hsltharga = dsasdasdas / dasdasasd
                ' The string fields convert to Double on assignment, so admin "2500" and nominal
                ' "50000" give a total of 52500; non-numeric text throws and is caught, leaving a
                ' partly filled row.
                check = hasil.admin
                check1 = txtnominal.Text
                total = check + check1
                itm1.SubItems.Add(total)
                itm1.SubItems.Add(hasil.jamtrx)
                itm1.SubItems.Add(hasil.tgl_trx)
                itm1.SubItems.Add(hasil.standawal + "-" + hasil.standakhir)
                itm1.SubItems.Add(check.ToString)
                itm1.SubItems.Add(TXTPON())
                itm1.SubItems.Add(TXTPON())
                txtrc.Text = hasil.rc
                txtrcmsg.Text = hasil.rcm
                ' Clearing the local reference does not remove the row, which stays in ListView1.
                itm1 = Nothing
                ' The balance from the response is shown here and mirrored on menuutama's saldo
                ' label.
                ttx.Text = hasil.saldo
                menuutama.lblsaldo.Text = ttx.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Sends PrintDocument1 straight to the printer with zero margins, once per row. The loop bound
    ''' is evaluated once at entry, so rows removed by the page handler do not shorten the loop.
    ''' </summary>
    Public Sub print_pln_pasca_pages() ' print terus tanpa preview
        For i As Integer = 0 To ListView1.Items.Count - 1
            Dim PrintPreviewDialog2 As New PrintPreviewDialog

            PrintDocument1.DocumentName = TXTPON()
            PrintDocument1.DefaultPageSettings.PaperSize = customPaperSize

            Dim myMargins As New System.Drawing.Printing.Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Margins = myMargins

            PrintDocument1.Print()
        Next
    End Sub


    ''' <summary>
    ''' Shows PrintDocument1 in a full-screen preview at 100% zoom; ShowDialog blocks until the
    ''' preview is closed.
    ''' </summary>
    Public Sub print_pln_pasca_pages_preview() 'print preview
        Dim PrintPreviewDialog2 As New PrintPreviewDialog

        PrintDocument1.DocumentName = TXTPON()
        PrintDocument1.DefaultPageSettings.PaperSize = customPaperSize
        PrintPreviewDialog2.Document = PrintDocument1

        Dim myMargins As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        PrintDocument1.DefaultPageSettings.Margins = myMargins

        PrintPreviewDialog2.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog2.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog2.PrintPreviewControl.Zoom = 1

        PrintPreviewDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Margins take left, right, top, bottom in hundredths of an inch. Here they are 15 left, 0
    ''' right, 15 top and 30 bottom, unlike the zero margins used elsewhere.
    ''' </summary>
    Public Sub print_pln_pasca_pages_preview_margin() 'print preview
        Dim PrintPreviewDialog2 As New PrintPreviewDialog

        PrintDocument2.DocumentName = TXTPON()
        PrintDocument2.DefaultPageSettings.PaperSize = customPaperSize
        PrintPreviewDialog2.Document = PrintDocument2

        Dim myMargins As New System.Drawing.Printing.Margins(15, 0, 15, 30)
        PrintDocument2.DefaultPageSettings.Margins = myMargins

        PrintPreviewDialog2.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog2.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog2.PrintPreviewControl.Zoom = 1

        PrintPreviewDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints PrintDocument2 directly with zero margins and no preview.
    ''' </summary>
    Public Sub print_pln_pasca_pages_jurigl()
        Dim PrintPreviewDialog2 As New PrintPreviewDialog

        PrintDocument2.DocumentName = TXTPON()
        PrintDocument2.DefaultPageSettings.PaperSize = customPaperSize

        Dim myMargins As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        PrintDocument2.DefaultPageSettings.Margins = myMargins

        PrintDocument2.Print()
    End Sub

#End Region

    ''' <summary>
    ''' Draws one receipt from ListView1's first row. The left column sits at the left margin and a
    ''' second column 100 units to the right. y starts at the top margin and advances by
    ''' printfont150's line height. HasMorePages is never set, so each Print call yields one page.
    ''' </summary>
    Private Sub PrintListView1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ListView1.Select()
            ' When ListView1 is empty this throws, the empty catch swallows it, and nothing is
            ' drawn.
            ListView1.Items(0).Selected = True

            If ListView1.SelectedItems.Count > 0 Then
                Dim f As Font
                f = New Font(TXTPON(), 9)

                Dim lines As Single = printfont150.GetHeight(e.Graphics)
                Dim leftEdge As Single = e.MarginBounds.Left
                Dim y As Single = e.MarginBounds.Top
                e.Graphics.DrawString("" _
                & trxnumber.Text + "" + ListView1.SelectedItems(0).SubItems(10).Text, printfont150, Brushes.Black, leftEdge, y)


                ' Doubling the line step leaves one blank line before the heading lines.
                y += (lines * 2)
                e.Graphics.DrawString(TXTDF(), New Font(TXTPON, 12, FontStyle.Bold), Brushes.Black, leftEdge + 100, y)
                y += (lines * 1)
                e.Graphics.DrawString(TXTDE(), New Font(TXTPON, 12, FontStyle.Bold), Brushes.Black, leftEdge + 100, y)

                y += (lines * 1)

                e.Graphics.DrawString(TXTPP() + ListView1.SelectedItems(0).SubItems(2).Text _
               + ListView1.SelectedItems(0).SubItems(15).Text, printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTBX() + ListView1.SelectedItems(0).SubItems(4).Text, printfont150, Brushes.Black, leftEdge + 100, y)

                y += lines

                e.Graphics.DrawString(TXTPW() + ListView1.SelectedItems(0).SubItems(3).Text, printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTBZ() + ListView1.SelectedItems(0).SubItems(6).Text, printfont150, Brushes.Black, leftEdge + 100, y)

                y += lines

                ' FormatCurrency formats with the current culture. Non-numeric text throws, which
                ' stops drawing and also skips the Remove below, so that row stays for the next
                ' page.
                e.Graphics.DrawString(TXTPB() + FormatCurrency(ListView1.SelectedItems(0).SubItems(8).Text), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(ListView1.SelectedItems(0).SubItems(4).Text + TXTMV(), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(TXTBB() + FormatCurrency(ListView1.SelectedItems(0).SubItems(13).Text), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(TXTBD() + FormatCurrency(ListView1.SelectedItems(0).SubItems(9).Text), New Font(TXTPON, 10, FontStyle.Bold), Brushes.Black, leftEdge, y)

                y += lines

                e.Graphics.DrawString(TXTMV(), printfont150, Brushes.Black, leftEdge, y)

                y += lines

                ' The last line combines two text boxes with the row's ref (index 5).
                e.Graphics.DrawString(TXTDK.Text + "/" + TXTDM.Text + "/" + ListView1.SelectedItems(0).SubItems(5).Text + TXTMV(), printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTMW(), printfont150, Brushes.Black, leftEdge + 100, y)

                y += (lines * 1)

            End If
            ' Removing the drawn row lets the next Print call render the following row. This sits
            ' outside the If but inside the Try, so it runs only if drawing succeeded.
            ListView1.Items.Remove(ListView1.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout as the ListView1 handler but reads ListView4's indexes 1, 2, 4, 19, 8,
    ''' 11, 6, 13, 16 and 10. ListView4 rows must therefore have at least 20 subitems, or the
    ''' out-of-range access is swallowed without output.
    ''' </summary>
    Private Sub PrintListView4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ListView4.Select()
            ListView4.Items(0).Selected = True

            If ListView4.SelectedItems.Count > 0 Then
                Dim f As Font
                f = New Font(TXTPON(), 9)

                Dim lines As Single = printfont150.GetHeight(e.Graphics)
                Dim leftEdge As Single = e.MarginBounds.Left
                Dim y As Single = e.MarginBounds.Top
                e.Graphics.DrawString("" + trxnumber.Text _
                & "/" + TXTDM.Text + "/" + ListView4.SelectedItems(0).SubItems(1).Text + " " + ListView4.SelectedItems(0).SubItems(2).Text, printfont150, Brushes.Black, leftEdge, y)


                y += (lines * 2)
                e.Graphics.DrawString(TXTDF(), New Font(TXTPON, 12, FontStyle.Bold), Brushes.Black, leftEdge + 100, y)
                y += (lines * 1)
                e.Graphics.DrawString(TXTDE(), New Font(TXTPON, 12, FontStyle.Bold), Brushes.Black, leftEdge + 100, y)

                y += (lines * 1)

                e.Graphics.DrawString(TXTPP() + ListView4.SelectedItems(0).SubItems(4).Text, printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTBX() + ListView4.SelectedItems(0).SubItems(19).Text, printfont150, Brushes.Black, leftEdge + 100, y)

                y += lines

                e.Graphics.DrawString(TXTPW() + ListView4.SelectedItems(0).SubItems(8).Text, printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTBZ() + ListView4.SelectedItems(0).SubItems(11).Text, printfont150, Brushes.Black, leftEdge + 100, y)

                y += lines

                e.Graphics.DrawString(TXTPB() + FormatCurrency(ListView4.SelectedItems(0).SubItems(6).Text), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(ListView4.SelectedItems(0).SubItems(19).Text + TXTMV(), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(TXTBB() + FormatCurrency(ListView4.SelectedItems(0).SubItems(13).Text), printfont150, Brushes.Black, leftEdge, y)

                y += (lines * 2)

                e.Graphics.DrawString(TXTBD() + FormatCurrency(ListView4.SelectedItems(0).SubItems(16).Text), New Font(TXTPON, 10, FontStyle.Bold), Brushes.Black, leftEdge, y)

                y += lines

                e.Graphics.DrawString(TXTMV(), printfont150, Brushes.Black, leftEdge, y)

                y += lines

                e.Graphics.DrawString(TXTDK.Text + "/" + TXTDM.Text + "/" + ListView4.SelectedItems(0).SubItems(10).Text + TXTMV(), printfont150, Brushes.Black, leftEdge, y)
                e.Graphics.DrawString(TXTMW(), printfont150, Brushes.Black, leftEdge + 100, y)

                y += (lines * 1)

            End If
            ' The row is consumed here as in the ListView1 handler, so an empty ListView4 prints
            ' nothing.
            ListView4.Items.Remove(ListView4.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub

#Region "Print Pulsa"
    Public Sub detil_print()
        ' This has no error handling, so an empty ListView1 throws to the caller. Only a first row
        ' with code "00" prints anything.
        If ListView1.Items(0).SubItems(1).Text = "00" Then
            ' The branches are tested in order and the first match wins. Two selections both lead
            ' to print_pulsa_parsial. txtrc is reset to "00" after every route except
            ' print_pln_pasca.
            If mauprint.Text = TXTPON() Then
                print_pln_pasca_pages_preview()
                txtrc.Text = "00"
            ElseIf mauprint.Text = TXTXX() Then

                print_pln_pasca_pages()
                txtrc.Text = "00"
            ElseIf mauprint.Text = TXTAZ() Then
                print_pulsa_parsial()
                txtrc.Text = "00"
            ElseIf mauprint.Text = TXTF() Then
                print_gopay_pln()
                txtrc.Text = "00"
            ElseIf mauprint.Text = TXTCI() Then
                print_pulsa_parsial()
                txtrc.Text = "00"
            ElseIf mauprint.Text = TXTCV() Then
                print_pln_pasca()
            End If
        End If

    End Sub
#End Region

#Region "Tombol Print"
    ''' <summary>
    ''' Runs once per ListView1 row. While cek_printer is "4", each row asks for confirmation, and
    ''' No skips that row. The first Yes sets it to "0", so later rows print without asking.
    ''' </summary>
    Public Sub cekprinterpon()
        For i As Integer = 0 To ListView1.Items.Count - 1
            If cek_printer.Text = "4" Then
                Dim dialog As New PrintDialog
                If MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                    printerpon = printerSetting.PrinterName
                    print_pln_pasca_pages_logo(print_logo.Checked)
                    cek_printer.Text = "0"
                End If
            Else
                printerpon = printerSetting.PrinterName
                print_pln_pasca_pages_logo(print_logo.Checked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Alternates two routines by toggling cek_printer per row. Starting at "0" with three rows, it
    ''' calls print_pln_pasca_pages_logo, Printpln_pasca_pages_logo, then print_pln_pasca_pages_logo
    ''' again. Any value other than "0" or "1" prints nothing.
    ''' </summary>
    Public Sub print_pulsa_parsial()
        For i As Integer = 0 To ListView1.Items.Count - 1
            If cek_printer.Text = "1" Then
                Dim dialog As New PrintDialog
                printerpon = printerSetting.PrinterName
                Printpln_pasca_pages_logo(print_logo.Checked)
                cek_printer.Text = "0"
            ElseIf cek_printer.Text = "0" Then
                printerpon = printerSetting.PrinterName
                print_pln_pasca_pages_logo(print_logo.Checked)
                cek_printer.Text = "1"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same "1"/"0" alternation as print_pulsa_parsial, switching between
    ''' print_pln_pasca_logo and print_pln_pasca_logoxxx.
    ''' </summary>
    Public Sub print_gopay_pln()
        For i As Integer = 0 To ListView1.Items.Count - 1
            If cek_printer.Text = "1" Then
                Dim dialog As New PrintDialog
                printerpon = printerSetting.PrinterName
                print_pln_pasca_logo(print_logo.Checked)
                cek_printer.Text = "0"
            ElseIf cek_printer.Text = "0" Then
                printerpon = printerSetting.PrinterName
                print_pln_pasca_logoxxx(print_logo.Checked)
                cek_printer.Text = "1"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Calls tes_printer once per ListView1 row with no cek_printer check.
    ''' </summary>
    Public Sub print_pln_pasca()
        For i As Integer = 0 To ListView1.Items.Count - 1
            printerpon = printerSetting.PrinterName
            tes_printer(print_logo.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Makes a single call rather than one per row. A "4" asks for confirmation first and becomes
    ''' "0" after Yes; No prints nothing, and other values print directly.
    ''' </summary>
    Public Sub cekprinter()
        If cek_printer.Text = "4" Then
            Dim dialog As New PrintDialog
            If MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                printerpon = printerSetting.PrinterName
                ovoprintlagi(print_logo.Checked)
                cek_printer.Text = "0"
            End If
        Else
            printerpon = printerSetting.PrinterName
            ovoprintlagi(print_logo.Checked)
        End If
    End Sub
#End Region

End Class

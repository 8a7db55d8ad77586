' Prints transaction receipts from list-view rows on a Windows Forms form. Dispatcher routines
' pick a receipt routine from a code and from the mode text held in lblOtomatis. Before each call
' they copy the printer name from DefaultPrinterSettings into strPrename, and several of them
' rewrite lblOtomatis so that successive rows alternate between two receipt routines. The two
' PrintPage handlers each draw one row per page, from lsvTran or lsvViewTFAWAL1, and then remove
' that row, so the list shrinks as pages are printed. String literals are decoded from Base64 at
' run time throughout.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Text.Encoding
Imports System.Convert

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer settings whose PrinterName is copied into strPrename by every dispatcher before it
    ''' calls a receipt routine.
    ''' </summary>
    Dim DefaultPrinterSettings As Printing.PrinterSettings
    ''' <summary>
    ''' Printer name shared across calls: each dispatcher overwrites it just before calling a
    ''' PrintReceipt routine, so that routine sees the name current at that moment.
    ''' </summary>
    Dim strPrename As String

#Region "Exec"
    ''' <summary>
    ''' Draws one receipt for the first row of lsvTran on each page, then removes that row. The next
    ''' page, or the next print job, therefore starts from the row that followed it.
    ''' </summary>
    Private Sub DocPrintTran_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocPrintTran.PrintPage
        Try

            ' Selecting item 0 makes SelectedItems(0) below refer to the first row. Item 0 is read
            ' without a count check, so an empty list throws here and the Catch ends the page with
            ' nothing drawn.
            lsvTran.Select()
            lsvTran.Items(0).Selected = True

            If lsvTran.SelectedItems.Count > 0 Then

                Dim receiptFont As New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 9)
                ' The line height comes from printFont, not from receiptFont. Every vertical step
                ' below is a multiple of it; for example, with a height of 15 the first line sits
                ' at Top and the next at Top + 30.
                Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
                Dim lineX As Single = e.MarginBounds.Left
                Dim lineY As Single = e.MarginBounds.Top

                ' Header line: the text of LblPlayer followed by sub-item 10 of the row. Later
                ' lines read the sub-items at fixed indexes, so the column order of lsvTran must
                ' stay as it is.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & Me.LblPlayer.Text & UTF8.GetString(FromBase64String("")) & lsvTran.SelectedItems(0).SubItems(10).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2
                ' Header lines in 12-point bold are offset 100 units right of the left margin. The
                ' same offset places the second column on the two-column lines below.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 12, FontStyle.Bold), System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight * 1
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 12, FontStyle.Bold), System.Drawing.Brushes.Black, lineX + 100, lineY)

                lineY += lineHeight * 1
                ' Left column: sub-items 2 and 15 joined. Right column at lineX + 100: sub-item
                ' 14.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvTran.SelectedItems(0).SubItems(2).Text & lsvTran.SelectedItems(0).SubItems(15).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvTran.SelectedItems(0).SubItems(14).Text, printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)

                lineY += lineHeight
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvTran.SelectedItems(0).SubItems(3).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvTran.SelectedItems(0).SubItems(6).Text, printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight
                ' FormatCurrency formats the amount with the current culture. Text that is not
                ' numeric throws, so the Catch skips the rest of the page and the Remove below,
                ' and the row stays in the list.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvTran.SelectedItems(0).SubItems(8).Text), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2

                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2

                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvTran.SelectedItems(0).SubItems(13).Text), printFont, System.Drawing.Brushes.Black, lineX, lineY)

                lineY += lineHeight * 2
                ' The total from sub-item 9 is drawn in 10-point bold, while the other amounts use
                ' printFont.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvTran.SelectedItems(0).SubItems(9).Text), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 10, FontStyle.Bold), System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight
                ' Reference line: the texts of lblPPN and lblBulan and sub-item 5, separated by a
                ' decoded separator.
                e.Graphics.DrawString(lblPPN.Text & UTF8.GetString(FromBase64String("Lw==")) & lblBulan.Text & UTF8.GetString(FromBase64String("Lw==")) & lsvTran.SelectedItems(0).SubItems(5).Text & UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight * 1

            End If

            ' Runs only when every draw above succeeded. It removes the row just printed, so the
            ' list shrinks by one row per page.
            lsvTran.Items.Remove(lsvTran.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Requires at least one row in lsvTran, because Items(0) is read here outside any Try. Only
    ''' when sub-item 1 of the first row matches the decoded value does it dispatch on
    ''' txtTrxPCodeOut to one of five routines.
    ''' </summary>
    Public Sub PrintBackDeposite()

        If lsvTran.Items(0).SubItems(1).Text = UTF8.GetString(FromBase64String("MDA=")) Then
            If txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("ZGw=")) Then
                ' Every branch except the last sets lblStatus to the same decoded value that
                ' sub-item 1 was compared against. The PT2GAS branch leaves lblStatus unchanged.
                MediaFrekuensi()
                lblStatus.Text = UTF8.GetString(FromBase64String("MDA="))
            ElseIf txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("Yjlk")) Then
                LUpjcbMas()
                lblStatus.Text = UTF8.GetString(FromBase64String("MDA="))
            ElseIf txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("cHVsc2E=")) Then
                printBackTFAWAL1()
                lblStatus.Text = UTF8.GetString(FromBase64String("MDA="))
            ElseIf txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("emEx")) Then
                pascabayar()
                lblStatus.Text = UTF8.GetString(FromBase64String("MDA="))
            ElseIf txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("dGVsa29t")) Then
                printBackTFAWAL1()
                lblStatus.Text = UTF8.GetString(FromBase64String("MDA="))
            ElseIf txtTrxPCodeOut.Text = UTF8.GetString(FromBase64String("Z2Fz")) Then
                PT2GAS()
            End If

        End If

    End Sub
#Region "Printing"
    ''' <summary>
    ''' Calls a receipt routine once per row counted when the loop starts. The For bound is fixed on
    ''' entry, so rows removed by PrintPage during the loop do not shorten it.
    ''' </summary>
    Public Sub btncetak_Click()
        For intcount As Integer = 0 To lsvTran.Items.Count - 1
            ' In the first mode the user is asked to confirm. A Yes prints the receipt and writes
            ' a different mode value, so later iterations take the Else branch with no prompt. A
            ' No leaves the mode unchanged, and the prompt returns for the next row.
            If lblOtomatis.Text = UTF8.GetString(FromBase64String("NA==")) Then        'printerLANGSUNG

                Dim dlgPrint As New PrintDialog
                If MsgBox(UTF8.GetString(FromBase64String("AwAAAAIAqUFubmEgSm9va2llIG1pbmpvaw==")), MsgBoxStyle.YesNo, UTF8.GetString(FromBase64String("DAAAAAIAlUxhbmp1dCBwcmludA=="))) = MsgBoxResult.Yes Then
                    strPrename = DefaultPrinterSettings.PrinterName 'disinilah proses memilih printer sesuai selera anda :)
                    PrintReceipt(ckbrekening.Checked)
                    lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
                End If
            Else
                strPrename = DefaultPrinterSettings.PrinterName 'disinilah proses memilih printer sesuai selera anda :)
                PrintReceipt(ckbrekening.Checked)


            End If

        Next intcount

    End Sub
    ''' <summary>
    ''' Alternates between two receipt routines row by row. Each branch writes the value that the
    ''' other branch tests. If lblOtomatis starts in the first branch's value, rows 1, 3, 5 go to
    ''' PrintReceiptTFAwal and rows 2, 4 go to PrintReceipt.
    ''' </summary>
    Public Sub printBackTFAWAL1()
        For intcount As Integer = 0 To lsvTran.Items.Count - 1
            If lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ==")) Then        'printerLANGSUNG

                Dim dlgPrint As New PrintDialog
                strPrename = DefaultPrinterSettings.PrinterName 'disinilah proses memilih printer sesuai selera anda :)
                PrintReceiptTFAwal(ckbrekening.Checked)
                lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
            ElseIf lblOtomatis.Text = UTF8.GetString(FromBase64String("MA==")) Then 'printerOtomatis

                strPrename = DefaultPrinterSettings.PrinterName 'disinilah proses memilih printer sesuai selera anda :)
                PrintReceipt(ckbrekening.Checked)
                lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ=="))

            End If

        Next intcount

    End Sub
    ''' <summary>
    ''' Same one-row-per-page scheme as DocPrintTran_PrintPage, but it reads lsvViewTFAWAL1 with its
    ''' own sub-item indexes and removes that list's first row after drawing.
    ''' </summary>
    Private Sub DocPrintTFAwal_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocPrintTFAwal.PrintPage
        Try

            lsvViewTFAWAL1.Select()
            lsvViewTFAWAL1.Items(0).Selected = True

            If lsvViewTFAWAL1.SelectedItems.Count > 0 Then

                Dim receiptFont As New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 9)
                Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
                Dim lineX As Single = e.MarginBounds.Left
                Dim lineY As Single = e.MarginBounds.Top

                ' Header line: LblPlayer followed by sub-items 10, 1 and 2, each joined with a
                ' decoded separator.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & Me.LblPlayer.Text & UTF8.GetString(FromBase64String("IA==")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(10).Text & UTF8.GetString(FromBase64String("IA==")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(1).Text & UTF8.GetString(FromBase64String("IA==")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(2).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 12, FontStyle.Bold), System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight * 1
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 12, FontStyle.Bold), System.Drawing.Brushes.Black, lineX + 100, lineY)

                lineY += lineHeight * 1
                ' Two-column lines read sub-items 4 and 5, then 8 and 10, with the second column
                ' at lineX + 100.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(4).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(5).Text, printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(8).Text, printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(10).Text, printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvViewTFAWAL1.SelectedItems(0).SubItems(6).Text), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2

                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight * 2

                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvViewTFAWAL1.SelectedItems(0).SubItems(13).Text), printFont, System.Drawing.Brushes.Black, lineX, lineY)

                lineY += lineHeight * 2
                ' The bold total here comes from sub-item 16, and the reference line below uses
                ' sub-item 11. These indexes differ from the lsvTran handler, so each list needs
                ' its own column order.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")) & FormatCurrency(lsvViewTFAWAL1.SelectedItems(0).SubItems(16).Text), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 10, FontStyle.Bold), System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                lineY += lineHeight
                ' Footer line in 8-point italic, offset into the right column.
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), New Font(UTF8.GetString(FromBase64String("Q2FsaWJyaQ==")), 8, FontStyle.Italic), System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight * 1
                e.Graphics.DrawString(lblPPN.Text & UTF8.GetString(FromBase64String("Lw==")) & lblBulan.Text & UTF8.GetString(FromBase64String("Lw==")) & lsvViewTFAWAL1.SelectedItems(0).SubItems(11).Text & UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX, lineY)
                e.Graphics.DrawString(UTF8.GetString(FromBase64String("")), printFont, System.Drawing.Brushes.Black, lineX + 100, lineY)
                lineY += lineHeight * 1

            End If

            ' Removal is skipped when any draw above throws, because control jumps to the empty
            ' Catch.
            lsvViewTFAWAL1.Items.Remove(lsvViewTFAWAL1.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Uses the same alternating pattern as printBackTFAWAL1 over lsvTran's rows. Rows go in turn
    ''' to PrintReceiptPascaA and PrintReceiptPascaB, and the starting routine depends on the value
    ''' lblOtomatis holds when the loop begins.
    ''' </summary>
    Public Sub pascabayar()
        For intcount As Integer = 0 To lsvTran.Items.Count - 1
            If lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ==")) Then        'printerLANGSUNG

                Dim dlgPrint As New PrintDialog
                strPrename = DefaultPrinterSettings.PrinterName
                PrintReceiptPascaA(ckbrekening.Checked)
                lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
            ElseIf lblOtomatis.Text = UTF8.GetString(FromBase64String("MA==")) Then 'printerOtomatis

                strPrename = DefaultPrinterSettings.PrinterName
                PrintReceiptPascaB(ckbrekening.Checked)
                lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ=="))

            End If

        Next intcount

    End Sub

    ''' <summary>
    ''' Calls PrintReceiptGas once per row without checking lblOtomatis, setting strPrename before
    ''' each call.
    ''' </summary>
    Public Sub PT2GAS()
        For intcount As Integer = 0 To lsvTran.Items.Count - 1
            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptGas(ckbrekening.Checked)
        Next intcount

    End Sub

    ''' <summary>
    ''' A single-receipt counterpart of btncetak_Click. In the first mode it prints only after a Yes
    ''' and then switches the mode; in every other mode it prints at once through
    ''' PrintReceiptManual.
    ''' </summary>
    Public Sub PrintBackManual()
        If lblOtomatis.Text = UTF8.GetString(FromBase64String("NA==")) Then        'printerLANGSUNG

            Dim dlgPrint As New PrintDialog
            If MsgBox(UTF8.GetString(FromBase64String("")), MsgBoxStyle.YesNo, UTF8.GetString(FromBase64String(""))) = MsgBoxResult.Yes Then
                strPrename = DefaultPrinterSettings.PrinterName
                PrintReceiptManual(ckbrekening.Checked)
                lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
            End If
        Else
            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptManual(ckbrekening.Checked)
        End If

    End Sub

    ''' <summary>
    ''' Prints one receipt and flips lblOtomatis between the two values, so repeated calls alternate
    ''' between PrintReceiptAlternate and PrintReceiptManual. Any other mode value prints nothing.
    ''' </summary>
    Public Sub PrintBackAlternate()
        If lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ==")) Then        'printerLANGSUNG

            Dim dlgPrint As New PrintDialog
            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptAlternate(ckbrekening.Checked)
            lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
        ElseIf lblOtomatis.Text = UTF8.GetString(FromBase64String("MA==")) Then 'printerOtomatis

            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptManual(ckbrekening.Checked)
            lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ=="))

        End If

    End Sub

    ''' <summary>
    ''' Same flip as PrintBackAlternate, choosing between PrintReceiptAlternate2 and
    ''' PrintReceiptMain2.
    ''' </summary>
    Public Sub PrintBackAlternate2()
        If lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ==")) Then        'printerLANGSUNG

            Dim dlgPrint As New PrintDialog
            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptAlternate2(ckbrekening.Checked)
            lblOtomatis.Text = UTF8.GetString(FromBase64String("MA=="))
        ElseIf lblOtomatis.Text = UTF8.GetString(FromBase64String("MA==")) Then 'printerOtomatis

            strPrename = DefaultPrinterSettings.PrinterName
            PrintReceiptMain2(ckbrekening.Checked)
            lblOtomatis.Text = UTF8.GetString(FromBase64String("MQ=="))

        End If

    End Sub

    ''' <summary>
    ''' Prints one receipt with PrintReceiptDirect regardless of lblOtomatis, and leaves the mode
    ''' unchanged.
    ''' </summary>
    Public Sub PrintBackDirect()
        strPrename = DefaultPrinterSettings.PrinterName
        PrintReceiptDirect(ckbrekening.Checked)

    End Sub


End Class

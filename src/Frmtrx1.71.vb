' Prints transaction receipts from the form's list views, one row per print job. CobaCetak sets
' the paper size and zero margins on fsy and starts printing. The three PrintPage handlers, on
' fsu, fsv and fsw, each select the first row of fhl or fjv, draw its sub-item texts as a receipt
' in two columns at the left margin and 100 units to its right, and then remove that row. Because
' HasMorePages is never set, each job prints one page and takes one row, so the next job prints
' the next row. Every error inside a handler is swallowed, leaving whatever was drawn so far.
Imports System.Drawing.Printing
Imports System.Text

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#Region "printing"

    ''' <summary>
    ''' Configures fsy and prints at once through its Print method; the PrintPreviewDialog is
    ''' created, but it is never shown or given a document here.
    ''' </summary>
    Public Sub CobaCetak()
        Dim oprint As New PrintPreviewDialog()

        ' The document name is what the print spooler shows for the job; it is built from a
        ' decoded literal instead of written as plain text.
        fsy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))

        ' bzg must already hold a valid PaperSize before this runs, since it replaces the default
        ' paper for every page of this document.
        fsy.DefaultPageSettings.PaperSize = bzg
        ' With all four margins at zero, the MarginBounds of a document using these page settings
        ' starts at the page's top-left corner, so the handlers' margin and ypos begin at the
        ' printable edge.
        Dim theMargins As New Margins(0, 0, 0, 0)
        fsy.DefaultPageSettings.Margins = theMargins
        ' Print runs synchronously and raises PrintPage for the document's handler before it
        ' returns.
        fsy.Print()
    End Sub

#Region "Cetak tanpa preview"
    ''' <summary>
    ''' Draws one receipt from the first row of fhl, which must have at least 20 sub-items, since
    ''' indexes 2 to 19 are read.
    ''' </summary>
    Private Sub Print_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles fsu.PrintPage
        ' Any exception ends drawing silently. On an empty list, Items(0) throws, the page stays
        ' blank and nothing is removed. A row with too few sub-items, or a value FormatCurrency
        ' cannot read as a number, stops drawing at that line, and the row also stays in the list.
        Try

            fhl.Select()
            ' Once item 0 is selected, SelectedItems(0) refers to the first row, because the
            ' selected collection is ordered by index even if other rows were already selected.
            fhl.Items(0).Selected = True

            If fhl.SelectedItems.Count > 0 Then
                Dim fTitle As New Drawing.Font("Courier New", 9)
                ' Every vertical step is a multiple of bzf's line height on this printer. For
                ' example, if GetHeight returns 15 and Top is 0, the title is at 0, the dashed
                ' rule at 30, the bold heading at 45 and the first field pair at 60.
                Dim lineHeight As Single = bzf.GetHeight(e.Graphics)
                ' Left-column fields are drawn at margin and right-column fields at margin + 100.
                ' Courier New is monospaced, so the leading spaces in the header strings line up
                ' consistently.
                Dim margin As Single = e.MarginBounds.Left
                Dim ypos As Single = e.MarginBounds.Top

                ' The header joins fjc's text with sub-item 19 of the row.
                e.Graphics.DrawString("     " & fjc.Text & "  " & fhl.SelectedItems(0).SubItems(19).Text, bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                ' The rule and heading use their own 12-point bold font but still advance by bzf's
                ' height, so larger text can crowd the next line.
                e.Graphics.DrawString("        --------------------------------", New Drawing.Font("Courier New", 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
                e.Graphics.DrawString("        NO. REF : ", New Drawing.Font("Courier New", 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)


                ' Each line below draws two fields side by side at the same ypos before one
                ' line-height advance. The pairs are read from sub-items 2 to 13, in the order
                ' shown, not by column index.
                e.Graphics.DrawString(".NO REK : " & fhl.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".JENIS : " & fhl.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(".ADMIN : " & fhl.SelectedItems(0).SubItems(3).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".TERMINAL: " & fhl.SelectedItems(0).SubItems(9).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(".DEBET : " & fhl.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".NARRATIVE: " & fhl.SelectedItems(0).SubItems(10).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(".NO REF : " & fhl.SelectedItems(0).SubItems(5).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".TANGGAL : " & fhl.SelectedItems(0).SubItems(11).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(".WAKTU : " & fhl.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(12).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                ' FormatCurrency parses the text as a number and formats it with the current
                ' culture's currency settings. This is done for sub-items 16, 17 and 18.
                e.Graphics.DrawString(".SALDO : " & FormatCurrency(fhl.SelectedItems(0).SubItems(16).Text), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".APPR CODE: " & fhl.SelectedItems(0).SubItems(13).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(".CATATAN : " & FormatCurrency(fhl.SelectedItems(0).SubItems(17).Text), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(".BUKU : " & FormatCurrency(fhl.SelectedItems(0).SubItems(18).Text), bzf, Brushes.Black, margin + 100, ypos)
                ' A double advance leaves one blank line before the bold message line.
                ypos = ypos + (lineHeight * 2)
                e.Graphics.DrawString(".INIT MSG : " & fhl.SelectedItems(0).SubItems(14).Text, New Drawing.Font("Courier New", 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 2)
                ' Sub-item 15 is printed in a small italic font with no label.
                e.Graphics.DrawString(fhl.SelectedItems(0).SubItems(15).Text, New Drawing.Font("Courier New", 8, Drawing.FontStyle.Italic), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)

                ' These two single-line advances together leave a blank line before the footer.
                ypos = ypos + (lineHeight * 1)
                ' The footer joins fgu, fgt and sub-item 7 with slashes and ends with a double
                ' slash.
                e.Graphics.DrawString(fgu.Text & "/" & fgt.Text & "/" & fhl.SelectedItems(0).SubItems(7).Text & "//", bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString("", bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
            End If

            ' Removing the printed row moves the next row to index 0, so the next print job on fsu
            ' prints it. This only runs if every line above succeeded.
            fhl.Items.Remove(fhl.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Does the same for the first row of fjv, printing on fsv. It reads sub-items 1 to 19,
    ''' skipping 3, so the row needs at least 20 sub-items. Labels and font names come from decoded
    ''' literals.
    ''' </summary>
    Private Sub Print2_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles fsv.PrintPage
        Try

            ' As in the fhl handler, an empty fjv throws here and the catch leaves the page blank.
            fjv.Select()
            fjv.Items(0).Selected = True

            ' The same coordinate scheme applies: the header at Top, two 12-point lines after a
            ' double advance, then field pairs one bzf line apart.
            If fjv.SelectedItems.Count > 0 Then
                Dim fTitle As New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)
                Dim lineHeight As Single = bzf.GetHeight(e.Graphics)
                Dim margin As Single = e.MarginBounds.Left
                Dim ypos As Single = e.MarginBounds.Top

                ' The header joins fjc's text with sub-items 1 and 2 of the row, separated by a
                ' space.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(1).Text & " " & fjv.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)

                ' The field pairs read sub-items 4 to 12 and 14 to 18 in order. Sub-item 13 is
                ' kept for the footer.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(5).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(7).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(9).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(12).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(14).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                ' Sub-items 15, 17 and 18 go through FormatCurrency, so non-numeric text there
                ' stops the page at that line and keeps the row.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(15).Text), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(16).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(17).Text), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(18).Text), bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 2)
                ' Sub-item 19 is drawn in the 12-point bold font after a blank line.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text, New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 2)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, Drawing.FontStyle.Italic), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)

                ypos = ypos + (lineHeight * 1)
                ' The footer uses fgu, fgt and sub-item 13, mirroring the layout of the fhl
                ' receipt.
                e.Graphics.DrawString(fgu.Text & "/" & fgt.Text & "/" & fjv.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
            End If

            ' Dequeues the printed fjv row so the next fsv job takes the following one.
            fjv.Items.Remove(fjv.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A third layout for fhl rows, printed on fsw. It reads sub-items 2 to 12 and also fhg's text,
    ''' so it needs only 13 sub-items. It removes the row from the same list as the fsu handler.
    ''' </summary>
    Private Sub Print3_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles fsw.PrintPage
        Try

            ' This shares fhl with the fsu handler, so a row printed by either document is gone
            ' for the other.
            fhl.Select()
            fhl.Items(0).Selected = True

            If fhl.SelectedItems.Count > 0 Then
                Dim fTitle As New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)
                Dim lineHeight As Single = bzf.GetHeight(e.Graphics)
                Dim margin As Single = e.MarginBounds.Left
                Dim ypos As Single = e.MarginBounds.Top

                ' The header joins fjc's text with sub-item 12 of the row.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(12).Text, bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, Drawing.FontStyle.Bold), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)

                ' Only the first two lines are two-column pairs: sub-items 2 and 4, then 3 and 8.
                ' After that, each field has its own line at the left margin.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text, bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(5).Text, bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight)
                ' Sub-item 10 is printed as currency on its own line.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(10).Text), bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                ' fhg's text is formatted as currency, so a non-numeric value in that control
                ' stops the receipt here.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhg.Text), bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight * 2)
                ' Sub-item 11 is shown in a 10-point bold font as currency, after a blank line.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(11).Text), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 10, Drawing.FontStyle.Bold), Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin, ypos)
                ypos = ypos + (lineHeight)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, Drawing.FontStyle.Italic), Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
                ' Unlike the other two layouts, the footer follows the italic line with only one
                ' advance, so no blank line comes before it.
                e.Graphics.DrawString(fgu.Text & "/" & fgt.Text & "/" & fhl.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin, ypos)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, margin + 100, ypos)
                ypos = ypos + (lineHeight * 1)
            End If

            ' Dequeues the printed row from fhl. This runs only when every drawing step above
            ' completed.
            fhl.Items.Remove(fhl.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub
#End Region
#End Region
End Class

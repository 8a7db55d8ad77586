' Writes transaction records from the eux list view to a text stream, and prints or previews
' receipts and a report through the feq and fep print documents. Both export routines and the
' receipt page handler follow one pattern: focus a list, mark its first item selected, read that
' item's subitems by fixed column index, then remove the item. Each call therefore consumes one
' row, and repeated calls work down the list from the top. PrintAllReceipts relies on this by
' calling Print once per item. Preview dialogs leave the list unchanged, because the handler
' removes a row only when the print controller is not a preview one.
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Protected Sub ExportTransactionRow(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Marking item 0 selected makes SelectedItems(0) the first row whatever the user had
        ' picked, since SelectedItems is ordered by index. On an empty list nothing is selected
        ' and the method writes nothing.
        eux.Select()
        If eux.Items.Count > 0 Then eux.Items(0).Selected = True

        If eux.SelectedItems.Count > 0 Then
            ' The record opens with fields built from eue's text and subitems 10, 2 and 1, joined
            ' by single spaces inside each field. Columns are read by position, so reordering the
            ' list's columns changes what lands in each field.
            xFileWriter.Write(ChrW(9) + eue.Text + ChrW(32) + eux.SelectedItems(0).SubItems(10).Text + ChrW(32) + eux.SelectedItems(0).SubItems(2).Text + ChrW(9) + eue.Text + ChrW(32) + eux.SelectedItems(0).SubItems(10).Text + ChrW(32) + eux.SelectedItems(0).SubItems(1).Text + ChrW(32) + eux.SelectedItems(0).SubItems(2).Text + ChrW(9))
            ' Every following piece starts with a tab, so each becomes its own tab-separated
            ' field. Write adds no line terminator, so the layout comes only from the tabs and the
            ' decoded constants.
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(19).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(19).Text)
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(11).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(5).Text)
            ' FormatCurrency formats subitem 6 in the current culture's currency style. If it
            ' throws on text that is not numeric, nothing here catches the exception: the writer
            ' keeps the fields written so far and the row is not removed.
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(6).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(ChrW(9) + eux.SelectedItems(0).SubItems(19).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(13).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(16).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(16).Text))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Removing the exported row makes the old second row first, so the next call exports
            ' it. The caller drives the loop and owns the writer, which stays open.
            eux.Items.Remove(eux.SelectedItems(0))
        End If


    End Sub

    ''' <summary>
    ''' Uses the same selection and removal pattern as ExportTransactionRow. WriteLine ends each
    ''' piece with the writer's line terminator, so each tab-indented field sits on its own line.
    ''' </summary>
    Protected Sub ExportTransactionLines(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        eux.Select()
        If eux.Items.Count > 0 Then eux.Items(0).Selected = True

        If eux.SelectedItems.Count > 0 Then
            ' Only eue's text and subitem 10 open this block, without the subitems 2 and 1 used by
            ' the single-row export.
            xFileWriter.WriteLine(ChrW(9) + eue.Text + ChrW(32) + eux.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(ChrW(9), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(11).Text)
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + eux.SelectedItems(0).SubItems(5).Text)
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(ChrW(9) + eux.SelectedItems(0).SubItems(19).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(13).Text))
            xFileWriter.WriteLine(ChrW(9) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(eux.SelectedItems(0).SubItems(16).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(ChrW(9), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(ChrW(9), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(ChrW(9), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' The exported row is dropped so the next call reaches the following row.
            eux.Items.Remove(eux.SelectedItems(0))
        End If


    End Sub

    ''' <summary>
    ''' The preview renders pages through ReceiptDocument_PrintPage under a preview controller. That
    ''' handler keeps the row in that case, so the list is unchanged after the dialog closes.
    ''' </summary>
    Public Sub PreviewReceipt()

        ' Selection du Papier dans PrintPreviewDialog
        Dim objDlg As New PrintPreviewDialog
        feq.DocumentName = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        ' Paper size comes from bbt, which every print routine in this class applies.
        feq.DefaultPageSettings.PaperSize = bbt
        objDlg.Document = feq

        ' setting margins here
        Dim m As New Printing.Margins(0, 0, 0, 0)
        ' Zero margins make e.MarginBounds start at the page corner, and the receipt handler draws
        ' its first line there.
        feq.DefaultPageSettings.Margins = m
        ' Plein ecran du Papier dans PrintPreviewDialog
        objDlg.Height = My.Computer.Screen.Bounds.Height
        objDlg.Width = My.Computer.Screen.Bounds.Width
        objDlg.PrintPreviewControl.Zoom = 1.0
        ' ShowDialog blocks until the user closes the preview.
        objDlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' The loop's end value is read once, when the loop starts. Each Print raises PrintPage, which
    ''' draws the current first row and removes it, so pass i prints the row that began at index i
    ''' even though i itself never picks a row.
    ''' </summary>
    Public Sub PrintAllReceipts()

        Dim i As Integer = 0
        For i = 0 To esn.Items.Count - 1

            ' Selection du Papier dans PrintPreviewDialog
            Dim objDlg1 As New PrintPreviewDialog
            feq.DocumentName = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ' Document settings are applied again on every pass before each Print.
            feq.DefaultPageSettings.PaperSize = bbt

            ' setting margins here
            Dim m1 As New Printing.Margins(0, 0, 0, 0)
            feq.DefaultPageSettings.Margins = m1
            ' If the handler catches an exception before its removal step, the same row stays
            ' first and the next pass prints it again.
            feq.Print()

        Next

    End Sub

    ''' <summary>
    ''' Previews fep the same way PreviewReceipt previews feq, but with non-zero margins.
    ''' </summary>
    Public Sub PreviewReport()

        ' Selection du Papier dans PrintPreviewDialog
        Dim objDlg As New PrintPreviewDialog
        fep.DocumentName = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        fep.DefaultPageSettings.PaperSize = bbt
        objDlg.Document = fep

        ' setting margins here
        Dim m As New Printing.Margins(15, 0, 15, 30)
        ' Margins take left, right, top and bottom in hundredths of an inch. That gives 0.15 in
        ' left and top, none right and 0.30 in bottom.
        fep.DefaultPageSettings.Margins = m
        ' Plein ecran du Papier dans PrintPreviewDialog
        objDlg.Height = My.Computer.Screen.Bounds.Height
        objDlg.Width = My.Computer.Screen.Bounds.Width
        objDlg.PrintPreviewControl.Zoom = 1.0
        objDlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints to the printer with no dialog. Because this is not a preview, the handler removes the
    ''' printed row, so each call prints the next one.
    ''' </summary>
    Public Sub PrintReceipt()

        ' Selection du Papier dans PrintPreviewDialog
        Dim objDlg As New PrintPreviewDialog
        feq.DocumentName = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        feq.DefaultPageSettings.PaperSize = bbt

        ' setting margins here
        Dim m As New Printing.Margins(0, 0, 0, 0)
        feq.DefaultPageSettings.Margins = m

        feq.Print()

    End Sub

    ''' <summary>
    ''' Draws one receipt for esn's first row. e.HasMorePages is never set, so each Print or preview
    ''' render produces exactly one page.
    ''' </summary>
    Private Sub ReceiptDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles feq.PrintPage

        Try
            esn.Select()
            ' Items(0) throws on an empty list. The Catch below absorbs that and the page comes
            ' out blank.
            esn.Items(0).Selected = True

            If esn.SelectedItems.Count > 0 Then

                Dim printFont As New System.Drawing.Font(ChrW(34) + ChrW(65) + ChrW(114) + ChrW(105) + ChrW(97) + ChrW(108) + ChrW(34), 9)
                ' Every vertical step is a multiple of bbs's line height at the printer's
                ' resolution. The second column sits 100 units right of the margin, which is one
                ' inch in the default hundredths-of-an-inch print units.
                Dim lineHeight As Single = bbs.GetHeight(e.Graphics)
                Dim leftMargin As Single = e.MarginBounds.Left
                ' Worked positions with zero margins and a line height of 15 start at the header
                ' at y=0. The two bold lines follow at 30 and 45, the paired lines at 60 and 75,
                ' then lines at 90, 120, 150 and 180, and the last two at 195 and 210.
                Dim yPos As Single = e.MarginBounds.Top

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("4b6r4b6v")) + ChrW(32) + eue.Text + ChrW(32) + esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, leftMargin, yPos)
                yPos += lineHeight * 2
                ' This line and the next use a new bold 12-point font centred nowhere in
                ' particular; they are offset by 100 units, yet each still advances by bbs's line
                ' height.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12, System.Drawing.FontStyle.Bold), Brushes.Black, leftMargin + 100, yPos)
                yPos += lineHeight * 1
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12, System.Drawing.FontStyle.Bold), Brushes.Black, leftMargin + 100, yPos)
                yPos += lineHeight * 1
                ' Subitems 2 and 15 are joined in the left column, and the next call puts subitem
                ' 4 at the same height in the second column.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("0JE6IA==")) + esn.SelectedItems(0).SubItems(2).Text + esn.SelectedItems(0).SubItems(15).Text, bbs, Brushes.Black, leftMargin, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + esn.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, leftMargin + 100, yPos)
                yPos += lineHeight
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, leftMargin, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, leftMargin + 100, yPos)
                yPos += lineHeight
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems(0).SubItems(8).Text), bbs, Brushes.Black, leftMargin, yPos)
                yPos += lineHeight * 2
                ' Subitem 4 appears again here as its own line, after the currency line for
                ' subitem 8.
                e.Graphics.DrawString(esn.SelectedItems(0).SubItems(4).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, leftMargin, yPos)
                yPos += lineHeight * 2
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems(0).SubItems(13).Text), bbs, Brushes.Black, leftMargin, yPos)
                yPos += lineHeight * 2
                ' The subitem 9 amount is drawn in a bold 10-point font. The following step still
                ' uses bbs's height.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems(0).SubItems(9).Text), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 10, System.Drawing.FontStyle.Bold), Brushes.Black, leftMargin, yPos)
                yPos += lineHeight
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, leftMargin, yPos)
                yPos += lineHeight
                ' Joins erw, erv and subitem 5, with the decoded separator constant between each
                ' pair.
                e.Graphics.DrawString(erw.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + erv.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + esn.SelectedItems(0).SubItems(5).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, leftMargin, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, leftMargin + 100, yPos)
                yPos += lineHeight * 1

            End If

            ' Casting sender to PrintDocument reaches its PrintController. Only real printing
            ' removes the row, so a preview that re-renders shows the same receipt again. On an
            ' empty list this lookup throws too and is caught.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then esn.Items.Remove(esn.SelectedItems(0))

        Catch excep As Exception
        End Try

    End Sub

End Class

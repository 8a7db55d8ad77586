' Prints slips from Form1's PrintDocument objects: doc, doc2, Doc3, xy and yas. Each cetakotomatis
' routine gives one document a name, the shared paper size nx and margins, then either opens a
' full-screen preview at 100% zoom or sends the job straight to the default printer. The Doc3
' PrintPage handler copies the first row of the chatq list into a set of text controls, draws the
' slip from those controls, and then removes that row. The xy handler draws the same layout from
' the same controls without touching chatq, so its output depends on what those controls already
' hold.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Text
Imports agsXMPP
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Newtonsoft

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "PRINT"

    'PRINT OTOMATIS
    Private nw As New Font("Arial", 9)
    ''' <summary>
    ''' Every routine below copies this value into its document's default page settings, so changing
    ''' it once changes the page size for all of them.
    ''' </summary>
    Private nx As PaperSize

    ''' <summary>
    ''' Sets up doc for an on-screen preview. Margins takes left, right, top and bottom in
    ''' hundredths of an inch, so this gives 0.15 in left, none right, 0.15 in top and 0.3 in
    ''' bottom. The dialog is sized to the full screen bounds at zoom 1 (100%), and ShowDialog
    ''' blocks until the user closes it.
    ''' </summary>
    Sub cetakotomatis()
        Dim printPreview As New PrintPreviewDialog
        doc.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        doc.DefaultPageSettings.PaperSize = nx
        printPreview.Document = doc
        Dim margin As New Margins(15, 0, 15, 30)
        doc.DefaultPageSettings.Margins = margin
        printPreview.Height = My.Computer.Screen.Bounds.Height
        printPreview.Width = My.Computer.Screen.Bounds.Width
        ' Pages are rendered once the dialog is shown, so margins set after the Document
        ' assignment above still apply to the preview.
        printPreview.PrintPreviewControl.Zoom = 1
        printPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same preview setup as cetakotomatis, applied to doc2 instead of doc.
    ''' </summary>
    Sub cetakotomatis10()
        Dim printPreview As New PrintPreviewDialog
        doc2.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        doc2.DefaultPageSettings.PaperSize = nx
        printPreview.Document = doc2
        Dim margin As New Margins(15, 0, 15, 30)
        doc2.DefaultPageSettings.Margins = margin
        printPreview.Height = My.Computer.Screen.Bounds.Height
        printPreview.Width = My.Computer.Screen.Bounds.Width
        printPreview.PrintPreviewControl.Zoom = 1
        printPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints doc2 at once with no dialog. With all margins at zero, MarginBounds starts at the
    ''' page edge, so a handler placing text at MarginBounds.Left/Top draws flush with the paper
    ''' corner.
    ''' </summary>
    Sub cetakotomatis8()
        Dim printPreview As New PrintPreviewDialog
        doc2.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        doc2.DefaultPageSettings.PaperSize = nx
        Dim margin As New Margins(0, 0, 0, 0)
        doc2.DefaultPageSettings.Margins = margin
        doc2.Print()
    End Sub


    ''' <summary>
    ''' Prints Doc3 directly with zero margins. Each call runs the Doc3 PrintPage handler once,
    ''' which prints one page and removes the first chatq row. Calling it once per row drains the
    ''' list.
    ''' </summary>
    Sub cetakotomatisultah()
        Dim printPreview As New PrintPreviewDialog
        Doc3.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        Doc3.DefaultPageSettings.PaperSize = nx
        Dim margin As New Margins(0, 0, 0, 0)
        Doc3.DefaultPageSettings.Margins = margin
        Doc3.Print()
    End Sub

    ''' <summary>
    ''' Previews Doc3. Rendering the preview runs the same PrintPage handler, so the first chatq row
    ''' is consumed as soon as the preview is drawn, not only when paper is printed.
    ''' </summary>
    Sub cetakotomatischat()
        Dim printPreview As New PrintPreviewDialog
        Doc3.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        Doc3.DefaultPageSettings.PaperSize = nx
        printPreview.Document = Doc3
        Dim margin As New Margins(15, 0, 15, 30)
        Doc3.DefaultPageSettings.Margins = margin
        printPreview.Height = My.Computer.Screen.Bounds.Height
        printPreview.Width = My.Computer.Screen.Bounds.Width
        printPreview.PrintPreviewControl.Zoom = 1
        printPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints xy directly with zero margins. The page shows whatever the text controls hold,
    ''' because the xy handler reads only those controls.
    ''' </summary>
    Sub cetakotomatischat5()
        Dim printPreview As New PrintPreviewDialog
        xy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        xy.DefaultPageSettings.PaperSize = nx
        Dim margin As New Margins(0, 0, 0, 0)
        xy.DefaultPageSettings.Margins = margin
        xy.Print()
    End Sub

    ''' <summary>
    ''' Previews xy with the same 15/0/15/30 margins and full-screen, 100% zoom dialog used for the
    ''' other previews.
    ''' </summary>
    Sub cetakotomatischat10()
        Dim printPreview As New PrintPreviewDialog
        xy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        xy.DefaultPageSettings.PaperSize = nx
        printPreview.Document = xy
        Dim margin As New Margins(15, 0, 15, 30)
        xy.DefaultPageSettings.Margins = margin
        printPreview.Height = My.Computer.Screen.Bounds.Height
        printPreview.Width = My.Computer.Screen.Bounds.Width
        printPreview.PrintPreviewControl.Zoom = 1
        printPreview.ShowDialog()
    End Sub


    ''' <summary>
    ''' Previews yas with the standard preview margins. The page content comes from whatever handles
    ''' yas.PrintPage.
    ''' </summary>
    Sub cetakotomatisdaftaranggota()
        Dim printPreview As New PrintPreviewDialog
        yas.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        yas.DefaultPageSettings.PaperSize = nx
        printPreview.Document = yas
        Dim margin As New Margins(15, 0, 15, 30)
        yas.DefaultPageSettings.Margins = margin
        printPreview.Height = My.Computer.Screen.Bounds.Height
        printPreview.Width = My.Computer.Screen.Bounds.Width
        printPreview.PrintPreviewControl.Zoom = 1
        printPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends yas straight to the printer with zero margins, mirroring cetakotomatisdaftaranggota
    ''' without the preview.
    ''' </summary>
    Sub cetakotomatisdaftaranggota5()
        Dim printPreview As New PrintPreviewDialog
        yas.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        yas.DefaultPageSettings.PaperSize = nx
        Dim margin As New Margins(0, 0, 0, 0)
        yas.DefaultPageSettings.Margins = margin
        yas.Print()
    End Sub

    'PRINT OTOMATIS

    Private Sub pr_print_chat_q_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Doc3.PrintPage
        ' Every failure is swallowed, and the page is emitted with whatever was drawn before the
        ' exception. Example: an empty chatq makes Items(0) throw, so a blank page prints and
        ' nothing is removed. HasMorePages is never set, so each print job yields exactly one
        ' page.
        Try


            ' Marks row 0 as selected. SelectedItems is ordered by index, so SelectedItems(0)
            ' below is row 0 even if other rows were already selected.
            chatq.Select()
            chatq.Items(0).Selected = True

            ' Copies sub-items by fixed column index into the text controls that the drawing code
            ' reads. The indices are not in sequence (for example 19 goes to creditxx2 and 5 to
            ' debitxy2), so reordering the list's columns silently changes the printout. A row
            ' with fewer than 23 sub-items throws at index 22. Controls assigned before that point
            ' keep their new values.
            If chatq.SelectedItems.Count > 0 Then
                nomeruser2.Text = chatq.SelectedItems(0).SubItems(1).Text
                namalengkap2.Text = chatq.SelectedItems(0).SubItems(2).Text
                debited2.Text = chatq.SelectedItems(0).SubItems(6).Text
                totalaset2.Text = chatq.SelectedItems(0).SubItems(7).Text
                namauser2.Text = chatq.SelectedItems(0).SubItems(12).Text
                cabangxx2.Text = chatq.SelectedItems(0).SubItems(13).Text
                kodeagenxx2.Text = chatq.SelectedItems(0).SubItems(14).Text
                creditmp2.Text = chatq.SelectedItems(0).SubItems(8).Text
                creditdb2.Text = chatq.SelectedItems(0).SubItems(9).Text
                creditdb2.Text = chatq.SelectedItems(0).SubItems(9).Text
                creditxx2.Text = chatq.SelectedItems(0).SubItems(19).Text
                debitxx2.Text = chatq.SelectedItems(0).SubItems(11).Text
                debitxy2.Text = chatq.SelectedItems(0).SubItems(5).Text
                momoxx2.Text = chatq.SelectedItems(0).SubItems(3).Text
                nomohonxx2.Text = chatq.SelectedItems(0).SubItems(4).Text
                nomorkartu2.Text = chatq.SelectedItems(0).SubItems(20).Text
                bankxx2.Text = chatq.SelectedItems(0).SubItems(21).Text
                namabankxx2.Text = chatq.SelectedItems(0).SubItems(22).Text
            End If

            'TEXT UNTUK PRINT
            Dim newFont As New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)

            ' Line step for the whole slip, measured from the 9-point font on this page's
            ' Graphics. Example with the preview margins (Top = 15) and a height of 14: the first
            ' two lines land at 15 and 43, the bold lines at 71 and 85, and the first data row at
            ' 99.
            Dim textHeight As Single = nw.GetHeight(e.Graphics)
            ' Left column starts at the left margin. The right column is drawn at xPos + 100, one
            ' inch further right in the printer's default hundredth-inch units.
            Dim xPos As Single = e.MarginBounds.Left
            Dim yPos As Single = e.MarginBounds.Top


            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            yPos += textHeight * 2
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            yPos += textHeight * 2
            ' These bold and later 8-point lines still advance by the 9-point textHeight, so
            ' spacing stays uniform whatever font is drawn.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            ' Each data row draws a left value at xPos and a right value at xPos + 100 on the same
            ' yPos, then steps down one line.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomeruser2.Text, nw, Brushes.Black, xPos, yPos)
            ' FormatCurrency parses the text with the current culture. Non-numeric text throws,
            ' which ends the page here and leaves the row in chatq, because removal only happens
            ' after the last line.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(debited2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namalengkap2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(totalaset2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            ' Three controls joined on one line, separated by fixed strings.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namauser2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & cabangxx2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeagenxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(creditmp2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namabankxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(creditdb2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & creditxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(debitxx2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomorkartu2.Text, nw, Brushes.Black, xPos, yPos)
            ' debitxy2 is printed as raw text, like creditxx2, nomorkartu2 and bankxx2, while the
            ' amount fields go through FormatCurrency.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & debitxy2.Text, nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            ' This row has only a left entry before stepping down.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & bankxx2.Text, nw, Brushes.Black, xPos, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomohonxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(momoxx2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            ' Footer lines are indented to the right column and drawn in 8-point bold, then
            ' 8-point italic.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1

            ' Last line joins creditxx2 with the text of tooltglserver2 on My.Forms.menuutama,
            ' which uses that form's default instance. After this line the printed row is removed
            ' from chatq, so only a slip drawn to the end leaves the list.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & creditxx2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & My.Forms.menuutama.tooltglserver2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1

            'TEXT UNTUK PRINT

            chatq.Items.Remove(chatq.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws the same slip layout as the Doc3 handler but reads only the text controls, neither
    ''' selecting nor removing chatq rows. Running it before those controls are filled prints the
    ''' headings with empty or stale values.
    ''' </summary>
    Private Sub pr_print_chat_q5_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles xy.PrintPage
        ' As in the Doc3 handler, any exception ends drawing silently and the partly drawn page is
        ' still printed.
        Try
            'TEXT UNTUK PRINT
            Dim newFont As New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)

            ' Same line step and origin as the Doc3 layout. Changing positions in one handler
            ' without the other makes the two slips differ.
            Dim textHeight As Single = nw.GetHeight(e.Graphics)
            Dim xPos As Single = e.MarginBounds.Left
            Dim yPos As Single = e.MarginBounds.Top


            ' Header block: two lines two steps apart, then two 12-point bold lines indented one
            ' inch.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            yPos += textHeight * 2
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            yPos += textHeight * 2
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomeruser2.Text, nw, Brushes.Black, xPos, yPos)
            ' A blank or non-numeric debited2 makes FormatCurrency throw here, so only the header
            ' reaches the page.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(debited2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namalengkap2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(totalaset2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namauser2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & cabangxx2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & kodeagenxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(creditmp2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & namabankxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(creditdb2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & creditxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(debitxx2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            ' Card number and debitxy2 are printed unformatted, side by side.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomorkartu2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & debitxy2.Text, nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & bankxx2.Text, nw, Brushes.Black, xPos, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & nomohonxx2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(momoxx2.Text), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            ' Footer block in 8-point bold and italic on the right column, one 9-point step apart.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1

            ' Closing line, built the same way as in the Doc3 handler from creditxx2 and
            ' menuutama's tooltglserver2 text.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & creditxx2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & My.Forms.menuutama.tooltglserver2.Text, nw, Brushes.Black, xPos, yPos)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), nw, Brushes.Black, xPos + 100, yPos)
            yPos += textHeight * 1

            'TEXT UNTUK PRINT
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class

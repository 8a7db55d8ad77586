' Writes receipt fields from the first row of a list view into a text stream, and prints or
' previews receipts and a report on paper size bzg. The two writer methods select row 0 of fjv,
' write its subitem columns between decoded literal labels, then remove that row, so repeated
' calls walk the list from front to back. The print methods set a document's paper size and
' margins, then either show a full-screen preview or print directly. PrintReceiptPage draws the
' first row of fhl for several documents and removes that row only on a real print, so previews
' leave the list unchanged.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each Write call uses the overload Write(format, arg), so the first decoded string is the
    ''' composite format and the concatenated second string is its argument {0}. The argument
    ''' reaches the output only where the format places it.
    ''' </summary>
    Protected Sub WriteReceiptText(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Focusing the list and then selecting item 0 makes SelectedItems(0) the first row,
        ' because the selected-items collection is ordered by index.
        fjv.Select()
        fjv.Items(0).Selected = True


        If fjv.SelectedItems.Count > 0 Then

            ' Builds the header from fjc.Text and subitems 10 and 2, then repeats fjc.Text with
            ' subitems 10, 1 and 2, with decoded literals between the parts.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 4 is written twice in a row, each time after its own decoded label.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(4).Text)
            ' This is the first field that has a trailing decoded literal after the value. Later
            ' fields use the same literal to close their groups.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(5).Text)


            ' FormatCurrency parses the subitem text and formats it with the current culture's
            ' currency rules. For example, "1234.5" becomes "$1,234.50" under en-US. Text that
            ' does not parse as a number throws InvalidCastException.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(5).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjv.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitem 13 goes through FormatCurrency twice. The second call adds a trailing
            ' literal after the value.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))


            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This call uses the single-argument Write, so the decoded string is written as it
            ' stands rather than used as a format.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

        End If
        ' Removing the row just written makes the next call's item 0 the following row. With three
        ' rows, three calls write rows one, two and three in order and leave fjv empty.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Works like WriteReceiptText, but uses WriteLine, so every call ends with the writer's
    ''' NewLine. The header carries only fjc.Text and subitem 10, and no field is written twice.
    ''' </summary>
    Protected Sub WriteReceiptLines(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        fjv.Select()
        fjv.Items(0).Selected = True


        If fjv.SelectedItems.Count > 0 Then

            ' The format and argument roles match the Write calls above: the first decoded string
            ' is the format and the concatenation is {0}.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(5).Text)

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjv.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            ' Subitem 16 gets a trailing decoded literal in addition to the NewLine that WriteLine
            ' appends.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

        End If
        ' The row is removed after writing, so a caller loops this method to consume fjv from the
        ' front.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Shows a modal preview of ftv. During preview, PrintReceiptPage sees IsPreview as true, so
    ''' the fhl row it draws is not removed.
    ''' </summary>
    Public Sub PreviewReceipt()
        Dim intetPrintDialog As New PrintPreviewDialog()
        ftv.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftv.DefaultPageSettings.PaperSize = bzg

        intetPrintDialog.Document = ftv

        ' Margins(0, 0, 0, 0) lets the page bounds start at the paper edge. MarginBounds in the
        ' PrintPage handler then equals the full page.
        Dim _margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)

        ftv.DefaultPageSettings.Margins = _margins
        ' The dialog is sized to the bounds of My.duf.Screen.
        intetPrintDialog.Height = My.duf.Screen.Bounds.Height
        intetPrintDialog.Width = My.duf.Screen.Bounds.Width

        ' A zoom of 1 shows the page at 100 percent.
        intetPrintDialog.PrintPreviewControl.Zoom = 1
        intetPrintDialog.ShowDialog()

    End Sub


    ''' <summary>
    ''' VB evaluates the For bounds once, so the count is taken before any rows are removed. Each
    ''' ftv.Print() raises PrintPage, and PrintReceiptPage removes fhl's first row on a non-preview
    ''' print. With three rows, b runs 0 to 2 and the receipts print in list order.
    ''' </summary>
    Public Sub PrintAllReceipts()
        For b = 0 To fhl.Items.Count - 1
            Dim intetPrintDialog As New PrintPreviewDialog()
            ftv.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ftv.DefaultPageSettings.PaperSize = bzg
            Dim _margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ftv.DefaultPageSettings.Margins = _margins
            ' Print sends the page straight to the document's printer without showing a dialog.
            ftv.Print()
        Next
    End Sub

    ''' <summary>
    ''' Previews ftu rather than ftv, on the same paper size bzg.
    ''' </summary>
    Public Sub PreviewReport()
        Dim intetPrintDialog As New PrintPreviewDialog()
        ftu.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftu.DefaultPageSettings.PaperSize = bzg
        intetPrintDialog.Document = ftu
        ' Margins take left, right, top and bottom in hundredths of an inch. This gives 0.15 inch
        ' at left and top, none at right, and 0.3 inch at the bottom.
        Dim _margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ftu.DefaultPageSettings.Margins = _margins
        intetPrintDialog.Height = My.duf.Screen.Bounds.Height
        intetPrintDialog.Width = My.duf.Screen.Bounds.Width
        intetPrintDialog.PrintPreviewControl.Zoom = 1
        intetPrintDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints a single receipt from ftv with zero margins. One call consumes the first row of fhl
    ''' through PrintReceiptPage.
    ''' </summary>
    Public Sub PrintReceipt()
        Dim intetPrintDialog As New PrintPreviewDialog()
        ftv.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftv.DefaultPageSettings.PaperSize = bzg

        Dim _margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)

        ftv.DefaultPageSettings.Margins = _margins
        ftv.Print()
    End Sub

    ''' <summary>
    ''' Draws one page per print from the first row of fhl, moving Header down the page one step at
    ''' a time. HasMorePages is never set, so each print job is a single page.
    ''' </summary>
    Private Sub PrintReceiptPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ftv.PrintPage, fua.PrintPage, ftw.PrintPage, fto.PrintPage, ftb.PrintPage, ftc.PrintPage

        Try


            fhl.Select()


            ' Selecting item 0 makes SelectedItems(0) the first row, the same way the writer
            ' methods use fjv.
            fhl.Items(0).Selected = True


            If fhl.SelectedItems.Count > 0 Then
                Dim printFont As System.Drawing.Font = New System.Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)
                ' The line height of bzf, measured in the page graphics units, is the vertical
                ' step for every line. If bzf measures 14 units, Header moves 28 after the first
                ' line.
                Dim topMargin As Single = bzf.GetHeight(e.Graphics)
                Dim leftMargin As Single = e.MarginBounds.Left
                Dim Header As Single = e.MarginBounds.Top

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(10).Text, bzf, Brushes.Black, leftMargin, Header)
                ' The double step leaves a blank line below the header.
                Header += (topMargin * 2)

                ' Bold 12-point titles are indented 100 units from the left margin.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New System.Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, Header)
                Header += (topMargin * 1)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New System.Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, Header)
                Header += (topMargin * 1)

                ' This row and the next draw two columns at the same Header: the left margin and
                ' left margin plus 100.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text, bzf, Brushes.Black, leftMargin, Header)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, leftMargin + 100, Header)
                Header += (topMargin)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text, bzf, Brushes.Black, leftMargin, Header)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, leftMargin + 100, Header)
                Header += (topMargin)

                ' Subitem 8 is shown as currency. Non-numeric text throws here, and the Catch
                ' below absorbs the exception.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text), bzf, Brushes.Black, leftMargin, Header)
                Header += (topMargin * 2)

                e.Graphics.DrawString(fhl.SelectedItems(0).SubItems(4).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, leftMargin, Header)
                Header += (topMargin * 2)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text), bzf, Brushes.Black, leftMargin, Header)
                Header += (topMargin * 2)
                ' The figure from subitem 9 is drawn in bold 10-point to set it apart from the bzf
                ' lines.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text), New System.Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 10, FontStyle.Bold), Brushes.Black, leftMargin, Header)
                Header += (topMargin * 1)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, leftMargin, Header)
                Header += (topMargin * 1)
                ' Joins fgu.Text, fgt.Text and subitem 5 with decoded separators.
                e.Graphics.DrawString(fgu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & fgt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & fhl.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, leftMargin, Header)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), bzf, Brushes.Black, leftMargin + 100, Header)

                Header += (topMargin * 1)

            End If

            ' Only a real print removes the row. A preview re-renders the same first row each
            ' time, and the next actual print still starts with it.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then fhl.Items.Remove(fhl.SelectedItems(0))

        Catch ex As Exception
        End Try

    End Sub

End Class

' Turns rows of the form's list views into ticket receipts, either as markup text written to a
' StreamWriter or as drawn text on a printed page. The two writer methods and the page handler
' each read the first row of their list view, output its sub-item values, then remove that row, so
' repeated calls work down the list from the top. The preview and print methods apply the shared
' ff paper size and fixed margins to pdocgroupfb or pds before previewing or printing. The page
' handler also depends on printFont having been assigned beforehand. Literal text is stored as
' Base64 and decoded as UTF-8 each time it is used.
Imports Newtonsoft.Json
Imports System.Data
Imports System.Data.SqlClient
Imports renrebex.clsMain
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports renrebex.clsMain.clssetting
Imports renrebex.SessionMgt
Imports agsXMPP
Imports agsXMPP.protocol.client


Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Used for most receipt lines and to set the line spacing in PrintReceiptgroupfb. It is read
    ''' but not assigned in this file, so it must be set before a page is rendered; if it is
    ''' Nothing, the handler throws before drawing anything and the exception is swallowed there.
    ''' </summary>
    Dim printFont As Font
    ''' <summary>
    ''' Paper size copied into DefaultPageSettings of both documents before every preview or print.
    ''' Whatever value it holds at call time is passed on unchanged.
    ''' </summary>
    Dim ff As Drawing.Printing.PaperSize
    ''' <summary>
    ''' Writes one receipt for the top row of lvlist to xFileWriter, then removes that row, so each
    ''' call consumes exactly one row. The row needs at least 20 sub-items, because index 19 is
    ''' read; a shorter row throws ArgumentOutOfRangeException. The exception goes to the caller,
    ''' since there is no Try here.
    ''' </summary>
    Protected Sub xPrintReciptgroupfb(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Selecting item 0 makes SelectedItems(0) the first row even if other rows are already
        ' selected, because SelectedItems is ordered by index.
        lvlist.Select()
        If lvlist.Items.Count > 0 Then lvlist.Items(0).Selected = True

        ' On an empty list nothing is written and nothing is removed.
        If lvlist.SelectedItems.Count > 0 Then

            ' Each call uses the Write(format, arg0) overload. The second value therefore reaches
            ' the file only where the decoded first string contains a {0} placeholder; otherwise
            ' String.Format drops it.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PGZvbnQgc2l6ZT0iMiI+")), "<font size=""2"">" & bname.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(2).Text & "</font>" & bname.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("PC9mb250Pg==")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PGZvbnQgc2l6ZT0iMSI+PGI+")), lblsdate2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("PGJyIC8+")) & lblsdate2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("PC9iPjwvZm9udD4=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRkIGNsYXNzPSJoZWFkZXIiPg==")) & lvlist.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PHRkIGNsYXNzPSJoZWFkZXIiPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(19).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PHRkIGNsYXNzPSJoZWFkZXIiPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(5).Text)


            ' FormatCurrency converts the sub-item text using the current culture. Non-numeric
            ' text throws InvalidCastException partway through, after earlier parts are already
            ' written, and the row is then not removed.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(6).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PHRkIGNsYXNzPSJoZWFkZXIiPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlist.SelectedItems(0).SubItems(5).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("PGI+")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(13).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("PGJyIC8+PC90ZD48L3RyPg==")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("PGI+")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("PGJyIC8+PC90ZD48L3RyPg==")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPjx0cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("PGI+")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(13).Text))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj48dHI+")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj48dHI+")), Encoding.UTF8.GetString(Convert.FromBase64String("PGI+")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(16).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("PC90cj48dHI+")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Removing the row last means a failure anywhere above leaves it in the list for the
            ' next attempt.
            lvlist.Items.Remove(lvlist.SelectedItems(0))
        End If

    End Sub
    ''' <summary>
    ''' Line-based version of the receipt writer for lvlist. It reads the same row and sub-items and
    ''' has the same 20-sub-item requirement and top-row removal. Each WriteLine call appends the
    ''' writer's line terminator after its formatted text.
    ''' </summary>
    Protected Sub xPrintRecipt(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        lvlist.Select()
        If lvlist.Items.Count > 0 Then lvlist.Items(0).Selected = True

        If lvlist.SelectedItems.Count > 0 Then

            ' Like the group writer, this uses WriteLine(format, arg0), so the concatenated second
            ' value appears only through a {0} placeholder in the decoded format string.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PGZvbnQgc2l6ZT0iMiI+")), bname.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvlist.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("PC9mb250Pg==")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PGZvbnQgc2l6ZT0iMSI+")), "<font size=""1"">" & lblsdate2.Text & Encoding.UTF8.GetString(Convert.FromBase64String("PC9mb250Pg==")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & lvlist.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & lvlist.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & lvlist.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & lvlist.SelectedItems(0).SubItems(11).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & lvlist.SelectedItems(0).SubItems(5).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(6).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(13).Text))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90ZD48L3RyPg==")), Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")) & FormatCurrency(lvlist.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PHRyPjx0ZCBjbGFzcz0iaGVhZGVyIj4=")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("PC90YWJsZT4=")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Consumes the row only after all lines were written, so the next call reaches the
            ' following row.
            lvlist.Items.Remove(lvlist.SelectedItems(0))
        End If

    End Sub

    ''' <summary>
    ''' Opens a full-screen print preview of pdocgroupfb with the shared paper size and zero
    ''' margins. The dialog renders pages by raising the document's print events, so whatever
    ''' PrintPage handler is attached runs during preview as well.
    ''' </summary>
    Public Sub ViewBillgroupfb()
        Dim ppvv As New PrintPreviewDialog

        pdocgroupfb.DocumentName = "" & Encoding.UTF8.GetString(Convert.FromBase64String("UGF5IFRpY2tldCBTbGlwIFNhbGU=")) & ""
        pdocgroupfb.DefaultPageSettings.PaperSize = ff

        ppvv.Document = pdocgroupfb
        ' All four margins are zero, so MarginBounds starts at the page's top-left corner and
        ' receipt text begins at the very edge.
        Dim mg As New Margins(0, 0, 0, 0)
        pdocgroupfb.DefaultPageSettings.Margins = mg

        ' Sizes the dialog to the full primary screen bounds rather than the work area.
        ppvv.Height = My.Computer.Screen.Bounds.Height
        ppvv.Width = My.Computer.Screen.Bounds.Width

        ' Zoom 1 shows the page at 100 percent.
        ppvv.PrintPreviewControl.Zoom = 1
        ' Modal call; it blocks until the user closes the preview.
        ppvv.ShowDialog()


    End Sub
    ''' <summary>
    ''' Sends pdocgroupfb to the printer once per row in lvlistgroupfb, with no preview. Each pass
    ''' reapplies the document name, paper size and zero margins first.
    ''' </summary>
    Public Sub PrintAllTicketsgroupfb()
        ' The upper bound is evaluated once, before the first pass. For example, with 3 rows there
        ' are exactly 3 Print calls, even if printing removes rows from the list.
        For i As Integer = 0 To lvlistgroupfb.Items.Count - 1
            Dim ppvv As New PrintPreviewDialog

            pdocgroupfb.DocumentName = "" & Encoding.UTF8.GetString(Convert.FromBase64String("UGF5IFRpY2tldCBTbGlwIFNhbGU=")) & ""

            pdocgroupfb.DefaultPageSettings.PaperSize = ff
            Dim mg As New Margins(0, 0, 0, 0)
            pdocgroupfb.DefaultPageSettings.Margins = mg
            ' Each Print call is a separate print job and raises the document's PrintPage event
            ' synchronously.
            pdocgroupfb.Print()


        Next
    End Sub



    ''' <summary>
    ''' Shows a full-screen 100 percent preview of pds using the shared paper size. Unlike the group
    ''' preview, it leaves a margin.
    ''' </summary>
    Public Sub ViewBill()
        Dim ppvv As New PrintPreviewDialog

        pds.DocumentName = "" & Encoding.UTF8.GetString(Convert.FromBase64String("UGF5IFRpY2tldCBTbGlwIFNhbGU=")) & ""
        pds.DefaultPageSettings.PaperSize = ff

        ppvv.Document = pds
        ' The Margins arguments are left, right, top, bottom in hundredths of an inch: 0.15 inch
        ' left, none right, 0.15 inch top and 0.3 inch bottom.
        Dim mg As New Margins(15, 0, 15, 30)
        pds.DefaultPageSettings.Margins = mg


        ppvv.Height = My.Computer.Screen.Bounds.Height
        ppvv.Width = My.Computer.Screen.Bounds.Width


        ppvv.PrintPreviewControl.Zoom = 1
        ppvv.ShowDialog()

    End Sub
    ''' <summary>
    ''' Prints pds once, directly and without preview, with zero margins.
    ''' </summary>
    Public Sub PrintAllTickets()
        Dim ppvv As New PrintPreviewDialog

        pds.DocumentName = "" & Encoding.UTF8.GetString(Convert.FromBase64String("UGF5IFRpY2tldCBTbGlwIFNhbGU=")) & ""
        pds.DefaultPageSettings.PaperSize = ff
        Dim mg As New Margins(0, 0, 0, 0)
        pds.DefaultPageSettings.Margins = mg
        pds.Print()
    End Sub
    ''' <summary>
    ''' Draws one ticket page for the top row of lvlistgroupfb, then removes that row. Because
    ''' e.HasMorePages is never set, each print job or preview produces a single page, and the next
    ''' call draws the next row. Any exception, including from an empty list or a missing font, is
    ''' caught and discarded, so the page stays partly or wholly blank.
    ''' </summary>
    Private Sub PrintReceiptgroupfb(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Try


            lvlistgroupfb.Select()
            ' On an empty list Items(0) throws ArgumentOutOfRangeException, which lands in the
            ' empty Catch, so no row is removed and nothing is drawn.
            lvlistgroupfb.Items(0).Selected = True

            If lvlistgroupfb.SelectedItems.Count > 0 Then

                Dim Fontdefault As New Font("" & Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")) & "", 9)
                ' Sets the vertical step to one line height of printFont in the page's graphics
                ' units; every gap below is a multiple of it.
                Dim LineCount As Single = printFont.GetHeight(e.Graphics)
                ' Starts the layout at the margin corner. For pdocgroupfb with zero margins, that
                ' is the page origin.
                Dim currentX As Single = e.MarginBounds.Left
                Dim currentY As Single = e.MarginBounds.Top

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("TWVkaWEgUGF5IC0g")) & bname.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvlistgroupfb.SelectedItems(0).SubItems(10).Text, printFont, Brushes.Black, currentX, currentY)

                ' Worked spacing example with a line height of 15 and a top of 0: the header is at
                ' 0, the next lines at 30, 45 and 60. The block ends at 225 after the date line.
                currentY += LineCount * 2

                ' The second column is drawn 100 units to the right of the left margin. Long
                ' values in the first column can run into it, because nothing measures the text
                ' width.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & lvlistgroupfb.SelectedItems(0).SubItems(4).Text, New Drawing.Font("" & Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")) & "", 12, FontStyle.Bold), Brushes.Black, currentX + 100, currentY)
                currentY += LineCount * 1
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")), New Drawing.Font("" & Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")) & "", 12, FontStyle.Bold), Brushes.Black, currentX + 100, currentY)
                currentY += LineCount * 1
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & lvlistgroupfb.SelectedItems(0).SubItems(2).Text & lvlistgroupfb.SelectedItems(0).SubItems(15).Text, printFont, Brushes.Black, currentX, currentY)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & lvlistgroupfb.SelectedItems(0).SubItems(4).Text, printFont, Brushes.Black, currentX + 100, currentY)
                currentY += LineCount
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & lvlistgroupfb.SelectedItems(0).SubItems(3).Text, printFont, Brushes.Black, currentX, currentY)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & lvlistgroupfb.SelectedItems(0).SubItems(6).Text, printFont, Brushes.Black, currentX + 100, currentY)

                currentY += LineCount

                ' A non-numeric sub-item 8 makes FormatCurrency throw here. The lines already
                ' drawn stay on the page, and the row is not removed.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & FormatCurrency(lvlistgroupfb.SelectedItems(0).SubItems(8).Text), printFont, Brushes.Black, currentX, currentY)
                currentY += LineCount * 2
                e.Graphics.DrawString(lvlistgroupfb.SelectedItems(0).SubItems(4).Text & Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")), printFont, Brushes.Black, currentX, currentY)
                currentY += LineCount * 2
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & FormatCurrency(lvlistgroupfb.SelectedItems(0).SubItems(13).Text), printFont, Brushes.Black, currentX, currentY)
                currentY += LineCount * 2

                ' This amount uses a separate 10-point bold Arial font, so its height can differ
                ' from the LineCount step used below it.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")) & FormatCurrency(lvlistgroupfb.SelectedItems(0).SubItems(9).Text), New Drawing.Font("" & Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")) & "", 10, FontStyle.Bold), Brushes.Black, currentX, currentY)


                currentY += LineCount
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGlja2V0IE51bWJlcjo=")), printFont, Brushes.Black, currentX, currentY)

                currentY += LineCount
                ' Joins the form's date and time labels with the row's sub-item 5, separated by a
                ' decoded literal.
                e.Graphics.DrawString(lbldate.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & lbltimeup.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & lvlistgroupfb.SelectedItems(0).SubItems(5).Text & "", printFont, Brushes.Black, currentX, currentY)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")), printFont, Brushes.Black, currentX + 100, currentY)
                currentY += LineCount * 1

            End If
            ' Removing the row inside the Try means it is dropped only when every drawing step
            ' above succeeded.
            lvlistgroupfb.Items.Remove(lvlistgroupfb.SelectedItems(0))
        Catch ex As Exception

        End Try

    End Sub

End Class

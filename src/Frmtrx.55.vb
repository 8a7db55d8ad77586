' Prints a single-page slip for the first row of a list view, drawing that row's sub-item text as
' labelled fields in two columns. Three PrintPage handlers follow the same pattern: fdq and fdx
' both read from esn but expect different column layouts, while fdr reads from eux. Each handler
' selects row 0, draws fields top to bottom by moving a y position in multiples of the bbs line
' height, adds a footer built from erw, erv and one sub-item, and then removes the printed row so
' the next print job takes the following row. Labels and the font family name are decoded from
' Base64 strings at draw time, and any exception is caught and discarded.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Text
Imports System.Math

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per page of the fdq print job, and HasMorePages is never set, so each Print call
    ''' yields exactly one page for the current head row of esn. The sub-item indices below (2 to
    ''' 19) must match esn's column order as filled elsewhere, because fdx reads the same list with
    ''' a different index map.
    ''' </summary>
    Private Sub fdq_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles fdq.PrintPage
        ' The empty Catch covers the whole body, so a failure anywhere leaves a partly drawn page,
        ' shows no error and skips the row removal at the end.
        Try


            ' Focusing the list first lets the forced selection below register as the control's
            ' active selection.
            esn.Select()
            ' Forcing row 0 into the selection means SelectedItems(0) below is that first row,
            ' because the selected collection follows list order. On an empty list, Items(0)
            ' throws and the Catch ends the page with nothing drawn.
            esn.Items(0).Selected = True

            ' This check passes whenever row 0 exists, since that row was just selected.
            If esn.SelectedItems.Count > 0 Then


                Dim d As Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 9)
                ' All vertical spacing, including rows drawn in the larger bold or italic fonts,
                ' is measured in this one line height of bbs on the printer's Graphics.
                Dim h As Single = bbs.GetHeight(e.Graphics)

                Dim ypos, xpos As Single

                ' Drawing starts at the top-left of the printable area inside the margins. With
                ' the default 1-inch margins in hundredths of an inch, this is (100, 100).
                ypos = e.MarginBounds.Top
                ' The left column sits at the margin and the right column at xpos + 100, one inch
                ' further in the default page units. With default margins, that puts the right
                ' column at x = 200.
                xpos = e.MarginBounds.Left

                ' The header joins the batch text from eue with the kiosk value held in sub-item
                ' 19 of the head row.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VHJhbnNhY3Rpb24gQmF0Y2g6IA==")) + eue.Text() + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ICBLaW9zayBJRDog")) + esn.SelectedItems(0).SubItems(19).Text, bbs, Brushes.Black, xpos, ypos)


                ' Doubling h leaves a blank line under the header. For example, with h = 14 the
                ' next row lands at 100 + 28 = 128.
                ypos = ypos + h * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2xpZW50IERldGFpbHM=")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1


                ' Each pair of DrawString calls fills one visual row, left field at xpos and right
                ' field at xpos + 100, and then ypos advances one line.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TmFtZSA6")) + esn.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RE9CIDo=")) + esn.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWFpZGVuIE5hbWUgOg==")) + esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TVNTSVNETiA6")) + esn.SelectedItems(0).SubItems(9).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAx")) + esn.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TUlOQU1FIDo=")) + esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAy")) + esn.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TUpOQU1FIDo=")) + esn.SelectedItems(0).SubItems(11).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAz")) + esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RkFUSEVSIDo=")) + esn.SelectedItems(0).SubItems(12).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                ' FormatCurrency converts the sub-item text to a number in the current culture.
                ' Text that is not numeric throws, so the page stops here and the row stays in the
                ' list.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gTm8g")) + FormatCurrency(esn.SelectedItems(0).SubItems(16).Text), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TEVWWSA6")) + esn.SelectedItems(0).SubItems(13).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gQW1vdW50IA==")) + FormatCurrency(esn.SelectedItems(0).SubItems(17).Text), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gRmVlIA==")) + FormatCurrency(esn.SelectedItems(0).SubItems(18).Text), bbs, Brushes.Black, xpos + 100, ypos)
                ' The two-line step separates the amount rows from the bold total below.
                ypos = ypos + h * 2

                ' This total is printed as the raw sub-item text, unlike the FormatCurrency fields
                ' above, so it appears exactly as stored in column 14.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWwgU3RhbXAgQW1vdW50IA==")) + esn.SelectedItems(0).SubItems(14).Text, New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 2

                ' The italic note comes straight from sub-item 15 rather than a fixed label, so
                ' its wording follows the row data.
                e.Graphics.DrawString(esn.SelectedItems(0).SubItems(15).Text, New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 8, FontStyle.Italic), Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1

                ypos = ypos + h * 1
                ' The footer joins erw.Text, erv.Text and sub-item 7 with a decoded separator,
                ' placed two lines below the note.
                e.Graphics.DrawString(erw.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + erv.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + esn.SelectedItems(0).SubItems(7).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1


            End If
            ' The printed row is removed only after drawing succeeds, which moves the next row to
            ' index 0 for the following print job. Nothing here checks that the job actually
            ' reached the printer.
            esn.Items.Remove(esn.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the fdr print job in the same one-row-per-page way, but reads from eux. The eux
    ''' column map runs mostly in order from sub-item 1, with sub-item 13 kept for the footer and 14
    ''' to 19 used for the later fields.
    ''' </summary>
    Private Sub fdr_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles fdr.PrintPage
        Try


            ' As in fdq_PrintPage, forcing row 0 into the selection makes SelectedItems(0) that
            ' row, and an empty eux throws into the silent Catch.
            eux.Select()
            eux.Items(0).Selected = True

            If eux.SelectedItems.Count > 0 Then


                Dim d As Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 9)
                Dim h As Single = bbs.GetHeight(e.Graphics)

                Dim ypos, xpos As Single

                ypos = e.MarginBounds.Top
                xpos = e.MarginBounds.Left

                ' The kiosk part of the header joins sub-items 1 and 2 with a decoded separator,
                ' whereas the esn handlers use a single column.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VHJhbnNhY3Rpb24gQmF0Y2g6IA==")) + eue.Text() + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ICBLaW9zayBJRDog")) + eux.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + eux.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, xpos, ypos)


                ypos = ypos + h * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2xpZW50IERldGFpbHM=")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1


                ' Sub-items 4 through 12 feed the paired rows in column order, alternating left
                ' and right fields.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TmFtZSA6")) + eux.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RE9CIDo=")) + eux.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWFpZGVuIE5hbWUgOg==")) + eux.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TVNTSVNETiA6")) + eux.SelectedItems(0).SubItems(7).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAx")) + eux.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TUlOQU1FIDo=")) + eux.SelectedItems(0).SubItems(9).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAy")) + eux.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")), bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TUpOQU1FIDo=")) + eux.SelectedItems(0).SubItems(11).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAz")) + eux.SelectedItems(0).SubItems(12).Text, bbs, Brushes.Black, xpos, ypos)
                ' The right field here jumps to sub-item 14 because sub-item 13 is printed in the
                ' footer instead.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RkFUSEVSIDo=")) + eux.SelectedItems(0).SubItems(14).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                ' As with the other FormatCurrency fields, non-numeric text in sub-items 15, 17 or
                ' 18 throws, which leaves the page partial and keeps the row in eux.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gTm8g")) + FormatCurrency(eux.SelectedItems(0).SubItems(15).Text), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TEVWWSA6")) + eux.SelectedItems(0).SubItems(16).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gQW1vdW50IA==")) + FormatCurrency(eux.SelectedItems(0).SubItems(17).Text), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXBwbGljYXRpb24gRmVlIA==")) + FormatCurrency(eux.SelectedItems(0).SubItems(18).Text), bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWwgU3RhbXAgQW1vdW50IA==")) + eux.SelectedItems(0).SubItems(19).Text, New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 2

                ' Unlike fdq_PrintPage, the italic note here is a fixed decoded label and not
                ' taken from a sub-item.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Kk1vc3RlciBSZWNlaXB0IG9mIFJlZ2lzdHJhdGlvbiBGb3JtIG9uIFRoZSBBYm92ZSBBY2NvdW50IA==")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 8, FontStyle.Italic), Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1

                ypos = ypos + h * 1
                ' The footer takes its third part from sub-item 13, the column skipped in the
                ' field rows above.
                e.Graphics.DrawString(erw.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + erv.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + eux.SelectedItems(0).SubItems(13).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1


            End If
            ' Removing the row from eux lets the next fdr print job pick up the following row at
            ' index 0.
            eux.Items.Remove(eux.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the fdx print job from the same esn list as fdq_PrintPage but with its own column
    ''' map (kiosk value in sub-item 12, amounts in 10, 11 and 14). Rows that reach this handler
    ''' must therefore carry that layout, and each printed row is removed from esn just like in
    ''' fdq_PrintPage.
    ''' </summary>
    Private Sub PrintApplicationFormPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles fdx.PrintPage
        Try


            ' Row 0 of esn is forced into the selection, so this job and an fdq job both consume
            ' from the head of the same list. Whichever runs first takes the row.
            esn.Select()
            esn.Items(0).Selected = True

            If esn.SelectedItems.Count > 0 Then


                Dim d As Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 9)
                Dim h As Single = bbs.GetHeight(e.Graphics)

                Dim ypos, xpos As Single

                ypos = e.MarginBounds.Top
                xpos = e.MarginBounds.Left

                ' The header reads the kiosk value from sub-item 12 here, where fdq_PrintPage uses
                ' sub-item 19.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VHJhbnNhY3Rpb24gQmF0Y2g6IA==")) + eue.Text() + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ICBLaW9zayBJRDog")) + esn.SelectedItems(0).SubItems(12).Text, bbs, Brushes.Black, xpos, ypos)


                ypos = ypos + h * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2xpZW50IERldGFpbHM=")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1


                ' Most rows in this layout place the second field at xpos + 100, while the
                ' address, amount and form rows below use only the left column.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TmFtZSA6")) + esn.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGF0ZSBvZiBiaXJ0aCA6")) + esn.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWFpZGVuIE5hbWUgOg==")) + esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TVNTSVNETiA6")) + esn.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, xpos + 100, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QWRkcmVzcyAx")) + esn.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 1

                ' Sub-item 10 must hold numeric text, or FormatCurrency throws and the remaining
                ' lines and the row removal are skipped.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QW1vdW50IA==")) + FormatCurrency(esn.SelectedItems(0).SubItems(10).Text), bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZG91YmxlIHNpZGVkIGZvcm0=")) + esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhbXAgDQ==")), bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 2

                ' After the two-line gap above, the stamp duty total from sub-item 14 is formatted
                ' as currency before it is drawn.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWwgc3RhbXAgZHV0eSA=")) + FormatCurrency(esn.SelectedItems(0).SubItems(14).Text), bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 2

                ' The bold 10-point total from sub-item 11 still advances by only one bbs line
                ' height before the signature line.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWwgVHJhbnNhY3Rpb24gQW1vdW50DQo=")) + FormatCurrency(esn.SelectedItems(0).SubItems(11).Text), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 10, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXV0aG9yaXNlZCBTaWduYXR1cmU=")), bbs, Brushes.Black, xpos, ypos)
                ypos = ypos + h * 1

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KlRoaXMgaXMgbm90IGEgcmVjZWlwdCB0aGlzIGlzIHRoZSBBcHBsaWNhdGlvbiBGb3JtIEZvciBUaGUgQWNjb3VudA==")), New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29uc29sYXM=")), 8, FontStyle.Italic), Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1
                ' The footer is built as in the other handlers but sits only one line below the
                ' italic note, and its third part comes from sub-item 7 of esn.
                e.Graphics.DrawString(erw.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + erv.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + esn.SelectedItems(0).SubItems(7).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos, ypos)

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), bbs, Brushes.Black, xpos + 100, ypos)

                ypos = ypos + h * 1


            End If
            ' Removal runs only if every draw call above succeeded, so a row that fails to print
            ' stays at the head of esn for the next attempt.
            esn.Items.Remove(esn.SelectedItems(0))
        Catch ex As Exception

        End Try
    End Sub


End Class

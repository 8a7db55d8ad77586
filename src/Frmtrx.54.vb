' Sends the form's print documents either to a full-screen preview or straight to the printer, and
' writes the first row of lstreceipt as text lines to a stream. Every print method sets the
' document name from the same decoded literal and the paper size held in bbt before previewing or
' printing. Preview paths use margins of 15, 0, 15, 30, while most direct-print paths use zero
' margins. These settings stay on the shared document objects, so each method sets them again
' instead of relying on an earlier call. Several direct-print methods repeat the print once for
' each row of lstsumm or lstreceipt.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Writes one receipt block for the first row of lstreceipt and then removes that row. Each
    ''' write uses the StreamWriter.WriteLine(String, Object) overload: the first decoded string is
    ''' the composite format and the built text is its only argument, so that format decides where
    ''' the text lands in the line. FirstIndex and LastIndex are not read here.
    ''' </summary>
    Protected Sub WriteReceiptEntry(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        lstreceipt.Select()
        ' Selecting row 0 makes that row SelectedItems(0), so the If below works on the first
        ' remaining row.
        lstreceipt.Items(0).Selected = True
        If lstreceipt.SelectedItems.Count > 0 Then

            ' The header line joins TextBox1's text with subitems 10, 1 and 2 of the row, with
            ' decoded separators between them.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("YQ==")), TextBox1.Text & _
                                          Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + lstreceipt.SelectedItems(0).SubItems(10).Text & _
                                          Encoding.UTF8.GetString(Convert.FromBase64String("YQ==")) + lstreceipt.SelectedItems(0).SubItems(1).Text & _
                                          Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + lstreceipt.SelectedItems(0).SubItems(2).Text & _
                                          Encoding.UTF8.GetString(Convert.FromBase64String("YQ==")) _
                                                            )
            ' The following lines each pair a decoded label with one column of the row, in the
            ' order 19, 6, 15, 8, 11, then the currency columns.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("U2FpZCB0byBjb250YWluOg==")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("LSA=")) & lstreceipt.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & lstreceipt.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & lstreceipt.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("Li4=")) & lstreceipt.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("Ow==")) & lstreceipt.SelectedItems(0).SubItems(11).Text)
            ' FormatCurrency formats with the current culture's currency settings, so subitem 9
            ' must hold text that converts to a number.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("QU1UIFRFTkRJRE86IA==")) & FormatCurrency(lstreceipt.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("Tk8uLi4uLi4uLi4u")))
            ' Subitem 13 goes through the same currency formatting, followed by a decoded trailing
            ' string.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("UEFJRCBUT1RBTCAtLT4gWA==")) & FormatCurrency(lstreceipt.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
            ' Subitem 16 is the third currency column.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(lstreceipt.SelectedItems(0).SubItems(16).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("Tk8uLi4uLi4uLi4u")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("dA==")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        ' Removing the row lets the next call start on the following row. For example, with three
        ' rows, three calls write the rows that began at positions 0, 1 and 2, in that order.
        lstreceipt.Items.Remove(lstreceipt.SelectedItems(0))

    End Sub


    ''' <summary>
    ''' Prints prntDlg directly once for each row in lstsumm, so an empty lstsumm prints nothing.
    ''' Unlike the other direct-print methods, it keeps the preview margins.
    ''' </summary>
    Public Sub RAYMROSE1()

        For L = 0 To lstsumm.Items.Count - 1

            Dim PD As New PrintPreviewDialog
            prntDlg.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
            prntDlg.DefaultPageSettings.PaperSize = bbt

            ' Margins takes left, right, top and bottom in hundredths of an inch, so this gives
            ' 0.15 in left and top, none on the right, and 0.3 in at the bottom.
            Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
            prntDlg.DefaultPageSettings.Margins = mydgMargins
            prntDlg.Print()

        Next
    End Sub
    ''' <summary>
    ''' Shows prntDlg in a full-screen preview dialog. This is the preview counterpart of RAYMROSE1.
    ''' </summary>
    Public Sub RAYMROSE()

        Dim PD As New PrintPreviewDialog
        prntDlg.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        prntDlg.DefaultPageSettings.PaperSize = bbt
        ' The document is attached before its margins are set. Because the dialog renders only
        ' when shown, the margins set below still apply.
        PD.Document = prntDlg
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        prntDlg.DefaultPageSettings.Margins = mydgMargins
        ' Sizing the dialog to the full screen bounds, with Zoom 1 (100 percent), shows the page
        ' at actual scale.
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        ' ShowDialog is modal, so this method returns only after the user closes the preview.
        PD.ShowDialog()

    End Sub


    ''' <summary>
    ''' Previews prnrvn with the same name, paper size, margins and full-screen layout as the other
    ''' preview methods. No direct-print method for prnrvn appears here.
    ''' </summary>
    Public Sub tark6di()

        Dim PD As New PrintPreviewDialog
        prnrvn.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        prnrvn.DefaultPageSettings.PaperSize = bbt
        PD.Document = prnrvn
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        prnrvn.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints Prnone once, straight to its printer, with zero margins.
    ''' </summary>
    Public Sub bid()
        Dim PD As New PrintPreviewDialog
        Prnone.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnone.DefaultPageSettings.PaperSize = bbt
        ' Zero margins overwrite any preview margins left on Prnone by PreviewPrnone, and
        ' PreviewPrnone sets them back before its next use.
        Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
        Prnone.DefaultPageSettings.Margins = mydgMargins
        Prnone.Print()
    End Sub

    ''' <summary>
    ''' Previews Prnone full screen with the 15, 0, 15, 30 margins. This is the counterpart of bid.
    ''' </summary>
    Public Sub PreviewPrnone()
        Dim PD As New PrintPreviewDialog
        Prnone.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnone.DefaultPageSettings.PaperSize = bbt
        PD.Document = Prnone
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        Prnone.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Previews Prntwotr full screen with the standard preview margins.
    ''' </summary>
    Public Sub PreviewPrntwotr()

        Dim PD As New PrintPreviewDialog
        Prntwotr.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prntwotr.DefaultPageSettings.PaperSize = bbt
        PD.Document = Prntwotr
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        Prntwotr.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints Prntwotr once with zero margins. This is the direct counterpart of PreviewPrntwotr.
    ''' </summary>
    Public Sub bie()
        Dim PD As New PrintPreviewDialog
        Prntwotr.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prntwotr.DefaultPageSettings.PaperSize = bbt
        Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
        Prntwotr.DefaultPageSettings.Margins = mydgMargins
        Prntwotr.Print()
    End Sub

    ''' <summary>
    ''' Prints Prnthree once for each row in lstsumm with zero margins. The loop index is not passed
    ''' to the document, so every pass prints with the same settings.
    ''' </summary>
    Public Sub bif()

        For gas = 0 To lstsumm.Items.Count - 1

            Dim PD As New PrintPreviewDialog
            Prnthree.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
            Prnthree.DefaultPageSettings.PaperSize = bbt

            Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
            Prnthree.DefaultPageSettings.Margins = mydgMargins
            Prnthree.Print()
        Next
    End Sub

    ''' <summary>
    ''' Previews Prnthree full screen with the standard preview margins.
    ''' </summary>
    Public Sub PreviewPrnthree()
        Dim PD As New PrintPreviewDialog
        Prnthree.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnthree.DefaultPageSettings.PaperSize = bbt
        PD.Document = Prnthree
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        Prnthree.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints Prnft once with zero margins and no preview.
    ''' </summary>
    Public Sub PrintPrnft()
        Dim PD As New PrintPreviewDialog
        Prnft.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnft.DefaultPageSettings.PaperSize = bbt
        Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
        Prnft.DefaultPageSettings.Margins = mydgMargins
        Prnft.Print()
    End Sub

    ''' <summary>
    ''' Previews Prnft full screen with the 15, 0, 15, 30 margins. This is the counterpart of
    ''' PrintPrnft.
    ''' </summary>
    Public Sub big()
        Dim PD As New PrintPreviewDialog
        Prnft.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnft.DefaultPageSettings.PaperSize = bbt
        PD.Document = Prnft
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        Prnft.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Previews Prnfitw full screen with the standard preview margins.
    ''' </summary>
    Public Sub PreviewPrnfitw()
        Dim PD As New PrintPreviewDialog
        Prnfitw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        Prnfitw.DefaultPageSettings.PaperSize = bbt
        PD.Document = Prnfitw
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        Prnfitw.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints Prnfitw once for each row of lstsumm with zero margins, for example three copies when
    ''' lstsumm holds three rows.
    ''' </summary>
    Public Sub ISAQ()

        For gas = 0 To lstsumm.Items.Count - 1

            Dim PD As New PrintPreviewDialog
            Prnfitw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
            Prnfitw.DefaultPageSettings.PaperSize = bbt

            Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
            Prnfitw.DefaultPageSettings.Margins = mydgMargins
            Prnfitw.Print()
        Next
    End Sub

    ''' <summary>
    ''' Previews daytrx full screen with the standard preview margins.
    ''' </summary>
    Public Sub dayd()
        Dim PD As New PrintPreviewDialog
        daytrx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        daytrx.DefaultPageSettings.PaperSize = bbt
        PD.Document = daytrx
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        daytrx.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints daytrx once for each row in lstreceipt, not lstsumm, with zero margins. The count is
    ''' read once when the loop starts.
    ''' </summary>
    Public Sub da()
        For romel = 0 To lstreceipt.Items.Count - 1

            Dim PD As New PrintPreviewDialog
            daytrx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
            daytrx.DefaultPageSettings.PaperSize = bbt
            Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
            daytrx.DefaultPageSettings.Margins = mydgMargins
            daytrx.Print()
        Next

    End Sub

    ''' <summary>
    ''' Previews prnwth full screen with the standard preview margins.
    ''' </summary>
    Public Sub ajho()
        Dim PD As New PrintPreviewDialog
        prnwth.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        prnwth.DefaultPageSettings.PaperSize = bbt

        PD.Document = prnwth
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        prnwth.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints prnwth once for each row in lstsumm with zero margins.
    ''' </summary>
    Public Sub bi1d()

        For noguna1 = 0 To lstsumm.Items.Count - 1

            Dim PD As New PrintPreviewDialog
            prnwth.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
            prnwth.DefaultPageSettings.PaperSize = bbt
            Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
            prnwth.DefaultPageSettings.Margins = mydgMargins
            prnwth.Print()
        Next
    End Sub

    ''' <summary>
    ''' Previews prnwtrh full screen with the standard preview margins.
    ''' </summary>
    Public Sub ABJ()

        Dim PD As New PrintPreviewDialog
        prnwtrh.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        prnwtrh.DefaultPageSettings.PaperSize = bbt
        PD.Document = prnwtrh
        Dim mydgMargins As New Printing.Margins(15, 0, 15, 30)
        prnwtrh.DefaultPageSettings.Margins = mydgMargins
        PD.Height = My.Computer.Screen.Bounds.Height
        PD.Width = My.Computer.Screen.Bounds.Width
        PD.PrintPreviewControl.Zoom = 1
        PD.ShowDialog()

    End Sub


    ''' <summary>
    ''' Prints prnwtrh once with zero margins. This is the direct counterpart of ABJ.
    ''' </summary>
    Public Sub ABJK()
        Dim PD As New PrintPreviewDialog
        prnwtrh.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("U3RhdGVt4oCZcyBQcmV2aWV3"))
        prnwtrh.DefaultPageSettings.PaperSize = bbt
        Dim mydgMargins As New Printing.Margins(0, 0, 0, 0)
        prnwtrh.DefaultPageSettings.Margins = mydgMargins
        prnwtrh.Print()

    End Sub

End Class

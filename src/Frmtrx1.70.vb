' Writes report text taken from the list fjv to a caller-supplied StreamWriter, and runs direct
' printing and full-screen print previews for several print documents. Each of the two Prepare
' methods uses up the top row of fjv: it selects the row, writes its columns behind format strings
' (some through FormatCurrency), then removes it, so repeated calls work down the list. The
' Preview methods give one document to a new preview dialog, apply the shared paper size bzg and
' margins of 15, 0, 15 and 30, and show the dialog modally at screen size. The Print methods apply
' bzg with zero margins and send the document straight to the printer, and the PrintListAll
' variants repeat that once per item of fhl, or of fjv for report 8.
Imports System.IO
Imports System.IO.Path
Imports System.Text
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#Region " Print For Reports "

    ''' <summary>
    ''' Writes the top row of fjv as one multi-field block and then deletes that row. The writer
    ''' belongs to the caller: this method neither flushes nor closes it, and FirstIndex and
    ''' LastIndex are not read here. The row must hold at least 20 subitems, because index 19 is
    ''' read.
    ''' </summary>
    Protected Sub PrepareXTPD(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Gives fjv focus before the selection is set in code.
        fjv.Select()
        ' Requires fjv to have at least one row, because Items(0) is read before any count check.
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then

            ' Builds the heading from fjc.Text, subitems 1 and 2, fjc.Text again, subitem 11, and
            ' subitems 1 and 2 once more. Each call in this block passes a format string first and
            ' the composed text as its only argument, so what reaches the file depends on that
            ' format string.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & fjv.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Writes only constant text and nothing from the row.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Write adds no line break of its own, so fields run together unless the decoded
            ' pieces supply the breaks.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text)


            ' Subitem 19 is written a second time, after the write above.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text)
            ' Subitem 6 appears here with a decoded suffix and again on the next line without it.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(6).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(6).Text)
            ' Subitem 15 is written as plain text, with no currency formatting.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(15).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' FormatCurrency needs subitem 9 to be numeric text; for example "1234.5" becomes
            ' "$1,234.50" under en-US settings, with the symbol and separators taken from the
            ' current culture.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(9).Text))

            ' Subitem 11 also appears in the heading and is written here and two lines below.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text)
            ' Repeats the currency-formatted subitem 9, this time with a decoded suffix.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(9).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text)
            ' Writes constant text only, with no row data.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 13 is currency-formatted twice; only the second write adds a decoded suffix.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))


            ' Subitem 16 is currency-formatted and written twice, each time between decoded
            ' pieces.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Writes constant text only, with no row data.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The one-argument Write sends the decoded text as it is, with no composite
            ' formatting.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

        End If
        ' Removes the row that was just written, outside the If. A later call then sees the next
        ' row at index 0: with rows A, B, C, the first call writes A and deletes it, and the
        ' second call writes B.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the top row of fjv as a form-style block with one WriteLine per field, then deletes
    ''' the row. It adds subitem 10 to the heading and writes each body column once, whereas
    ''' PrepareXTPD writes several columns twice. The writer stays open and unflushed for the
    ''' caller, and the row needs at least 20 subitems.
    ''' </summary>
    Protected Sub PrepareXTPDFORM(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        ' Needs at least one row in fjv, as in PrepareXTPD.
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then

            ' The heading joins fjc.Text, subitem 10, and subitems 1 and 2. The decoded pieces
            ' separate the values, and the call's format string decides how they appear.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The body lists subitems 19, 6, 15, 8 and 11 in that order, one line each.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(11).Text)
            ' Only subitems 9, 13 and 16 go through FormatCurrency, so each must hold numeric
            ' text.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The last line of the block writes a decoded constant as its argument.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        ' Deletes the written row, so a later call processes what is now the top row.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Prints fsr directly once for each item in fhl, so an empty fhl prints nothing. The loop
    ''' index is not used, and each pass sets the same name, paper size and margins before printing.
    ''' </summary>
    Public Sub PrintListAll()

        For idx As Integer = 0 To fhl.Items.Count - 1

            Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
            ' The document name is set again on every pass before printing.
            fsr.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' bzg sets the paper size for every document in this file.
            fsr.DefaultPageSettings.PaperSize = bzg
            ' The Margins constructor takes left, right, top and bottom in hundredths of an inch,
            ' so 15 is 0.15 inch and the bottom is 0.30 inch. These preview-style margins differ
            ' from the zero margins used by the other direct-print loops.
            Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
            fsr.DefaultPageSettings.Margins = margins

            ' Print sends the document straight to the default printer with no preview.
            fsr.Print()

        Next
    End Sub


#Region " Auto Print/Debug/Realese "

    ''' <summary>
    ''' Shows fsr in a modal preview dialog sized to the whole screen at 100% zoom.
    ''' </summary>
    Public Sub PreviewReport1()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsr.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsr.DefaultPageSettings.PaperSize = bzg
        ' The document is attached before its page settings change, and the preview uses those
        ' settings when it renders on ShowDialog.
        docToPrint.Document = fsr
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsr.DefaultPageSettings.Margins = margins


        ' Uses Screen.Bounds, not WorkingArea, so the dialog covers the full display including the
        ' taskbar area.
        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        ' A zoom of 1.0 shows the page at actual size instead of fitting it to the window.
        docToPrint.PrintPreviewControl.Zoom = 1.0
        ' Blocks until the user closes the preview.
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same preview steps as PreviewReport1, applied to ftj.
    ''' </summary>
    Public Sub PreviewReport2()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        ftj.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftj.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = ftj
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ftj.DefaultPageSettings.Margins = margins

        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints fsv directly with zero margins, so the page layout can differ from PreviewReport3,
    ''' which uses 15, 0, 15 and 30.
    ''' </summary>
    Public Sub PrintReport3()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsv.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsv.DefaultPageSettings.PaperSize = bzg
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        fsv.DefaultPageSettings.Margins = margins
        ' Printing starts at once; the dialog created above is never shown.
        fsv.Print()
    End Sub

    ''' <summary>
    ''' Shows fsv in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport3()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsv.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsv.DefaultPageSettings.PaperSize = bzg

        docToPrint.Document = fsv
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsv.DefaultPageSettings.Margins = margins
        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows fti in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport4()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fti.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fti.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fti
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fti.DefaultPageSettings.Margins = margins
        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints fti directly with zero margins, which differ from its preview margins.
    ''' </summary>
    Public Sub PrintReport4()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fti.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fti.DefaultPageSettings.PaperSize = bzg

        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        fti.DefaultPageSettings.Margins = margins
        fti.Print()
    End Sub

    ''' <summary>
    ''' Prints fsu directly with zero margins once per item in fhl; an empty fhl prints nothing.
    ''' </summary>
    Public Sub PrintListAllReport5()

        For idx As Integer = 0 To fhl.Items.Count - 1

            Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
            fsu.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))

            fsu.DefaultPageSettings.PaperSize = bzg

            Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            fsu.DefaultPageSettings.Margins = margins

            fsu.Print()

        Next

    End Sub

    ''' <summary>
    ''' Shows fsu in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport5()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsu.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsu.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fsu
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsu.DefaultPageSettings.Margins = margins


        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints fth directly with zero margins.
    ''' </summary>
    Public Sub PrintReport6()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fth.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fth.DefaultPageSettings.PaperSize = bzg

        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        fth.DefaultPageSettings.Margins = margins
        fth.Print()
    End Sub

    ''' <summary>
    ''' Shows fth in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport6()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fth.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fth.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fth
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fth.DefaultPageSettings.Margins = margins


        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows fsw in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport7()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsw.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fsw
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsw.DefaultPageSettings.Margins = margins
        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints fsw directly with zero margins once per item in fhl.
    ''' </summary>
    Public Sub PrintListAllReport7()

        For idx As Integer = 0 To fhl.Items.Count - 1

            Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
            fsw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))

            fsw.DefaultPageSettings.PaperSize = bzg

            Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            fsw.DefaultPageSettings.Margins = margins

            fsw.Print()

        Next

    End Sub

    ''' <summary>
    ''' Shows fsx in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport8()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsx.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fsx
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsx.DefaultPageSettings.Margins = margins


        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the other loops, the count comes from fjv, not fhl, so rows already removed by the
    ''' Prepare methods reduce the number of copies. For example, five rows with two removed gives
    ''' three prints.
    ''' </summary>
    Public Sub PrintListAllReport8()
        For x As Integer = 0 To fjv.Items.Count - 1

            Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
            fsx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fsx.DefaultPageSettings.PaperSize = bzg

            Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            fsx.DefaultPageSettings.Margins = margins

            fsx.Print()

        Next

    End Sub

    ''' <summary>
    ''' Shows ftg in a full-screen preview with the preview margins.
    ''' </summary>
    Public Sub PreviewReport9()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        ftg.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftg.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = ftg
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ftg.DefaultPageSettings.Margins = margins


        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints ftg directly with zero margins once per item in fhl.
    ''' </summary>
    Public Sub PrintListAllReport9()
        For y As Integer = 0 To fhl.Items.Count - 1

            Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
            ftg.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ftg.DefaultPageSettings.PaperSize = bzg

            Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ftg.DefaultPageSettings.Margins = margins

            ftg.Print()

        Next
    End Sub

    ''' <summary>
    ''' Shows fsy in a full-screen preview with the preview margins, the same way as the other
    ''' Preview methods.
    ''' </summary>
    Public Sub PreviewReport10()
        Dim docToPrint As New System.Windows.Forms.PrintPreviewDialog
        fsy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fsy.DefaultPageSettings.PaperSize = bzg
        docToPrint.Document = fsy
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        fsy.DefaultPageSettings.Margins = margins


        docToPrint.Height = My.Computer.Screen.Bounds.Height
        docToPrint.Width = My.Computer.Screen.Bounds.Width
        docToPrint.PrintPreviewControl.Zoom = 1.0
        docToPrint.ShowDialog()
    End Sub

#End Region


#End Region

End Class

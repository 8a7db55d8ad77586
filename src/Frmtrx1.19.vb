' Writes the first row of the fhl list into a StreamWriter as a block of text, then removes that
' row, in three variants that differ in which columns they write, how often, and how the block
' ends. Each variant selects row 0, reads its sub-items by fixed column index, passes some columns
' through FormatCurrency, and joins the pieces with Base64 literals decoded at run time. The row
' is removed only after its block is written, so repeated calls with the same writer emit one
' block per row, in list order, until the list runs out. The block under #If False holds two
' routines that toggle fqo.Text between two encoded values, calling a different helper on each
' state, and a third that calls one helper every time.
Imports agsXMPP.protocol.client
Imports System.Math
Imports System.IO
Imports System.Text

Imports System.Drawing.Printing
Imports System.Security.Cryptography


Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form
#If False Then
    ''' <summary>
    ''' Two-state toggle: the current fqo.Text decides which helper runs, and the branch then sets
    ''' fqo.Text to the other state. If fqo.Text matches neither value, nothing happens.
    ''' </summary>
    Public Sub J3lOOQlcqQXDBhDn5KGy5HC2jyitB5dTKtQv9BFlwwhNiU6pLT0rmhBC0S4P8saUdEtI0HN3EVB8ZpkZ1tihFm62r()
        If fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printDlg As New PrintDialog
            ' cac is set from bwz on both branches, so it holds bwz's current printer name
            ' whenever either helper is called.
            cac = bwz.PrinterName

            KxmeBSGB3Nj3cUpb2cRWIyD2zzjjH1jKcyikbfVCLFHV0441ZDYFOugMuUfB9XtB39qdcFzmQOLDqhB45RUEDeviS(fjn.Checked)
            ' Switching fqo.Text to the other value makes the next call take the ElseIf branch, so
            ' successive calls alternate between the two helpers.
            fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        ElseIf fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            tj6nt97EI1uBrFM5I3RxwD97gwUYGdnA2QfyVQvhJyfxzcjTdqGCuNWqJyGxPIx4et8aZOJs8aoxXc8DMBkQ6kFPu(fjn.Checked)
            fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as the routine above, on the same fqo.Text state, but calling a different pair
    ''' of helpers. Because both routines share fqo.Text, calling one flips the branch the other
    ''' will take next.
    ''' </summary>
    Public Sub O4Q7qNEVXad0YYDFwm0g2cb7FnfKtOq71RMcwwOIxNCOGyD4ebJzGlYctj2C8t2IjGzGM1IA8SiPaW1GjK5RFq1fs()
        If fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printDlg As New PrintDialog
            cac = bwz.PrinterName

            NHqcWuMcxvLP8nUgnV9PCEFAC4H9M9lPQSGtDs7RYpURloJSj0qS2OHICp9sndZXJwyQh0dunSqNknPOUoqmj3nCK(fjn.Checked)
            fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        ElseIf fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            poWJy1AALSFEJtZgO4UZZ36ZDlOYhxtnTg9Zmi9IowLU3zCHUaSQlq5WRwGMNcTOYRk3TAt5uLa2RMwDiGDGedC3K(fjn.Checked)
            fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' Calls a single helper with fjn.Checked each time, with no toggle on fqo.Text, after setting
    ''' cac from bwz.
    ''' </summary>
    Public Sub aiN3MaDku4zzxSN2J1nDIB6RWSXXKCtfUOciu6Vie5fr1GmrSowYdbj8LwHtMg9rbUfjg48cFFYdVfqP55EWG4Ci4()
        cac = bwz.PrinterName
        xrNSf4lZxIpqtbSnw4KXuYOaV8ymdegIwFj9ZbIoFnnf0X0M8zmydeQ9ccxH5ymT1guosiXUWVSHb9KyHmOerh5Rp(fjn.Checked)
    End Sub
#End If

    ''' <summary>
    ''' Writes a block for row 0 of fhl to xFileWriter and then removes that row. The block has a
    ''' header line, two lines of paired fields, and currency fields from columns 8, 13 and 9.
    ''' FirstIndex and LastIndex are not read by this method.
    ''' </summary>
    Protected Sub cce(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Copy a chunk of data into the main print text.
        fhl.Select()
        ' Setting Selected on Items(0) throws ArgumentOutOfRangeException when fhl has no rows, so
        ' the caller must stop calling once the list is empty.
        fhl.Items(0).Selected = True
        ' With item 0 just selected, the count is at least one here, and SelectedItems(0) below is
        ' the row whose columns are written.
        If (fhl.SelectedItems.Count > 0) Then

            ' WriteLine(String, Object) uses the first decoded literal as a composite format
            ' string and the concatenated text as its argument. The header joins fjc.Text and
            ' column 10 with an encoded separator.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fhl.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Columns 2 and 15 are concatenated with no separator between them.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(2).Text + fhl.SelectedItems(0).SubItems(15).Text))
            ' Write adds no line terminator of its own, so line breaks come only from the encoded
            ' literals appended to some of the fields.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(3).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))


            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' FormatCurrency formats with the current culture, so "12.5" becomes "$12.50" under
            ' en-US. Non-numeric text in column 8, 13 or 9 throws InvalidCastException. That
            ' happens before the Remove call below, so the row stays in the list.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            ' Column 4 is written a second time here, between the currency values of columns 8 and
            ' 13.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text)))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If
        ' Removing the row just written moves the next row to index 0, so the next call writes it.
        ' This runs after the If, once per call.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Same layout and column order as cce, with one extra Write at the end of the block. Row 0 is
    ''' consumed the same way.
    ''' </summary>
    Protected Sub vniA7NdhomZRpAbo7JnuFcBISvevROu6LFQ3BXc18ISueuFLMjBNT7pSmaib8h09rsGkjInK7WWxTG3Yp3j7NhNdQ(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Copy a chunk of data into the main print text.
        fhl.Select()
        fhl.Items(0).Selected = True
        If (fhl.SelectedItems.Count > 0) Then

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fhl.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(2).Text + fhl.SelectedItems(0).SubItems(15).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(3).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))


            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text)))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This call uses the single-argument Write overload, so the decoded text is written as
            ' it is rather than used as a format string.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        fhl.Items.Remove(fhl.SelectedItems(0))

    End Sub
    ''' <summary>
    ''' Variant that writes the header with Write instead of WriteLine and repeats columns. The
    ''' header holds fjc.Text three times and column 10 twice. Columns 2+15, 3, 8, 13 and 9 each
    ''' appear twice, column 4 three times, and column 6 once. Row 0 is removed afterwards, as in
    ''' the other variants.
    ''' </summary>
    Protected Sub xg1fBsqhjDmnV2DwqfxLrzgGTlFytWJf33l1V4645QaDhb4BfbWBQ2ZyAUVPmsnXuHUrgcaVJ2faZdZiRESSzHYAE(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Copy a chunk of data into the main print text.
        fhl.Select()
        fhl.Items(0).Selected = True
        If (fhl.SelectedItems.Count > 0) Then
            ' Write adds no terminator after the header, so the next field follows on the same
            ' line unless one of the encoded literals supplies a break.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fhl.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fhl.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(2).Text + fhl.SelectedItems(0).SubItems(15).Text))

            ' Repeats the column 2 and 15 pair from the line above, with the same prefix literal.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(2).Text + fhl.SelectedItems(0).SubItems(15).Text))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(4).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(3).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(3).Text))

            ' Columns 8, 13 and 9 each go through FormatCurrency twice, so a non-numeric value
            ' throws at its first use. The fields written before it stay in the writer, and the
            ' row is not removed.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text)))

            ' Column 4 appears here for the third time in this block, written raw rather than as
            ' currency.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text)))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If
        ' The same removal as in the other variants, so mixing variants on one list still writes
        ' each row only once, in whichever layout was called for it.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub

End Class

' Turns rows of the list view lvw_trx, and a table from lvw1, into text written through a
' StreamWriter that the caller passes in. The three record writers follow one pattern. Each
' selects the first row, writes a fixed run of fragments built from encoded literals,
' lbl_kode.Text and chosen sub-item columns, and then deletes that row, so each call uses up one
' row from the top of lvw_trx. WriteReport does not touch lvw_trx; it writes a header block, one
' line per lvw1 row and two summary values taken from labels. None of the methods opens, flushes
' or closes the writer, so the caller owns its lifetime.
Partial Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one record for the first row of lvw_trx and then removes that row. lvw_trx must hold
    ''' at least one item, because Items(0) is indexed directly and throws
    ''' ArgumentOutOfRangeException on an empty list.
    ''' </summary>
    Protected Sub WriteEnableRecord(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lvw_trx.Select()
        ' Marking item 0 as selected makes SelectedItems non-empty. SelectedItems is ordered by
        ' index, so SelectedItems(0) below is always item 0, even when MultiSelect leaves other
        ' rows selected as well.
        lvw_trx.Items(0).Selected = True
        ' For a non-empty list the line above makes this check true. It guards only the writes,
        ' not the removal at the end of the method.
        If (lvw_trx.SelectedItems.Count > 0) Then
            ' Each call uses StreamWriter's composite-format overload: the first decoded string is
            ' the format and the second string is argument {0}, so where that argument appears
            ' depends on the format text. Here the argument joins lbl_kode.Text with sub-items 10,
            ' 1 and 2, separated by encoded literals.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RU5BQkxFRChGT1JNQVRUID0='")) + lbl_kode.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LCBTRVFfTk89JzIxJyk=")) + lvw_trx.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iik=")))
            ' A second header line made of encoded text only, with no row data.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RU5BQkxFRChWQUxVRVMgPQ==")))
            ' The field lines follow in a fixed column order: 19, 6, 15, 8 and 11, then 9, 13 and
            ' 16 formatted as currency. That order sets the layout a reader of the output must
            ' expect. Index 19 means the row needs at least 20 sub-items, or an
            ' ArgumentOutOfRangeException is thrown.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLA==")) + lvw_trx.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLCA=")) + lvw_trx.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(11).Text)
            ' FormatCurrency with -1 digits and UseDefault tri-states takes decimal places,
            ' leading digit, parentheses and grouping from the current regional settings. The same
            ' row can therefore give different text on machines with different cultures, and
            ' non-numeric text throws InvalidCastException.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(9).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            ' A line of encoded text only, placed between the currency values of sub-items 9 and
            ' 13.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLA==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(13).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JyAk")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(16).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("J1Np")))
            ' Write is used instead of WriteLine, so the writer adds no terminator after this
            ' closing fragment. Whatever is written next to the stream continues on the same line.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ow==")))
        End If
        ' The removal sits outside the If, so the row is deleted whether or not the check passed.
        ' After removal the old item 1 becomes item 0, so repeated calls walk lvw_trx from top to
        ' bottom.
        lvw_trx.Items.Remove(lvw_trx.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same record as WriteEnableRecord for the first row of lvw_trx, plus one extra
    ''' encoded fragment after the closing one. It then removes the row. It needs a non-empty list
    ''' and at least 20 sub-items, just as WriteEnableRecord does.
    ''' </summary>
    Protected Sub WriteEnableRecordWithNewLine(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lvw_trx.Select()
        lvw_trx.Items(0).Selected = True
        If (lvw_trx.SelectedItems.Count > 0) Then
            ' The header is built the same way as in WriteEnableRecord. A change to the record
            ' layout must be made in both methods to keep their output matching.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RU5BQkxFRChGT1JNQVRUID0='")) + lbl_kode.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LCBTRVFfTk89JzIxJyk=")) + lvw_trx.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iik=")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RU5BQkxFRChWQUxVRVMgPQ==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLA==")) + lvw_trx.SelectedItems(0).SubItems(19).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLCA=")) + lvw_trx.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + lvw_trx.SelectedItems(0).SubItems(11).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(9).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JzEnLA==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(13).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JyAk")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JycsIA==")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(16).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("J1Np")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ow==")))
            ' This is the only line that differs from WriteEnableRecord. It uses Write, so the
            ' writer adds no terminator of its own after the fragment.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' The top row is gone after this call. Calling again once lvw_trx is empty fails at
        ' Items(0).
        lvw_trx.Items.Remove(lvw_trx.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes a differently shaped record for the first row of lvw_trx and removes that row, with
    ''' the same selection and non-empty preconditions as WriteEnableRecord. It reads sub-items 1,
    ''' 2, 6, 8, 9, 11, 13, 15, 16 and 19, and writes several of them twice.
    ''' </summary>
    Protected Sub WriteUpdateRecord(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lvw_trx.Select()
        lvw_trx.Items(0).Selected = True
        If (lvw_trx.SelectedItems.Count > 0) Then
            ' The format argument joins lbl_kode.Text with sub-items 1 and 2, then lbl_kode.Text
            ' with sub-item 11, then sub-items 1 and 2 again. Sub-items 1 and 2 therefore appear
            ' twice in this one line.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VVBEQVRFICM=")), lbl_kode.Text + lvw_trx.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JyBXSEVSRSAj")) + lbl_kode.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(11).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JyBBTkQgSUQ9JyM=")) + lvw_trx.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvw_trx.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iw==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U0VUICM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' From here on every call is Write, which the writer ends with no terminator of its
            ' own, so the record's line structure comes entirely from the fragment text. Each call
            ' still uses the format overload, with the row value appended to the second argument.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RkVDSEFNU1RUR0w9JyM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(19).Text)
            ' Sub-item 19 is written a second time, raw, just as in the call above.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LHR0eXBlcm90LCM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(19).Text)
            ' Sub-item 6 is written here with a trailing encoded fragment and again on the next
            ' call.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dHlwZWtiLCM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(6).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dHlwZWt3IH10eXBlIw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(6).Text)
            ' Sub-item 15 is written raw.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cHRndCwjCQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(15).Text)
            ' Sub-item 8 is written raw, followed by an encoded fragment.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("a2VtYXNraywj")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(8).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Sub-item 9 goes through FormatCurrency here and again two calls later, so both
            ' copies follow the same regional settings and both throw if the text is not numeric.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bnRvbfWsICM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(9).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aGFyZx==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(11).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LNDtyy97I30uISM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(9).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aGFyZ2F0Zw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvw_trx.SelectedItems(0).SubItems(11).Text)
            ' This call writes no row data, only encoded literals.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LCM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ew==")))
            ' Sub-item 13 is formatted as currency here and again on the next call, and sub-item
            ' 16 likewise on the two calls after that.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXNr")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(13).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LCM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(13).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iw0K")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bmFpayw=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(16).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iw0K")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YmF3YS1wZW55ZXc=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvw_trx.SelectedItems(0).SubItems(16).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iw==")))
            ' The closing fragment is written with Write, so no terminator follows the record.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LCM=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ow==")))
        End If
        ' The removal is outside the If, the same as in the other record writers, so the next row
        ' moves up to index 0.
        lvw_trx.Items.Remove(lvw_trx.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes a report: a header block, one line per lvw1 row, then the values of lbl_totlbr and
    ''' lbl_persendd. An empty lvw1 gives only the header and the summary values.
    ''' </summary>
    Protected Sub WriteReport(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' This is the only header line that carries form data, namely the text of
        ' My.dui.menuutama.lbl_namaloket.
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("5LFrZ9iawGkgYmFuaxY4IA==")) + My.dui.menuutama.lbl_namaloket.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JyA=")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8=")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        ' Writes one output line per lvw1 item. When the list is empty, the loop body never runs.
        For i As Integer = 0 To lvw1.Items.Count - 1
            ' The first column is the item's own Text, written without padding.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), lvw1.Items(i).Text)
            ' The loop starts at 1 because SubItems(0) holds the item's own Text, which was
            ' already written above.
            For j As Integer = 1 To lvw1.Items(i).SubItems.Count - 1
                ' Each later column is prefixed by an encoded separator and padded to 15
                ' characters. PadRight only pads, so "123" becomes "123" followed by 12 spaces,
                ' while a 20-character value stays at 20 and pushes the rest of the line to the
                ' right.
                xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ow==")) + lvw1.Items(i).SubItems(j).Text.PadRight(15))
            Next
            ' Ends the current row's line, so each lvw1 item takes exactly one line.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
        Next
        ' This uses the single-string Write overload, so any braces in lbl_totlbr.Text are written
        ' literally rather than read as format placeholders.
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")) + lbl_totlbr.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        ' The encoded fragment is joined to lbl_persendd.Text before CDbl runs, so the conversion
        ' sees the label text plus that fragment. CDbl throws InvalidCastException when the
        ' combined text is not a number in the current culture; otherwise its result goes to
        ' manFormatTxt and the returned text is written.
        xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")) + manFormatTxt(CDbl(lbl_persendd.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))))
        ' The last three WriteLine calls close the report. The writer is left open and unflushed
        ' for the caller.
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
    End Sub

End Class

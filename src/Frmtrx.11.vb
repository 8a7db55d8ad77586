' Prints receipts and writes queued list rows to a text stream for this form. The three print
' methods copy azn.PrinterName into bcp and then call PrintReceipt with eup's checked state.
' SetPrinter and DoPrint also flip fbp.Text between two encoded values on every successful call.
' The three lstListQue routines each take the first row of the esn list view, write a fixed layout
' of its sub-items and currency amounts to the caller's StreamWriter, and then remove that row, so
' repeated calls drain the list from the front. The caller owns the writer: nothing here flushes
' or closes it, so that must happen after the last call.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' fbp.Text acts as a two-state flag. When it holds the value decoded from the first literal,
    ''' the receipt prints and the flag takes the second value; the other branch prints and sets it
    ''' back. Both branches print, so the flag only records alternation. If fbp.Text holds anything
    ''' else, neither branch runs and nothing prints.
    ''' </summary>
    Sub SetPrinter()
        If fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printDialog1 As New PrintDialog
            ' bcp is refreshed from azn.PrinterName right before each PrintReceipt call in this
            ' file, so it reflects the printer selected at the moment of the call.
            bcp = azn.PrinterName
            ' eup.Checked is read at call time and passed as PrintReceipt's only argument.
            PrintReceipt(eup.Checked)
            ' The flag is set only after printing returns. If PrintReceipt throws, fbp.Text keeps
            ' its old value and the next call takes the same branch again.
            fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            ' This branch mirrors the first one with the two flag values swapped.
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' DoPrint has the same steps and the same toggle as SetPrinter and shares the fbp.Text state
    ''' with it. Calling either method advances the flag, so mixing the two still alternates it.
    ''' </summary>
    Sub DoPrint()
        If fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printDialog1 As New PrintDialog
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' Prints without reading or changing fbp.Text, so it leaves the alternation kept by SetPrinter
    ''' and DoPrint where it was.
    ''' </summary>
    Sub PrintDirect()
        bcp = azn.PrinterName
        PrintReceipt(eup.Checked)
    End Sub

    ''' <summary>
    ''' Writes the head row of esn to xFileWriter and then removes it. esn must hold at least one
    ''' row, and that row needs at least sixteen sub-items because indexes up to 15 are read.
    ''' </summary>
    Protected Sub lstListQue_SelectedIndexChanged(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' To select next item
        esn.Select()
        ' Selecting index 0 makes the first row the one read through SelectedItems(0), so every
        ' write below describes the head of the list.
        esn.Items(0).Selected = True

        ' With item 0 just selected, this holds whenever the list had a row.
        If esn.SelectedItems.Count > 0 Then
            ' WriteLine with two strings binds to the composite-format overload. The first decoded
            ' literal is the format and the concatenation is its argument, so the row data appears
            ' only where that format has a {0} placeholder. The argument joins eue.Text and
            ' sub-item 10 with a decoded separator between them.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eue.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' Here the long decoded literal is the format and the second literal is its argument,
            ' so this line carries no row data.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0t")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Sub-items 2 and 15 are concatenated directly, with nothing between them.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text)

            ' Sub-item 4 is followed by a decoded trailing literal inside the same argument.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Sub-item 3 gets the same format literal as the surrounding writes.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))


            ' Both arguments are decoded literals, so this write adds layout only.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("        ")))
            ' FormatCurrency converts sub-item 8's text to a number and formats it using the
            ' current culture's currency symbol, decimal count (the -1), grouping, negative-sign
            ' and leading-digit settings. For example, under en-US, 1234.5 becomes $1,234.50.
            ' Non-numeric text makes FormatCurrency throw, and the row then stays in the list
            ' because the removal comes later.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' Sub-item 4 is written a second time, here as the argument itself, with no leading
            ' literal.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Sub-items 13 and 9 follow the same currency rules as sub-item 8, including the throw
            ' on non-numeric text.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' The closing writes use only decoded literals and add spacing after the row's fields;
            ' none of them reads the row.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))


            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

        End If
        ' The row is removed only after every write has returned. The next call then finds the
        ' following row at index 0.
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Writes the same row layout as lstListQue_SelectedIndexChanged and likewise removes the head
    ''' row. It differs in the second line, which uses two short literals instead of the long one,
    ''' and in a final single-argument Write.
    ''' </summary>
    Protected Sub lstListQue_SelectedIndexChanged2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' To select next item
        esn.Select()
        ' As in the first routine, the head row becomes SelectedItems(0) for all the reads below.
        esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eue.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' Both arguments are decoded literals, so this line carries no row data.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The field order from here on matches the first routine: sub-items 2 with 15, 4, 3,
            ' 6, then the currency amounts.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))


            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("        ")))
            ' Same currency conversion as in the first routine. Non-numeric text throws here
            ' before the row is removed.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Sub-items 13 and 9 are formatted as currency with the culture defaults.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))


            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' This single-argument Write outputs the literal as is, with no format processing,
            ' unlike every two-argument call above.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' Removing the row last keeps it in esn if any write above threw.
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Uses the same consume-and-remove pattern, but the layout repeats fields. The header joins
    ''' eue.Text three times and sub-item 10 twice. Sub-items 2 with 15, 3, 8, 13 and 9 each appear
    ''' twice, and sub-item 4 appears three times.
    ''' </summary>
    Protected Sub lstListQue_SelectedIndexChanged3(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' To select next item
        esn.Select()
        ' The head row is selected first so that SelectedItems(0) refers to it in every write.
        esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then
            ' Unlike the first two routines, the header uses Write, so the writer appends no line
            ' terminator after it. Any line break comes only from the format literal.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eue.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eue.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & eue.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' This concatenation and the next one are identical, so the same sub-item 2 and 15
            ' text is written on two consecutive writes.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Sub-item 4 is written here without the trailing literal that the previous write
            ' adds.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Sub-item 3 is written again after sub-item 6.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)

            ' Of the two sub-item 8 writes, only this one carries a trailing literal in its
            ' argument. Both throw on non-numeric text.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))

            ' Sub-item 4 is passed directly as the argument, as in the other two routines.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), esn.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' Sub-item 13 is written twice, and only the second write adds a trailing literal.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Sub-item 9 appears here and again after the spacing write that follows.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' The remaining writes use only decoded literals and end the row's block without
            ' reading it.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        End If
        ' As in the other routines, the row leaves esn only after all writes have returned, so the
        ' next call works on the following row.
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub
End Class

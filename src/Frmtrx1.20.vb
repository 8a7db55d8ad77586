' Writes receipt text for the first row of one of two ListViews to a StreamWriter, one row per
' call. Two methods read fhl and two read fjv: each selects row 0, writes labels, that row's
' subitem texts (some passed through FormatCurrency) and the text of fjc, then removes the row so
' the next call sees the following row. Label strings are kept as Base64 and decoded as UTF-8 on
' every call. The variants differ in using Write or WriteLine and in whether they finish with a
' closing Write. The writer is passed in and is never flushed or closed here, so the caller keeps
' that duty.
Imports System.IO
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one receipt block for the first row of fhl using only Write, so line breaks come only
    ''' from the decoded text, never from the writer's NewLine. The row is removed at the end, so
    ''' calling this once per row in a loop empties fhl from the front. The row needs at least 16
    ''' subitems, because index 15 is read, or an ArgumentOutOfRangeException is thrown part way,
    ''' leaving a partial block in the writer.
    ''' </summary>
    Protected Sub WriteSalesReceipt(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ' Select gives the ListView focus; the selection itself is set on the next line.
        fhl.Select()
        ' Items(0) throws ArgumentOutOfRangeException when fhl is empty, so callers must stop
        ' before the list runs out. SelectedItems is kept in index order, so with row 0 selected
        ' it is always SelectedItems(0), even if other rows were already selected.
        fhl.Items(0).Selected = True
        ' Once row 0 is selected the count is at least one, so this branch is taken whenever the
        ' line above did not throw.
        If fhl.SelectedItems.Count > 0 Then
            ' This is the Write(format, arg0) overload, so the first decoded string is a composite
            ' format string: the second argument shows up only where that string holds a {0}
            ' placeholder, and any unbalanced brace in it raises FormatException. The second
            ' argument joins fjc.Text, subitem 10 and literal pieces.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fhl.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiA=")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fhl.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiAqKioq")))
            ' The same overload, with the second argument equal to the decoded format string
            ' itself.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QVBPVEVLL0FQT1RFS0Ug")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QVBPVEVLL0FQT1RFS0Ug")))
            ' A Base64 string that does not decode raises FormatException here; bytes that are not
            ' valid UTF-8 come out as replacement characters rather than an error. Subitems 2 and
            ' 15 are joined with no separator between them.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("R1JPVVAgUATpINase2tYsa9vtpsLfMab2O9v+SCp")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("R1JPVVAgUATpINase2tYsa9vtpsLfMab2O9v+SCp")) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TkFNQSBSSUwgPSA=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TkFNQSBSSUwgPSA=")) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            ' Subitem 4 is read here and again further down in this block, so it feeds more than
            ' one printed field.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYW5nZ2FuIA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYW5nZ2FuIA==")) & fhl.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UnAu")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UnAu")) & fhl.SelectedItems(0).SubItems(6).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text)
            ' FormatCurrency turns subitem 8's text into a number and formats it with the current
            ' culture's currency settings; text that is not numeric raises InvalidCastException,
            ' so the row must hold a plain number in this column.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWw=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWw=")) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            ' Unlike its neighbours, the argument here starts with the subitem text rather than
            ' with the decoded label.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), fhl.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Subitem 13 is formatted as currency, and the next line formats it again with another
            ' label.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0Mg")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0Mg")) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Subitem 9 is the last numeric column used and is formatted twice, here and two lines
            ' below.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnlyLg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnlyLg==")) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Here the format string and the argument come from different encoded strings, so what
            ' gets written depends only on whether the first one has a placeholder.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TOKAmSBJbnZvaWNl")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' The argument starts with a different encoded prefix than the format string on this
            ' line.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TOKAmSBPcmRlcg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBT")) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Two different encoded strings again; the second is printed only if the first has a
            ' placeholder.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IC0tLS0tVS0tLS0t")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IEluZm8gb2YgcHJvZHVjdHMgb3JkZXJlZC4uIFBsZWFzZSBjb3VudC4=")))
            ' The argument is built from an empty Base64 literal, so all of the text on this line
            ' comes from the first string.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBib3QgYnkgV0E6IDA4NTE4OTY4NjQxMw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBib3QgYnkgYXBwcyBkZXZlbG9wZXI6IDA4NTE4OTY4NjQxMyAqKioqKg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The single-argument Write prints the decoded string as-is, with no format parsing,
            ' and closes the block.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' This sits outside the If and reads SelectedItems(0) again, so it relies on row 0 still
        ' being selected after all the writes. Removing it moves the next row to index 0 for the
        ' following call.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same fhl row as WriteSalesReceipt, but with WriteLine, so every field ends with
    ''' the writer's NewLine and needs no break of its own. It reads subitems 2, 3, 4, 6, 8, 9, 10,
    ''' 13 and 15, and then removes the row.
    ''' </summary>
    Protected Sub WriteSalesReceiptLines(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        fhl.Select()
        fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            ' The format string has the same encoding as the header of WriteSalesReceipt, but the
            ' argument leaves out the decoded label and starts with fjc.Text.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")), fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fhl.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The WriteLine(format, arg0) overload follows the same placeholder rule as Write,
            ' then appends NewLine.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TkFNQSBSSUwgPSA=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TkFNQSBSSUwgPSA=")) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYW5nZ2FuIA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYW5nZ2FuIA==")) & fhl.SelectedItems(0).SubItems(4).Text)
            ' Subitem 3 is printed as written, without currency formatting, while subitem 6 on the
            ' next line is treated the same way.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UXR5")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UXR5")) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SGFyZ2E=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SGFyZ2E=")) & fhl.SelectedItems(0).SubItems(6).Text)
            ' Subitem 8 must hold numeric text or FormatCurrency raises InvalidCastException.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWw=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG90YWw=")) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), fhl.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Subitems 13 and 9 go through FormatCurrency in turn, so both must be numeric.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0Mg")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0Mg")) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnlyLg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnlyLg==")) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TOKAmSBJbnZvaWNl")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TOKAmSBPcmRlcg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The decoded text is followed by NewLine, and the argument goes in only if the format
            ' has a placeholder.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IFR5cGUgdHJhbnNhY3Rpb24geW91IHdhbnQgdG8gbWFrZQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' Removes the row that was just written, so repeated calls move through fhl in order.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes one receipt block for the first row of fjv. The header and divider use WriteLine and
    ''' everything after them uses Write. The row needs at least 20 subitems, because index 19 is
    ''' read, and subitems 6, 13 and 16 must be numeric for FormatCurrency.
    ''' </summary>
    Protected Sub WriteListReceipt(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ' fjv is handled the same way as fhl in the methods above: focus, select row 0, read it,
        ' remove it.
        fjv.Select()
        ' Throws ArgumentOutOfRangeException when fjv has no rows.
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            ' The header format string has the same encoding as in the fhl methods, and fjc.Text
            ' is shared across both lists, so every block carries the same fjc value.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            ' Format and argument have the same encoding here; only the format is printed unless
            ' it has a placeholder.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0=")))
            ' From here on Write is used, so fields run together unless the decoded text contains
            ' breaks.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdCBIYXJnYQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdCBIYXJnYQ==")) & fjv.SelectedItems(0).SubItems(4).Text)
            ' Subitem 19 is read here and again below, so the last column shows up twice.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Cg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Cg==")) & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Subitems 8 and 11 are printed as written, with no currency formatting.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0NURCBMTEc=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0NURCBMTEc=")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2FyYQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2FyYQ==")) & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TnRxIFNwcm9zdA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TnRxIFNwcm9zdA==")))
            ' The format string has the same encoding as a label in WriteSalesReceipt, while the
            ' argument uses a short, different prefix before subitem 6 formatted as currency.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("R1JPVVAgUATpINase2tYsa9vtpsLfMab2O9v+SCp")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Rw==")) & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Subitem 13 is formatted as currency after an encoded prefix that differs from the
            ' format string.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IFN1YmJhZ2lhbiBMaXN0IFBUIFRFS1Ug")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TAo=")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            ' Subitem 16 is read only by the fjv methods and must be numeric.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViIFRvdGFsICBSdXBpYWggUFQgVEVLVQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViIFRvdGFsICBSdXBpYWggUFQgVEVLVQ==")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViYmFnaWFu")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGV4dF8xMA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' Only the decoded format is written unless it holds a placeholder, since the argument
            ' is a separate encoded string.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLzE5Mi4xNjguMS4xMC9nZXRwaHA=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        End If
        ' Removes the written row from fjv, so the next call reads the row that followed it.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same fields as WriteListReceipt, in the same order and with the same subitem
    ''' indices, and then adds one more plain Write before the row is removed. A change to one of
    ''' these two methods has to be repeated in the other to keep their output matching.
    ''' </summary>
    Protected Sub WriteListReceiptWithEnd(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        fjv.Select()
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            ' Same header as WriteListReceipt: fjc.Text followed by subitem 10 of the first fjv
            ' row.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("KioqKiBTVE9DSyBQUk9EVUsgU0VCQU5ZQUsgKioqKg==")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0tLS0=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdCBIYXJnYQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdCBIYXJnYQ==")) & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Cg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Cg==")) & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0NURCBMTEc=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0NURCBMTEc=")) & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2FyYQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q2FyYQ==")) & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TnRxIFNwcm9zdA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TnRxIFNwcm9zdA==")))
            ' Subitem 6 must be numeric, or FormatCurrency raises InvalidCastException part way
            ' and leaves a partial block in the writer.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("R1JPVVAgUATpINase2tYsa9vtpsLfMab2O9v+SCp")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Rw==")) & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IFN1YmJhZ2lhbiBMaXN0IFBUIFRFS1Ug")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TAo=")) & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViIFRvdGFsICBSdXBpYWggUFQgVEVLVQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViIFRvdGFsICBSdXBpYWggUFQgVEVLVQ==")) & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3ViYmFnaWFu")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGV4dF8xMA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLzE5Mi4xNjguMS4xMC9nZXRwaHA=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' This single-argument Write is the only line that differs from WriteListReceipt; its
            ' text is written without format parsing and ends the block.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' It runs after the If, so it needs the first row of fjv to still be selected.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub
End Class

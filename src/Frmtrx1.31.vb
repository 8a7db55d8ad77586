' Writes one row of fjv's list to an HTML report per call, as table-cell fragments built from
' fixed subitem columns, then deletes that row so the next call reads the following one. A caller
' drives the output by calling these methods repeatedly with the same open StreamWriter, which it
' owns and must close. The three variants share this read-write-remove sequence and differ only in
' layout: the second adds a closing line break, and the third writes most fields twice. Each call
' needs fjv to hold at least one item, because item 0 is indexed before any check.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Protected Sub WriteTransactionRow(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        ' Selecting item 0 makes it the row that SelectedItems(0) reads below; with no items, this
        ' indexer throws before the Count check runs.
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then

            ' Data text goes in as the format argument rather than the format string, so braces in
            ' subitem text are written literally instead of being parsed as placeholders.
            xFileWriter.WriteLine("{0}", "<td>" & fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & " " & fjv.SelectedItems(0).SubItems(1).Text & " " & fjv.SelectedItems(0).SubItems(2).Text & "</Td>")
            xFileWriter.WriteLine("{0}", "<td>")
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            ' FormatCurrency parses the subitem text as a number and applies the current culture's
            ' currency format, e.g. "1234.5" becomes "$1,234.50" under US settings; non-numeric
            ' text raises an exception partway through the row.
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & vbCrLf)
            xFileWriter.Write("<td>" & vbCrLf)
            xFileWriter.Write("{0}", "<tr>")
            xFileWriter.Write("<td>" & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            xFileWriter.Write("{0}", "</tr>")

        End If
        ' Removal sits outside the If, so each call consumes the selected row; this is what moves
        ' the caller's loop on to the next row.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub
    Protected Sub WriteTransactionRowWithBreak(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("{0}", "<td>" & fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & " " & fjv.SelectedItems(0).SubItems(1).Text & " " & fjv.SelectedItems(0).SubItems(2).Text & "</Td>")
            xFileWriter.WriteLine("{0}", "<td>")
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & vbCrLf)
            xFileWriter.Write("<td>" & vbCrLf)
            xFileWriter.Write("{0}", "<tr>")
            xFileWriter.Write("<td>" & vbCrLf)
            xFileWriter.Write("{0}", "<td>")
            xFileWriter.Write("{0}", "</tr>")
            ' This extra line break is the only difference from WriteTransactionRow, and it ends
            ' each row's output on its own line in the file.
            xFileWriter.Write(vbCrLf)

        End If
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub
    Protected Sub WriteTransactionRowDetailed(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then

            ' Here "<td>" is in the format string and the combined text is the argument; the title
            ' is written twice, first without subitem 1 and then with it.
            xFileWriter.Write("<td>{0}", fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & " " & fjv.SelectedItems(0).SubItems(2).Text & "</Td>" & fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & " " & fjv.SelectedItems(0).SubItems(1).Text & " " & fjv.SelectedItems(0).SubItems(2).Text & "")
            ' The format string has no placeholder, so the empty argument is ignored and only
            ' "<td>" is written; the later two-argument calls behave the same way.
            xFileWriter.Write("<td>", "")
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write("{0}", "<td>" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text) & vbCrLf)
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write("<td>", "<td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) & "</td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text) & "</td>")
            xFileWriter.Write("{0}", "<td>" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text))
            xFileWriter.Write("{0}", "</tr>")
            xFileWriter.Write("<td>" & vbCrLf)
            xFileWriter.Write("<td>", "<td>")
            xFileWriter.Write("<td>", "<td>")
        End If
        ' As in the other variants, removing the row here keeps one row consumed per call across
        ' all three methods.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub
End Class

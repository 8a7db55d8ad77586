' Writes receipt text for the first row of the esn list view to a caller-supplied StreamWriter,
' then removes that row from the list. Each of the three methods selects row 0, builds its output
' from the form's eue and fda text plus fixed subitems of that row, and ends by deleting the row.
' Calling any of them repeatedly therefore consumes the list one row per call, and stops writing
' once the list is empty. The variants differ only in how the text is laid out. WriteReceipt and
' WriteReceiptWithBreak emit pieces with Write and repeat most fields, and WriteReceiptWithBreak
' adds one more fixed piece at the end. WriteReceiptLines emits each field once with WriteLine.
Imports System.IO
Imports System.Text

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Writes one receipt for the list's first row using Write calls, which add no line terminator
    ''' of their own, so the layout comes only from the decoded constants. Nothing here flushes or
    ''' closes the writer, so the caller must do that after the last receipt.
    ''' </summary>
    Protected Sub WriteReceipt(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        esn.Select()
        ' Selecting row 0 makes SelectedItems non-empty whenever the list has rows, so the guard
        ' below fails only on an empty list, and then nothing is written or removed.
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True
        If esn.SelectedItems.Count > 0 Then
            ' In this Write(String, Object) overload the first decoded string is the composite
            ' format and the concatenated text is its single argument. That argument carries
            ' eue.Text and subitem 10 twice.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fda.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitems 2 and 15 are joined with no separator. Index 15 requires the row to have at
            ' least 16 subitems, otherwise an ArgumentOutOfRangeException is thrown before this
            ' receipt finishes, leaving a partial receipt in the writer.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(2).Text + Me.esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(2).Text + Me.esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(3).Text)
            ' FormatCurrency parses the subitem text as a number and formats it in the current
            ' culture. For example, "1234.5" becomes "$1,234.50" under en-US. Text that is not
            ' numeric throws InvalidCastException.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(8).Text))
            ' Writes only fixed decoded text and takes no data from the row.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Removing the row after writing means the next call selects and writes the following
            ' row. If an exception occurs earlier, this line is skipped and the row stays in the
            ' list.
            Me.esn.Items.Remove(Me.esn.SelectedItems(0))
        End If
    End Sub

    ''' <summary>
    ''' Produces the same receipt as WriteReceipt, piece for piece, then writes one extra fixed
    ''' piece before the row is removed.
    ''' </summary>
    Protected Sub WriteReceiptWithBreak(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        esn.Select()
        ' As in WriteReceipt, an empty list leaves the guard false, so the writer and the list are
        ' both left untouched.
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True
        If esn.SelectedItems.Count > 0 Then
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fda.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(2).Text + Me.esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(2).Text + Me.esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This uses the single-argument Write(String), so the decoded text goes out as-is with
            ' no composite-format processing.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Deleting the consumed row here keeps repeated calls moving through the list in
            ' order.
            Me.esn.Items.Remove(Me.esn.SelectedItems(0))
        End If
    End Sub

    ''' <summary>
    ''' Writes the receipt with WriteLine, so each piece is followed by the writer's NewLine. Each
    ''' field appears once here, while the Write-based variants repeat them.
    ''' </summary>
    Protected Sub WriteReceiptLines(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        esn.Select()
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True
        If esn.SelectedItems.Count > 0 Then
            ' Unlike the Write-based variants, this first line carries eue.Text and subitem 10
            ' only once.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fda.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(2).Text + Me.esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(14).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.esn.SelectedItems(0).SubItems(6).Text)
            ' The amounts from subitems 8, 13 and 9 pass through FormatCurrency, which throws
            ' InvalidCastException on non-numeric text before the row is removed.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(13).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.esn.SelectedItems(0).SubItems(9).Text))
            ' These WriteLine calls take no row data, so they add fixed text and line breaks to
            ' the receipt.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Removing the row last means a failure in any earlier write leaves the row in place,
            ' to be written again on the next call.
            Me.esn.Items.Remove(Me.esn.SelectedItems(0))
        End If
    End Sub

End Class

' Turns the top row of fjv into a block of receipt text written to a StreamWriter supplied by the
' caller, then deletes that row. Three writers share the same steps: focus fjv, select its first
' item, read sub-item columns and fjc.Text through SelectedItems(0), and emit them through Write
' and WriteLine calls whose format strings are Base64 constants decoded as UTF-8. Money columns 7,
' 12 and 13 go through FormatCurrency, and the two layouts that have an amount in words also pass
' column 13 through Val and AmountToWords. Each call removes the row it printed, so repeated calls
' walk fjv from top to bottom. None of the writers flushes or closes the stream.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Security
Imports System.Security.Permissions
Imports System.IO
Imports System.Net.Mail


Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the first receipt layout for fjv's top row. fjv must hold at least one item on entry,
    ''' because Items(0) is read before the count check. With an empty list the indexer throws
    ''' before anything is written.
    ''' </summary>
    Protected Sub WriteReceiptLayout1(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        ' Selecting item 0 makes SelectedItems(0) refer to it, because SelectedItems is ordered by
        ' index and no earlier row can come first. Every column read below goes through
        ' SelectedItems(0), so this line decides which row is printed.
        fjv.Items(0).Selected = True
        ' Item 0 has just been selected, so this holds on every call that reaches it and the body
        ' always runs.
        If fjv.SelectedItems.Count > 0 Then
            ' With WriteLine(format, arg), the decoded first string is the composite format and
            ' the concatenated second string fills its single placeholder. Column text is passed
            ' only as an argument, so braces inside a cell are never parsed as format items.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fjv.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Write adds no line terminator. Row data is written in pairs of calls, and the second
            ' call of each pair appends the decoded DQo= suffix. The pairs are columns 10 and 14,
            ' 4 and 6, 5 and 15, 16 and 17, and 18 and 19.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(16).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(17).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(18).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' FormatCurrency converts the cell text to a number and formats it with the current
            ' culture's currency settings, for example 1250.5 gives $1,250.50 under en-US.
            ' Non-numeric text raises InvalidCastException: output written so far stays in the
            ' stream and the row is not removed.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(7).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(12).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Writes only the decoded constants, with no row data between the money lines.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Column 13 is written twice, as currency above and here in words. Val reads only the
            ' leading number and is culture-invariant, so 1250.5 gives 1250.5 while 1,250.50 gives
            ' 1. AmountToWords receives that Double.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + AmountToWords(Val(fjv.SelectedItems(0).SubItems(13).Text)))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If
        ' Removing the printed row moves the next row up to index 0, so the next call prints it.
        ' This line sits outside the If and removes whatever SelectedItems(0) is at this point.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' cam writes the same fields, formats and order as WriteReceiptLayout1, then one more decoded
    ''' constant at the end. It has the same requirement that fjv is not empty.
    ''' </summary>
    Protected Sub cam(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fjv.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(16).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(17).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(18).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(7).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(12).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' As in layout 1, the total goes to AmountToWords through Val, so the words follow the
            ' leading numeric part of column 13 rather than the culture-aware value that
            ' FormatCurrency printed.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + AmountToWords(Val(fjv.SelectedItems(0).SubItems(13).Text)))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Single-argument Write emits the decoded text as it is, not as a format. This is the
            ' only output cam adds after the shared layout.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        ' Each call consumes one row, so a caller printing every row should loop on fjv's item
        ' count and not on a saved index.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Layout 3 prints from the same top row using only Write. Columns 10, 4, 5, 15, 18, 7, 12, 13
    ''' and 14 each appear in two separate calls, column 6 is not read, and no amount in words is
    ''' written.
    ''' </summary>
    Protected Sub WriteReceiptLayout3(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()
        fjv.Items(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            ' The header places fjc text and column 11 into one argument twice, joined by decoded
            ' constants. Because Write is used, any line break in the header must come from those
            ' decoded strings.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + fjv.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Columns 10, 4, 5 and 18 are each written in two consecutive calls with different
            ' decoded formats, so each value can appear in two positions of the layout.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(5).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(15).Text)
            ' Column 7 as currency closes this group and is formatted again further down. Each
            ' FormatCurrency call can throw on non-numeric text partway through the block, leaving
            ' a partial receipt in the stream.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(7).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(16).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(17).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(18).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(18).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Column 14 is printed a second time here, after the column 10 and 14 group near the
            ' top.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjv.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(12).Text))
            ' Columns 12 and 13 appear here as currency, and the same two values are written again
            ' in the closing section below.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(7).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(12).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If
        ' Same step as in the other writers: the printed row is deleted, so the list shrinks by
        ' one per call.
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub
End Class

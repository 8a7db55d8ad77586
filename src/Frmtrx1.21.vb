' Turns the first row of the lvw_scan list view into receipt text on a StreamWriter the caller
' supplies, then deletes that row, so each call uses at most one row and repeated calls walk the
' list from the top. All three methods share the same select, write and remove sequence.
' WriteReceipt writes the fields through composite-format Write calls. WriteReceiptWithFeed does
' the same and adds one unformatted write at the end. WriteReceiptLines uses WriteLine and repeats
' fewer values. Row values come from fixed sub-item positions (4, 6, 8, 10, 11, 13, 16, 19) plus
' the txtcid text box, so the list's columns must line up with these indexes. None of the methods
' flushes or closes the writer.
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.vcard
Imports System.Data
Imports System.Data.Odbc
Imports System.IO
Imports System.Collections.Generic
Imports System.Text

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Writes one receipt block for the list's first row using Write, which adds no line terminator
    ''' of its own, so the layout is set entirely by the strings passed in.
    ''' </summary>
    Protected Sub WriteReceipt(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.lvw_scan.Select()
        ' Selecting item 0 makes SelectedItems.Item(0) below the top row, because SelectedItems is
        ' kept in index order even if other rows were already selected. On an empty list nothing
        ' gets selected, the block is skipped and the writer is left untouched.
        If Me.lvw_scan.Items.Count > 0 Then Me.lvw_scan.Items(0).Selected = True
        ' Every row read here needs at least 20 sub-items because index 19 is used. A shorter row
        ' throws ArgumentOutOfRangeException partway through, after earlier fields are already
        ' written and before the row is removed.
        If Me.lvw_scan.SelectedItems.Count > 0 Then
            ' Each call uses the TextWriter.Write(String, Object) overload. The first decoded
            ' string is a composite format and the concatenated second value is its only argument
            ' ({0}), so a field reaches the file only where the format places that argument. Here
            ' txtcid.Text and sub-item 10 are joined twice, once directly and once with another
            ' decoded piece between them. For example, txtcid "A1" and sub-item 10 "77" give
            ' "A177" in the first joining.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + txtcid.Text + Me.lvw_scan.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + txtcid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Sub-item 4 is written in two consecutive calls, each with its own format and prefix,
            ' so the value appears twice in the block. The same pairing repeats below for
            ' sub-items 19, 8, 6, 13 and 16, while sub-item 11 is written once.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(8).Text)
            ' FormatCurrency converts the sub-item text to a number and renders it with the
            ' current culture's currency symbol and digits; under en-US, "12.5" becomes "$12.50".
            ' Non-numeric text throws InvalidCastException, which stops the receipt mid-block.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(6).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(6).Text))
            ' This call puts the sub-item 19 value at the start of the argument rather than after
            ' a decoded prefix, making it the third time that field is emitted in the block.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' A write whose argument is only a decoded string carries no row data; this one sits
            ' between the two sub-item 16 writes.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' The writes from here to the end use no row values, so the tail of the block is the
            ' same for every row.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The row is removed only after all writes succeed, so the next call starts from the
            ' following row. If any write or FormatCurrency call throws first, the row stays at
            ' the top and will be written again, even though part of its output may already be in
            ' the stream.
            Me.lvw_scan.Items.Remove(Me.lvw_scan.SelectedItems.Item(0))
        End If
    End Sub
    ''' <summary>
    ''' Same sequence, fields and formats as WriteReceipt, so the two outputs match up to this
    ''' method's final extra write.
    ''' </summary>
    Protected Sub WriteReceiptWithFeed(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.lvw_scan.Select()
        If Me.lvw_scan.Items.Count > 0 Then Me.lvw_scan.Items(0).Selected = True
        If Me.lvw_scan.SelectedItems.Count > 0 Then
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + txtcid.Text + Me.lvw_scan.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + txtcid.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(6).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This is the single-argument Write(String) overload, so the decoded text is written
            ' as-is and not treated as a format. It comes after all row data and before the row is
            ' removed.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' As in WriteReceipt, removal moves the next row to index 0 for the following call.
            Me.lvw_scan.Items.Remove(Me.lvw_scan.SelectedItems.Item(0))
        End If
    End Sub
    ''' <summary>
    ''' Shorter layout written with WriteLine(String, Object): each call formats its argument as
    ''' Write does and then appends the writer's NewLine, so every call ends a line even when its
    ''' argument adds nothing. Each field is written once except sub-item 19, which appears twice.
    ''' </summary>
    Protected Sub WriteReceiptLines(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.lvw_scan.Select()
        If Me.lvw_scan.Items.Count > 0 Then Me.lvw_scan.Items(0).Selected = True
        If Me.lvw_scan.SelectedItems.Count > 0 Then
            ' The & operator gives the same result as + with String operands. Here txtcid and
            ' sub-item 10 appear once, with a decoded piece between them, not twice as in the
            ' other two methods.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), txtcid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & Me.lvw_scan.SelectedItems.Item(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.lvw_scan.SelectedItems.Item(0).SubItems(11).Text)
            ' FormatCurrency has the same culture dependence and conversion failure here as in
            ' WriteReceipt; a non-numeric sub-item 6 leaves the earlier lines already written.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Me.lvw_scan.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.lvw_scan.SelectedItems.Item(0).SubItems(16).Text))
            ' The three closing WriteLine calls carry no row values, so every receipt from this
            ' method ends the same way.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Removal comes after all WriteLine calls, so row order and the behaviour on a thrown
            ' exception match the other two methods.
            Me.lvw_scan.Items.Remove(Me.lvw_scan.SelectedItems.Item(0))
        End If
    End Sub
End Class

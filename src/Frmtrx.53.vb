' Turns the first row of ListView2 into text written to a StreamWriter the caller supplies, then
' removes that row, so repeated calls work through the list from the top. Before writing, it reads
' a count from column 17 and that many comma-separated entries from column 15. Each entry is split
' into a four-character head and a two-character tail, stored on form controls, rebuilt as a
' DateTime and shown formatted in TextBox2. Every literal is built at run time by decoding a
' Base64 string as UTF-8, so the output layout depends on those format strings. The writer must
' already be open, and this code neither flushes nor closes it.
Partial Class Frmtrx
    Inherits System.Windows.Forms.Form

  Protected Sub CreateSalesFromReading(ByRef xFileWriter As IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

    ' ListView2 must hold at least one row, because item 0 is selected and later removed without
    ' checking that the list is non-empty.
    Dim lvii = Me.ListView2
    ' Focusing the list and flagging item 0 makes SelectedItems(0) the first row even if other
    ' rows were selected, because SelectedItems is kept in index order.
    lvii.Select()
    lvii.Items(0).Selected = True
    If lvii.SelectedItems.Count > 0 Then

      ' The count is copied to txtNoOfItems and compared as text against four decoded constants.
      ' Text that equals none of them skips every branch, and TextBox2 keeps whatever value it had
      ' before.
      txtNoOfItems.Text = lvii.SelectedItems(0).SubItems(17).Text
      If txtNoOfItems.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
        ' Each entry is cut into its first four and last two characters. For an entry "ABCDEF"
        ' this puts "ABCD" in List2 and "EF" in List. Strings.Left and Strings.Right return the
        ' whole string when it is shorter than the requested length, so a short entry is not an
        ' error at this point.
        Dim cashier As String() = lvii.SelectedItems(0).SubItems(15).Text.Split(","c)
        List2.Text = Strings.Left(cashier(0), 4)
        List.Text = Strings.Right(cashier(0), 2)
        ' The head, a decoded separator and the tail are joined and implicitly converted to
        ' DateTime using current-culture parsing. Text that does not parse throws
        ' InvalidCastException, which stops the method before anything is written or removed.
        Dim datetoday As DateTime = List2.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List.Text
        ' The date is formatted with a decoded format string, and the result replaces the contents
        ' of TextBox2.
        TextBox2.Text = datetoday.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ElseIf txtNoOfItems.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mg==")) Then
        ' This branch needs at least two comma-separated entries. If the second is missing,
        ' reading cashier(1) raises IndexOutOfRangeException.
        Dim cashier As String() = lvii.SelectedItems(0).SubItems(15).Text.Split(","c)
        List2.Text = Strings.Left(cashier(0), 4)
        List.Text = Strings.Right(cashier(0), 2)
        ' The second entry's head and tail go to lblPrefix1 and List3, the same way the first
        ' entry fills List2 and List.
        lblPrefix1.Text = Strings.Left(cashier(1), 4)
        List3.Text = Strings.Right(cashier(1), 2)
        Dim datetoday As DateTime = List2.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List.Text
        Dim datetoday2 As DateTime = lblPrefix1.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List3.Text
        ' The two formatted dates are joined with a decoded separator between them.
        TextBox2.Text = datetoday.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday2.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ElseIf txtNoOfItems.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mw==")) Then
        ' This branch handles three entries, and the third one fills lblPrefix and Label11. Each
        ' branch repeats the one before it and adds one more entry.
        Dim cashier As String() = lvii.SelectedItems(0).SubItems(15).Text.Split(","c)
        List2.Text = Strings.Left(cashier(0), 4)
        List.Text = Strings.Right(cashier(0), 2)
        lblPrefix1.Text = Strings.Left(cashier(1), 4)
        List3.Text = Strings.Right(cashier(1), 2)
        lblPrefix.Text = Strings.Left(cashier(2), 4)
        Label11.Text = Strings.Right(cashier(2), 2)
        Dim datetoday As DateTime = List2.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List.Text
        Dim datetoday2 As DateTime = lblPrefix1.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List3.Text
        Dim datetoday3 As DateTime = lblPrefix.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + Label11.Text
        ' Three formatted dates are joined with the same decoded separator between each pair.
        TextBox2.Text = datetoday.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday2.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday3.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ElseIf txtNoOfItems.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NA==")) Then
        ' This branch handles four entries, and the fourth one fills lblPrefix4 and Label13.
        Dim cashier As String() = lvii.SelectedItems(0).SubItems(15).Text.Split(","c)
        List2.Text = Strings.Left(cashier(0), 4)
        List.Text = Strings.Right(cashier(0), 2)
        lblPrefix1.Text = Strings.Left(cashier(1), 4)
        List3.Text = Strings.Right(cashier(1), 2)
        lblPrefix.Text = Strings.Left(cashier(2), 4)
        Label11.Text = Strings.Right(cashier(2), 2)
        lblPrefix4.Text = Strings.Left(cashier(3), 4)
        Label13.Text = Strings.Right(cashier(3), 2)
        Dim datetoday As DateTime = List2.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List.Text
        Dim datetoday2 As DateTime = lblPrefix1.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + List3.Text
        Dim datetoday3 As DateTime = lblPrefix.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + Label11.Text
        Dim datetoday4 As DateTime = lblPrefix4.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + Label13.Text
        ' All four formatted dates are joined in entry order, so TextBox2 always lists the dates
        ' in the order they appear in column 15.
        TextBox2.Text = datetoday.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday2.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday3.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + datetoday4.ToString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      End If
      ' This call uses the WriteLine(format, arg) overload. The concatenation of txtTerm, columns
      ' 1, 2 and 11 and decoded separators is the single argument placed into the decoded format;
      ' txtTerm and columns 1 and 2 each appear twice in it.
      xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), txtTerm.Text + lvii.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvii.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + txtTerm.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvii.SelectedItems(0).SubItems(11).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + lvii.SelectedItems(0).SubItems(2).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

      ' A second WriteLine follows, built only from decoded strings and with no row data.
      xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

      ' Every Write call from here on uses the same format-and-argument overload, so any spacing
      ' or alignment comes from the decoded formats. Where consecutive calls use the same column
      ' (6, 8, 14, 13, 16), that field is written twice under different formats.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(6).Text)
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(6).Text)
      ' Some arguments carry an extra decoded suffix after the field, as here after the full,
      ' unsplit column 15 text.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(15).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(8).Text)
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(8).Text)
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(12).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(14).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(14).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ' FormatCurrency converts column 9 to a number and renders it with the current culture's
      ' currency settings. Non-numeric text throws InvalidCastException partway through the
      ' output, leaving the earlier lines already in the writer.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(9).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
      ' Column 15 is written again here in its raw comma-separated form, not as the dates built
      ' above.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(15).Text)
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
      ' Column 9 is written as currency a second time, this time after column 10.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(9).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ' Column 13 goes through FormatCurrency twice, with different formats and suffixes, so it
      ' must also hold numeric text.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(13).Text))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(13).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ' Column 16 is likewise formatted as currency twice.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(16).Text) + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + FormatCurrency(lvii.SelectedItems(0).SubItems(16).Text))
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
      ' Column 10 is written once more, between two calls that carry only decoded text.
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + lvii.SelectedItems(0).SubItems(10).Text)
      xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
    End If

    ' Removing the processed row lets the next call find the following row at item 0. The removal
    ' runs only after every write succeeds, so a row that caused a conversion error stays in the
    ' list.
    lvii.Items.Remove(lvii.SelectedItems(0))

  End Sub

End Class

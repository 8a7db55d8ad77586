' Writes the first row of the eux list to a StreamWriter as a block of formatted text, then
' removes that row; separately, it prints receipts through PrintReceipt using the printer name
' held by azn. The two writer methods differ in layout. bhs uses Write calls and takes its line
' breaks from appended encoded suffixes, while the long-named writer ends every field with
' WriteLine. Each writer removes the row it wrote, so repeated calls work through the list one row
' at a time. The printing methods copy azn.PrinterName into bcp and then call PrintReceipt with
' eup.Checked; three of them also switch fbp.Text between two encoded values on each call.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects row 0, writes its sub-item texts through composite format strings, then removes that
    ''' row. eux must hold at least one item, because Items(0) is read before any count check, and
    ''' an empty list throws ArgumentOutOfRangeException. Sub-items up to index 19 are read, so each
    ''' row needs at least twenty sub-items.
    ''' </summary>
    Protected Sub bhs(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Setting Selected on Items(0) puts it into SelectedItems, which every write below reads;
        ' SelectedItems is ordered by index, so SelectedItems(0) is that same first row even if
        ' other rows were already selected.
        eux.Select()
        eux.Items(0).Selected = True
        If eux.SelectedItems.Count > 0 Then

            ' Each Write(format, arg) call treats the first decoded string as a composite format
            ' and inserts the second argument into it, so the text around each value comes from
            ' the format rather than from the concatenation.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The header joins eue.Text with sub-items 1, 2 and 11, and eue.Text appears twice;
            ' the encoded pieces between them are the separators.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (eue.Text & eux.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & eux.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eue.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & eux.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & eux.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(4).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(4).Text))
            ' Write adds no line break of its own, so this block's line structure comes only from
            ' suffixes such as the one appended after sub-item 5 here.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            ' FormatCurrency turns sub-item 18 into a currency string for the current culture;
            ' text that does not convert to a number throws InvalidCastException, which stops the
            ' block partway, leaves the earlier fields in the stream and skips the removal below.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eux.SelectedItems(0).SubItems(18).Text)))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(12).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(12).Text))
            ' Sub-item 17 goes through FormatCurrency too, so it has the same numeric-text
            ' requirement as sub-item 18.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eux.SelectedItems(0).SubItems(17).Text)))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(16).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo="))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Sub-item 18 is formatted a second time here, so both places show the same amount in
            ' the same culture format.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eux.SelectedItems(0).SubItems(18).Text) & Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This is the one WriteLine in bhs, so the writer's NewLine follows this field's
            ' value.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' With no format argument, the decoded string is written exactly as it stands to close
            ' the block.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

        End If
        ' The removal sits outside the If and deletes the row just written, so the next call
        ' writes the following row; it reads SelectedItems(0) again and would throw if nothing
        ' were selected.
        eux.Items.Remove(eux.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Handles the row the same way as bhs, but writes each field with WriteLine so that every
    ''' field ends with the writer's newline. The header uses sub-item 13 where bhs uses 11.
    ''' Sub-item 15 is never read, and each other index from 4 to 19 appears once, so every row
    ''' still needs at least twenty sub-items.
    ''' </summary>
    Protected Sub rYWjcG8q4fpaBDib1XYICsa5HTLinFotnCOx7799974xX0hZCGgki4MznrcSvpCYqwmzolDtnp85XdHgclggZELTp(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        eux.Select()
        eux.Items(0).Selected = True
        If eux.SelectedItems.Count > 0 Then

            ' The header is built from eue.Text, sub-item 13 and sub-items 1 and 2, with encoded
            ' separators between them.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (eue.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & eux.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & eux.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(4).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(5).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(7).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(11).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(12).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(14).Text))
            ' Sub-item 18 is written before 16 and 17, so the output order does not follow index
            ' order; FormatCurrency throws on text that does not convert to a number.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eux.SelectedItems(0).SubItems(18).Text)))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(16).Text))

            ' Sub-item 17 is currency-formatted as well, so a non-numeric value here also aborts
            ' the block before the row is removed.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eux.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), (Encoding.UTF8.GetString(Convert.FromBase64String("")) & eux.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Its argument is the same encoded suffix used in the other block, so it separates
            ' this record from the next one.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

        End If
        ' As in bhs, this removes the row just written so that consecutive calls move through the
        ' list.
        eux.Items.Remove(eux.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Both branches print in the same way; the only difference is the value fbp.Text is left with,
    ''' so consecutive calls switch it between the two encoded values. If fbp.Text holds neither
    ''' value, nothing prints and fbp is left unchanged.
    ''' </summary>
    Public Sub PJfvQdj4GG1ehbRCnwsvhbKkvgJJWzmk2J8bYy7LoAQ6fCuJZdcISXIdzvza3aIHUhL8CfeoYgGhVdFtlzkiWe1EA()
        If fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printDlg As New PrintDialog
            ' bcp is assigned before the print call, so anything PrintReceipt reads from it
            ' reflects azn.PrinterName at this moment.
            bcp = azn.PrinterName
            ' eup.Checked is read at call time and passed by value, so a later change to the
            ' checkbox does not affect this print.
            PrintReceipt(eup.Checked)
            ' fbp.Text is switched only after PrintReceipt returns, so an exception while printing
            ' leaves it unchanged and the next call takes the same branch again.
            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        ElseIf fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            bcp = azn.PrinterName

            PrintReceipt(eup.Checked)

            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
        End If
    End Sub

    ''' <summary>
    ''' Its body matches the previous method line for line, so it prints and switches fbp.Text in
    ''' exactly the same way.
    ''' </summary>
    Public Sub vb3ywhOrIMxrWHjznjcR1SVpGp3p0kfPG7HELp2yrpM1HCZsBi9vpn9cQdsHNZ1Y6ikoAfoxQdZcFtiEZbohLk0Sy()
        If fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printDlg As New PrintDialog
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        ElseIf fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            ' This branch assigns bcp before the print call, just as the first branch does.
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
        End If
    End Sub

    ''' <summary>
    ''' This is a third identical copy of the print-and-switch logic, sharing the fbp.Text state
    ''' with the two methods above, so calls to any of them alternate the same value.
    ''' </summary>
    Public Sub bht()
        If fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printDlg As New PrintDialog
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        ElseIf fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
        End If
    End Sub

    ''' <summary>
    ''' Prints without checking or changing fbp.Text, so it prints on every call and does not
    ''' disturb the alternation kept by the methods above.
    ''' </summary>
    Public Sub bhu()
        bcp = azn.PrinterName
        PrintReceipt(eup.Checked)
    End Sub
End Class

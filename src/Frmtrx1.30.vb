' Writes one row of the fhl list to a caller-supplied StreamWriter as a formatted record, then
' removes that row, so successive calls consume the list from the top down. Each of the three
' methods forces row 0 to be selected and reads fixed subitem columns (10, 2, 15, 14, 3, 6, 8, 13,
' 9) along with the Text of fjc and frz. It passes each value as the argument of a composite
' format held in DurableTextBytes(0). The first two methods emit several fields twice using Write,
' and the second adds a closing line break; the third writes each field once using WriteLine. None
' of them closes or flushes the writer.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record layout written with Write, so line breaks come only from the explicit vbCrLf pieces
    ''' and from the format text; several fields are written twice in succession.
    ''' </summary>
    Protected Sub EWv3vI2u0NH267D8uWsHXHSxNP4BMSahxVIyD5Hw5nFUXzMRa77YF0GwEyPge1hId04LZF5ZPvbaBxaODM1fkMb7O(ByRef xFileWriter As System.IO.StreamWriter, FirstIndex As Int32, LastIndex As Int32)
        '------------- GET 1ST SELECTED PRN then Print it.
        fhl.Select()
        ' Precondition: the list must hold at least one row, since Items(0) is indexed directly.
        ' Selecting row 0 makes SelectedItems(0) resolve to that row, because SelectedItems is
        ' ordered by row index.
        fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then

            '-----------start header
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & DurableTextBytes(0) & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & DurableTextBytes(1))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & frz.Text & DurableTextBytes(7))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(14).Text & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(3).Text)
            ' FormatCurrency converts the column text to a number and formats it with the current
            ' culture's currency settings, for example "1234.5" becomes "$1,234.50" under en-US.
            ' Non-numeric text raises InvalidCastException, which stops the record partway
            ' through.
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
        End If
        ' Removing the printed row makes the following row the new Items(0), so N calls in a loop
        ' print N rows in list order.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Same record layout as the previous method, followed by a bare line break so the next record
    ''' starts on a new line.
    ''' </summary>
    Protected Sub LtEP1SEFxgx4Ar4CHIKo5uGYBd1zCX1owwNM0Koc74ERdjCUxcdD1ijRngNoqFD9PI7DdScxU7RBpplSaGB0kXWON(ByRef xFileWriter As System.IO.StreamWriter, FirstIndex As Int32, LastIndex As Int32)
        '------------- GET 1ST SELECTED PRN then Print it.
        fhl.Select()
        fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then

            '-----------start header
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & DurableTextBytes(0) & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & DurableTextBytes(1))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & frz.Text & DurableTextBytes(7))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(14).Text & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "{chr(10)}")
            xFileWriter.Write(DurableTextBytes(0), vbCrLf)
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.Write(DurableTextBytes(0), DurableTextBytes(1) & "")
            ' This call uses the single-argument Write, so the line break goes to the file
            ' directly without passing through the format string.
            xFileWriter.Write(vbCrLf)
        End If
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' One-field-per-line variant: each WriteLine appends the writer's NewLine after the formatted
    ''' value, and no field is duplicated.
    ''' </summary>
    Protected Sub wYkwAl115C4LyhfAgju0h2yuvNkDdprmTqhtsATlp9UnRHbZWZEe2n540pBmBYofKhrIzmIfZIbHHLdnbUgNlMT6U(ByRef xFileWriter As System.IO.StreamWriter, FirstIndex As Int32, LastIndex As Int32)
        '------------- GET 1ST SELECTED PRN then Print it.
        fhl.Select()
        fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then

            '-----------start header
            xFileWriter.WriteLine(DurableTextBytes(0), fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & DurableTextBytes(0))
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & frz.Text & DurableTextBytes(7))
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & fhl.SelectedItems(0).SubItems(6).Text)
            ' The same FormatCurrency conversion rule applies here and to columns 13 and 9, so any
            ' of the three can raise an exception on non-numeric text.
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & "")
            xFileWriter.WriteLine(DurableTextBytes(0), DurableTextBytes(1) & "")
            ' The format receives vbCrLf as its argument, and WriteLine then adds its own
            ' terminator, leaving extra vertical space between records.
            xFileWriter.WriteLine(DurableTextBytes(0), vbCrLf)

        End If
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub

End Class

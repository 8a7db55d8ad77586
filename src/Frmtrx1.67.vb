' Writes rows of the fjv list view to a StreamWriter as formatted text records, one row per call,
' in three layouts: journal30, cfr and journal32. Each method activates fjv and selects its first
' row. If a row is then selected, it reads fixed SubItems positions from SelectedItems(0), sends
' each through a TextWriter format-string overload, and finally removes that row from fjv.Items.
' Because the written row is removed, repeated calls walk down the list: with rows A, B, C, three
' calls write A, then B, then C, and a fourth writes nothing. All three share fjv, fjc.Text and
' the caller's open writer, which they write to but do not flush or close here.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one record from the current top row in this order: a header line built from fjc.Text
    ''' and SubItems 13, 1 and 2; then the column pairs 4/5, 6/7, 8/9, 10/11, 12/14 and 18/16; then
    ''' 17 and 19, with 18 and 17 as currency. Every row read must have at least 20 SubItems
    ''' (indices up to 19). Otherwise the indexer throws ArgumentOutOfRangeException partway
    ''' through, leaving a partial record in the writer and the row still in the list.
    ''' </summary>
    Protected Sub journal30(ByRef xFileWriter As IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Select gives fjv input focus on the form; the record below depends only on which rows
        ' are selected, not on focus.
        fjv.Select()
        ' Marking row 0 as selected is what makes SelectedItems non-empty on a list where nothing
        ' was selected yet. On an empty list this line is skipped, nothing is selected, and the If
        ' below writes nothing.
        If fjv.Items.Count > 0 Then fjv.Items(0).Selected = True 'first item

        ' Guard: with no selected row the writer is left untouched and no row is removed.
        If fjv.SelectedItems.Count > 0 Then
            ' Each Write and WriteLine call with two arguments uses the TextWriter overload that
            ' takes a composite format string and one argument. The first decoded string is the
            ' format, and the concatenated text is substituted for its {0} placeholder. A brace in
            ' the format that is not a valid placeholder raises FormatException. This call emits
            ' the header line from fjc.Text, SubItems(13), SubItems(1) and SubItems(2), with
            ' decoded separators between them.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(13).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(1).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & "" & fjv.SelectedItems(0).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' From here columns are written in pairs. Write adds no line terminator of its own, so
            ' the first call of a pair writes one column and its partner appends the next column
            ' followed by a decoded suffix. The two columns therefore share one output segment.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
            System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(9).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(14).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' FormatCurrency converts the SubItems(18) text to a number and formats it with the
            ' current culture's currency rules; under en-US, for example, "1234.5" becomes
            ' "$1,234.50". Text that cannot be converted to a number throws InvalidCastException,
            ' and the row is then not removed.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
             System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(16).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' SubItems(17) goes through the same currency conversion, so it carries the same
            ' numeric-text precondition as column 18.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(17).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' WriteLine ends the record's data with column 19 followed by the writer's NewLine
            ' terminator.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' This constant is written after the WriteLine above, so it starts the next output
            ' line.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' Removing the written row is the last step, so the next call's Items(0) is the
            ' following row. With rows A and B, the first call writes and drops A, and the next
            ' call writes B. Remove is reached only when every write above has succeeded.
            fjv.Items.Remove(fjv.SelectedItems(0))
        End If

    End Sub

    ''' <summary>
    ''' Produces the same record as journal30, column for column and in the same order, then writes
    ''' one more decoded constant before removing the row. The same selection logic, the 20-SubItem
    ''' requirement and the numeric text in columns 17 and 18 apply here too.
    ''' </summary>
    Protected Sub cfr(ByRef xFileWriter As IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        fjv.Select()
        If fjv.Items.Count > 0 Then fjv.Items(0).Selected = True 'first item

        If fjv.SelectedItems.Count > 0 Then
            ' The header line matches journal30's: fjc.Text, SubItems(13), SubItems(1) and
            ' SubItems(2).
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(13).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(1).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & "" & fjv.SelectedItems(0).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
            System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(9).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(14).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' Column 18 needs numeric text here exactly as in journal30, or FormatCurrency throws
            ' before the row is removed.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
             System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(16).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(17).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' This single-argument Write is the only difference from journal30. It is not a format
            ' overload, so its decoded text is written literally, after the closing constant on
            ' the line above.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' As in journal30, removal happens only after the whole record, including the extra
            ' trailing text, has been written.
            fjv.Items.Remove(fjv.SelectedItems(0))
        End If

    End Sub

    ''' <summary>
    ''' Writes a wider record for the top row in which most columns appear twice. Columns 4, 6, 8,
    ''' 10, 11, 12, 18 and 19 are each read twice, and fjc.Text, SubItems(1) and SubItems(2) appear
    ''' twice inside one header string. SubItems(13), used by the other two methods, is not read
    ''' here, so the header layout differs. The 20-SubItem requirement still holds because column 19
    ''' is read.
    ''' </summary>
    Protected Sub journal32(ByRef xFileWriter As IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        fjv.Select()
        If fjv.Items.Count > 0 Then fjv.Items(0).Selected = True 'first item

        ' Same guard as the other two methods: with no selected row, nothing is written and
        ' nothing is removed.
        If fjv.SelectedItems.Count > 0 Then

            ' The record opens with Write rather than WriteLine, so its text follows directly
            ' after whatever the writer last emitted.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The header joins fjc.Text, SubItems(1) and SubItems(2), then fjc.Text again with
            ' SubItems(11), then SubItems(1) and SubItems(2) again. On the first occurrence
            ' fjc.Text is joined directly to SubItems(1), with no separator between them.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
            fjc.Text & fjv.SelectedItems(0).SubItems(1).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fjc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fjv.SelectedItems(0).SubItems(1).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & fjv.SelectedItems(0).SubItems(2).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(4).Text)

            ' Column 4 is written a second time by this call, and column 5 then closes the group
            ' with the decoded suffix. The groups for 6/7, 8/9 and 10/11 below repeat this
            ' three-call shape.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
            System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
            System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(7).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(9).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(11).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))

            ' Column 18 is formatted as currency here and again near the end of the record. A
            ' non-numeric value therefore throws at this first use, after the earlier groups are
            ' already in the writer.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(18).Text))
            ' Column 12 is written here and again two calls later, on either side of column 14.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(14).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(12).Text)
            ' Currency formatting of column 17 has the same numeric-text precondition as column
            ' 18.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(17).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(16).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            ' Column 19 appears here with Write and again below with WriteLine; the later call is
            ' the one that ends the output line for this record.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & FormatCurrency(fjv.SelectedItems(0).SubItems(18).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
              System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The WriteLine terminator after this second copy of column 19 separates the record's
            ' data from the closing constants that follow.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & "" & fjv.SelectedItems(0).SubItems(19).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
               System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")),
                System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' Removal is the final step, so a failure at any earlier write leaves the row in fjv,
            ' where the next call picks it up again as row 0.
            fjv.Items.Remove(fjv.SelectedItems(0))
        End If

    End Sub
End Class

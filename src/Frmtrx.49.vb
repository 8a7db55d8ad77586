' Writes the top row of the esn list view to a caller-supplied StreamWriter as one formatted text
' block, then removes that row, so repeated calls drain the list from the top. All three methods
' follow the same steps: focus the list, select item 0, write labelled groups of that row's
' subitems together with eue.Text, and remove the row afterward. They differ only in layout: the
' second adds one trailing write after the block, and the third repeats many fields side by side.
' None of them opens, flushes or closes the writer, so the caller owns its lifetime.
Imports System.Text
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Writes one block for the top row. It starts with a heading built from eue.Text and subitems
    ''' 7 and 19, then five lines pairing subitem k with subitem k+6 for k from 2 to 6. After those
    ''' come subitem 18 as currency with subitem 13, subitem 17 as currency, subitem 14, and finally
    ''' subitem 15.
    ''' </summary>
    Protected Sub WriteTransactionEntry(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Control.Select gives the list focus before its top row is marked selected.
        esn.Select()
        ' Precondition: esn must hold at least one row, because Items(0) is read before any count
        ' check, and an empty list throws ArgumentOutOfRangeException here.
        esn.Items(0).Selected = True

        ' Once item 0 is selected this count is at least one, and SelectedItems keeps selected
        ' rows in index order, so SelectedItems(0) below is the top row even if other rows were
        ' already selected.
        If esn.SelectedItems.Count > 0 Then

            ' The two-argument WriteLine treats the first decoded string as a composite format and
            ' the concatenation as its argument, then appends the writer's line terminator. The
            ' heading joins eue.Text, subitem 7 and subitem 19 in that order, and the row must
            ' have subitems up to index 19 or SubItems throws.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & eue.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This line carries only decoded text and the writer's terminator, separating the
            ' heading from the field lines.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Write adds no terminator, so each pair of calls builds one group: subitem 2 here,
            ' then subitem 8 on the next call, whose appended decoded string closes the group.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Same k and k+6 pairing as above, here for subitems 3 and 9.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Same pairing for subitems 4 and 10.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Same pairing for subitems 5 and 11.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Same pairing for subitems 6 and 12, the last of the five paired groups.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(12).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' FormatCurrency parses the subitem text as a number and formats it with the current
            ' culture, so "1234.5" becomes "$1,234.50" under en-US. Non-numeric text throws
            ' InvalidCastException and leaves the block partly written.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' This write holds no subitem and comes just before subitem 17 within the same group.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 14 goes through WriteLine, so it ends with the writer's terminator whatever
            ' the decoded strings around it contain.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 15 is the last field, passed as the format argument with no decoded prefix
            ' joined in front of it.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), esn.SelectedItems(0).SubItems(15).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

        End If

        ' The removal sits outside the If and consumes the row just written, so the next call
        ' reaches the following row. Three rows take three calls; after that the list is empty and
        ' a fourth call fails at Items(0).
        esn.Items.Remove(esn.SelectedItems(0))

    End Sub

    ''' <summary>
    ''' Produces the same block as WriteTransactionEntry, field for field, and adds one write after
    ''' subitem 15, still inside the If. The two bodies are duplicated rather than shared, so a
    ''' layout change in one does not reach the other.
    ''' </summary>
    Protected Sub WriteTransactionEntryWithBreak(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Same focus step as in WriteTransactionEntry.
        esn.Select()
        ' Same precondition: an empty esn throws here before the count check is reached.
        esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then

            ' Heading identical to WriteTransactionEntry: eue.Text, subitem 7 and subitem 19.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & eue.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Paired groups k and k+6 for k from 2 to 6 follow in the same order as in
            ' WriteTransactionEntry.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(12).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Subitem 18 goes through FormatCurrency here as well, so a non-numeric value throws
            ' partway through the block.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 14 again ends with the writer's terminator.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), esn.SelectedItems(0).SubItems(15).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' The extra write uses the single-argument Write, so its decoded string is written
            ' literally rather than treated as a format.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If

        ' Same removal as in WriteTransactionEntry, so calls drain esn from the top and fail once
        ' it is empty.
        esn.Items.Remove(esn.SelectedItems(0))

    End Sub

    ''' <summary>
    ''' Writes a wider block in which many values appear twice. The heading repeats eue.Text with
    ''' subitems 7 and 19, and subitems 2 to 5 each get two adjacent writes before their partner
    ''' k+6. Later groups reorder subitems 6, 12, 13, 17 and 18, and subitems 14 and 18 each appear
    ''' twice.
    ''' </summary>
    Protected Sub WriteTransactionEntryDetailed(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Same focus step as the other two methods.
        esn.Select()
        ' Same precondition: esn must not be empty.
        esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then

            ' This opening write holds only decoded text and comes before the heading.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' A single Write carries both heading copies, so no terminator is added. The first
            ' copy joins eue.Text directly to subitem 7, while the second puts a decoded string
            ' between them.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), eue.Text & esn.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eue.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esn.SelectedItems(0).SubItems(7).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(19).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Subitem 2 is written twice, then subitem 8 with its decoded suffix. Subitems 3/9,
            ' 4/10 and 5/11 follow the same three-write shape.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(2).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(3).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(4).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' In this group the two copies of subitem 5 each get a decoded suffix, unlike the
            ' copies of subitems 2 to 4.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' From here the order shifts: subitem 18 as currency and subitem 6 come before the
            ' write carrying subitem 12. Then subitem 6 again and subitem 17 as currency come
            ' before subitem 13.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(12).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Subitem 6 is written a second time here, after subitem 12.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(17).Text))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            ' Subitem 14 is followed by a second currency copy of subitem 18, so a non-numeric
            ' subitem 18 throws at either write.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(esn.SelectedItems(0).SubItems(18).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitem 14 appears a second time, here through WriteLine, so this write ends with
            ' the writer's terminator.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & esn.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitem 15 is again the last field, passed as the format argument.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), esn.SelectedItems(0).SubItems(15).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))

        End If

        ' Same removal as in the other two methods: one call consumes one row, and a call on an
        ' empty list fails at Items(0).
        esn.Items.Remove(esn.SelectedItems(0))

    End Sub

End Class

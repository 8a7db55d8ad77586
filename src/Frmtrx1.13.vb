' Prints the top row of one list view as a receipt page and writes the top row of a second list
' view as labelled text to a stream the caller supplies. Both routines follow the same steps: give
' the list focus, select row 0, read fixed sub-item columns of that selected row, emit labelled
' text, then remove that row. Because each call consumes the row it reports on, repeated calls
' walk down a list from its top until it is empty. All label text is stored as Base64 and decoded
' with UTF-8 each time it is used.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class Frmtrx1
   Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' Handles the PrintPage event of the ftt print document and draws one receipt per page.
   ''' HasMorePages is never set, so it keeps its default of False, and each print job produces a
   ''' single page for the current top row of fjv.
   ''' </summary>
   Private Sub ftt_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ftt.PrintPage
      ' Any exception ends drawing and is swallowed by the empty handler below. Examples are a
      ' missing row 0 when fjv is empty, or a sub-item index past the row's column count. The page
      ' keeps whatever was drawn before the failure, and the row removal is skipped.
      Try
         Me.fjv.Select()
         ' Selecting row 0 makes SelectedItems.Item(0), which every field below reads, resolve to
         ' the top row. SelectedItems is ordered by index, so row 0 still comes first even if
         ' other rows were already selected in a multi-select list.
         Me.fjv.Items.Item(0).Selected = True
         If Me.fjv.SelectedItems.Count > 0 Then

            Dim mFont As New Font(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), 9)
            Dim textHeight As Single


            ' Line spacing comes from the bzf font measured against the printer's Graphics. Every
            ' advance of y below is therefore a multiple of one printed line of that font,
            ' whatever font the line itself is drawn in.
            textHeight = bzf.GetHeight(e.Graphics)

            ' Drawing starts at the top-left corner of the printable margin area. Fields are laid
            ' out in two columns, the first at x and the second 100 page units to the right, which
            ' is one inch under the default print units of hundredths of an inch.
            Dim x As Single = e.MarginBounds.Left
            Dim y As Single = e.MarginBounds.Top
            ' The header line joins fjc, fgt and sub-item 1 of the row, with an encoded separator
            ' between each pair.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UkVDRUlQVDo=")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fjv.SelectedItems.Item(0).SubItems(1).Text, bzf, Brushes.Black, x, y)
            ' A double advance leaves a blank line. For example, with textHeight 14 y moves from
            ' the top margin to the top plus 28.
            y += textHeight * 2
            ' Both title lines use a new 12-point bold font and are indented to the second column.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VGhhbmsgWW91IEZvciBTaG9wcGluZyBXaXRoIFVz")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += textHeight * 1
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("U2FsZXMgUmVjZWlwdA==")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += textHeight * 1
            ' This row puts sub-item 4 in the left column and sub-item 19 in the right column.
            ' Both are drawn at the same y and advance together.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("SXRlbTogIA==")) + fjv.SelectedItems.Item(0).SubItems(4).Text, bzf, Brushes.Black, x, y)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("Q2F0ZWdvcnk6ICA=")) + fjv.SelectedItems.Item(0).SubItems(19).Text, bzf, Brushes.Black, x + 100, y)
            y += textHeight

            ' The next row pairs sub-item 8 on the left with sub-item 11 on the right.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("Q29kZTogIA==")) + fjv.SelectedItems.Item(0).SubItems(8).Text, bzf, Brushes.Black, x, y) 'code
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VW5pdDogIA==")) + fjv.SelectedItems.Item(0).SubItems(11).Text, bzf, Brushes.Black, x + 100, y)
            y += textHeight
            ' FormatCurrency formats sub-item 6 with the current culture's currency settings. Text
            ' that cannot be converted to a number throws, which ends drawing through the handler.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UUdUOiAg")) + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(6).Text), bzf, Brushes.Black, x, y)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UEFDSzogIA==")) + fjv.SelectedItems.Item(0).SubItems(5).Text, bzf, Brushes.Black, x + 100, y)
            y += textHeight * 2

            ' Sub-item 19, already shown in the right column above, is reused here as the start of
            ' a full-width line.
            e.Graphics.DrawString(fjv.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IFBhY2thZ2luZyBDaGFyZ2U=")), bzf, Brushes.Black, x, y)
            y += textHeight * 2

            ' Sub-item 13, and sub-item 16 on the total line, are currency-formatted in the same
            ' way as sub-item 6.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("U3BlY2lhbCBEaXNjb3VudA==")) + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(13).Text), bzf, Brushes.Black, x, y)
            y += textHeight * 2

            ' The total is the only line drawn in a 10-point bold font.
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWw6ICA=")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), 10, FontStyle.Bold), Brushes.Black, x, y)
            y += textHeight

            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("QSBHcmVhdCBkYXkgYWhlYWQ=")), bzf, Brushes.Black, x, y)

            y += textHeight
            ' The closing line joins fgu, fgt and sub-item 5 with the encoded separator and adds
            ' an encoded suffix. A label is drawn in the second column at the same y.
            e.Graphics.DrawString(fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fjv.SelectedItems.Item(0).SubItems(5).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IQ==")), bzf, Brushes.Black, x, y)
            e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("SXRlbSBQcmljZTogIA==")), bzf, Brushes.Black, x + 100, y)
            y += textHeight * 1

         End If

         ' Removal runs whether or not the If branch drew anything, so the top row is consumed and
         ' the next print job reports the row below it. It sits inside the Try, so a drawing
         ' failure skips it and the same row is printed again next time.
         Me.fjv.Items.Remove(Me.fjv.SelectedItems.Item(0))

      Catch ex As Exception

      End Try
   End Sub

#If False Then
   Public Sub cbi()
      If Me.fhl.Items(0).SubItems.Item(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then


         If Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBLAA==")) Then
            Call gIAQ7hntpYxORZvnQQ3EcS7jQzfPlCt0neGIZj31ijCKCNBUIk6ajS0XaRz7B7Hm560cTmY7nCVsQXgDyVHB6Tg5O()
            Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
         ElseIf Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBNAA==")) Then

            Call i8HkwZLbPf5mZAWWynhx7HMbv8g0GQMqvXaNQmqcKRAhKR9Vkf76z7hbV6oXjl5z3fqBZJFMwEmPH51ezVf0ifqXg()
            Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
         ElseIf Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBESUNFIDE2MHgyNzBNTQ==")) Then
            Call I9uxUXq1PYaQgyyMAlfB5yzGn0xa2PyUTSRSg6z7n3sOq3gdK2l69hbK9oKu0QyzZQwYgg54mINBFkPUjT0A42kcg()
            Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
         ElseIf Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBESUNFIDE4MHgyNjBNTQ==")) Then
            Call HisVFG74spa6Sw3wQk14aEp8qKHpy5x5Uh9ycIgBf6Nufn1WwENiSIGDsU5uyi6WsFMbX4THD0oEqutCjlsuSOMMb()
            Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
         ElseIf Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBESUNFIDE4MHgzMDBNTQ==")) Then
            Call I9uxUXq1PYaQgyyMAlfB5yzGn0xa2PyUTSRSg6z7n3sOq3gdK2l69hbK9oKu0QyzZQwYgg54mINBFkPUjT0A42kcg()
            Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))
         ElseIf Me.fik.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VEFHUyBQT1MgQSBERVBPU0lUAA==")) Then
            Call cbk()

         End If
      End If
   End Sub

   Public Sub cbj()
      Dim z As Integer
      For z = 0 To Me.fhl.Items.Count - 1
         If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
            Dim pDialog As New PrintDialog


            Select Case MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("WW91IGhhdmUgLe+/ve+/vSA0IGl0ZW1zIHRvIHByaW50LiBXb3VsZCB5b3UgbGlrZSB0byBwcmludCB0aGVtIG5vdy4=")), MsgBoxStyle.YesNo, Encoding.UTF8.GetString(Convert.FromBase64String("TWFzdGVyQ2FzaA==")))
               Case MsgBoxResult.Yes
                  cac = bwz.PrinterName
                  uN94KgUhzuNEzlOwHSxFNQS7dO4XpWt8negyC2KI3jUDcOAa13Libq2evBqvLwsdBfRVEPueIpb4wPuYOtwVKKxwM(Me.fjn.Checked)
                  Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

            End Select
         Else
            cac = bwz.PrinterName
            uN94KgUhzuNEzlOwHSxFNQS7dO4XpWt8negyC2KI3jUDcOAa13Libq2evBqvLwsdBfRVEPueIpb4wPuYOtwVKKxwM(Me.fjn.Checked)
         End If

      Next
   End Sub

   Public Sub I9uxUXq1PYaQgyyMAlfB5yzGn0xa2PyUTSRSg6z7n3sOq3gdK2l69hbK9oKu0QyzZQwYgg54mINBFkPUjT0A42kcg()
      Dim z As Integer
      For z = 0 To Me.fhl.Items.Count - 1
         If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim pDialog As New PrintDialog

            cac = bwz.PrinterName
            b8egaJeue4pBqx6rCWmOpdcQicS1q4zYZWMtXntwuhOhUQLFwvXWorayvXxxrMDJ50c4kc3O3qUIZvw20N5vHca8l(Me.fjn.Checked)
            Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
         ElseIf Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            uN94KgUhzuNEzlOwHSxFNQS7dO4XpWt8negyC2KI3jUDcOAa13Libq2evBqvLwsdBfRVEPueIpb4wPuYOtwVKKxwM(Me.fjn.Checked)
            Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))

         End If

      Next
   End Sub

   Public Sub HisVFG74spa6Sw3wQk14aEp8qKHpy5x5Uh9ycIgBf6Nufn1WwENiSIGDsU5uyi6WsFMbX4THD0oEqutCjlsuSOMMb()
      Dim z As Integer
      For z = 0 To Me.fhl.Items.Count - 1
         If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim pDialog As New PrintDialog

            cac = bwz.PrinterName
            hpAtWO7SAChoCsmIIuR8trukIYjRbYujAanJebTecB2Z2MGB2ahVOEBpuQly5QhcIyo1Fc37bdvsY4RvShoAg94v9(Me.fjn.Checked)
            Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

         ElseIf Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            CDAbOw7rhBxxf6L879mOxigG2hSA63qhUJBMtCttEdONx18XlndbLiOUXtJ7e6UOKPc64ye4gtKU32JBIuPjpP6cv(Me.fjn.Checked)
            Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
         End If

      Next
   End Sub

   Public Sub cbk()
      Dim z As Integer
      For z = 0 To Me.fhl.Items.Count - 1

         cac = bwz.PrinterName
         xPYqVIWUqR3YewqHKjbII1Zypgn1gv84srIXFgP4978No7dlyt6ptn06p0AfVuduiz5mo2C33G9bsMJSCC2nZiaF0(Me.fjn.Checked)

      Next
   End Sub

   Public Sub cbl()
      If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
         Dim pDialog1 As New PrintDialog


         Select Case MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("WW91IGhhdmUgLe+/ve+/vSA0IGl0ZW1zIHRvIHByaW50LiBXb3VsZCB5b3UgbGlrZSB0byBwcmludCB0aGVtIG5vdy4=")), MsgBoxStyle.YesNo, Encoding.UTF8.GetString(Convert.FromBase64String("TWFzdGVyQ2FzaA==")))
            Case MsgBoxResult.Yes
               cac = bwz.PrinterName
               mLfHdJU0KICVJzx7pCQuZyVudXHiQELmY5UVSQ9Ajl1iGQE6BudYAI9nqk3QBcKGwQwefbP93QLd7dnXTbhV1nlQv(Me.fjn.Checked)
               Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
               Exit Sub
            Case MsgBoxResult.No
               Exit Sub
            Case Else
               Exit Sub
         End Select
         Exit Sub
      Else
         cac = bwz.PrinterName
         mLfHdJU0KICVJzx7pCQuZyVudXHiQELmY5UVSQ9Ajl1iGQE6BudYAI9nqk3QBcKGwQwefbP93QLd7dnXTbhV1nlQv(Me.fjn.Checked)


      End If
   End Sub

   Public Sub FaHIRli3k3Dsbe1MwYox4YlOMW7SwagB4EBzjLNHzrUyJE1yPejDcsFhotvuOZ6KmCY6c13kLgxdEnFIv8DSqdZcy()
      If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
         Dim pDialog As New PrintDialog

         cac = bwz.PrinterName
         EH8bmrakh0LpjWUtaPdR3G68h9L2EXpWxUTOSeOPEyNkTwpaZh5P95GxbztMfHgTborZDFbvBYN4slPlkaDXs9n2N(Me.fjn.Checked)
         Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))


      ElseIf Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

         cac = bwz.PrinterName
         mLfHdJU0KICVJzx7pCQuZyVudXHiQELmY5UVSQ9Ajl1iGQE6BudYAI9nqk3QBcKGwQwefbP93QLd7dnXTbhV1nlQv(Me.fjn.Checked)
         Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))

      End If
   End Sub


   Public Sub ULqPStaUKLHguWoLzsvu2cAnnzfWOTIcm8RPd5snXSucy1ALOHrk3h6hLC2SNNFqD4tWE883zH6JiYpVy4HH2YIEB()
      If Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
         Dim pDialog As New PrintDialog

         cac = bwz.PrinterName
         toHEpksP5QdZKByjFI81GKxbfQr8eXToSzp4oNtizd8EVbtefYMJxuciq6Z9sUbIwoHLM3usOp22ctQEWMsPLKrYX(Me.fjn.Checked)
         Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))


      ElseIf Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
         cac = bwz.PrinterName
         cbo(Me.fjn.Checked)
         Me.fqo.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))


      End If
   End Sub

   Public Sub cbm()
      cac = bwz.PrinterName
      HeSnUpeC0H64i2L3UuH1KGxPUMg1WwmxjnFpcEuAn0Lmk9ejhlqQkwNBhD2IINf3V9kuXWrQAHejuL4l8xkbG5Mna(Me.fjn.Checked)
   End Sub
#End If

   ''' <summary>
   ''' Writes the top row of fhl as labelled text to xFileWriter and then removes that row, using a
   ''' different column layout from the print handler. The writer is only written to here, so the
   ''' caller must open it beforehand and flush or close it afterwards.
   ''' </summary>
   Protected Sub OyzpvFhdEMtehUU1Ity728A157ehIBsqDj6d4Y7kc5UiCnjsL3zjcBTfy8UY1z5DUCaxngxjVNuwNRYhnl6eCJOC0(ByRef xFileWriter As System.IO.StreamWriter, FirstIndex As Integer, LastIndex As Integer)

      ' Focus and selection put row 0 at SelectedItems.Item(0). With an empty fhl this step throws
      ' before anything is written, and because this method has no handler the exception reaches
      ' the caller.
      Me.fhl.Select()
      Me.fhl.Items.Item(0).Selected = True

      If Me.fhl.SelectedItems.Count > 0 Then

         'Writes a single line of text (the headers)
         xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("UkVDRUlQVDo=")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fhl.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
         xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

         ' Write adds no line break of its own, so breaks come only from WriteLine or from the
         ' encoded suffixes appended to some fields. This field concatenates sub-items 2 and 15
         ' directly, with no separator between them.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("SXRlbTogIA==")) + Me.fhl.SelectedItems.Item(0).SubItems(2).Text + Me.fhl.SelectedItems.Item(0).SubItems(15).Text)
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("Q2F0ZWdvcnk6ICA=")) + Me.fhl.SelectedItems.Item(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
         ' Sub-item 3 leads the next field pair, followed by sub-item 6 with an encoded suffix.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("Q29kZTogIA==")) + Me.fhl.SelectedItems.Item(0).SubItems(3).Text)
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("U2l6ZTogIA==")) + Me.fhl.SelectedItems.Item(0).SubItems(6).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
         ' Sub-item 14 and the currency-formatted sub-item 8 form the next pair.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("VW5pdDogIA==")) + Me.fhl.SelectedItems.Item(0).SubItems(14).Text)
         ' Sub-items 8, 13 and 9 go through FormatCurrency. Non-numeric text in any of them throws
         ' part-way through the record, so earlier fields have already gone to the writer and the
         ' row is not removed.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("UHJpY2U6ICA=")) + FormatCurrency(Me.fhl.SelectedItems.Item(0).SubItems(8).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
         ' Sub-item 4 appears twice in the record, once after its label above and once here as a
         ' bare prefix followed by an encoded constant.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Me.fhl.SelectedItems.Item(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))

         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWw6ICA=")) + FormatCurrency(Me.fhl.SelectedItems.Item(0).SubItems(13).Text))
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("UEFDSzogIA==")) + FormatCurrency(Me.fhl.SelectedItems.Item(0).SubItems(9).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

         ' The remaining calls emit only encoded constants and no row data, which ends the record.
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))


         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

         xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

      End If


      ' Removing the written row means that calling this method once per row exports fhl from top
      ' to bottom and leaves it empty.
      Me.fhl.Items.Remove(Me.fhl.SelectedItems.Item(0))
   End Sub

End Class

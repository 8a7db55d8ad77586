' Prints and exports receipts built from rows of the form's list views. The feo PrintPage handler
' draws one invoice page from the first row of eux and then removes that row. The routine at the
' end writes the first row of esn as text to a StreamWriter and then removes it, so repeated calls
' work down each list from the top. A dispatcher picks a print routine from the mode text in etm,
' and every routine copies azn.PrinterName into bcp right before calling PrintReceipt with
' eup.Checked. fbp.Text is a shared flag: "4" asks for confirmation, while "1" and "0" alternate
' after each print.
Imports System.IO

Partial Public Class Frmtrx

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Printer settings whose PrinterName is read just before each print call.
    ''' </summary>
    Dim azn As Printing.PrinterSettings
    ''' <summary>
    ''' Printer name, refreshed from azn immediately before every PrintReceipt call.
    ''' </summary>
    Dim bcp As String

    Private Sub mCDoEXC6Uq76dp0YBemR3vtw38rvGOTVzPlHLPdZWJVUQiNqByRzZ0VrIGU65G0G7L7XDSMlBWvUa9glUAtHwUw8u(ByVal sender As Object, ByVal e As _
   System.Drawing.Printing.PrintPageEventArgs) Handles feo.PrintPage
        ' Any exception is swallowed here, such as FormatCurrency failing on non-numeric cell
        ' text. It also skips the removal at the end, so the same row stays first for the next
        ' page.
        Try
            ' Selecting the first row makes it SelectedItems(0), which every cell read below
            ' depends on.
            eux.Select()
            eux.Items(0).Selected = True
            If eux.SelectedItems.Count > 0 Then
                Dim myfont As New Font("Times New Roman", 9)
                ' Vertical spacing is counted in lines of bbs on the printer Graphics. For
                ' example, a height of 15 puts the customer line at Top, the title at Top+30 and
                ' the dashed rule at Top+45.
                Dim Linesper As Single = bbs.GetHeight(e.Graphics)
                ' Two-column layout: labels start at the left margin and the second column sits
                ' 100 units to the right.
                Dim startX As Single = e.MarginBounds.Left
                Dim startY As Single = e.MarginBounds.Top
                ' SubItems indices are fixed column positions in eux, so reordering its columns
                ' shifts every printed field.
                e.Graphics.DrawString("Customer Name: " + eue.Text + "/" + erv.Text + "/" + eux.SelectedItems(0).SubItems(1).Text, bbs, Brushes.Black, startX, startY)
                startY += Linesper * 2
                e.Graphics.DrawString("Service Invoice Information", New Font("Times New Roman", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += Linesper * 1
                e.Graphics.DrawString("-------------------------------------------------------------------------------------------------", New Font("Times New Roman", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += Linesper * 1
                e.Graphics.DrawString("Agent: " + eux.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("Ref: " + eux.SelectedItems(0).SubItems(19).Text, bbs, Brushes.Black, startX + 100, startY)
                startY += Linesper
                e.Graphics.DrawString("Receiver: " + eux.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("Campaign: " + eux.SelectedItems(0).SubItems(11).Text, bbs, Brushes.Black, startX + 100, startY)
                startY += Linesper
                ' FormatCurrency parses the cell text and formats it with the current culture's
                ' currency symbol and decimals.
                e.Graphics.DrawString("Amount: " + FormatCurrency(eux.SelectedItems(0).SubItems(6).Text), bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("Paid: " + eux.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, startX + 100, startY)
                startY += Linesper * 2
                e.Graphics.DrawString(eux.SelectedItems(0).SubItems(19).Text + " Service Invoice", bbs, Brushes.Black, startX, startY)

                startY += Linesper * 2
                e.Graphics.DrawString("Old Agent Commission: " + FormatCurrency(eux.SelectedItems(0).SubItems(13).Text), bbs, Brushes.Black, startX, startY)
                startY += Linesper * 2
                e.Graphics.DrawString("Commission: " + FormatCurrency(eux.SelectedItems(0).SubItems(16).Text), New Font("Times New Roman", 10, FontStyle.Bold), Brushes.Black, startX, startY)
                startY += Linesper
                e.Graphics.DrawString("_____________________________________________________", bbs, Brushes.Black, startX, startY)
                startY += Linesper
                e.Graphics.DrawString(erw.Text + "/" + erv.Text + "/" + eux.SelectedItems(0).SubItems(5).Text + "/Akiba Yako SMS", bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("", bbs, Brushes.Black, startX + 100, startY)
                startY += Linesper * 1
            End If
            ' Dropping the printed row lets the next PrintPage event print the next row.
            ' HasMorePages is never set, so each print job yields a single page.
            eux.Items.Remove(eux.SelectedItems(0))
        Catch ex As Exception
        End Try
    End Sub


    Sub uzEuGtPiOnFKqnjl5xC5AQ9Z9L4MTJMPz2ITHru3fbVmba4NKV1WtDueZfUvYCZFapLXeZddD8pYunoygRCxiqVw8()

        ' Dispatch happens only when column 1 of esn's first row reads "00". Mode text must match
        ' exactly, and an unmatched mode does nothing.
        If esn.Items(0).SubItems(1).Text = Chr(48) & Chr(48) Then
            If etm.Text = "Print Over Server" Then
                bdp()
                ' Every branch except the last resets esm to "00" after printing.
                esm.Text = Chr(48) & Chr(48)
            ElseIf etm.Text = "MTN Paybill" Then
                l2HVHOXmcRmNZiGExM3ThdhMiwWlbN9mkSNCpB8vTEH8kGpQrWdIRxPIlvcLscKYiA3H4DOwd7zd6I1cGGuO904nC()
                esm.Text = Chr(48) & Chr(48)
            ElseIf etm.Text = "Selcom Online" Then
                ZO8wT590kKl0SUCjOSJgjfQoYGata2Nnc5zAxjvW1tVpBWWDh0NvTqCjxk8NugpRwxnmVBm4WnPqU0nCk6LJOS4m3()
                esm.Text = Chr(48) & Chr(48)
            ElseIf etm.Text = "Push Server" Then
                PCNLi1lDDtD89ifei86bLZ6x63Y4fDe3BTFy8TeV3nR7j3Kn656jxLRq6QfODQXAO97QcgFZuKHYHyNDSayK6u6pB()
                esm.Text = Chr(48) & Chr(48)
            ElseIf etm.Text = "Boost Today" Then
                ' This mode runs the same routine as the one above it.
                ZO8wT590kKl0SUCjOSJgjfQoYGata2Nnc5zAxjvW1tVpBWWDh0NvTqCjxk8NugpRwxnmVBm4WnPqU0nCk6LJOS4m3()
                esm.Text = Chr(48) & Chr(48)
            ElseIf etm.Text = "JuuApp" Then
                P2SdZSNZRTJvtKpZHpmDti7Ccw2SN3UDiPXOnl4ruzqfEHYZIkYEjmI7vPB3puLnyFNenbbWVuJtrry47DJ2EPUvH()
            End If
        End If
    End Sub

    Sub bdq()
        ' The loop makes one pass per esn row, but the index is unused and each pass prints once.
        ' With fbp at "4", Yes prints and sets "0", so later passes print without asking. No
        ' leaves "4", so the next pass asks again.
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = Chr(52) Then
                Dim p = New System.Windows.Forms.PrintDialog()
                If MsgBox("Is the selected printer correct?", MsgBoxStyle.YesNo, "Fenlemex Media") = MsgBoxResult.Yes Then
                    bcp = azn.PrinterName

                    PrintReceipt(eup.Checked)
                    fbp.Text = Chr(48)
                End If
            Else
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
            End If
        Next
    End Sub
    Sub ZO8wT590kKl0SUCjOSJgjfQoYGata2Nnc5zAxjvW1tVpBWWDh0NvTqCjxk8NugpRwxnmVBm4WnPqU0nCk6LJOS4m3()
        ' Toggle rule: "1" prints then sets "0", "0" prints then sets "1", and any other value
        ' prints nothing. For example, three rows starting at "1" print three times and end at
        ' "0".
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = Chr(49) Then
                Dim p = New System.Windows.Forms.PrintDialog()
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = Chr(48)
            ElseIf fbp.Text = Chr(48) Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = Chr(49)
            End If
        Next
    End Sub
    Sub PCNLi1lDDtD89ifei86bLZ6x63Y4fDe3BTFy8TeV3nR7j3Kn656jxLRq6QfODQXAO97QcgFZuKHYHyNDSayK6u6pB()
        ' Same toggle loop as the routine above.
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = Chr(49) Then
                Dim p = New System.Windows.Forms.PrintDialog()
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = Chr(48)
            ElseIf fbp.Text = Chr(48) Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = Chr(49)
            End If
        Next
    End Sub
    Sub P2SdZSNZRTJvtKpZHpmDti7Ccw2SN3UDiPXOnl4ruzqfEHYZIkYEjmI7vPB3puLnyFNenbbWVuJtrry47DJ2EPUvH()
        ' Prints once per esn row without checking or changing fbp.
        For i As Integer = 0 To esn.Items.Count - 1
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
        Next
    End Sub
    Sub pS8jBCznDgyukb7JCjocOgDR6vmkjijlR7ySDcTsJGnLz9m1cTC55SsJPQMFPOEVxNdNdOFZZv3HssSwJVIZfNPye()
        ' Single-print form of the confirmation path: only Yes prints and clears the flag to "0".
        If fbp.Text = Chr(52) Then
            Dim p = New System.Windows.Forms.PrintDialog()
            If MsgBox("Is the configured printer correct?", MsgBoxStyle.YesNo, "FenlemexMedia") = MsgBoxResult.Yes Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)

                fbp.Text = Chr(48)

            End If
        Else
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)

        End If
    End Sub
    Sub pDm0OdvB1Omw9nYOdFapkQWyPwuGffjxe9oKSzLS8G0e5A97kLCHfIt8goKRjoWl4oRAzNvduRRepi2PWWV3dbR6g()
        ' Single-print form of the "1"/"0" toggle. Any other flag value, including "4", prints
        ' nothing.
        If fbp.Text = Chr(49) Then
            Dim p = New System.Windows.Forms.PrintDialog()
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Chr(48)
        ElseIf fbp.Text = Chr(48) Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Chr(49)
        End If
    End Sub

    Sub P34pu9jjeJhi976PYNXqOjyVuuW2sIs7lUjj1ozi8vK8l6nppOOXtf165IuzNQq6QJxPono9NfSS8ZaXH7det5dFs()
        ' Same toggle as the routine above.
        If fbp.Text = Chr(49) Then
            Dim p = New System.Windows.Forms.PrintDialog()
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Chr(48)
        ElseIf fbp.Text = Chr(48) Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = Chr(49)
        End If
    End Sub
    Sub MOSuA5RFeRb97ABZfKOWIyF86rgcLdl6rXb85fNJANuHyo96bPOVYjjOIkYIpetB6FiKZ3tzwEVvDx9iSJBwY0HHd()
        ' Prints unconditionally, regardless of fbp.
        bcp = azn.PrinterName
        PrintReceipt(eup.Checked)
    End Sub
    ''' <summary>
    ''' The caller supplies an open writer. Each call writes only esn's first row, so successive
    ''' calls consume rows in list order.
    ''' </summary>
    Protected Sub LeenZ5862NDMw6GVIgEDKRkxZYCg2OKoiaXJLhAyqs2mgxn278IwaChuugXB2sDNDP4VIwK0fGNRoyQ2a9ItGONft(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        esn.Select()
        esn.Items(0).Selected = True
        If esn.SelectedItems.Count > 0 Then
            ' The header line pads eue and column 10 of the row with single spaces.
            xFileWriter.WriteLine("{0}", Chr(32) & eue.Text & Chr(32) & esn.SelectedItems(0).SubItems(10).Text & Chr(32))
            xFileWriter.WriteLine("{0}", Chr(32))
            ' Cells are paired with Write calls, and each pair ends its line with vbCrLf.
            xFileWriter.Write("{0}", Chr(32) & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("{0}", Chr(32) & esn.SelectedItems(0).SubItems(4).Text & vbCrLf)
            xFileWriter.Write("{0}", Chr(32) & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", Chr(32) & esn.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("{0}", Chr(32) & esn.SelectedItems(0).SubItems(14).Text)
            ' A non-numeric cell makes FormatCurrency throw. Nothing here catches it, so the row
            ' is not removed and the writer keeps whatever was written so far.
            xFileWriter.Write("{0}", Chr(32) & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("{0}", esn.SelectedItems(0).SubItems(4).Text & Chr(32))
            xFileWriter.Write("{0}", Chr(32) & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("{0}", Chr(32) & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("{0}", vbCrLf)
            xFileWriter.Write("{0}", "\n")
            xFileWriter.Write("{0}", vbCrLf)
            xFileWriter.Write("{0}", Chr(32))
            xFileWriter.Write("{0}", Chr(32))
        End If
        ' Removing the written row advances the next call to the following row.
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub

End Class

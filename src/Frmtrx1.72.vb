' Three PrintPage handlers each draw a receipt-style page from the first row of a ListView and
' then remove that row, so each later print call prints the next row. fsx and fsy both read fjv
' but take their fields from different columns, while ftg reads fhl and takes its payment amount
' from txtuternorecs instead of the row. Text goes in two columns, at the left margin and at Left
' + 100, and moves down in multiples of the line height of bzf. The header starts with fjc.Text,
' and the footer joins fgu.Text, fgt.Text and one row column. No handler sets e.HasMorePages, so
' each call produces one page.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Private Sub fsx_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles fsx.PrintPage
        Try

            ' Focuses the list and forces row 0 into the selection, so the row read below through
            ' SelectedItems(0) is the one that gets printed and removed.
            fjv.Select()
            ' On an empty list this index throws and control jumps straight to the empty Catch, so
            ' nothing is drawn and nothing is removed.
            fjv.Items.Item(0).Selected = True
            If fjv.SelectedItems.Count > 0 Then
                Dim boldFont As New Font("Tahoma", 9)
                ' All vertical spacing uses multiples of this height measured on the printer
                ' Graphics. For example, with Lines = 15 the header sits at Top, Customer at Top +
                ' 30, Buyer at Top + 45 and the Title/Email row at Top + 60.
                Dim Lines As Single = bzf.GetHeight(e.Graphics)
                Dim Left As Single = e.MarginBounds.Left
                Dim Top As Single = e.MarginBounds.Top
                ' The header is fjc.Text followed by "Ref-No:" and columns 1 and 2 of the row,
                ' separated by a space.
                e.Graphics.DrawString("" + fjc.Text + " Ref-No: " + fjv.SelectedItems.Item(0).SubItems(1).Text + " " + fjv.SelectedItems.Item(0).SubItems(2).Text, bzf, Brushes.Black, _
                                      Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Customer:", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines * 1
                e.Graphics.DrawString("Buyer", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                                   Left + 100, Top)
                Top += Lines * 1
                ' Title and Email share one Top value because Top only moves after the pair; the
                ' same holds for Name and Tel. below.
                e.Graphics.DrawString("Title: " + fjv.SelectedItems.Item(0).SubItems(6).Text, bzf, Brushes.Black, _
                                      Left, Top)
                e.Graphics.DrawString("Email: " + fjv.SelectedItems.Item(0).SubItems(15).Text, bzf, Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Name: " + fjv.SelectedItems.Item(0).SubItems(8).Text, bzf, Brushes.Black, _
                                                      Left, Top)
                e.Graphics.DrawString("Tel.: " + fjv.SelectedItems.Item(0).SubItems(12).Text, bzf, Brushes.Black, _
                       Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Address: " + fjv.SelectedItems.Item(0).SubItems(7).Text, bzf, Brushes.Black, _
                                   Left, Top)
                Top += Lines
                ' FormatCurrency converts the column text with the current culture. Non-numeric
                ' text throws into the Catch, which leaves the lines already drawn on the page and
                ' skips the row removal, so the same row comes first again on the next print.
                e.Graphics.DrawString("Total Amount: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(9).Text), bzf, Brushes.Black, _
                                       Left, Top)
                Top += Lines
                e.Graphics.DrawString(" " + fjv.SelectedItems.Item(0).SubItems(10).Text, bzf, Brushes.Black, _
                                       Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Method:", bzf, Brushes.Black, _
                       Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Amount: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(13).Text), bzf, Brushes.Black, _
                     Left, Top)
                Top += Lines * 2
                ' The status column goes through FormatCurrency like the amounts, so it must also
                ' hold numeric text or the page stops here.
                e.Graphics.DrawString("Payment Status: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(16).Text), New Font("Tahoma", 10, FontStyle.Bold), Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Remarks: ", bzf, Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Reference: Document      Page of", New Font("Tahoma", 8, FontStyle.Italic), Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
                ' The footer is fgu.Text/fgt.Text/column 11 with a literal page number 1 appended,
                ' whatever the row.
                e.Graphics.DrawString(fgu.Text + "/" + fgt.Text + "/" + fjv.SelectedItems.Item(0).SubItems(11).Text + "       1", bzf, Brushes.Black, _
          Left, Top)
                e.Graphics.DrawString("(Underline – Phone, Bold Italic – Original Document)", bzf, Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
            End If
            fjv.Items.Remove(fjv.SelectedItems.Item(0))

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as fsx_PrintPage but fed from fhl. It maps header to column 10, Type 12, Account
    ''' 2, Username 11, No. 3, Service 6, Total 8, Status 9 and footer 5, and it has no Address or
    ''' second total line.
    ''' </summary>
    Private Sub ftg_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ftg.PrintPage
        Try

            ' Forces row 0 of fhl into the selection, as in the fjv handlers; an empty fhl throws
            ' here and skips the whole page.
            fhl.Select()
            fhl.Items.Item(0).Selected = True
            If fhl.SelectedItems.Count > 0 Then
                Dim boldFont As New Font("Tahoma", 9)
                Dim Lines As Single = bzf.GetHeight(e.Graphics)
                Dim Left As Single = e.MarginBounds.Left
                Dim Top As Single = e.MarginBounds.Top
                ' Unlike the fjv handlers, the header shows only one row column, column 10, after
                ' "Ref-No:".
                e.Graphics.DrawString("" + fjc.Text + " Ref-No: " + fhl.SelectedItems.Item(0).SubItems(10).Text, bzf, Brushes.Black, _
                                      Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Customer:", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines * 1
                e.Graphics.DrawString("Buyer", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                                   Left + 100, Top)
                Top += Lines * 1
                e.Graphics.DrawString("Type: " + fhl.SelectedItems.Item(0).SubItems(12).Text, bzf, Brushes.Black, _
                                      Left, Top)
                e.Graphics.DrawString("Account: " + fhl.SelectedItems.Item(0).SubItems(2).Text, bzf, Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Username: " + fhl.SelectedItems.Item(0).SubItems(11).Text, bzf, Brushes.Black, _
                                                      Left, Top)
                e.Graphics.DrawString("No.: " + fhl.SelectedItems.Item(0).SubItems(3).Text, bzf, Brushes.Black, _
                       Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Service: " + fhl.SelectedItems.Item(0).SubItems(6).Text, bzf, Brushes.Black, _
                                   Left, Top)
                Top += Lines
                ' Because there is no line after the total, Top moves two lines straight from
                ' Total Amount to Payment Method.
                e.Graphics.DrawString("Total Amount: " + FormatCurrency(fhl.SelectedItems.Item(0).SubItems(8).Text), bzf, Brushes.Black, _
                                       Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Method:", bzf, Brushes.Black, _
                       Left, Top)
                Top += Lines * 2
                ' The payment amount comes from txtuternorecs.Text rather than from the row, so
                ' every fhl row prints the same value; non-numeric text there throws into the
                ' Catch and leaves the row in fhl.
                e.Graphics.DrawString("Payment Amount: " + FormatCurrency(txtuternorecs.Text), bzf, Brushes.Black, _
                     Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Status: " + FormatCurrency(fhl.SelectedItems.Item(0).SubItems(9).Text), New Font("Tahoma", 10, FontStyle.Bold), Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Remarks: ", bzf, Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Reference: Document      Page of", New Font("Tahoma", 8, FontStyle.Italic), Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
                ' The footer takes column 5 of the fhl row in the third slot.
                e.Graphics.DrawString(fgu.Text + "/" + fgt.Text + "/" + fhl.SelectedItems.Item(0).SubItems(5).Text + "       1", bzf, Brushes.Black, _
          Left, Top)
                e.Graphics.DrawString("(Underline – Phone, Bold Italic – Original Document)", bzf, Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
            End If
            ' The printed fhl row is removed so later pages move through fhl in order.
            fhl.Items.Remove(fhl.SelectedItems.Item(0))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the same fjv list as fsx_PrintPage but takes its fields from other columns: Title 19,
    ''' Email 6, Name 15, Tel. 8, Address 11 and footer 10. Total, payment amount and status keep
    ''' columns 9, 13 and 16. Both handlers remove row 0 of fjv, so printing through either one uses
    ''' up the same list.
    ''' </summary>
    Private Sub fsy_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles fsy.PrintPage
        Try

            fjv.Select()
            ' Row 0 of fjv is forced into the selection here too; if fsx has already printed and
            ' removed every row, this throws and fsy prints nothing.
            fjv.Items.Item(0).Selected = True
            If fjv.SelectedItems.Count > 0 Then
                Dim boldFont As New Font("Tahoma", 9)
                Dim Lines As Single = bzf.GetHeight(e.Graphics)
                Dim Left As Single = e.MarginBounds.Left
                Dim Top As Single = e.MarginBounds.Top
                e.Graphics.DrawString("" + fjc.Text + " Ref-No: " + fjv.SelectedItems.Item(0).SubItems(1).Text + " " + fjv.SelectedItems.Item(0).SubItems(2).Text, bzf, Brushes.Black, _
                                      Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Customer:", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines * 1
                e.Graphics.DrawString("Buyer", New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, _
                                                   Left + 100, Top)
                Top += Lines * 1
                ' The same Title label as in fsx reads column 19 here, so this handler needs rows
                ' with at least 20 subitems. A shorter row throws into the Catch after the header,
                ' Customer and Buyer lines and is not removed.
                e.Graphics.DrawString("Title: " + fjv.SelectedItems.Item(0).SubItems(19).Text, bzf, Brushes.Black, _
                                      Left, Top)
                e.Graphics.DrawString("Email: " + fjv.SelectedItems.Item(0).SubItems(6).Text, bzf, Brushes.Black, _
                                      Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Name: " + fjv.SelectedItems.Item(0).SubItems(15).Text, bzf, Brushes.Black, _
                                                      Left, Top)
                e.Graphics.DrawString("Tel.: " + fjv.SelectedItems.Item(0).SubItems(8).Text, bzf, Brushes.Black, _
                       Left + 100, Top)
                Top += Lines
                e.Graphics.DrawString("Address: " + fjv.SelectedItems.Item(0).SubItems(11).Text, bzf, Brushes.Black, _
                                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Total Amount: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(9).Text), bzf, Brushes.Black, _
                                       Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Method:", bzf, Brushes.Black, _
                       Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Amount: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(13).Text), bzf, Brushes.Black, _
                     Left, Top)
                Top += Lines * 2
                e.Graphics.DrawString("Payment Status: " + FormatCurrency(fjv.SelectedItems.Item(0).SubItems(16).Text), New Font("Tahoma", 10, FontStyle.Bold), Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Remarks: ", bzf, Brushes.Black, _
                   Left, Top)
                Top += Lines
                e.Graphics.DrawString("Reference: Document      Page of", New Font("Tahoma", 8, FontStyle.Italic), Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
                ' The footer uses column 10 where fsx uses column 11.
                e.Graphics.DrawString(fgu.Text + "/" + fgt.Text + "/" + fjv.SelectedItems.Item(0).SubItems(10).Text + "       1", bzf, Brushes.Black, _
          Left, Top)
                e.Graphics.DrawString("(Underline – Phone, Bold Italic – Original Document)", bzf, Brushes.Black, _
        Left + 100, Top)
                Top += Lines * 1
            End If
            ' Removing the row here also takes it away from fsx, since both handlers share fjv.
            fjv.Items.Remove(fjv.SelectedItems.Item(0))

        Catch ex As Exception
        End Try
    End Sub

#If False Then
    Public Sub zCfTgAjj78IfsNqb1VRD4yFBAzqf5uwHDhe8ptbB42eSzQpwSYVP1l8AxeShKDOccBcK8Rm8kP9CUmBkJtWG9hgSI()

        For i As Integer = 0 To fhl.Items.Count - 1

            cac = bwz.PrinterName

            dbKauq0OBgydeXBcn4ML6gKd88RhIDvUUCugbxqYInSFCG45V3mM4Gbx07CW9jGyldTc2UBpenCiYEb1DlVeRiqN0(fjn.Checked)

        Next
    End Sub
#End If
End Class

' Prints and records receipts taken from the form's list views. The PrintPage handler draws one
' duplicate receipt from the first row of eux and then removes that row, so each printed page uses
' up one row. WriteMerchantTrx does the same for esn, writing a text block to a stream instead.
' doc picks a print routine from the mode code in etm, and every print routine sets bcp from
' azn.PrinterName before calling PrintReceipt with eup.Checked. The fbp text box is shared state:
' "4" means ask before printing, and "0"/"1" is a flag that the alternate routines flip after each
' print.
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    'printing


    Private Sub printdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles fep.PrintPage
        ' Any failure drops to the empty Catch, such as an empty eux (Items(0) throws) or subitem
        ' text that FormatCurrency cannot convert. Nothing more is drawn on the page, and the row
        ' is not removed.
        Try
            eux.Select()
            eux.Items(0).Selected = True
            If eux.SelectedItems.Count > 0 Then
                Dim printfont As New Font("Lucida Console", 9)
                ' Each line advances by the height of the bbs font on this printer's Graphics, so
                ' len * 2 leaves one blank line.
                Dim len As Single = bbs.GetHeight(e.Graphics)

                ' Drawing starts at the top-left of the margins, and the second column sits 100
                ' page units to the right of startx.
                Dim startx As Single = e.MarginBounds.Left
                Dim starty As Single = e.MarginBounds.Top

                ' Subitem indexes are fixed column positions in eux. A row with too few subitems
                ' throws and ends the page through the Catch.
                e.Graphics.DrawString("TILLING: " & eue.Text & "/" & erv.Text & "/" & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, startx, starty)
                starty = starty + len * 2
                e.Graphics.DrawString("VELLABEX DUPLICATE RECEIPT", New Font("Lucida Console", 12, FontStyle.Bold), Brushes.Black, startx + 100, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("SHOP: ", New Font("Lucida Console", 12, FontStyle.Bold), Brushes.Black, startx + 100, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("F.N: " & eux.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, startx, starty)
                e.Graphics.DrawString("A.CODE: " & eux.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, startx + 100, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("A.NAME: " & eux.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, startx, starty)
                e.Graphics.DrawString("VATNO: " & eux.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, startx + 100, starty)
                starty = starty + len * 1
                ' FormatCurrency uses the current culture's currency format and throws on
                ' non-numeric text.
                e.Graphics.DrawString("PIN: " & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text), bbs, Brushes.Black, startx, starty)
                e.Graphics.DrawString("MERCH: " & eux.SelectedItems(0).SubItems(11).Text, bbs, Brushes.Black, startx + 100, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("BRN: " & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text), bbs, Brushes.Black, startx, starty)


                starty = starty + len * 2

                e.Graphics.DrawString("TOT: " & FormatCurrency(eux.SelectedItems(0).SubItems(17).Text), bbs, Brushes.Black, startx, starty)
                starty = starty + len * 2
                e.Graphics.DrawString("(GST INCLUSIVE)", New Font("Lucida Console", 10, FontStyle.Bold), Brushes.Black, startx, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("WE APPRECIATE", bbs, Brushes.Black, startx, starty)
                starty = starty + len * 1
                e.Graphics.DrawString("GOODS SOLD OR SERVICES RENDERED WITHOUT DEFECTS", New Font("Lucida Console", 8, FontStyle.Italic), Brushes.Black, startx + 100, starty)

                starty = starty + len * 1
                e.Graphics.DrawString(erw.Text & "/" & erv.Text & "/" & eux.SelectedItems(0).SubItems(10).Text & "/", bbs, Brushes.Black, startx, starty)
                e.Graphics.DrawString("END", bbs, Brushes.Black, startx + 100, starty)
                starty = starty + len * 1

            End If
            ' Removing the drawn row makes the next PrintPage call print the following row.
            ' HasMorePages is never set, so each print job yields one page.
            eux.Items.Remove(eux.SelectedItems(0))

        Catch ex As Exception

        End Try


    End Sub
#Region "print doc"
    ''' <summary>
    ''' Acts only when subitem 1 of esn's first row is "00"; then etm's code selects the routine.
    ''' MRC and ACT use PrintReceiptDefault, DBT and CSHW42 use PrintReceiptsAlternateA, and TWM
    ''' uses AlternateB, each followed by resetting esm to "00". CSHW18 prints once directly and
    ''' leaves esm alone. Any other code prints nothing, and an empty esn throws here.
    ''' </summary>
    Public Sub doc()
        If Me.esn.Items(0).SubItems(1).Text = "00" Then
            If Me.etm.Text = "MRC" Then
                Me.PrintReceiptDefault()
                Me.esm.Text = "00"
            ElseIf Me.etm.Text = "ACT" Then
                Me.PrintReceiptDefault()
                Me.esm.Text = "00"
            ElseIf Me.etm.Text = "DBT" Then
                Me.PrintReceiptsAlternateA()
                Me.esm.Text = "00"
            ElseIf Me.etm.Text = "TWM" Then
                Me.PrintReceiptsAlternateB()
                Me.esm.Text = "00"
            ElseIf Me.etm.Text = "CSHW42" Then
                Me.PrintReceiptsAlternateA()
                Me.esm.Text = "00"
            ElseIf Me.etm.Text = "CSHW18" Then
                PrintReceiptDirect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs one pass per row of esn, with the bound fixed when the loop starts. With fbp "4" the
    ''' user is asked first. A Yes prints and sets fbp to "0", so later passes print without asking.
    ''' A No skips that pass and asks again on the next one.
    ''' </summary>
    Public Sub PrintSelectedReceipts()
        For i As Integer = 0 To esn.Items.Count - 1
            If Me.fbp.Text = "4" Then
                Dim msd = New PrintDialog()
                Dim nr As Integer = MsgBox("PRINT SELECTED RECEIPTS", MsgBoxStyle.YesNo, "Photo")
                If nr = MsgBoxResult.Yes Then
                    bcp = azn.PrinterName
                    PrintReceipt(eup.Checked)
                    Me.fbp.Text = "0"
                Else
                End If
            Else
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints once per row of esn and flips fbp between "0" and "1" after each print. Starting at
    ''' "0" with three rows, fbp goes 1, 0, 1 and ends at "1". If fbp holds any other value, nothing
    ''' prints and fbp stays unchanged.
    ''' </summary>
    Public Sub PrintReceiptsAlternateA()
        For i As Integer = 0 To esn.Items.Count - 1
            If Me.fbp.Text = "1" Then
                Dim msd = New PrintDialog()
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                Me.fbp.Text = "0"
            ElseIf Me.fbp.Text = "0" Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                Me.fbp.Text = "1"
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loop and toggle as PrintReceiptsAlternateA.
    ''' </summary>
    Public Sub PrintReceiptsAlternateB()
        For i As Integer = 0 To esn.Items.Count - 1
            If Me.fbp.Text = "1" Then
                Dim msd = New PrintDialog()
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                Me.fbp.Text = "0"
            ElseIf Me.fbp.Text = "0" Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                Me.fbp.Text = "1"
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prints once and leaves fbp and esm as they are.
    ''' </summary>
    Public Sub PrintReceiptDirect()
        bcp = azn.PrinterName
        PrintReceipt(eup.Checked)

    End Sub

    ''' <summary>
    ''' Single-print form of PrintSelectedReceipts. With fbp "4" it asks and, on Yes, prints and
    ''' sets fbp to "0"; with any other value it prints at once.
    ''' </summary>
    Public Sub PrintReceiptPrompted()
        If Me.fbp.Text = "4" Then
            Dim msd = New PrintDialog()
            Dim nr As Integer = MsgBox("PRINT SELECTED RECEIPTS", MsgBoxStyle.YesNo, "Photo")
            If nr = MsgBoxResult.Yes Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                Me.fbp.Text = "0"
            Else
            End If
        Else
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Single print that flips fbp between "1" and "0". Any other fbp value prints nothing.
    ''' </summary>
    Public Sub PrintReceiptAlternateC()
        If Me.fbp.Text = "1" Then
            Dim msd = New PrintDialog()
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            Me.fbp.Text = "0"
        ElseIf Me.fbp.Text = "0" Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            Me.fbp.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as PrintReceiptAlternateC.
    ''' </summary>
    Public Sub PrintReceiptAlternateD()
        If Me.fbp.Text = "1" Then
            Dim msd = New PrintDialog()
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            Me.fbp.Text = "0"
        ElseIf Me.fbp.Text = "0" Then
            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)
            Me.fbp.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Like the other routines here, sets bcp from azn.PrinterName just before calling PrintReceipt
    ''' with eup.Checked.
    ''' </summary>
    Public Sub PrintReceiptDefault()
        bcp = azn.PrinterName
        PrintReceipt(eup.Checked)
    End Sub

    'here we are going to pick data from the list view and save it to a trx document
    Protected Sub WriteMerchantTrx(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Selecting row 0 makes it SelectedItems(0). Each call writes and then removes that row,
        ' so repeated calls work through esn from the top. An empty esn throws here, and this
        ' method has no Catch.
        esn.Select()
        esn.Items(0).Selected = True
        If esn.SelectedItems.Count > 0 Then
            ' Write adds no line end, so this label and the MUB text share one line. WriteLine
            ' plus the trailing vbCrLf then leaves a blank line.
            xFileWriter.Write("PMT: " & "MERCHANT PAYMENT")
            xFileWriter.WriteLine("         MUB: " & eue.Text & " " & esn.SelectedItems(0).SubItems(10).Text & vbCrLf)
            'print details here 
            xFileWriter.WriteLine("            " & vbCrLf & vbCrLf)

            ' Fields are written in pairs, with vbCrLf closing each pair so two labels share one
            ' output line.
            xFileWriter.Write("            AMT: " & "RS " & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("            ACC: " & esn.SelectedItems(0).SubItems(4).Text & vbCrLf)
            xFileWriter.Write("          MERCH: " & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("             CT: " & esn.SelectedItems(0).SubItems(2).Text & vbCrLf)
            xFileWriter.Write("            DED: " & esn.SelectedItems(0).SubItems(6).Text)
            ' If FormatCurrency throws here, the earlier fields are already written to the stream
            ' and the row stays in esn.
            xFileWriter.Write("           COMM: " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("            TIP: " & "")
            ' TOTT is taken from the fdi text box rather than from the row.
            xFileWriter.Write("           TOTT: " & FormatCurrency(Me.fdi.Text))
            xFileWriter.Write("          ADMIN: " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("            BNK: " & "")
            xFileWriter.Write("         TOTTPAY: " & "")
            xFileWriter.Write("          TOTDED: " & vbCrLf)
            xFileWriter.Write("          ACTNUM: " & "")
            xFileWriter.Write("          ACTNAM: " & "")
        End If
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub
#End Region
End Class

' Formats receipts as fixed-width text from the first row of a list view and writes them to a
' StreamWriter that the caller supplies. It also drives a printing loop over the rows of eux. Each
' Write method selects row 0, writes its sub-item texts as label and value segments, then removes
' that row, so repeated calls use up the list from the top, one receipt per call. The transfer
' writers read esn together with eue and ezd, and the transaction writer reads eux. The print
' loops copy azn.PrinterName into bcp and call PrintReceipt once per eux row, and the alternating
' variants flip fbp.Text between "1" and "0" on every pass.
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a two-column transfer receipt for the first esn row, where most values appear twice,
    ''' once per column, side by side on the same output line.
    ''' </summary>
    Protected Sub WriteTransferReceipt(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        ' Forcing row 0 to be selected makes SelectedItems(0) below refer to the top row, whatever
        ' the user had selected.
        esn.Items(0).Selected = True

        'One data row is selected
        If (esn.SelectedItems.Count > 0) Then

            ' The format string puts a fixed indent before the header built from eue.Text and
            ' sub-items 5 and 10, and WriteLine ends the header line.
            xFileWriter.WriteLine("                           {0}", eue.Text & esn.SelectedItems(0).SubItems(5).Text & " " & esn.SelectedItems(0).SubItems(10).Text & ")                      " & eue.Text & " " & esn.SelectedItems(0).SubItems(5).Text & ")         " & esn.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("{0}", "")
            ' Write adds no line break, so segments build up on one line until a value ending in
            ' vbNewLine closes it; here both UWE segments and the first FROM segment form one
            ' line.
            xFileWriter.Write("{0}", "UWE: " & esn.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write("{0}", "                     UWE: " & esn.SelectedItems(0).SubItems(12).Text)

            'Write sender rows
            xFileWriter.Write("{0}", "FROM: " & esn.SelectedItems(0).SubItems(2).Text & vbNewLine)
            xFileWriter.Write("{0}", "FROM: " & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(11).Text)

            'write agent details

            xFileWriter.Write("{0}", "TO: " & esn.SelectedItems(0).SubItems(3).Text & vbNewLine)
            ' FormatCurrency converts the text to a number and formats it with the current
            ' culture's currency settings, so sub-items 8 and 9 and ezd.Text must hold numeric
            ' text.
            xFileWriter.Write("{0}", "Principle:   " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", "Commission:   " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text) & vbNewLine)
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", "")
            ' The charge comes from the ezd text box rather than from the row, so every receipt
            ' written while that text is unchanged shows the same charge.
            xFileWriter.Write("{0}", "Charges:   " & FormatCurrency(ezd.Text))
            xFileWriter.Write("{0}", "        " & FormatCurrency(ezd.Text) & "")
            xFileWriter.Write("{0}", "Payout:    " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & "")
            xFileWriter.Write("{0}", "        " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & "")
            xFileWriter.Write("{0}", "              User: ")

        End If

        'Remove row after it is exported
        esn.Items.Remove(esn.SelectedItems(0))


    End Sub

    ''' <summary>
    ''' Writes the same receipt as WriteTransferReceipt plus a final line break, so a receipt
    ''' written next to the same stream starts on its own line.
    ''' </summary>
    Protected Sub WriteTransferReceiptWithNewLine(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        esn.Items(0).Selected = True

        'One data row is selected
        If (esn.SelectedItems.Count > 0) Then

            xFileWriter.WriteLine("                           {0}", eue.Text & esn.SelectedItems(0).SubItems(5).Text & " " & esn.SelectedItems(0).SubItems(10).Text & ")                      " & eue.Text & " " & esn.SelectedItems(0).SubItems(5).Text & ")         " & esn.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("{0}", "")
            xFileWriter.Write("{0}", "UWE: " & esn.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write("{0}", "                     UWE: " & esn.SelectedItems(0).SubItems(12).Text)

            'Write sender rows
            xFileWriter.Write("{0}", "FROM: " & esn.SelectedItems(0).SubItems(2).Text & vbNewLine)
            xFileWriter.Write("{0}", "FROM: " & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(11).Text)

            'write agent details

            xFileWriter.Write("{0}", "TO: " & esn.SelectedItems(0).SubItems(3).Text & vbNewLine)
            xFileWriter.Write("{0}", "Principle:   " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", "Commission:   " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text) & vbNewLine)
            xFileWriter.Write("{0}", "        " & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", "")
            xFileWriter.Write("{0}", "Charges:   " & FormatCurrency(ezd.Text))
            xFileWriter.Write("{0}", "        " & FormatCurrency(ezd.Text) & "")
            xFileWriter.Write("{0}", "Payout:    " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & "")
            xFileWriter.Write("{0}", "        " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text) & "")
            xFileWriter.Write("{0}", "              User: ")
            xFileWriter.Write(vbNewLine)

        End If

        'Remove row after it is exported
        esn.Items.Remove(esn.SelectedItems(0))


    End Sub

    ''' <summary>
    ''' Calls PrintReceipt with the eup check state once per eux row, and the number of passes is
    ''' fixed by the row count when the loop starts.
    ''' </summary>
    Public Sub PrintAlternatingReceipts()


        For i = 0 To eux.Items.Count - 1 Step 1
            ' fbp.Text works as a two-state flag: both branches print the same way and differ only
            ' in the value they leave behind, and a pass where the text is neither "1" nor "0"
            ' prints nothing.
            If (fbp.Text = "1") Then
                Dim ps As PrintDialog
                ps = New PrintDialog()
                bcp = azn.PrinterName

                PrintReceipt(eup.Checked)

                ' Flipping the flag here means that with fbp starting at "1" and three rows, the
                ' passes see "1", "0", "1" and leave fbp at "0".
                fbp.Text = "0"

            ElseIf (fbp.Text = "0") Then

                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)

                fbp.Text = "1"

            End If

        Next


    End Sub

    #If False Then
    Public Sub PrintAllReceipts()


        For i = 0 To eux.Items.Count - 1 Step 1

            bcp = azn.PrinterName

            PrintReceipt(eup.Checked)

        Next


    End Sub
    #End If

    ''' <summary>
    ''' Runs the same loop as PrintAlternatingReceipts, with the same toggling of fbp.Text.
    ''' </summary>
    Public Sub PrintAlternatingTransactionReceipts()


        For i = 0 To eux.Items.Count - 1 Step 1
            If (fbp.Text = "1") Then
                Dim ps As PrintDialog
                ps = New PrintDialog()
                bcp = azn.PrinterName

                PrintReceipt(eup.Checked)

                fbp.Text = "0"

            ElseIf (fbp.Text = "0") Then

                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)

                fbp.Text = "1"

            End If

        Next


    End Sub
    ''' <summary>
    ''' Prints once per eux row with no flag, and bcp is refreshed from azn.PrinterName before each
    ''' call.
    ''' </summary>
    Public Sub PrintAllTransactionReceipts()


        For i = 0 To eux.Items.Count - 1 Step 1

            bcp = azn.PrinterName

            PrintReceipt(eup.Checked)

        Next


    End Sub

    ''' <summary>
    ''' Writes a single-column transaction receipt for the first eux row, labelling sub-items 1
    ''' through 19 except 3 and 15, then removes that row.
    ''' </summary>
    Protected Sub WriteTransactionReceipt(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        eux.Select()
        eux.Items(0).Selected = True

        'One data row is selected
        If (eux.SelectedItems.Count > 0) Then

            ' ChrW(34) is the double-quote character, so the header holds a quoted x between
            ' sub-item 13 and sub-items 1 and 2.
            xFileWriter.WriteLine("{0}", "                          " & eue.Text & " " & eux.SelectedItems(0).SubItems(13).Text & " " & ChrW(34) & "x" & ChrW(34) & " - " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text & ")")
            xFileWriter.WriteLine("{0}", "")
            xFileWriter.Write("{0}", "AGENT           :  " & eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "ACCOUNT NO  :  " & eux.SelectedItems(0).SubItems(5).Text & vbNewLine)
            xFileWriter.Write("{0}", "SENDER NAME:   " & eux.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", "    RECEIVER NAME:   " & eux.SelectedItems(0).SubItems(7).Text & vbNewLine)
            xFileWriter.Write("{0}", "PAYOUT         : " & eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("{0}", "    PRINCIPAL : " & eux.SelectedItems(0).SubItems(9).Text & vbNewLine)
            xFileWriter.Write("{0}", "     COMMISSION       : " & eux.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.Write("{0}", "ACCOUNT NUMBER  :  " & eux.SelectedItems(0).SubItems(11).Text & vbNewLine)
            xFileWriter.Write("{0}", "UWE:             " & eux.SelectedItems(0).SubItems(12).Text)
            xFileWriter.Write("{0}", "SERVICE CHARGE : " & eux.SelectedItems(0).SubItems(14).Text & vbNewLine)
            ' Only PAYIN and PROFIT go through FormatCurrency; the other amounts are written as
            ' the row text shows them.
            xFileWriter.Write("{0}", "PAYIN        :  " & FormatCurrency(eux.SelectedItems(0).SubItems(18).Text))
            xFileWriter.Write("{0}", "    MANUAL INPUT : " & eux.SelectedItems(0).SubItems(16).Text & vbNewLine)
            xFileWriter.Write("{0}", "")
            xFileWriter.Write("{0}", "    PROFIT          :  " & FormatCurrency(eux.SelectedItems(0).SubItems(17).Text) & "")
            ' WriteLine ends the PROFIT and RECEIPT line, and the dashed rule that follows
            ' separates this receipt from the next.
            xFileWriter.WriteLine("{0}", "RECEIPT           :  " & eux.SelectedItems(0).SubItems(19).Text & "")
            xFileWriter.Write("{0}", "--------------------------------------------------------------------------------------------------------------------------------------------------------")

        End If

        'Remove row after it is exported
        eux.Items.Remove(eux.SelectedItems(0))


    End Sub

End Class

' Prints transaction receipts from the form's grid and hands queued print jobs to the form's
' receipt-printing routines. The PrintPage handler lays out one receipt from the first grid row on
' a single page and then removes that row, so each later print job takes the next row. The Cetak
' methods read the queue status held in lblStatusAntrian and copy the printer name from
' mPrinterSetting into strPrinter. They then call one of several print routines with the receipt
' checkbox state. Some ask for confirmation first, and some flip the status between two Base64
' literal values so that successive calls alternate routines; mPrinterSetting and mRecordFont must
' be set before any of this runs.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies the printer name copied into strPrinter before each print call. The Cetak methods
    ''' read it with no null check and no Try, so it must be assigned before any of them runs.
    ''' </summary>
    Private mPrinterSetting As PrinterSettings

    ''' <summary>
    ''' Base font for most receipt lines and the source of lineHeight, the unit for every vertical
    ''' step in PrintPage. If it is Nothing, PrintPage fails at the first use and the catch shows
    ''' the error.
    ''' </summary>
    Private mRecordFont As Font

    ''' <summary>
    ''' Shared between the Cetak methods and the routines they call. It is overwritten with the
    ''' current printer name just before each call.
    ''' </summary>
    Private strPrinter As String

    ''' <summary>
    ''' Lays out one receipt for the first row of grdTransanction in two columns: the left one at
    ''' the margin and the right one 100 units further, which is one inch in the default printer
    ''' units. topMargin advances by multiples of lineHeight, and HasMorePages is never set, so each
    ''' print job yields one page.
    ''' </summary>
    Private Sub printTransactionList_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printTransactionList.PrintPage

        Try
            ' Selecting item 0 forces the first row to be printed, whatever the user had selected.
            ' On an empty grid this index throws and the catch reports it.
            grdTransanction.Select()
            grdTransanction.Items.Item(0).Selected = True

            If grdTransanction.SelectedItems.Count > 0 Then
                Dim fontcourierne As New Font(Encoding.UTF8.GetString(Convert.FromBase64String("Q291cmllciBOZXc=")), 9)
                ' Every row step below is a multiple of this height. For example, with lineHeight
                ' 15 and a top margin of 100, the header sits at 100, the first title at 130, the
                ' second at 160, and the Date row at 175, with each following pair of fields 15
                ' lower.
                Dim lineHeight As Single = mRecordFont.GetHeight(e.Graphics)
                Dim leftMargin As Single = e.MarginBounds.Left
                Dim topMargin As Single = e.MarginBounds.Top

                ' The header line is the store name from txtNamaToko followed by subitem 11 of the
                ' row, each preceded by a Base64 literal separator.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & txtNamaToko.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) _
                          & grdTransanction.SelectedItems(0).SubItems(11).Text, mRecordFont, Brushes.Black,
                                      leftMargin, topMargin)
                topMargin = (topMargin + (lineHeight * 2.0))

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VFJBTlNBS1NJIFBFTUJBWUFSQU4=")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 2.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VFJBTlNBS1NJIFBFTUJBWUFSQU4=")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                ' From here each line pairs a left field with a right field at leftMargin + 100.
                ' The subitem indices (10, 14, 4, 6, 5, 15 and 16 to 19) fix which grid columns
                ' appear on the receipt, so reordering the grid columns changes the receipt.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("RGF0ZTog")) & grdTransanction.SelectedItems(0).SubItems(10).Text, mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("TWVqYTog")) & grdTransanction.SelectedItems(0).SubItems(14).Text, mRecordFont, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("SUQgdHJhbnNhazogNA==")) & grdTransanction.SelectedItems(0).SubItems(4).Text, mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UmVmZXJlbnNpOiA=")) & grdTransanction.SelectedItems(0).SubItems(6).Text, mRecordFont, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("SUQgUGVsYW5nZ2FuOiA=")) & grdTransanction.SelectedItems(0).SubItems(5).Text, mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("U3RhZmY6IA==")) & grdTransanction.SelectedItems(0).SubItems(15).Text, mRecordFont, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UmVrYW5pbmc6IA==")) & grdTransanction.SelectedItems(0).SubItems(16).Text, mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UHVsc2E6IA==")) & grdTransanction.SelectedItems(0).SubItems(17).Text, mRecordFont, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("S0VSQVRJTjo=")) & grdTransanction.SelectedItems(0).SubItems(18).Text, mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UERQTTog")) & grdTransanction.SelectedItems(0).SubItems(19).Text, mRecordFont, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                ' FormatCurrency first converts the subitem text to a number. Non-numeric text
                ' throws, which stops drawing through the catch and leaves the row in the grid.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("SnVtbGFoIEJheWFy")) & FormatCurrency(grdTransanction.SelectedItems(0).SubItems(7).Text), mRecordFont, Brushes.Black, leftMargin, topMargin)

                topMargin = topMargin + (lineHeight * 2.0)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UmVmZXJlbnNpIFNLUyA6IA==")) & FormatCurrency(grdTransanction.SelectedItems(0).SubItems(12).Text), mRecordFont, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (lineHeight * 2.0)

                ' This amount uses a larger bold font, but the step after it is still one
                ' lineHeight of mRecordFont.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("UHJvZHVrIExhaW4gOiA=")) & FormatCurrency(grdTransanction.SelectedItems(0).SubItems(13).Text), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("Q291cmllciBOZXc=")), 10, FontStyle.Bold), Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + lineHeight

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("VEVSSU1BIEtBU0lI")), mRecordFont, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (lineHeight * 1.0)

                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("S2VwdWFzYW5uYSwgY2V0YWsga3VhbmcgZWxla3Ryb2Fr")), New Font(Encoding.UTF8.GetString(Convert.FromBase64String("Q291cmllciBOZXc=")), 8, FontStyle.Italic), Brushes.Black, leftMargin + 100, topMargin)

                topMargin = topMargin + (lineHeight * 1.0)
                ' The footer joins lblHost, lblcdhostname and the row's subitem 10 with Base64
                ' literal separators.
                e.Graphics.DrawString(lblHost.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & lblcdhostname.Text & Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) & grdTransanction.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), mRecordFont, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), mRecordFont, Brushes.Black, leftMargin + 100, topMargin)

                topMargin = topMargin + (lineHeight * 1.0)
            End If

            ' Removing the printed row after drawing is what moves the queue forward, so the next
            ' print of this document draws what was the second row. An exception anywhere above
            ' skips this line, and the row stays.
            grdTransanction.Items.Remove(grdTransanction.SelectedItems(0))
        Catch ex As Exception
            ' Any failure is shown in a warning box, and the page is printed with whatever had
            ' been drawn so far.
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Runs once per entry in lstAntrian. While the status label holds the value tested here, each
    ''' pass asks Yes/No before printing. A Yes prints and sets the label to a different value, so
    ''' later passes take the Else branch and print without asking. A No leaves the label unchanged,
    ''' so the next pass asks again.
    ''' </summary>
    Sub CetakHasil()

        For x As Integer = 0 To lstAntrian.Items.Count - 1


            If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then

                Dim printQueue As PrintDialog = New PrintDialog()

                ' The prompt and the title are Base64 literals, and only a Yes result leads to
                ' printing.
                Dim result As MsgBoxResult = MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("UHJpbnQgVHJhbnNha3NpID8NClBpbGloIFRNUiBkYW4gUHJlc3MgT2sgcGFkYSBwb3N0IGxheWFyIFRNUiwgc2V0ZWxhaCBpdHUgY2xvc2UgdG1yIHlhbmcgdGVydXNh")),
                                                    MsgBoxStyle.YesNo,
                                                    Encoding.UTF8.GetString(Convert.FromBase64String("Sm9iIFByaW50aW5n")))

                If result = MsgBoxResult.Yes Then
                    ' The name is refreshed before every call, so the routine called next sees
                    ' whichever printer mPrinterSetting holds at that moment.
                    strPrinter = mPrinterSetting.PrinterName
                    CetakBonKwitansiBatchNocheckTMR(chkCetakKwitansi.Checked)
                    lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
                End If
            Else

                strPrinter = mPrinterSetting.PrinterName
                CetakBonKwitansiBatchNocheckTMR(chkCetakKwitansi.Checked)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Alternates between two routines on each pass over lstAntrian by flipping the status label
    ''' between two values. For example, with three entries and the label starting at the first
    ''' value, pass one prints via CetakBonKwitansiBatchNocheck and flips, pass two prints via the
    ''' TMR variant and flips back, and pass three uses Nocheck again. If the label holds neither
    ''' value, nothing prints.
    ''' </summary>
    Sub cetakhasil1()
        For x As Integer = 0 To lstAntrian.Items.Count - 1
            If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim printQueue As PrintDialog = New PrintDialog()
                strPrinter = mPrinterSetting.PrinterName
                CetakBonKwitansiBatchNocheck(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
            ElseIf lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
                strPrinter = mPrinterSetting.PrinterName
                CetakBonKwitansiBatchNocheckTMR(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")).ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same alternation as cetakhasil1, calling PrintLastTransactionTMR for the first
    ''' status value and PrintLastTransactionTMR2 for the second.
    ''' </summary>
    Sub CetakHasil3()

        For x As Integer = 0 To lstAntrian.Items.Count - 1
            If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim printQueue As PrintDialog = New PrintDialog()
                strPrinter = mPrinterSetting.PrinterName
                PrintLastTransactionTMR(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
            ElseIf lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
                strPrinter = mPrinterSetting.PrinterName
                PrintLastTransactionTMR2(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")).ToString
            End If
        Next
    End Sub


    ''' <summary>
    ''' Prints once per lstAntrian entry with PrintLastTransactionTMR3, without reading or changing
    ''' the status label.
    ''' </summary>
    Sub CetakHasil333()

        For x As Integer = 0 To lstAntrian.Items.Count - 1
            strPrinter = mPrinterSetting.PrinterName
            PrintLastTransactionTMR3(chkCetakKwitansi.Checked)
        Next
    End Sub

    ''' <summary>
    ''' A single-shot form of CetakHasil for PrintLastQuestCheckTMR. It asks first only when the
    ''' label holds the tested value, and a Yes changes the label so the next call prints directly.
    ''' A No prints nothing.
    ''' </summary>
    Sub cetakhasill()
        If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
            Dim printQueue As PrintDialog = New PrintDialog()

            Dim result As MsgBoxResult = MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("UHJpbnQgVHJhbnNha3NpID8NClBpbGloIFRNUiBkYW4gUHJlc3MgT2sgcGFkYSBwb3N0IGxheWFyIFRNUiwgc2V0ZWxhaCBpdHUgY2xvc2UgdG1yIHlhbmcgdGVydXNh")),
                                                MsgBoxStyle.YesNo,
                                                Encoding.UTF8.GetString(Convert.FromBase64String("Sm9iIFByaW50aW5n")))

            If result = MsgBoxResult.Yes Then
                strPrinter = mPrinterSetting.PrinterName
                PrintLastQuestCheckTMR(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
            End If
        Else
            strPrinter = mPrinterSetting.PrinterName
            PrintLastQuestCheckTMR(chkCetakKwitansi.Checked)
        End If
    End Sub
    ''' <summary>
    ''' A single-shot toggle: each call prints with one of two routines and flips the label, so
    ''' consecutive calls alternate between PrintLastQuestCheckTMR2 and PrintLastQuestCheckTMR. A
    ''' label holding neither value prints nothing.
    ''' </summary>
    Sub CetakHasil8()
        If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printQueue As PrintDialog = New PrintDialog()

            strPrinter = mPrinterSetting.PrinterName
            PrintLastQuestCheckTMR2(chkCetakKwitansi.Checked)
            lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
        ElseIf lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            strPrinter = mPrinterSetting.PrinterName
            PrintLastQuestCheckTMR(chkCetakKwitansi.Checked)
            lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")).ToString
        End If


    End Sub


    ''' <summary>
    ''' The same single-shot toggle, alternating CetakStrukDirectTMR2 and CetakStrukDirectTMR across
    ''' consecutive calls.
    ''' </summary>
    Sub CetakHasil9()

        If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Dim printQueue As PrintDialog = New PrintDialog()
            strPrinter = mPrinterSetting.PrinterName
            CetakStrukDirectTMR2(chkCetakKwitansi.Checked)
            lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString

        ElseIf lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

            strPrinter = mPrinterSetting.PrinterName
            CetakStrukDirectTMR(chkCetakKwitansi.Checked)
            lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")).ToString
        End If

    End Sub

    ''' <summary>
    ''' Follows the same confirm-then-print flow as cetakhasill but calls PrintLastTransactionXtra
    ''' in both branches, so the status only decides whether the user is asked first.
    ''' </summary>
    Sub cetakhasil10()
        If lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
            Dim printQueue As PrintDialog = New PrintDialog()

            Dim result As MsgBoxResult = MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("UHJpbnQgVHJhbnNha3NpID8NClBpbGloIFRNUiBkYW4gUHJlc3MgT2sgcGFkYSBwb3N0IGxheWFyIFRNUiwgc2V0ZWxhaCBpdHUgY2xvc2UgdG1yIHlhbmcgdGVydXNh")),
                                                MsgBoxStyle.YesNo,
                                                Encoding.UTF8.GetString(Convert.FromBase64String("Sm9iIFByaW50aW5n")))

            If result = MsgBoxResult.Yes Then
                strPrinter = mPrinterSetting.PrinterName
                PrintLastTransactionXtra(chkCetakKwitansi.Checked)
                lblStatusAntrian.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA==")).ToString
            End If
        Else
            strPrinter = mPrinterSetting.PrinterName
            PrintLastTransactionXtra(chkCetakKwitansi.Checked)
        End If

    End Sub


End Class

' Prints receipts, one row at a time, from two list views. Each PrintPage handler marks the first
' row as selected and draws its sub-item texts in two columns, at the left margin and 100 units to
' its right. It then removes that row, so the next page starts with the next row. The nd, ndAsk,
' togdlg and related routines choose among the printspooler routines using the text of lblpritot
' as a state flag ("0", "1" or "4"). Before each printspooler call they copy the printer name into
' cac.
Imports agsXMPP
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class Frmtrx1
    ''' <summary>
    ''' Source of the printer name that every dispatch routine copies into cac before calling a
    ''' printspooler routine.
    ''' </summary>
    Dim bwz As PrinterSettings
    ''' <summary>
    ''' Body font for the receipt lines; its height on the page's Graphics also sets the line
    ''' spacing in both PrintPage handlers.
    ''' </summary>
    Dim bzf As New Font("Arial", 9)
    ''' <summary>
    ''' Holds the printer name taken from bwz, written just before each printspooler call.
    ''' </summary>
    Dim cac As String

#If False Then
    ''' <summary>
    ''' Draws one receipt from the first customer row, then removes that row. HasMorePages is never
    ''' set, so each PrintPage event yields one page. If the list is empty, Items(0) throws and the
    ''' Catch ends the handler with nothing drawn. If FormatCurrency gets non-numeric text, it
    ''' throws partway through drawing, and the row is not removed.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Try
            ' Selecting item 0 makes SelectedItems(0) the first row, so the Count check below
            ' passes whenever Items(0) exists.
            Me.lvwCustomers.Select()
            Me.lvwCustomers.Items(0).Selected = True
            If Me.lvwCustomers.SelectedItems.Count > 0 Then
                Dim regularFont As New Font("courrier", 9)

                Dim fontHeight As Single
                Dim leftMargin As Single
                Dim topMargin As Single
                fontHeight = bzf.GetHeight(e.Graphics)
                leftMargin = e.MarginBounds.Left - 0
                topMargin = e.MarginBounds.Top
                e.Graphics.DrawString("NO." & Me.lblstrantid.Text & " " & Me.lvwCustomers.SelectedItems(0).SubItems(10).Text, bzf, Brushes.Black, leftMargin, topMargin)
                ' Spacing accumulates in multiples of fontHeight. With fontHeight of 14, the steps
                ' 2+1+1+1+1+2+2+2+1+1 put the date line at top+196.
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("DO NOT ACCEPTED", New Font("courrier", 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
                e.Graphics.DrawString("" & vbNullString, New Font("courrier", 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
                e.Graphics.DrawString("" & Me.lvwCustomers.SelectedItems(0).SubItems(2).Text + Me.lvwCustomers.SelectedItems(0).SubItems(15).Text, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & Me.lvwCustomers.SelectedItems(0).SubItems(3).Text, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & Me.lvwCustomers.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & Me.lvwCustomers.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & Me.lvwCustomers.SelectedItems(0).SubItems(14).Text, bzf, Brushes.Black, leftMargin, topMargin)
                ' Second column of this row: sub-item 8 as currency, such as "1234.5" shown in the
                ' system currency format.
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwCustomers.SelectedItems(0).SubItems(8).Text), bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("", bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwCustomers.SelectedItems(0).SubItems(13).Text), bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                ' Sub-item 9 is the only amount drawn in the larger bold font.
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwCustomers.SelectedItems(0).SubItems(9).Text), New Font("courrier", 10, FontStyle.Bold), Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & vbNullString, bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + fontHeight
                ' Footer line joins the service date, time and sub-item 5 with slashes.
                e.Graphics.DrawString(Me.lblsrvDate.Text & "/" & Me.lblTime.Text & "/" & Me.lvwCustomers.SelectedItems(0).SubItems(5).Text & "" & vbNullString, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & vbNullString, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
            End If
            ' Removing the printed row lets the next print job start on the following row. This
            ' line is skipped if an exception occurred above.
            Me.lvwCustomers.Items.Remove(Me.lvwCustomers.SelectedItems(0))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the customer receipt, but read from lvwI with other sub-item indexes. The
    ''' header joins the transaction id, time and sub-items 1 and 2.
    ''' </summary>
    Private Sub PrintDocument32_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument32.PrintPage
        Try
            Me.lvwI.Select()
            Me.lvwI.Items(0).Selected = True
            If Me.lvwI.SelectedItems.Count > 0 Then
                Dim regularFont As New Font("Arial", 9)

                Dim fontHeight As Single
                Dim leftMargin As Single
                Dim topMargin As Single
                fontHeight = bzf.GetHeight(e.Graphics)
                leftMargin = e.MarginBounds.Left - 0
                topMargin = e.MarginBounds.Top
                e.Graphics.DrawString("NO." & Me.lblstrantid.Text & "/" & Me.lblTime.Text & "/" & Me.lvwI.SelectedItems(0).SubItems(1).Text & " " & Me.lvwI.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("" & vbNullString, New Font("courrier", 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
                e.Graphics.DrawString("" & vbNullString, New Font("courrier", 12, FontStyle.Bold), Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
                e.Graphics.DrawString("" & Me.lvwI.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & Me.lvwI.SelectedItems(0).SubItems(19).Text, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & Me.lvwI.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & Me.lvwI.SelectedItems(0).SubItems(11).Text, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & Me.lvwI.SelectedItems(0).SubItems(5).Text, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwI.SelectedItems(0).SubItems(6).Text), bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("", bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwI.SelectedItems(0).SubItems(13).Text), bzf, Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + (fontHeight * 2)
                ' Sub-item 16 is the amount in bold here, in the same place sub-item 9 takes on
                ' the customer receipt.
                e.Graphics.DrawString("" & FormatCurrency(Me.lvwI.SelectedItems(0).SubItems(16).Text), New Font("courrier", 10, FontStyle.Bold), Brushes.Black, leftMargin, topMargin)
                topMargin = topMargin + fontHeight
                e.Graphics.DrawString("" & vbNullString, bzf, Brushes.Black, leftMargin, topMargin)

                topMargin = topMargin + fontHeight
                e.Graphics.DrawString(Me.lblsrvDate.Text & "/" & Me.lblTime.Text & "/" & Me.lvwI.SelectedItems(0).SubItems(10).Text & "" & vbNullString, bzf, Brushes.Black, leftMargin, topMargin)
                e.Graphics.DrawString("" & vbNullString, bzf, Brushes.Black, leftMargin + 100, topMargin)
                topMargin = topMargin + (fontHeight * 1)
            End If
            ' Takes off the lvwI row just drawn, so repeated print jobs work through the list from
            ' the top.
            Me.lvwI.Items.Remove(Me.lvwI.SelectedItems(0))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the first customer row's sub-item 1 reads "00". When txtprntid2 is empty, it
    ''' runs nd1 and sets lblstrTID to "00". With no rows, Items(0) throws, and nothing here catches
    ''' it.
    ''' </summary>
    Sub nd()

        If Me.lvwCustomers.Items(0).SubItems(1).Text = "00" Then
            If Me.txtprntid2.Text = "" Then
                nd1()
                Me.lblstrTID.Text = "00"
            ElseIf Me.txtprntid2.Text = "" Then
                nd2()
                Me.lblstrTID.Text = "00"
            ElseIf Me.txtprntid2.Text = "" Then
                nd3()
                Me.lblstrTID.Text = "00"
            ElseIf Me.txtprntid2.Text = "" Then
                nd4()
                Me.lblstrTID.Text = "00"
            ElseIf Me.txtprntid2.Text = "" Then
                nd3()
                Me.lblstrTID.Text = "00"
            ElseIf Me.txtprntid2.Text = "" Then
                nd6()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs one printspooler call per customer row; i is not used inside. VB evaluates the loop
    ''' bound once, so rows removed while printing do not shorten the loop.
    ''' </summary>
    Sub ndAsk()
        For i As Integer = 0 To Me.lvwCustomers.Items.Count - 1 Step 1
            ' State "4" asks before printing. A Yes sets the flag to "0", so later rows print
            ' without asking. A No leaves "4", so the question repeats for the next row.
            If Me.lblpritot.Text = "4" Then
                Dim pd As New System.Windows.Forms.PrintDialog()
                If MsgBox("Print receipt for Customer ?", vbYesNo, "") = vbYes Then
                    cac = bwz.PrinterName
                    printspooler(Me.txtisuue1.Checked)
                    Me.lblpritot.Text = "0"
                End If

            Else
                cac = bwz.PrinterName
                printspooler(Me.txtisuue1.Checked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Alternates two printspooler routines across the rows. Starting from "0" with three rows, the
    ''' calls go printspooler, printspooler2, printspooler, and the flag ends as "1". Any other flag
    ''' value prints nothing.
    ''' </summary>
    Sub nd3()

        For i As Integer = 0 To Me.lvwCustomers.Items.Count - 1 Step 1
            If Me.lblpritot.Text = "1" Then
                Dim pd As New System.Windows.Forms.PrintDialog()
                cac = bwz.PrinterName
                printspooler2(Me.txtisuue1.Checked)
                Me.lblpritot.Text = "0"
            ElseIf Me.lblpritot.Text = "0" Then
                cac = bwz.PrinterName
                printspooler(Me.txtisuue1.Checked)
                Me.lblpritot.Text = "1"
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same alternation as nd3, but with printspooler4 for state "0" and printspooler3 for state
    ''' "1".
    ''' </summary>
    Sub nd4()

        For i As Integer = 0 To Me.lvwCustomers.Items.Count - 1 Step 1

            If Me.lblpritot.Text = "1" Then
                Dim pd As New System.Windows.Forms.PrintDialog()
                cac = bwz.PrinterName
                printspooler3(Me.txtisuue1.Checked)
                Me.lblpritot.Text = "0"
            ElseIf Me.lblpritot.Text = "0" Then
                cac = bwz.PrinterName
                printspooler4(Me.txtisuue1.Checked)
                Me.lblpritot.Text = "1"
            End If

        Next

    End Sub

    ''' <summary>
    ''' Calls printspooler6 once per customer row, whatever the flag state.
    ''' </summary>
    Sub nd6()

        For i As Integer = 0 To Me.lvwCustomers.Items.Count - 1 Step 1
            cac = bwz.PrinterName
            printspooler6(Me.txtisuue1.Checked)
        Next

    End Sub

    ''' <summary>
    ''' Single-call form of ndAsk using printspooler100. State "4" asks first and clears the flag to
    ''' "0" on Yes; any other state prints without asking.
    ''' </summary>
    Sub alldlg()

        If Me.lblpritot.Text = "4" Then

            Dim pd As New System.Windows.Forms.PrintDialog()
            If MsgBox("Print receipt for Customer ?", vbYesNo, "") = vbYes Then
                cac = bwz.PrinterName
                printspooler100(Me.txtisuue1.Checked)
                Me.lblpritot.Text = "0"
            End If

        Else
            cac = bwz.PrinterName
            printspooler100(Me.txtisuue1.Checked)

        End If

    End Sub

    ''' <summary>
    ''' One step of the toggle: "1" runs printspooler101 and sets "0", and "0" runs printspooler100
    ''' and sets "1". Other values do nothing. Successive calls therefore alternate the two
    ''' routines.
    ''' </summary>
    Sub togdlg()

        If Me.lblpritot.Text = "1" Then
            Dim pd As New System.Windows.Forms.PrintDialog()
            cac = bwz.PrinterName
            printspooler101(Me.txtisuue1.Checked)
            Me.lblpritot.Text = "0"
        ElseIf Me.lblpritot.Text = "0" Then
            cac = bwz.PrinterName
            printspooler100(Me.txtisuue1.Checked)
            Me.lblpritot.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' Same toggle as togdlg, with printspooler102 for state "1" and printspooler103 for state "0".
    ''' </summary>
    Sub togdlg2()

        If Me.lblpritot.Text = "1" Then
            Dim pd As New System.Windows.Forms.PrintDialog()
            cac = bwz.PrinterName
            printspooler102(Me.txtisuue1.Checked)
            Me.lblpritot.Text = "0"
        ElseIf Me.lblpritot.Text = "0" Then
            cac = bwz.PrinterName
            printspooler103(Me.txtisuue1.Checked)
            Me.lblpritot.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' Always calls printspoolerEnt once, with no check of the lblpritot flag.
    ''' </summary>
    Sub mEnt()
        cac = bwz.PrinterName
        printspoolerEnt(Me.txtisuue1.Checked)
    End Sub
#End If
End Class

' Drives receipt and report printing for the transactions list. Each public routine copies
' PrintDoc2's printer name into prnpath, then calls a print or save routine picked by the text of
' cbxprinttype. The per-row routines flip that text between "0" and "1" so rows alternate layouts,
' while "4" makes printing wait for a Yes/No prompt. The two writer routines format the top row of
' lvTransactions into a StreamWriter and then remove it, so repeated calls work down the list.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every routine reads PrinterName from this into prnpath just before calling a print routine.
    ''' </summary>
    Private PrintDoc2 As PrinterSettings
    Dim prnpath As String

    Public Sub printdoc2_EndPrint()
        ' Runs once per row. With mode "4", each row prompts until the first Yes, which prints and
        ' drops the mode to "0". Later rows then print through the Else branch with no prompt.
        ' Answering No keeps "4", so the next row prompts again.
        For K = 0 To lvTransactions.Items.Count - 1
            If (cbxprinttype.Text = "4") Then
                Dim pd = New PrintDialog
                If (MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes) Then
                    prnpath = PrintDoc2.PrinterName
                    Call Print(btnPrintE_Recpt.Checked)
                    cbxprinttype.Text = "0"
                End If
            Else
                prnpath = PrintDoc2.PrinterName
                Call Print(btnPrintE_Recpt.Checked)
            End If
        Next
    End Sub
    Public Sub printdoc3_EndPrint()
        For K = 0 To lvTransactions.Items.Count - 1
            If (cbxprinttype.Text = "1") Then
                Dim pd = New PrintDialog
                prnpath = PrintDoc2.PrinterName
                Call Print68MMsingleline(btnPrintE_Recpt.Checked)
                cbxprinttype.Text = "0"
            ElseIf (cbxprinttype.Text = "0") Then
                prnpath = PrintDoc2.PrinterName
                Call Print(btnPrintE_Recpt.Checked)
                cbxprinttype.Text = "1"
            End If
        Next
    End Sub
    Public Sub PrintReceiptE_SL66MM()
        ' The same alternation with the 66MM routines: "1" gives single-line, and "0" gives the
        ' standard layout.
        For K = 0 To lvTransactions.Items.Count - 1
            If (cbxprinttype.Text = "1") Then
                Dim pd = New PrintDialog
                prnpath = PrintDoc2.PrinterName
                Call Print66MMSingleLine(btnPrintE_Recpt.Checked)
                cbxprinttype.Text = "0"
            ElseIf (cbxprinttype.Text = "0") Then
                prnpath = PrintDoc2.PrinterName
                Call Print66MM(btnPrintE_Recpt.Checked)
                cbxprinttype.Text = "1"
            End If
        Next
    End Sub
    Public Sub PrintReceiptV_SL66MM()
        ' Prints once per row with no mode check and leaves cbxprinttype unchanged.
        For K = 0 To lvTransactions.Items.Count - 1
            prnpath = PrintDoc2.PrinterName
            Call PrintReport(btnPrintE_Recpt.Checked)
        Next
    End Sub
    Public Sub PrintmtReports_A4()
        ' Runs once per call, not per row. Mode "4" prints only after a Yes and resets to "0".
        If (cbxprinttype.Text = "4") Then
            Dim pd = New PrintDialog
            If (MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes) Then
                prnpath = PrintDoc2.PrinterName
                Call SaveReportA4(btnPrintE_Recpt.Checked)
                cbxprinttype.Text = "0"
            End If
        Else
            prnpath = PrintDoc2.PrinterName
            Call SaveReportA4(btnPrintE_Recpt.Checked)
        End If
    End Sub
    Public Sub PrintmtReports_68MM()
        ' Each call flips the mode. "1" saves the 68MM report and sets "0", "0" saves the A4
        ' report and sets "1", and any other text does nothing.
        If (cbxprinttype.Text = "1") Then
            Dim pd = New PrintDialog
            prnpath = PrintDoc2.PrinterName
            Call SaveReport68MM(btnPrintE_Recpt.Checked)
            cbxprinttype.Text = "0"
        ElseIf (cbxprinttype.Text = "0") Then
            prnpath = PrintDoc2.PrinterName
            Call SaveReportA4(btnPrintE_Recpt.Checked)
            cbxprinttype.Text = "1"
        End If
    End Sub
    Public Sub PrintmtReports_66MM()
        If (cbxprinttype.Text = "1") Then
            Dim pd = New PrintDialog
            prnpath = PrintDoc2.PrinterName
            Call SaveReport66MM(btnPrintE_Recpt.Checked)
            cbxprinttype.Text = "0"
        ElseIf (cbxprinttype.Text = "0") Then
            prnpath = PrintDoc2.PrinterName
            Call SaveReport66MMSingleLine(btnPrintE_Recpt.Checked)
            cbxprinttype.Text = "1"
        End If
    End Sub
    Public Sub PrintReportCopy()
        prnpath = PrintDoc2.PrinterName
        Call PrintCopy(btnPrintE_Recpt.Checked)
    End Sub
    Protected Sub WriteReceiptToFile(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Needs at least one row, because Items(0) throws ArgumentOutOfRangeException on an empty
        ' list before anything is written.
        lvTransactions.Select()
        lvTransactions.Items(0).Selected = True
        If lvTransactions.SelectedItems.Count > 0 Then
            ' Uses the business name plus column 10, the address, columns 2, 15 and 14, then 3 and
            ' 6. Columns 8, 13 and 9 are currency-formatted, and FormatCurrency throws
            ' InvalidCastException on non-numeric text.
            xFileWriter.WriteLine("", "" & lblBusinessName.Text & " " & lvTransactions.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("", "" & lblAddress.Text & "")
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(2).Text & lvTransactions.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(14).Text & vbCrLf)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("", vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "")
        End If
        ' The removal sits outside the If, so the written row is consumed and the next call sees
        ' the following row at index 0.
        lvTransactions.Items.Remove(lvTransactions.SelectedItems(0))
    End Sub
    Protected Sub WriteReceiptToFileDoubleTitle(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lvTransactions.Select()
        ' Same layout as WriteReceiptToFile, except the address is written twice on one line and a
        ' closing line break ends the receipt.
        lvTransactions.Items(0).Selected = True
        If lvTransactions.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("", "" & lblBusinessName.Text & " " & lvTransactions.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("", "" & lblAddress.Text & lblAddress.Text & "")
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(2).Text & lvTransactions.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(14).Text & vbCrLf)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("", "" & lvTransactions.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("", "" & FormatCurrency(lvTransactions.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("", vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("", "")
            xFileWriter.Write(vbCrLf)
        End If
        lvTransactions.Items.Remove(lvTransactions.SelectedItems(0))
    End Sub
End Class

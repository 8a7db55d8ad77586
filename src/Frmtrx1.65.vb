' Prints tickets for the rows of the ListView lv as plain text with form feeds and CRLF line
' breaks. The cetak_ routines loop once per row, read the target printer name from xsettings and
' hand off to print or history routines. The text label lblopsi is shared state that picks which
' routine runs and is changed by these loops. Each PrintString routine formats the first row of lv
' into a StreamWriter and then removes that row, so repeated calls work through the list from the
' top.
Imports System.IO
Imports agsXMPP
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer settings whose PrinterName is copied into printerName by every cetak_ routine, so it
    ''' must be assigned before any of them runs.
    ''' </summary>
    Dim xsettings As System.Drawing.Printing.PrinterSettings

    ''' <summary>
    ''' Runs one pass per row, showing a Yes/No confirmation only while lblopsi is "4".
    ''' </summary>
    Public Sub cetak_tiketseat1max()
        ' The upper bound is read once when the loop starts, so rows removed inside the loop do
        ' not shorten the number of passes.
        For lvindex As Integer = 0 To lv.Items.Count - 1
            ' With "4", a No answer skips the row and leaves lblopsi at "4", so the prompt appears
            ' again on the next pass.
            If lblopsi.Text = "4" Then
                Dim openprint As New PrintDialog
                Dim tombolprint As DialogResult
                tombolprint = MsgBox("Apakah anda yakin?", MsgBoxStyle.YesNo, "Tombol Klik")
                If tombolprint = Windows.Forms.DialogResult.Yes Then
                    printerName = xsettings.PrinterName
                    savehistorycetak(cklimit80kolom.Checked)
                    ' Setting lblopsi to "0" sends every later pass to the Else branch, which
                    ' calls savehistorycetak without asking again.
                    lblopsi.Text = "0"
                End If
            Else
                printerName = xsettings.PrinterName
                savehistorycetak(cklimit80kolom.Checked)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Alternates between printseatdotmatrixEP and savehistorycetak, switching lblopsi between "1"
    ''' and "0" on each pass; with three rows and a start of "1" the calls are EP, save, EP, and
    ''' lblopsi ends at "0".
    ''' </summary>
    Public Sub cetak_tiketseat1EP()
        For lvindex As Integer = 0 To lv.Items.Count - 1
            If lblopsi.Text = "1" Then
                Dim openprint As New PrintDialog

                printerName = xsettings.PrinterName
                printseatdotmatrixEP(cklimit80kolom.Checked)
                lblopsi.Text = "0"
            ElseIf lblopsi.Text = "0" Then
                printerName = xsettings.PrinterName
                savehistorycetak(cklimit80kolom.Checked)
                lblopsi.Text = "1"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same alternation as cetak_tiketseat1EP, using the A4 print and history routines.
    ''' </summary>
    Public Sub cetak_tiketseatA4()
        For lvindex As Integer = 0 To lv.Items.Count - 1
            If lblopsi.Text = "1" Then
                Dim openprint As New PrintDialog

                printerName = xsettings.PrinterName
                printseatdotmatrixEPA4(cklimit80kolom.Checked)
                lblopsi.Text = "0"
            ElseIf lblopsi.Text = "0" Then
                printerName = xsettings.PrinterName
                savehistorycetakA4(cklimit80kolom.Checked)
                lblopsi.Text = "1"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes one printseatdotmatrix call per row, with no lblopsi check.
    ''' </summary>
    Public Sub cetak_tiketseatlangsung()
        For lvindex As Integer = 0 To lv.Items.Count - 1
            printerName = xsettings.PrinterName
            printseatdotmatrix(cklimit80kolom.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Writes the ticket for row 0 of lv and then removes that row. lv must hold at least one row,
    ''' because Items(0) is indexed before the count check.
    ''' </summary>
    Protected Sub PrintString1Line(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lv.Select()
        lv.Items(0).Selected = True
        If lv.SelectedItems.Count > 0 Then
            ' Column 13 is not printed and only goes to lblket.
            lblket.Text = lv.SelectedItems(0).SubItems(13).Text
            ' ChrW(12) is a form feed. WriteLine adds its own line break after the explicit CRLF,
            ' which leaves a blank line.
            xFileWriter.WriteLine("{0}", ChrW(12) & " " & rjc1.Text & " " & lv.SelectedItems(0).SubItems(7).Text & " " & lv.SelectedItems(0).SubItems(12).Text & ChrW(13) & ChrW(10))
            xFileWriter.WriteLine("{0}", ChrW(12))
            xFileWriter.Write("{0}", " Meja:" & lv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", " Nama:" & lv.SelectedItems(0).SubItems(4).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Tgl: " & lv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", " J.:" & lv.SelectedItems(0).SubItems(8).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Toko:" & lv.SelectedItems(0).SubItems(5).Text)
            ' FormatCurrency with -1 digits uses the regional default, and the column text must
            ' convert to a number.
            xFileWriter.Write("{0}", "" & FormatCurrency(lv.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Lunas: " & lv.SelectedItems(0).SubItems(6).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", ChrW(12))
            xFileWriter.Write("{0}", "Subtotal:" & FormatCurrency(lv.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Pajak   :" & FormatCurrency(lv.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", ChrW(12))
            xFileWriter.Write("{0}", lv.SelectedItems(0).SubItems(9).Text & ChrW(13) & ChrW(10))
        End If
        ' Removing the printed row makes the next row index 0, so the next call prints it.
        lv.Items.Remove(lv.SelectedItems(0))

    End Sub


    ''' <summary>
    ''' Same layout as PrintString1Line, except lblket is not set and one extra CRLF is written at
    ''' the end.
    ''' </summary>
    Protected Sub PrintString1LineC2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lv.Select()
        lv.Items(0).Selected = True
        If lv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("{0}", ChrW(12) & " " & rjc1.Text & " " & lv.SelectedItems(0).SubItems(7).Text & " " & lv.SelectedItems(0).SubItems(12).Text & ChrW(13) & ChrW(10))
            xFileWriter.WriteLine("{0}", ChrW(12))
            xFileWriter.Write("{0}", " Meja:" & lv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", " Nama:" & lv.SelectedItems(0).SubItems(4).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Tgl: " & lv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", " J.:" & lv.SelectedItems(0).SubItems(8).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Toko:" & lv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "" & FormatCurrency(lv.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Lunas: " & lv.SelectedItems(0).SubItems(6).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", ChrW(12))
            xFileWriter.Write("{0}", "Subtotal:" & FormatCurrency(lv.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Pajak   :" & FormatCurrency(lv.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", ChrW(12))
            xFileWriter.Write("{0}", lv.SelectedItems(0).SubItems(9).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write(ChrW(13) & ChrW(10))
        End If
        lv.Items.Remove(lv.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes two copies of each field side by side. The second copy of a field carries no label,
    ''' except in the header, where rjc1.Text is repeated.
    ''' </summary>
    Protected Sub PrintString2C2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        lv.Select()
        lv.Items(0).Selected = True
        If lv.SelectedItems.Count > 0 Then
            ' The first copy of the header has no space between rjc1.Text and column 7, while the
            ' second copy does.
            xFileWriter.WriteLine("{0}", rjc1.Text & lv.SelectedItems(0).SubItems(7).Text & " " & lv.SelectedItems(0).SubItems(12).Text & " " & rjc1.Text & " " & lv.SelectedItems(0).SubItems(7).Text & " " & lv.SelectedItems(0).SubItems(12).Text & ChrW(13) & ChrW(10))
            xFileWriter.WriteLine("{0}", ChrW(12))
            xFileWriter.Write("{0}", " Meja:" & lv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "" & lv.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", " Nama:" & lv.SelectedItems(0).SubItems(4).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Tgl: " & lv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "" & lv.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", " J.:" & lv.SelectedItems(0).SubItems(8).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "Toko:" & lv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "" & lv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "" & FormatCurrency(lv.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            ' Column 4 is written again here, in front of the Lunas label, on the same line.
            xFileWriter.Write("{0}", "" & lv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "Lunas: " & lv.SelectedItems(0).SubItems(6).Text & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "" & FormatCurrency(lv.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", "")

            ' The two subtotal copies share one line, while the two tax copies below each get
            ' their own line.
            xFileWriter.Write("{0}", FormatCurrency(lv.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.Write("{0}", FormatCurrency(lv.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", FormatCurrency(lv.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", FormatCurrency(lv.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ChrW(13) & ChrW(10))
            xFileWriter.Write("{0}", ChrW(12))
            xFileWriter.Write("{0}", lv.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write("{0}", lv.SelectedItems(0).SubItems(9).Text & ChrW(13) & ChrW(10))
        End If
        ' As in the other PrintString routines, the row is removed after it is written, so lv
        ' shrinks by one per call.
        lv.Items.Remove(lv.SelectedItems(0))
    End Sub
End Class

' Writes receipt text for the first row of ListView2 to a StreamWriter in one of three layouts
' (wide, condensed, detail). Each layout reads the row's subitems by fixed column index along with
' form labels, then removes that row so the next call sees the next row. Three loop methods run
' once per row counted at loop start. Each pass copies des.PrinterName into defprint and passes
' the reprint checkbox state to SetAsDefaultPrinter, SetAsPrinter or cetakinforep. In two of these
' loops, cbo_form.Text works as a mode flag that is both read and rewritten.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' On every loop pass, its PrinterName is copied into defprint, so it must hold settings before
    ''' any cetak method runs; if it is Nothing, reading PrinterName throws.
    ''' </summary>
    Dim des As Drawing.Printing.PrinterSettings
    Dim defprint As String
    ''' <summary>
    ''' Wide layout: the header joins lbl_namafull with subitems 7 and 12, then fields follow
    ''' without line ends, so neighbouring fields share one text line.
    ''' </summary>
    Protected Sub tulis_struk(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ListView2.Select()

        ' Selecting item 0 makes SelectedItems(0) the first row; on an empty list this line throws
        ' before the Count check is reached.
        ListView2.Items.Item(0).Selected = True

        ' The guard only skips writing; the removal after End If still runs.
        If ListView2.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("============================" & lbl_namafull.Text + ListView2.SelectedItems.Item(0).SubItems(7).Text + " " + ListView2.SelectedItems.Item(0).SubItems(12).Text + "========================================================" + lbl_namafull.Text + " " + ListView2.SelectedItems.Item(0).SubItems(7).Text + " / " + ListView2.SelectedItems.Item(0).SubItems(12).Text + " ==========================")
            xFileWriter.WriteLine("{0}", "===========================")
            ' Write with "{0}" emits the argument unchanged, and lines break only where vbCrLf is
            ' appended (after N Order, Keterangan, Jumlah, Ket and Bank).
            xFileWriter.Write("{0}", "Invoice : " + ListView2.SelectedItems.Item(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "Invoice : " + ListView2.SelectedItems.Item(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "N Order : " + ListView2.SelectedItems.Item(0).SubItems(4).Text + vbCrLf)
            xFileWriter.Write("{0}", "Unit : " + ListView2.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "Unit : " + ListView2.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "Keterangan : " + ListView2.SelectedItems.Item(0).SubItems(8).Text + vbCrLf)
            xFileWriter.Write("{0}", "Nama : " + ListView2.SelectedItems.Item(0).SubItems(5).Text + "")
            xFileWriter.Write("{0}", "Nama : " + ListView2.SelectedItems.Item(0).SubItems(5).Text + "")
            ' FormatCurrency converts the subitem text to a number and formats it with the current
            ' culture's currency rules, so "15000" under en-US becomes "$15,000.00"; non-numeric
            ' text throws InvalidCastException.
            xFileWriter.Write("{0}", "Jumlah : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(10).Text,) + vbCrLf)
            xFileWriter.Write("{0}", "No EDC : " + ListView2.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write("{0}", "Ket : " + ListView2.SelectedItems.Item(0).SubItems(6).Text + vbCrLf)
            xFileWriter.Write("{0}", "Bank : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(10).Text,) + vbCrLf)
            xFileWriter.Write("{0}", "Tanggal : ")
            xFileWriter.Write("{0}", "Status : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(14).Text,))
            xFileWriter.Write("{0}", "Nama : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(14).Text,) + "")
            xFileWriter.Write("{0}", "Total :" + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(11).Text,) + "")
            xFileWriter.Write("{0}", "User ID : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(11).Text,) + "")
            xFileWriter.Write("{0}", "Jam : ")
            xFileWriter.Write("{0}", "Status : " + ListView2.SelectedItems.Item(0).SubItems(6).Text)
            xFileWriter.Write("ket : " & ListView2.SelectedItems.Item(0).SubItems(9).Text + "")
            xFileWriter.Write(vbCrLf)
        End If
        ' Removing the written row shifts the next row to index 0, so repeated calls walk the list
        ' front to back and write each row once.
        ListView2.Items.Remove(ListView2.SelectedItems.Item(0))
    End Sub
    ''' <summary>
    ''' Condensed layout: each field is written with WriteLine, so every field gets its own line.
    ''' </summary>
    Protected Sub tulis_struk_ringkas(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ListView2.Select()

        ListView2.Items.Item(0).Selected = True

        If ListView2.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("============================" & lbl_namafull.Text + " " + ListView2.SelectedItems.Item(0).SubItems(7).Text + "  /  " + ListView2.SelectedItems.Item(0).SubItems(12).Text + "")
            xFileWriter.WriteLine("{0}", "===========================================================")
            xFileWriter.WriteLine("{0}", "Invoice : " + ListView2.SelectedItems.Item(0).SubItems(2).Text)
            xFileWriter.WriteLine("{0}", "N Order : " + ListView2.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.WriteLine("{0}", "Unit : " + ListView2.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.WriteLine("{0}", "Desc.  : " + ListView2.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.WriteLine("{0}", "Nama : " + ListView2.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.WriteLine("{0}", "Jumlah : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(10).Text,))
            xFileWriter.WriteLine("{0}", "Ket : " + ListView2.SelectedItems.Item(0).SubItems(6).Text)
            ' This format string has no placeholder, so only the rule of equals signs is written
            ' and the empty argument is ignored.
            xFileWriter.WriteLine("============================", "")
            xFileWriter.WriteLine("{0}", "Total  :   " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(14).Text,) + "")
            ' The appended vbCrLf plus WriteLine's own line end leaves a blank line before the
            ' next rule.
            xFileWriter.WriteLine("{0}", "User ID :   " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(11).Text,) + vbCrLf)
            xFileWriter.WriteLine("============================", "")
            xFileWriter.WriteLine("Status : " & ListView2.SelectedItems.Item(0).SubItems(9).Text)
            ' Writes an empty line; the vbCrLf argument has no placeholder to fill.
            xFileWriter.WriteLine("", vbCrLf)
        End If
        ListView2.Items.Remove(ListView2.SelectedItems.Item(0))
    End Sub
    ''' <summary>
    ''' In mode "4" the user is asked first; a Yes (MsgBox result 6, vbYes) prints and switches the
    ''' mode to "0", so later passes take the Else branch without asking. Any other mode prints on
    ''' every pass.
    ''' </summary>
    Public Sub cetak_Paksa()
        Dim i As Integer = 0
        ' The upper bound is evaluated once when the loop starts, so the list size at that moment
        ' fixes the number of passes.
        For i = 0 To ListView2.Items.Count - 1
            If cbo_form.Text = "4" Then
                Dim printDialog As PrintDialog = New PrintDialog()
                If MsgBox("Print Offline..?", vbYesNo, "Print..!") = 6 Then
                    defprint = des.PrinterName
                    SetAsDefaultPrinter(chkReprint.Checked)
                    cbo_form.Text = "0"
                End If
            Else
                defprint = des.PrinterName
                SetAsDefaultPrinter(chkReprint.Checked)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Alternates between two calls: mode "1" calls SetAsPrinter and sets "0", while mode "0" calls
    ''' SetAsDefaultPrinter and sets "1". With three rows starting at "1", the calls are
    ''' SetAsPrinter, SetAsDefaultPrinter, SetAsPrinter, ending in mode "0". Any other mode value
    ''' makes every pass do nothing.
    ''' </summary>
    Public Sub cetak_lvs()
        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1
            If cbo_form.Text = "1" Then
                Dim printDialog As PrintDialog = New PrintDialog()
                defprint = des.PrinterName
                SetAsPrinter(chkReprint.Checked)
                cbo_form.Text = "0"
            ElseIf cbo_form.Text = "0" Then
                defprint = des.PrinterName
                SetAsDefaultPrinter(chkReprint.Checked)
                cbo_form.Text = "1"
            End If
        Next
    End Sub
    ''' <summary>
    ''' Calls cetakinforep once per row counted at start, with no mode checks.
    ''' </summary>
    Public Sub Do_cetakall()
        Dim i As Integer = 0
        For i = 0 To ListView2.Items.Count - 1
            defprint = des.PrinterName
            cetakinforep(chkReprint.Checked)
        Next
    End Sub
    ''' <summary>
    ''' Detail layout: labels are padded so values begin in the same column. The order number comes
    ''' from txt_order rather than from the row.
    ''' </summary>
    Protected Sub tulis_struk_detail(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ListView2.Select()
        ListView2.Items.Item(0).Selected = True
        If ListView2.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("{0}", "======================= " + lbl_namafull.Text + " " + ListView2.SelectedItems.Item(0).SubItems(7).Text + "     " + ListView2.SelectedItems.Item(0).SubItems(12).Text + " ===================")
            xFileWriter.WriteLine("{0}", "---------------------------------------------------------------------")
            xFileWriter.Write("{0}", "No Invoice     : " + ListView2.SelectedItems.Item(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "Nomer Order    :  " + txt_order.Text + vbCrLf)
            xFileWriter.Write("{0}", "Unit           : " + ListView2.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "Description    : " + ListView2.SelectedItems.Item(0).SubItems(8).Text + vbCrLf)
            xFileWriter.Write("{0}", "Nama GI        : " + ListView2.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "Jumlah         : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(10).Text,) + vbCrLf)
            xFileWriter.Write("{0}", "No EDC         : " + ListView2.SelectedItems.Item(0).SubItems(6).Text + vbCrLf)
            xFileWriter.Write("Nomer MESIN:", "Nomer MESIN    : ")
            xFileWriter.Write("{0}", "Bank           :" + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(14).Text,) + "")
            xFileWriter.Write("{0}", "Total          : " + FormatCurrency(ListView2.SelectedItems.Item(0).SubItems(11).Text,) + "")
            xFileWriter.Write("Status : ", "Status         : ")
            xFileWriter.Write("================================================", "")
        End If
        ' As in the other layouts, dropping row 0 moves the following row up for the next call.
        ListView2.Items.Remove(ListView2.SelectedItems.Item(0))
    End Sub
End Class

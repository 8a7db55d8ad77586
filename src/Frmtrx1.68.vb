Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Printer settings whose PrinterName is copied into StrPrinter by each of the four
    ''' print-configuration methods before they call their Configure routine.
    ''' </summary>
    Dim PrintD As PrinterSettings

    ''' <summary>
    ''' Writes one ListView1 row to xFileWriter as a multi-line block and then removes that row.
    ''' Because row 0 is always the one written and then removed, calling it again writes the next
    ''' row.
    ''' </summary>
    Protected Sub DotObatAptik_PrintHeaderAndGroupHeaderAndDetail(ByRef xFileWriter As StreamWriter, _
                                                                    ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ' Selecting item 0 makes SelectedItems(0) the first row, so every subitem read below comes
        ' from that row.
        ListView1.Select()
        ListView1.Items(0).Selected = True
        If ListView1.SelectedItems.Count > 0 Then

            ' Write adds no line break, so consecutive Write calls build one output line until a
            ' vbCrLf or WriteLine ends it.
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket2, PublicVar.Ket2))

            ' Header line: label text, subitems 1 and 2, Ket1, the label text again with subitem
            ' 11, Ket1, then subitems 1 and 2 repeated and Ket4. The format indices {0} through
            ' {3} are each used twice.
            xFileWriter.Write(String.Format("{0}{1} {2}{3}{0} {4}{3}{1} {2}{5}", TTCTLabel.Text, _
                                            ListView1.SelectedItems(0).SubItems(1).Text, ListView1.SelectedItems(0).SubItems(2).Text, PublicVar.Ket1, _
                                            ListView1.SelectedItems(0).SubItems(11).Text, PublicVar.Ket4))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket2, PublicVar.Ket2))

            ' Each group of three writes forms one line. The first column value appears twice and
            ' the second value once, each prefixed by Ket1, and vbCrLf ends the line. For subitems
            ' 4 and 5 this gives Ket1, s4, Ket1, s4, Ket1, s5, CRLF.
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(4).Text))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(4).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(5).Text, vbCrLf))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(7).Text, vbCrLf))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(9).Text, vbCrLf))

            ' Column 10 is written twice: here it is closed by Ket4, and on the next write it sits
            ' between two Ket1 prefixes and a trailing Ket1.
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(10).Text, PublicVar.Ket4))

            xFileWriter.Write(String.Format("{0}{1}{2}{0}", PublicVar.Ket1, PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(10).Text))

            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(11).Text, vbCrLf))
            ' FormatCurrency turns the subitem text into a currency string using the current
            ' regional settings. The text must convert to a number or the call raises an
            ' exception.
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(18).Text)))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(12).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(14).Text, vbCrLf))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(12).Text))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(17).Text)))

            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(16).Text, vbCrLf))

            ' Column 19 and the formatted column 18 each end with Ket2 instead of a line break, so
            ' they stay on the current line.
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(19).Text, PublicVar.Ket2))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(18).Text), PublicVar.Ket2))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            ' WriteLine appends the line terminator after Ket2, ending the line without an
            ' explicit vbCrLf.
            xFileWriter.WriteLine(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(19).Text, PublicVar.Ket2))

            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))

            ' A final line break closes the row block, so the next row's output starts on a fresh
            ' line.
            xFileWriter.Write(vbCrLf)
        End If
        ' Removing the written row shifts the next row to index 0, which the next call selects.
        ListView1.Items.Remove(ListView1.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same row as the method above but in a one-value-per-line layout, where each
    ''' WriteLine emits Ket1 and a single column. It also removes row 0 afterwards.
    ''' </summary>
    Protected Sub Old_DotObatAptik_PrintHeaderAndGroupHeaderAndDetail(ByRef xFileWriter As StreamWriter, _
                                                                    ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ListView1.Select()
        ListView1.Items(0).Selected = True
        If ListView1.SelectedItems.Count > 0 Then

            ' This header puts subitem 13 after the label, followed by Ket1, subitems 1 and 2, and
            ' Ket4.
            xFileWriter.WriteLine(String.Format("{0} {1}{2}{3} {4}{5}", TTCTLabel.Text, _
                                                ListView1.SelectedItems(0).SubItems(13).Text, PublicVar.Ket1, _
                                                ListView1.SelectedItems(0).SubItems(1).Text, ListView1.SelectedItems(0).SubItems(2).Text, PublicVar.Ket4))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))

            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(4).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(5).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(7).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(10).Text, PublicVar.Ket4))

            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(11).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(12).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(14).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(18).Text)))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(16).Text))
            xFileWriter.WriteLine(String.Format("{0}{1}{2}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(17).Text), PublicVar.Ket4))

            xFileWriter.WriteLine(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(19).Text, PublicVar.Ket2))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            ' Formatting vbCrLf into a WriteLine emits two line breaks, which leaves a blank line
            ' between rows.
            xFileWriter.WriteLine(String.Format("{0}", vbCrLf))
        End If
        ListView1.Items.Remove(ListView1.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Alternates between two setting configurations on each call, using if_export.Text as the
    ''' switch. "1" runs the line-by-line variant and sets "0", while "0" runs the by-chars variant
    ''' and sets "1". Any other text does nothing. For example, starting at "1", successive calls
    ''' run LineByLine, ByChars, LineByLine.
    ''' </summary>
    Public Sub BtnSetting()

        If if_export.Text = "1" Then
            Dim printdg As New PrintDialog
            ' StrPrinter takes PrintD's printer name before configuration, and FasterPrint.Checked
            ' is passed as the argument.
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintLineByLine_Setting(FasterPrint.Checked)
            if_export.Text = "0"
        ElseIf if_export.Text = "0" Then
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintByChars_Setting(FasterPrint.Checked)
            if_export.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same toggle as BtnSetting but drives the PLG configuration pair. Because it shares
    ''' if_export with the other toggles, a call here changes which variant BtnSetting or
    ''' CetakBersuntail picks next.
    ''' </summary>
    Public Sub CetakPLG()

        If if_export.Text = "1" Then
            Dim printdg As New PrintDialog
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintLineByLine_PLG(FasterPrint.Checked)
            if_export.Text = "0"
        ElseIf if_export.Text = "0" Then
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintByChars_PLG(FasterPrint.Checked)
            if_export.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same toggle again for the Bersuntail pair, sharing the if_export state.
    ''' </summary>
    Public Sub CetakBersuntail()

        If if_export.Text = "1" Then
            Dim printdg As New PrintDialog
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintLineByLine_Bersuntail(FasterPrint.Checked)
            if_export.Text = "0"
        ElseIf if_export.Text = "0" Then
            StrPrinter = PrintD.PrinterName
            ConfigurePrinter_Adjust_Margins_Proportionally_PrintByChars_Bersuntail(FasterPrint.Checked)
            if_export.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the toggles, this always uses the line-by-line variant for All and leaves if_export
    ''' unchanged.
    ''' </summary>
    Public Sub AllSettings()

        StrPrinter = PrintD.PrinterName
        ConfigurePrinter_Adjust_Margins_Proportionally_PrintLineByLine_All(FasterPrint.Checked)

    End Sub

    ''' <summary>
    ''' A third row layout: a header line opened with Ket2 containing the label, subitem 11, Ket1
    ''' and subitems 1 and 2, followed by mixed Write calls. Like the other layouts, it writes row 0
    ''' and then removes it.
    ''' </summary>
    Protected Sub DotPrint_PrintHeaderAndGroupHeaderAndDetail(ByRef xFileWriter As StreamWriter, _
                                                                    ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        ListView1.Select()
        ListView1.Items(0).Selected = True
        If ListView1.SelectedItems.Count > 0 Then

            xFileWriter.WriteLine(String.Format("{0}{1} {2}{3}{4} {5}{6}", PublicVar.Ket2, TTCTLabel.Text, _
                                                ListView1.SelectedItems(0).SubItems(11).Text, PublicVar.Ket1, _
                                                ListView1.SelectedItems(0).SubItems(1).Text, ListView1.SelectedItems(0).SubItems(2).Text, PublicVar.Ket4))
            xFileWriter.WriteLine(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            ' Pairs of columns share a line, first 6 with 15 and then 8 with 12, each pair ended
            ' by vbCrLf.
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(15).Text, vbCrLf))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(12).Text, vbCrLf))
            ' Ket4 after column 14 keeps the formatted column 9 on the same line.
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(14).Text, PublicVar.Ket4))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(9).Text), vbCrLf))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, ListView1.SelectedItems(0).SubItems(10).Text, vbCrLf))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            ' Columns 13, 16 and 9 are currency-formatted, so non-numeric text in them raises an
            ' exception.
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(13).Text), PublicVar.Ket4))
            xFileWriter.Write(String.Format("{0}{1}{2}", PublicVar.Ket1, FormatCurrency(ListView1.SelectedItems(0).SubItems(16).Text), PublicVar.Ket4))
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
            ' No closing line break is written, so the block ends with Ket1 and Ket4.
            xFileWriter.Write(String.Format("{0}{1}", PublicVar.Ket1, PublicVar.Ket4))
        End If
        ' Same removal as the other layouts, which advances the list to the next row.
        ListView1.Items.Remove(ListView1.SelectedItems(0))

    End Sub

End Class

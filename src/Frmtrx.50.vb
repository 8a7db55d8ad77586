' Writes a receipt for one transaction row at a time and drives printing once per row. The writer
' routines take the first row of the list view esn and write its sub-item fields, with some
' amounts formatted as currency, to a StreamWriter. Each writer then removes that row, so repeated
' calls work down the list. The loop routines call PrintReceipt once for each row counted at the
' start, after copying azn.PrinterName into bcp. Two of them read the text of fbp as a mode flag
' and change it as they go.
Imports System.IO
Imports System.Math
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports agsXMPP
Imports agsXMPP.Collections
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.roster
Imports agsXMPP.protocol.Base
Imports agsXMPP.protocol

Partial Public Class Frmtrx
    Inherits Form

#Region "PrintTrxTuli"

    ''' <summary>
    ''' Writes the header, one field per line, then the amounts, then blank lines, and removes the
    ''' row it wrote. The header is eue.Text, a space, then sub-items 7 and 12 with nothing between
    ''' them. If the list is empty it writes nothing and changes nothing.
    ''' </summary>
    Protected Sub Kjgnbrptkn6m0G5jsVbDA5f2AHC9uFQPMiGQDR7r05FiRnpI165YTmqfDOm3pPyf6RahzOgankc4ZxKMStIY9rvZs(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        ' Selecting row 0 makes SelectedItems(0) below refer to the first row in the list, so each
        ' call handles the row at the top.
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then
            ' Example: eue "TRX", sub-item 7 "A1" and sub-item 12 "B2" give the header "TRX A1B2".
            xFileWriter.WriteLine("{0}", eue.Text & " " & esn.SelectedItems(0).SubItems(7).Text & "" & esn.SelectedItems(0).SubItems(12).Text & "")

            ' With an empty format string the argument is ignored, so this writes only a line
            ' break.
            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(3).Text)

            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(8).Text)

            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(5).Text)
            ' A digit count of -1 makes FormatCurrency use the regional default number of
            ' decimals, so the cell text must convert to a number.
            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine("", "")

            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")
            ' The vbCrLf added here plus WriteLine's own line break leave one blank line after the
            ' last amount.
            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf)

            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("", vbCrLf)

            ' Removing the written row is what moves the next call on to the following row.
            esn.Items.Remove(esn.SelectedItems(0))
        End If


    End Sub

    ''' <summary>
    ''' The loop count is fixed before it starts, so an empty list prints nothing and rows removed
    ''' during printing do not shorten the loop.
    ''' </summary>
    Public Sub bhk()
        Dim FinalLine As Integer

        FinalLine = esn.Items.Count - 1

        For i = 0 To FinalLine

            ' A flag of "4" means the user must confirm before printing.
            If fbp.Text = "4" Then

                Dim PrintDialog1 As New PrintDialog()

                If MsgBox("Lanjutkan print ?", MsgBoxStyle.YesNo, "Peringatan..") = MsgBoxResult.Yes Then
                    bcp = azn.PrinterName
                    PrintReceipt(eup.Checked)
                    ' After one confirmed print the flag becomes "0", so later passes print
                    ' without asking. Answering No leaves "4", so the question comes back on the
                    ' next pass.
                    fbp.Text = "0"
                End If

            Else
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Prints once per pass while fbp switches between "1" and "0". Any other flag value prints
    ''' nothing in any pass and leaves the flag unchanged.
    ''' </summary>
    Public Sub WuGKrcWBdO5xsIj9pZ47HulqVrtsttJfIzPRrezPVXeGZcID23cy5WL1IQpzi3HjFqost1iKZPLjPf1ijp00RKJln()
        Dim FinalLine As Integer

        FinalLine = esn.Items.Count - 1

        For i = 0 To FinalLine

            If fbp.Text = "1" Then

                Dim PrintDialog1 As New PrintDialog()

                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = "0"

            ElseIf fbp.Text = "0" Then
                bcp = azn.PrinterName
                PrintReceipt(eup.Checked)

                fbp.Text = "1"
            End If

        Next
    End Sub

    ''' <summary>
    ''' Prints once per row with no flag check and no prompt.
    ''' </summary>
    Public Sub nIboA7rPuB8nQKBl18QK2L3oGQsDh2ugDFFSHWZiT4Vdsu3fZfpbtaVbfmhkeo72HskKEidFJ8ryqqwMnNeCcSm3j()
        Dim FinalLine As Integer

        FinalLine = esn.Items.Count - 1

        For i = 0 To FinalLine

            bcp = azn.PrinterName
            PrintReceipt(eup.Checked)

        Next

    End Sub

#End Region

#Region "PrintTrxTuliCenter"

    ''' <summary>
    ''' A compact layout that puts pairs of fields on one line: sub-item 2 with exw.Text, 3 with 8,
    ''' and 5 with the currency of 10. Sub-item 6 gets a line of its own.
    ''' </summary>
    Protected Sub tgXxWL8AK6SlibAwyuyU59gbeKHfW2u75l4fhpz9J5eeYjlmOt0AuL8UAlTMDtdhclQxHVPJvYKAuBNuYU02CtcTM(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        esn.Select()
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("{0}", "" & eue.Text & " " & esn.SelectedItems(0).SubItems(7).Text & "" & esn.SelectedItems(0).SubItems(12).Text & "")
            xFileWriter.WriteLine("", "")
            ' Write adds no line break of its own, so a line ends only where vbCrLf is added, as
            ' on the next line.
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "" & exw.Text & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(8).Text & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")
            ' The two totals follow each other with no separator, and the record ends without a
            ' line break. Whatever is written next therefore continues on the same line.
            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")

            xFileWriter.Write("", "")
            xFileWriter.Write("", "")

            esn.Items.Remove(esn.SelectedItems(0))
        End If



    End Sub

    ''' <summary>
    ''' Writes the same layout as the routine above, except that it ends with a line break, so the
    ''' next record starts on a new line.
    ''' </summary>
    Protected Sub Kfv5n5QswCd3ofteQF5A8Zy8Znj2KfiJwkwgUeHtuHxza0ae7oloGSdlgWGAmnhRU37DiNUcxcF01zyyMEvWttCdH(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("{0}", "" & eue.Text & " " & esn.SelectedItems(0).SubItems(7).Text & "" & esn.SelectedItems(0).SubItems(12).Text & "")

            xFileWriter.WriteLine("", "")
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write("{0}", "" & exw.Text & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(8).Text & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(5).Text)

            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf)
            xFileWriter.Write("{0}", "" & esn.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("", "")
            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")
            xFileWriter.Write("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")

            xFileWriter.Write("", "")
            xFileWriter.Write("", "")
            xFileWriter.Write(vbCrLf)
            esn.Items.Remove(esn.SelectedItems(0))
        End If


    End Sub

#End Region


#Region "PrintTrxTuliBesar"

    ''' <summary>
    ''' Writes exactly the same text as the first writer routine. There, the vbCrLf plus WriteLine
    ''' and three blank WriteLine calls give five line breaks after the last amount. Here it is one
    ''' WriteLine plus four blank ones, which is also five.
    ''' </summary>
    Protected Sub Lzx7HGG0gfGt6vT4Ir3MMThYInhsVX00tw7NWEq5zAlTrEfIbslC90urR8ZTZNESOfAaYFHDBxNM7X6DH9R3cXr2B(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        If esn.Items.Count > 0 Then esn.Items(0).Selected = True

        If esn.SelectedItems.Count > 0 Then

            xFileWriter.WriteLine("{0}", eue.Text & " " & esn.SelectedItems(0).SubItems(7).Text & "" & esn.SelectedItems(0).SubItems(12).Text & "")

            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(2).Text)
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(3).Text)

            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(8).Text)

            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(5).Text)
            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(10).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            xFileWriter.WriteLine("{0}", "" & esn.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine("", "")

            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(14).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "")
            xFileWriter.WriteLine("{0}", "" & FormatCurrency(esn.SelectedItems(0).SubItems(11).Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))

            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("", "")
            xFileWriter.WriteLine("", vbCrLf)

            esn.Items.Remove(esn.SelectedItems(0))
        End If


    End Sub

#End Region

End Class

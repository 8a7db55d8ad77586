' Consumes the rows of the fhl list one per call. Each of the three methods marks the first row
' selected, reads its columns, passes them through a fixed sequence of Write and WriteLine calls
' to the caller's StreamWriter, then removes that row. The caller opens and owns the writer, and
' these methods neither flush nor close it. Calling a method repeatedly works through the list
' from front to back, and an empty list makes a call do nothing.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Math
Imports System.IO.Ports
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads columns 10, 2, 15, 3, 4, 6, 14, 8, 13 and 9 of the first row, along with the fjc and
    ''' fsd text.
    ''' </summary>
    Protected Sub PrintReceiptLines(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()
        ' Row 0 is marked selected, and SelectedItems is ordered by index, so SelectedItems(0)
        ' below is always row 0 even if other rows were already selected. With no rows, nothing is
        ' selected and the guard skips every write.
        If fhl.Items.Count > 0 Then fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            ' A row needs at least 16 subitems, because index 15 is read, or the call throws
            ' ArgumentOutOfRangeException before the row is removed.
            xFileWriter.WriteLine("PRINT", "PRINT" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "			")
            xFileWriter.WriteLine("PRINT", "PRINT" & fsd.Text & "			")
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(3).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(14).Text)
            ' FormatCurrency turns the column text into a number and formats it with the current
            ' culture, so "12.5" becomes "$12.50" under en-US. Non-numeric text such as "abc"
            ' throws InvalidCastException.
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "                    ")
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", "PRINT" & "")
            ' The row is removed only after every write has finished. If a write or conversion
            ' throws, the row stays in place, and the next call picks the same row again.
            fhl.Items.Remove(fhl.SelectedItems(0))
        End If
    End Sub

    ''' <summary>
    ''' Reads the same columns with the same call sequence as PrintReceiptLines, with two
    ''' differences: an empty literal replaces the run of spaces, and the method ends with a
    ''' single-argument Write of vbCrLf.
    ''' </summary>
    Protected Sub PrintReceiptLinesWithFeed(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()
        If fhl.Items.Count > 0 Then fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("PRINT", "PRINT" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "			")
            xFileWriter.WriteLine("PRINT", "PRINT" & fsd.Text & "			")
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(3).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & vbCrLf)
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", "PRINT" & "")
            ' This single-argument Write puts a CR LF pair straight into the stream after the
            ' row's output.
            xFileWriter.Write(vbCrLf)
            fhl.Items.Remove(fhl.SelectedItems(0))
        End If
    End Sub

    ''' <summary>
    ''' Reads columns 2, 3, 4, 8, 9, 13 and 14 of the row twice each, and also reads the fjc and fsd
    ''' text twice within a single argument. FormatCurrency runs on columns 8, 13 and 9 more than
    ''' once, so non-numeric text in any of them throws before the row is removed.
    ''' </summary>
    Protected Sub cat(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()
        If fhl.Items.Count > 0 Then fhl.Items(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            xFileWriter.Write("PRINT", "PRINT" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "			" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "			")
            xFileWriter.Write("PRINT", fsd.Text & "			" & fsd.Text & "			")
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(4).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(6).Text & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text) & vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text))
            ' Chr(13) is a carriage return alone, unlike the vbCrLf pair used elsewhere.
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text) & Chr(13))
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text) & Chr(13))
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", vbCrLf)
            xFileWriter.Write("PRINT", "PRINT" & "")
            xFileWriter.Write("PRINT", "PRINT" & "")
            ' As in PrintReceiptLinesWithFeed, the method ends with a bare CR LF written to the
            ' stream just before the row is removed.
            xFileWriter.Write(vbCrLf)
            fhl.Items.Remove(fhl.SelectedItems(0))
        End If
    End Sub

End Class

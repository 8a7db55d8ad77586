' Writes the rows of the eux list view to a text stream as formatted records, one row per call.
' Each call selects the first row, writes its sub-item values through composite format strings
' held in ByteString3, and then removes that row from the list. All three methods share this
' consume-from-the-top pattern, so a caller that repeats a call until eux is empty emits every row
' in list order. They differ only in layout: the break variant ends the record with a different
' closing literal and an extra line break, and the extended variant writes each field twice in
' paired format slots. Currency fields are rendered with FormatCurrency under the current culture.
Imports System.IO
Imports System.Data.SqlClient
Imports agsXMPP
Imports agsXMPP.Xml
Imports System.Math
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Web
Imports System.Net.Mail


Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Writes one record for the first row of eux and then deletes that row, so each call moves on
    ''' to the next row. Items(0) is indexed before any check, so an empty list raises
    ''' ArgumentOutOfRangeException from the ListView item collection.
    ''' </summary>
    Protected Sub WriteDetailLine(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        eux.Select()
        ' Selecting item 0 makes it SelectedItems(0), because SelectedItems is ordered by item
        ' index, and every value written below is read through SelectedItems(0).
        eux.Items(0).Selected = True


        If eux.SelectedItems.Count > 0 Then

            ' Write(String, Object) and WriteLine(String, Object) treat the first ByteString3
            ' entry as a composite format string and the second argument as its single value.
            ' WriteLine adds a line terminator and Write does not, so the vbCrLf appended to some
            ' values is what ends those lines. The header joins eue.Text with sub-items 10, 1 and
            ' 2, separated by spaces.
            xFileWriter.WriteLine(ByteString3()(31), ByteString3()(32) & eue.Text & " " & eux.SelectedItems(0).SubItems(10).Text & " " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text & ByteString3()(33))
            xFileWriter.WriteLine(ByteString3()(34), ByteString3()(26))
            xFileWriter.Write(ByteString3()(35), ByteString3()(36) & eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ByteString3()(37), ByteString3()(47) & eux.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(41), ByteString3()(95) & eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ByteString3()(43), ByteString3()(97) & eux.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(39), ByteString3()(26))
            ' FormatCurrency converts the sub-item text to a number and applies the culture's
            ' currency format. The -1 keeps the regional count of decimal digits, so under en-US
            ' the text 1234.5 becomes $1,234.50. Text that is not numeric raises
            ' InvalidCastException.
            xFileWriter.Write(ByteString3()(40), ByteString3()(98) & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & vbCrLf)
            xFileWriter.Write(ByteString3()(42), ByteString3()(27))
            xFileWriter.Write(ByteString3()(44), ByteString3()(99) & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(ByteString3()(45), ByteString3()(100) & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & vbCrLf)
            xFileWriter.Write(ByteString3()(46), vbCrLf)
            xFileWriter.Write(ByteString3()(67), ByteString3()(85))
            xFileWriter.Write(ByteString3()(69), vbCrLf)
            xFileWriter.Write(ByteString3()(70), ByteString3()(85))
            xFileWriter.Write(ByteString3()(71), ByteString3()(27))

        End If

        ' Removing the written row is what lets the next call find the following row at index 0.
        eux.Items.Remove(eux.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Produces the same record as WriteDetailLine except at the closing slots.
    ''' </summary>
    Protected Sub WriteDetailLineWithBreak(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        eux.Select()
        eux.Items(0).Selected = True


        If eux.SelectedItems.Count > 0 Then

            xFileWriter.WriteLine(ByteString3()(31), ByteString3()(32) & eue.Text & " " & eux.SelectedItems(0).SubItems(10).Text & " " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text & ByteString3()(33))
            xFileWriter.WriteLine(ByteString3()(34), ByteString3()(26))
            xFileWriter.Write(ByteString3()(35), ByteString3()(36) & eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ByteString3()(37), ByteString3()(47) & eux.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(41), ByteString3()(95) & eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ByteString3()(43), ByteString3()(97) & eux.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(39), ByteString3()(26))
            xFileWriter.Write(ByteString3()(40), ByteString3()(98) & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & vbCrLf)
            xFileWriter.Write(ByteString3()(42), ByteString3()(27))
            xFileWriter.Write(ByteString3()(44), ByteString3()(99) & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(ByteString3()(45), ByteString3()(100) & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & vbCrLf)
            xFileWriter.Write(ByteString3()(46), vbCrLf)
            xFileWriter.Write(ByteString3()(67), ByteString3()(85))
            xFileWriter.Write(ByteString3()(69), vbCrLf)
            ' At this slot, entry 26 replaces the entry 85 that WriteDetailLine writes.
            xFileWriter.Write(ByteString3()(70), ByteString3()(26))
            xFileWriter.Write(ByteString3()(71), ByteString3()(27))
            ' The bare line break follows the record and separates it from whatever is written
            ' next.
            xFileWriter.Write(vbCrLf)

        End If

        eux.Items.Remove(eux.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Extended layout of the same row. The header writes sub-item 2 alone before the full eue, 10,
    ''' 1 and 2 heading, and each field is then written into two format slots. Only Write is used,
    ''' so line ends come solely from the vbCrLf values.
    ''' </summary>
    Protected Sub WriteDetailLineExtended(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        eux.Select()
        eux.Items(0).Selected = True


        If eux.SelectedItems.Count > 0 Then

            ' Entry 34 serves both as the format string and as a literal inside the value, where
            ' it separates the short heading from the full one.
            xFileWriter.Write(ByteString3()(34), eue.Text & " " & eux.SelectedItems(0).SubItems(10).Text & " " & eux.SelectedItems(0).SubItems(2).Text & ByteString3()(34) & eue.Text & " " & eux.SelectedItems(0).SubItems(10).Text & " " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text & ByteString3()(33))
            xFileWriter.Write(ByteString3()(34), ByteString3()(26))
            ' Fields are paired from here on. Sub-item 4 goes into slots 35 and 37, sub-item 5
            ' into 41 and 43, and sub-item 8 into 39 and 42 with prefixes 95 and 97. Sub-item 6
            ' goes into 44 and 45, sub-item 13 into 67 and 69, and sub-item 16 into 70 and 71.
            ' Sub-item 10 fills only slot 40.
            xFileWriter.Write(ByteString3()(35), ByteString3()(36) & eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ByteString3()(37), ByteString3()(47) & eux.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(ByteString3()(41), ByteString3()(47) & eux.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(43), ByteString3()(47) & eux.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(ByteString3()(39), ByteString3()(95) & eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ByteString3()(40), ByteString3()(97) & eux.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write(ByteString3()(42), ByteString3()(97) & eux.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(ByteString3()(44), ByteString3()(98) & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & vbCrLf)
            xFileWriter.Write(ByteString3()(45), ByteString3()(98) & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(ByteString3()(46), ByteString3()(27))
            xFileWriter.Write(ByteString3()(67), ByteString3()(99) & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            ' The second currency copy of sub-items 13 and 16 carries entry 85 as a trailing
            ' literal, and the first copy does not.
            xFileWriter.Write(ByteString3()(69), ByteString3()(99) & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & ByteString3()(85))
            xFileWriter.Write(ByteString3()(70), ByteString3()(100) & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault) & ByteString3()(85))
            xFileWriter.Write(ByteString3()(71), ByteString3()(100) & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text, -1, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault, Microsoft.VisualBasic.TriState.UseDefault))
            xFileWriter.Write(ByteString3()(72), ByteString3()(85))
            xFileWriter.Write(ByteString3()(73), vbCrLf)
            xFileWriter.Write(ByteString3()(74), ByteString3()(85))
            ' Entry 85 is the format string in this last slot, while earlier slots use it as a
            ' literal value.
            xFileWriter.Write(ByteString3()(85), ByteString3()(27))
        End If

        ' As in the other two methods, removing the row here advances the list for the next call.
        eux.Items.Remove(eux.SelectedItems(0))
    End Sub



End Class

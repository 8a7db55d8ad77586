' Writes receipt text for rows of the esn list view into a caller-supplied StreamWriter, hands
' printing off to PrintReceipt after recording the chosen printer name, and puts the main menu
' back into its idle state when this form closes. WriteReceiptAndRemove consumes the list from the
' top: each call formats the first row, then deletes it, so repeated calls walk through every row
' in order. The shared state is the esn rows and the eue text read while writing, the bcp field
' set before printing, and the menuutama controls that RestoreMainMenu toggles.
Imports System.Text
Imports System.IO

Imports System.Security
Imports agsXMPP.protocol.client
Imports System.Drawing.Printing

Imports agsXMPP
Imports agsXMPP.net


Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Formats the first row of esn as one receipt block, then removes that row. The caller owns
    ''' xFileWriter: it is neither flushed nor closed here, so output may stay buffered until the
    ''' caller disposes it. Precondition: esn holds at least one item with at least 20 subitems,
    ''' because index 19 is read. An empty list makes Items(0) throw ArgumentOutOfRangeException
    ''' before anything is written. FirstIndex and LastIndex do not affect which row is written.
    ''' </summary>
    Protected Sub WriteReceiptAndRemove(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Focuses the list and marks row 0 as selected. SelectedItems is ordered by index, so once
        ' row 0 is selected, SelectedItems(0) below is always that row, even if other rows were
        ' already selected.
        esn.Select()
        esn.Items(0).Selected = True
        Dim str As String = Encoding.UTF8.GetString(Convert.FromBase64String("QkFSQU5HIDU4ODUgMTUpnSDQETIwIE9waXJhLCDlLpAPJHSLLiDwoThZgzrzlhOOjcS9qN0v44/V/Q=="))
        ' Header line: eue.Text and subitem 19 are joined with a decoded separator and passed as
        ' the argument of the decoded format string.
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("4WRmCEjaMG2MSfQFTJQ/0vZhE45ej4IuKMeSOVgXWq3UZ0pm1TxdXc85KmBnvVfQ4d9/YiLqrEr5wpQ+E0CS7q3B/nh8PBXrf9HD9mt9aA==")), eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("aeskNpiEryMnH7Z67mOo8pFDHK/IUz0gq4zcUv50ntW2r5q5s9laCUEHEV4=")) + esn.SelectedItems(0).SubItems(19).Text)
        ' Every Write or WriteLine call below passes a decoded composite format string first and
        ' one argument second. The format's placeholders decide where the argument lands, so
        ' changing a format string can move or drop the value.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6i5hiqGWAzuM3Op2pq1ND14ag==")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775A=")), Encoding.UTF8.GetString(Convert.FromBase64String("biVaFg8fG2i8YxdVLpS671eHW0aJLkyqQ2Syuh7XDuQbeM9BXq1rM4EfRt5Wh72d")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775A=")), Encoding.UTF8.GetString(Convert.FromBase64String("4C0PX8rM/sO5sGLllXZ08phSRilbHS3pbbI/R5+3HGkKwIN9fryq8qvOqgbSlBlJ1FA0broQGZ3HseAEs+pNSA==")))
        ' From here the calls come in pairs that use the same format and label strings. The first
        ' call uses Write with no line break, so the second continues straight after it. The
        ' subitem indexes are offset by six within each pair: 2/8, 3/9, 4/10, 5/11 and 6/12.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6emk9mwodtSJh5tTiv9MvmW2Q==")) + esn.SelectedItems(0).SubItems(2).Text)
        ' The second call of each pair appends a further decoded suffix after the subitem text.
        ' That suffix is the only thing closing the pair before the next row begins, so leaving it
        ' off runs two rows together.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6emk9mwodtSJh5tTiv9MvmW2Q==")) + esn.SelectedItems(0).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+B3lS90VX5nl7xjk2zS5mk=")) + esn.SelectedItems(0).SubItems(3).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+B3lS90VX5nl7xjk2zS5mk=")) + esn.SelectedItems(0).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+RGkg5iR+4B0xi/WI2ATbw=")) + esn.SelectedItems(0).SubItems(4).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+RGkg5iR+4B0xi/WI2ATbw=")) + esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+1t0J7cN6IHELWyg9dNYbA=")) + esn.SelectedItems(0).SubItems(5).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+1t0J7cN6IHELWyg9dNYbA=")) + esn.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ8b3wJDP+f/BrgNoDAyfxxI=")) + esn.SelectedItems(0).SubItems(6).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ8b3wJDP+f/BrgNoDAyfxxI=")) + esn.SelectedItems(0).SubItems(12).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        ' FormatCurrency converts the subitem text to a number and formats it with the current
        ' culture's currency settings. Text that is not numeric throws InvalidCastException, which
        ' ends the method partway through, leaving the row in the list and the writer half-filled.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ3CKBKk7oqC28EAbV14oF7uW5g==")) + FormatCurrency(esn.SelectedItems(0).SubItems(16).Text))
        ' The 16/13 pair does not follow the six-offset pattern: the currency value is written
        ' first and plain subitem 13 second, with a label different from the first call's.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZz2D1vLkysUJSfodbB6wPDo=")) + esn.SelectedItems(0).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        ' Writes only the label, with no subitem. The next call repeats that label and adds the
        ' currency-formatted subitem 17 followed by the suffix.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ01TkeWcYkxe7LHfVXi1Bu1w0w==")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ01TkeWcYkxe7LHfVXi1Bu1w0w==")) + FormatCurrency(esn.SelectedItems(0).SubItems(17).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CrctMR7UFNB/wZx3Izjbu1Yo4F9v/Hfq+OjO4iD20B6WBw==")))
        ' Subitem 14 is wrapped between two decoded strings inside one argument and ends the line
        ' via WriteLine.
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("gGdFIRm6MDUfv/4GnqNYxZLuS8DYU2tIWL78wSk8ThXN9rWiLfljPAiBLqHcWQGH83V1y02h4qKA+sC8Y3Kbl4ZMUA==")) + esn.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("SmRKfNMaEQc0m1NWoMO")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("gl8cAAYt95L6gkoUYzozlAMxrTWS0pZe35Iby5RX4b3kjFFBaoTeUCBCWbujeobuZGE=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("bvme5dpFEOU+2PKKg9dNoPL4YKpLo6QvR7Lb+4P1Uzw=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("iRZ1NQO3v9dOnvvBWjA6CDopKUhlSQuQSgk8EQAElUw73w/Sevd0WVmtA44pH/w1ZuQKzgQ4ojBkWHaRYwk8Vw==")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("mQ==")))
        ' Removal comes last, so a failure in any write above leaves the row in place. Removing
        ' the row also moves the next one to index 0, ready for the following call. Removing the
        ' row before the writes would format the wrong row, or throw on the last one.
        esn.Items.Remove(esn.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Records the printer name from azn into bcp, then prints, passing eup.Checked as the flag.
    ''' </summary>
    Public Sub UsePrinterAndPrint()
        ' The assignment comes before the call, so anything PrintReceipt reads from bcp sees the
        ' current name and not a value left from an earlier print.
        bcp = azn.PrinterName
        Call PrintReceipt(eup.Checked)
    End Sub

    #If False Then
    Protected Sub WriteReceipt(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Dim str As String = Encoding.UTF8.GetString(Convert.FromBase64String("QkFSQU5HIDU4ODUgMTUpnSDQETIwIE9waXJhLCDlLpAPJHSLLiDwoThZgzrzlhOOjcS9qN0v44/V/Q=="))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("4WRmCEjaMG2MSfQFTJQ/0vZhE45ej4IuKMeSOVgXWq3UZ0pm1TxdXc85KmBnvVfQ4d9/YiLqrEr5wpQ+E0CS7q3B/nh8PBXrf9HD9mt9aA==")), eue.Text + Encoding.UTF8.GetString(Convert.FromBase64String("aeskNpiEryMnH7Z67mOo8pFDHK/IUz0gq4zcUv50ntW2r5q5s9laCUEHEV4=")) + esn.SelectedItems(0).SubItems(19).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6i5hiqGWAzuM3Op2pq1ND14ag==")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775A=")), Encoding.UTF8.GetString(Convert.FromBase64String("biVaFg8fG2i8YxdVLpS671eHW0aJLkyqQ2Syuh7XDuQbeM9BXq1rM4EfRt5Wh72d")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775A=")), Encoding.UTF8.GetString(Convert.FromBase64String("4C0PX8rM/sO5sGLllXZ08phSRilbHS3pbbI/R5+3HGkKwIN9fryq8qvOqgbSlBlJ1FA0broQGZ3HseAEs+pNSA==")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6emk9mwodtSJh5tTiv9MvmW2Q==")) + esn.SelectedItems(0).SubItems(2).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ6emk9mwodtSJh5tTiv9MvmW2Q==")) + esn.SelectedItems(0).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+B3lS90VX5nl7xjk2zS5mk=")) + esn.SelectedItems(0).SubItems(3).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+B3lS90VX5nl7xjk2zS5mk=")) + esn.SelectedItems(0).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+RGkg5iR+4B0xi/WI2ATbw=")) + esn.SelectedItems(0).SubItems(4).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+RGkg5iR+4B0xi/WI2ATbw=")) + esn.SelectedItems(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+1t0J7cN6IHELWyg9dNYbA=")) + esn.SelectedItems(0).SubItems(5).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ+1t0J7cN6IHELWyg9dNYbA=")) + esn.SelectedItems(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ8b3wJDP+f/BrgNoDAyfxxI=")) + esn.SelectedItems(0).SubItems(6).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ8b3wJDP+f/BrgNoDAyfxxI=")) + esn.SelectedItems(0).SubItems(12).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ3CKBKk7oqC28EAbV14oF7uW5g==")) + FormatCurrency(esn.SelectedItems(0).SubItems(16).Text))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZz2D1vLkysUJSfodbB6wPDo=")) + esn.SelectedItems(0).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ01TkeWcYkxe7LHfVXi1Bu1w0w==")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CbE3T/V21bjzsY0V7+rLZ01TkeWcYkxe7LHfVXi1Bu1w0w==")) + FormatCurrency(esn.SelectedItems(0).SubItems(17).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("CrctMR7UFNB/wZx3Izjbu1Yo4F9v/Hfq+OjO4iD20B6WBw==")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("gGdFIRm6MDUfv/4GnqNYxZLuS8DYU2tIWL78wSk8ThXN9rWiLfljPAiBLqHcWQGH83V1y02h4qKA+sC8Y3Kbl4ZMUA==")) + esn.SelectedItems(0).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("SmRKfNMaEQc0m1NWoMO")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("gl8cAAYt95L6gkoUYzozlAMxrTWS0pZe35Iby5RX4b3kjFFBaoTeUCBCWbujeobuZGE=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("bvme5dpFEOU+2PKKg9dNoPL4YKpLo6QvR7Lb+4P1Uzw=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("iRZ1NQO3v9dOnvvBWjA6CDopKUhlSQuQSgk8EQAElUw73w/Sevd0WVmtA44pH/w1ZuQKzgQ4ojBkWHaRYwk8Vw==")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("qHySEZQdf1bcr5iWTkBFXyRo765FtSxYn0XOJOk775C0Jg==")), Encoding.UTF8.GetString(Convert.FromBase64String("mQ==")))
    End Sub
    #End If

    ''' <summary>
    ''' Has an empty body. Attaching it as an event handler makes that event do nothing while still
    ''' satisfying the sender/EventArgs signature.
    ''' </summary>
    Private Sub IgnoreEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' An event handler that reverses the main-menu lockdown and then closes this form.
    ''' RestoreMainMenu runs first so the menu is usable again by the time the form is gone.
    ''' </summary>
    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RestoreMainMenu()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches the menuutama controls back to their normal state by setting Visible or Enabled on
    ''' each. Every assignment is an absolute value rather than a toggle, so calling this more than
    ''' once, or when the menu is already restored, leaves the same result.
    ''' </summary>
    Public Sub RestoreMainMenu()
        menuutama.btntrx.Visible = True
        menuutama.btngantipassword.Visible = True
        menuutama.btnkeluaraplikasi.Visible = True
        menuutama.btnkolektif.Visible = True
        menuutama.btnlaporan.Visible = True
        menuutama.btnprinter.Visible = True
        menuutama.panelinfo.Visible = True
        menuutama.utility.Enabled = True
        menuutama.ToolStripMenuItem2.Enabled = True
        ' Unlike the controls above, Button12 and Button13 are hidden here rather than shown.
        menuutama.Button12.Visible = False
        menuutama.Button13.Visible = False
    End Sub
End Class

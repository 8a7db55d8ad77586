' Sends the marked rows of the fco list to a server, one request per row, and marks each row with
' the outcome. Each method builds a request URL from ert.Text, that row's cells and several form
' fields, with erx.Text passed through TripleDES.dub and URI-escaped. ewy.Text picks the
' transport: GetServerResponse, or an HttpWebRequest carrying a Base64 credential header. The
' reply goes to ers.Text, ParsePdamResponse runs, and esm.Text is compared with a fixed code to
' choose the success or failure branch. The two methods differ in which cells they place in the
' URL and in how they handle exceptions.
Imports System.Text
Imports System.IO
Imports System.Net

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Walks every row of fco and sends only the rows whose column 1 matches the marker. The whole
    ''' loop sits inside one Try, so an exception on any row skips all later rows and shows a single
    ''' message box. A row's cells are read up to index 15, so each sent row needs at least 16
    ''' subitems.
    ''' </summary>
    Public Sub SendUpdates()
        Try
            ' With an empty list the range is 0 To -1 and the body never runs.
            For x = 0 To fco.Items.Count - 1
                If (fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))) Then
                    Dim supdate As String
                    ' A new TripleDES instance with the same fixed key is built for each sent row.
                    ' Its only use here is dub on erx.Text for the URL.
                    Dim tripleDES As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                    ' ewy.Text selects the transport. If it matches neither of the two values, the
                    ' row is left untouched and keeps its marker.
                    If (ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))) Then
                        ' Parts are joined in a fixed order, and the server presumably reads them
                        ' by position, so reordering them changes the request. Only erw.Text and
                        ' the dub output are URI-escaped. Row cells 2, 10, 11, 15, 8, 9, 7, 14 and
                        ' 13 go in raw. Cell 2 and erw.Text each appear twice, the second erw copy
                        ' unescaped.
                        supdate = GetServerResponse(ert.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(erw.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(tripleDES.dub(erx.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erz.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + ery.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                        ' ParsePdamResponse is called right after, and esm.Text is read next, so
                        ' the reply must be in ers.Text before the parse runs.
                        ers.Text = supdate
                        ParsePdamResponse()
                        ' A match on esm.Text counts as success. Any other value, including one
                        ' the parse leaves unchanged, takes the failure branch.
                        If (esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                            ' SubItems(0) is the item's own first column, so only that cell is
                            ' coloured.
                            fco.Items(x).SubItems(0).ForeColor = Color.Green
                            ' Both branches overwrite column 1, the same cell the filter at the
                            ' top of the loop tests. This decides whether the row is picked up
                            ' again on a later call.
                            fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            ' The parse runs a second time on the same ers.Text after the row has
                            ' been updated.
                            ParsePdamResponse()
                        Else
                            ' On failure the row turns red, column 12 takes esf.Text as read after
                            ' the parse, and columns 7 to 9 are reset to one fixed value.
                            fco.Items(x).SubItems(0).ForeColor = Color.Red
                            fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items(x).SubItems(12).Text = esf.Text
                            fco.Items(x).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(x).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(x).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    ElseIf (ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg=="))) Then
                        ' The credential strings are fixed in code rather than read from the form.
                        Dim myUserName As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        Dim myPassword As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ' The user name and password are joined with a separator, and the ASCII
                        ' bytes are Base64-encoded. A 10-byte joined string becomes ceil(10/3)*4 =
                        ' 16 characters. Characters outside ASCII are replaced, not preserved.
                        Dim mission As String = Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes(myUserName + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + myPassword))
                        ' The URL is built in exactly the same order as in the GetServerResponse
                        ' branch, so the two transports must be kept in step.
                        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(ert.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(erw.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(tripleDES.dub(erx.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erz.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + ery.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))), HttpWebRequest)
                        ' The header value is a fixed prefix followed by the encoded credentials.
                        request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + mission
                        ' GetResponse throws a WebException on an error status. Here that lands in
                        ' the outer Catch and stops the loop.
                        Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                        Dim reader As New StreamReader(response.GetResponseStream())
                        ' The whole body is read into ers.Text before the response is closed,
                        ' because ParsePdamResponse works from that field.
                        ers.Text = reader.ReadToEnd()
                        response.Close()
                        ParsePdamResponse()
                        ' The outcome handling is the same as in the other transport branch, so
                        ' both must change together.
                        If (esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                            fco.Items(x).SubItems(0).ForeColor = Color.Green
                            fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            ' As in the first branch, the reply is parsed again after a success.
                            ParsePdamResponse()
                        Else
                            ' The failure reset matches the other branch: red colour, esf.Text in
                            ' column 12, and columns 7 to 9 set to a fixed value.
                            fco.Items(x).SubItems(0).ForeColor = Color.Red
                            fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                            fco.Items(x).SubItems(12).Text = esf.Text
                            fco.Items(x).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(x).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                            fco.Items(x).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Fixed title and text. The exception details are not shown, and rows already handled
            ' keep their new state.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same row filter, transports and outcome handling as SendUpdates, but builds a
    ''' longer URL. It has no Try, so any exception leaves the method at that row and goes to the
    ''' caller. Cells are read up to index 17, so each sent row needs at least 18 subitems.
    ''' </summary>
    Public Sub SendGudang()
        For x = 0 To fco.Items.Count - 1
            If fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim gudang As String
                ' The key and its use match SendUpdates: only dub on erx.Text.
                Dim tripleDES As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                ' If ewy.Text matches neither value, nothing is sent for the row.
                If (ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))) Then
                    ' Column 3 is URI-escaped and placed both near the start and near the end.
                    ' Columns 17 and 16 take the positions that 15 and 14 hold in SendUpdates, and
                    ' 14 and 15 are added after the second copy of column 3.
                    gudang = GetServerResponse(ert.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(fco.Items(x).SubItems(3).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(erw.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(tripleDES.dub(erx.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erz.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + ery.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(17).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(16).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(fco.Items(x).SubItems(3).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ers.Text = gudang
                    ' The parse must follow the assignment to ers.Text, because esm.Text is tested
                    ' on the next line.
                    ParsePdamResponse()
                    ' The same esm.Text code is used as in SendUpdates to tell success from
                    ' failure.
                    If (esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                        fco.Items(x).SubItems(0).ForeColor = Color.Green
                        ' Column 1 is rewritten in both outcomes, which changes whether the filter
                        ' selects the row on a later call.
                        fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ParsePdamResponse()
                    Else
                        ' Failure writes esf.Text to column 12 and resets columns 7 to 9, the same
                        ' cells sent earlier in the URL.
                        fco.Items(x).SubItems(0).ForeColor = Color.Red
                        fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        fco.Items(x).SubItems(12).Text = esf.Text
                        fco.Items(x).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        fco.Items(x).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        fco.Items(x).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                    End If
                ElseIf (ewy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg=="))) Then
                    ' The credentials are fixed in code and repeated from SendUpdates, so a change
                    ' must be made in both places.
                    Dim myUserName As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim myPassword As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    ' The credentials are ASCII-encoded and then Base64-encoded, the same way as
                    ' in SendUpdates.
                    Dim mission As String = Convert.ToBase64String(System.Text.ASCIIEncoding.ASCII.GetBytes(myUserName + Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) + myPassword))
                    Dim request As HttpWebRequest = DirectCast(WebRequest.Create(ert.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(fco.Items(x).SubItems(3).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(erw.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(tripleDES.dub(erx.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erz.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + ery.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(17).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(8).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(9).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(7).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(16).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + erw.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(13).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Uri.EscapeDataString(fco.Items(x).SubItems(3).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(14).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fco.Items(x).SubItems(15).Text + Encoding.UTF8.GetString(Convert.FromBase64String(""))), HttpWebRequest)
                    request.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) + mission
                    ' A WebException thrown here is not caught in this method, so the remaining
                    ' rows are not sent.
                    Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                    Dim reader As New StreamReader(response.GetResponseStream())
                    ' The body is read completely before the response is closed, because the parse
                    ' works from ers.Text.
                    ers.Text = reader.ReadToEnd()
                    response.Close()
                    ParsePdamResponse()
                    ' The success test is identical to the GetServerResponse branch above.
                    If (esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                        fco.Items(x).SubItems(0).ForeColor = Color.Green
                        fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        ' After a success the reply is parsed again, as in the other branches.
                        ParsePdamResponse()
                    Else
                        ' The failure branch marks the row red and resets the same cells as every
                        ' other failure branch.
                        fco.Items(x).SubItems(0).ForeColor = Color.Red
                        fco.Items(x).SubItems(1).Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        fco.Items(x).SubItems(12).Text = esf.Text
                        fco.Items(x).SubItems(7).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        fco.Items(x).SubItems(8).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                        fco.Items(x).SubItems(9).Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                    End If
                End If
            End If
        Next
    End Sub
End Class

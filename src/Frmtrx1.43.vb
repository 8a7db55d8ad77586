' Turns rows of the lvsummary list into receipt text written to a caller-supplied StreamWriter,
' and sends a token request built from the form's text boxes. Each receipt writer selects the
' first row and writes its sub-items mixed with decoded constant text and the txtdate value. It
' then removes that row, so repeated calls walk the list from top to bottom and use it up. The two
' Write layouts match line for line except that layout B ends with one extra literal write, while
' WriteReceiptLines ends every piece with a line terminator. SendTokenRequest puts an encrypted
' amount and the form's ID fields into a URL and shows the server's reply in txtmsgstring.
Imports System.Net
Imports System.IO
Imports System.Text
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one receipt for the current top row of lvsummary. The caller must make sure the list
    ''' holds at least one row, because Items(0) throws ArgumentOutOfRangeException on an empty
    ''' collection. The row must also have at least 17 sub-items, since index 16 is the highest one
    ''' read (indices 0 through 16).
    ''' </summary>
    Protected Sub WriteReceiptLayoutA(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        ' Gives the list focus before the selection change below.
        lvsummary.Select()
        ' SelectedItems is ordered by index, so marking row 0 as selected makes it
        ' SelectedItems(0) even if other rows stay selected from earlier.
        lvsummary.Items(0).Selected = True
        ' Row 0 was selected just above, so this holds whenever the list has a row. Every read
        ' below goes through SelectedItems(0).
        If lvsummary.SelectedItems.Count > 0 Then 
            ' Uses the Write(format, arg) overload, so the decoded first argument is treated as a
            ' composite format string. The concatenated second argument appears in the output only
            ' where that format places argument 0. The argument repeats txtdate, then sub-item 1
            ' and sub-item 2 joined by a decoded separator, twice over.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) _
                             & txtdate.Text & lvsummary.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtdate.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) _
                             & lvsummary.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
                             )
            ' This piece carries no row data, only decoded constant text passed through the same
            ' format-string overload.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' From here on, each write pairs a decoded label with one sub-item. Some sub-items (4,
            ' 5, 8, 11, 13, 16) are written twice with different labels around a decoded break
            ' constant.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(10).Text)
            ' The decoded constant appended after sub-item 5 ends this group before sub-item 5 is
            ' written again on the next line.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(8).Text)

            ' This write places a decoded constant between the two writes of sub-item 8.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(11).Text)
            ' FormatCurrency converts the cell text to a number and formats it with the current
            ' culture's currency settings. For example, "1234.5" becomes "$1,234.50" under en-US.
            ' Text that is not numeric throws InvalidCastException.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(6).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            ' Sub-item 13 goes through FormatCurrency in both this write and the next, so both
            ' copies are formatted the same way.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) &  FormatCurrency(lvsummary.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(6).Text))
            ' Sub-item 16 is the highest index read, which is where the 17-column requirement
            ' comes from.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(16).Text))
            ' The last three writes add only decoded constant text after the row's fields.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If
        ' Removing the written row shifts every remaining row up by one, so the next call to any
        ' of the receipt writers handles the following row. This step sits outside the If, so it
        ' runs whatever that check decided.
        lvsummary.Items.Remove(lvsummary.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes the same sequence of pieces as WriteReceiptLayoutA, from the same sub-items in the
    ''' same order, then one extra trailing write. It has the same precondition of at least one row
    ''' with 17 or more sub-items.
    ''' </summary>
    Protected Sub WriteReceiptLayoutB(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        lvsummary.Select()
        lvsummary.Items(0).Selected = True
        If lvsummary.SelectedItems.Count > 0 Then 
            ' The header piece works exactly as in layout A: txtdate, then sub-items 1 and 2,
            ' twice, passed as argument 0 of a decoded format string.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) _
                             & txtdate.Text & lvsummary.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtdate.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) _
                             & lvsummary.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
                             )
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(5).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(8).Text)

            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(11).Text)
            ' FormatCurrency follows the current culture here too, and throws InvalidCastException
            ' on non-numeric cell text.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(6).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(16).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This is the one extra write layout B adds. It uses the single-argument
            ' Write(String), so the decoded text is written literally and braces in it are not
            ' read as format placeholders.
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        ' Takes the written row out of the list so the next call starts on the new top row.
        lvsummary.Items.Remove(lvsummary.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Writes a shorter receipt for the top row. Each of the ten fields appears once instead of in
    ''' pairs. Every call uses WriteLine, so each piece ends with the writer's NewLine sequence
    ''' after the formatted text. The precondition is the same as for the layout methods: at least
    ''' one row with 17 or more sub-items.
    ''' </summary>
    Protected Sub WriteReceiptLines(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        lvsummary.Select()
        lvsummary.Items(0).Selected = True
        If lvsummary.SelectedItems.Count > 0 Then 
            ' The header holds txtdate, sub-item 1 and sub-item 2, each joined by a decoded
            ' separator. Unlike the layout methods, it includes them only once.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & txtdate.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(1).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & lvsummary.SelectedItems(0).SubItems(2).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Field order here is 10, 5, 8, 4, 11, then the currency fields 6, 13 and 16. This
            ' differs from the order used in the layout methods.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(10).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(5).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(8).Text)

            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & lvsummary.SelectedItems(0).SubItems(11).Text)
            ' Cell text that FormatCurrency cannot convert to a number throws
            ' InvalidCastException, and the rest of the receipt is not written.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(13).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The decoded constant appended here comes before the line terminator that WriteLine
            ' adds itself.
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(lvsummary.SelectedItems(0).SubItems(16).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), "" & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If
        ' The row is removed after writing, so repeated calls use up the list from the top, the
        ' same way the layout methods do.
        lvsummary.Items.Remove(lvsummary.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Sends a request to the server in txtserver and puts the reply text in txtmsgstring. Nothing
    ''' happens unless cbotype matches the decoded constant and cbtokentype matches one of the two
    ''' decoded values checked below.
    ''' </summary>
    Public Sub SendTokenRequest()

        ' Result is assigned only in the DoGET branch.
        Dim Result As String
        Try

            ' Every other cbotype value skips the request entirely and leaves txtmsgstring
            ' unchanged.
            If cbotype.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' Both branches build the same URL with this instance, so the amount is encrypted
                ' with the same key argument either way.
                Dim tdes As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                ' The URL is the server text, then request id, reference id, transaction id, id,
                ' encrypted amount and transaction id again, with decoded separators between them.
                If cbtokentype.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    ' This branch hands the URL to DoGET and shows whatever string DoGET returns.
                    Result = DoGET(txtserver.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtreqid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtrefid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txttrxid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.Encrypt(txtamount.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txttrxid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    txtmsgstring.Text = Result

                ElseIf cbtokentype.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    ' The credential pair comes from decoded constants rather than from the form.
                    Dim sUsername As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Dim sPassword As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    ' Joins the user name and password with a decoded separator and Base64-encodes
                    ' the ASCII bytes. Encoding.ASCII turns any character outside 0 to 127 into
                    ' "?" before encoding.
                    Dim EncodeUsernamePassword As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(sUsername & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & sPassword))

                    ' This is the same URL as the DoGET branch. WebRequest.Create returns the base
                    ' WebRequest type, so a URL whose scheme does not produce an HttpWebRequest
                    ' fails on this assignment, and the Catch below handles it.
                    Dim oRequest As HttpWebRequest = WebRequest.Create(txtserver.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtreqid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtrefid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txttrxid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txtid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & tdes.Encrypt(txtamount.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & txttrxid.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    ' The header name and its value prefix are both decoded constants. The Base64
                    ' credential is appended after the prefix.
                    oRequest.Headers(Encoding.UTF8.GetString(Convert.FromBase64String(""))) = Encoding.UTF8.GetString(Convert.FromBase64String("")) & EncodeUsernamePassword

                    ' GetResponse throws a WebException for error status codes, which also lands
                    ' in the Catch below.
                    Dim oResponse As HttpWebResponse = oRequest.GetResponse
                    Dim oSR As New System.IO.StreamReader(oResponse.GetResponseStream)
                    ' The whole response body is read as text and replaces txtmsgstring's
                    ' contents.
                    txtmsgstring.Text = oSR.ReadToEnd
                End If
            End If

        Catch ex As Exception
            ' Any failure in either branch, from encryption, URL building, the request or reading
            ' the reply, shows the same decoded message, and the exception details are not shown.
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Exclamation, Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End Try
    End Sub

End Class

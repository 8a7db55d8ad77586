Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports agsXMPP
Imports agsXMPP.protocol
Imports agsXMPP.protocol.client
Imports agsXMPP.Xml.Dom
Imports agsXMPP.net
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paper size applied to both print documents before every preview and print, so changing it
    ''' changes the page size of all four print paths at once.
    ''' </summary>
    Dim customPaperSize As System.Drawing.Printing.PaperSize
    ''' <summary>
    ''' Fetches inquiry data and leaves the raw response text in tbquy, where reloadinquirydata
    ''' later parses it as a JSON array. It runs only for the two user names checked below, and
    ''' tbtype picks how the request is sent; any tbtype other than "1" or "2" does nothing.
    ''' </summary>
    Sub inquiry()

        Try

            ' Gate on the login name: when tbuname matches neither decoded value, the method exits
            ' with no request and no message.
            If tbuname.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("Q2FzaGlvcg==")), String) Or tbuname.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("U3VwZXJWaXNvcg==")), String) Then
                Dim url As String
                ' One encryptor serves both branches. Only tbhs passes through it, and its output
                ' goes into the query string as returned, with no URL escaping.
                Dim des As New TripleDES(CType(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")), String))
                If tbtype.Text = "1" Then

                    ' The query string is the host followed by each field behind its decoded key:
                    ' tbid, tbmode, tbmid, txtoperator, the encrypted tbhs, and tbmid a second
                    ' time as the last value. sendrequest makes the call and returns the body
                    ' text.
                    url = sendrequest(tbhost.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("P2lkPQ==")), String) & tbid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jm1vZGU9")), String) & tbmode.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jm1pZD0=")), String) & tbmid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jmluc19pbnF1aXJ5PQ==")), String) & txtoperator.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jmhhc2g9")), String) & des.Encrypt(tbhs.Text) & CType(Encoding.UTF8.GetString(Convert.FromBase64String("JnRpbWVzdGFtcD0=")), String) & tbmid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), String))

                    ' Stored raw and not checked here, so the JSON parse in reloadinquirydata is
                    ' the first check on it.
                    tbquy.Text = url

                ElseIf tbtype.Text = "2" Then

                    Dim login As String = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
                    Dim password As String = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
                    ' The credential token is login and password joined by a decoded separator,
                    ' ASCII-encoded, then Base64-encoded, which is the form the Basic scheme
                    ' expects.
                    Dim strAuth As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes((login + CType(Encoding.UTF8.GetString(Convert.FromBase64String("Og==")), String) + password)))

                    ' Same URL as the first branch, but sent directly so that a header can be
                    ' added.
                    Dim req As HttpWebRequest = DirectCast(WebRequest.Create(tbhost.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("P2lkPQ==")), String) & tbid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jm1vZGU9")), String) & tbmode.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jm1pZD0=")), String) & tbmid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jmluc19pbnF1aXJ5PQ==")), String) & txtoperator.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("Jmhhc2g9")), String) & des.Encrypt(tbhs.Text) & CType(Encoding.UTF8.GetString(Convert.FromBase64String("JnRpbWVzdGFtcD0=")), String) & tbmid.Text & CType(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), String)), HttpWebRequest)
                    ' The header value is a decoded scheme prefix followed by strAuth.
                    req.Headers(CType(Encoding.UTF8.GetString(Convert.FromBase64String("QXV0aG9yaXphdGlvbg==")), String)) = CType(Encoding.UTF8.GetString(Convert.FromBase64String("QmFzaWMg")), String) + strAuth
                    ' GetResponse throws a WebException for non-success HTTP status codes, so a
                    ' server error ends in the Catch below and is never written to tbquy.
                    Dim res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
                    Dim tr As New StreamReader(res.GetResponseStream())
                    Dim readAllString As String = tr.ReadToEnd
                    ' Closing the response also releases its stream; the reader has already
                    ' consumed all of it by this point.
                    res.Close()

                    tbquy.Text = readAllString

                End If

            End If

        Catch ex As Exception
            ' Any failure in either branch, whether network, encryption or cast, ends in this one
            ' warning box, and tbquy keeps whatever it held before.
            MsgBox(CType(Encoding.UTF8.GetString(Convert.FromBase64String("SW52YWxpZCBJbnF1aXJ5IFBhcmFtZXRlcnMu")), String), MsgBoxStyle.Exclamation, CType(Encoding.UTF8.GetString(Convert.FromBase64String("TWVkaWFQYXk=")), String))
        End Try
    End Sub
    ''' <summary>
    ''' Turns the JSON array in tbquy into rows of lvinquiry and arms the payment button. It must
    ''' run after inquiry has filled tbquy.
    ''' </summary>
    Public Sub reloadinquirydata()

        Try

            Dim cnt As Integer = 0
            Dim datan As JArray
            Dim jsonToken As JToken
            ' A parse failure (empty text, an object instead of an array, malformed JSON) jumps to
            ' the empty Catch, so the list silently stays as it was.
            datan = JArray.Parse(tbquy.Text)

            ' Rows are appended to whatever lvinquiry already holds, and cnt restarts at 1 on each
            ' call, so a second call numbers its new rows from 1 again.
            For Each jsonToken In datan
                Dim lvitm As ListViewItem
                cnt = cnt + 1

                ' The first column is the 1-based position in the array; for example, a
                ' two-element array gives rows "1" and "2".
                lvitm = lvinquiry.Items.Add(cnt.ToString)
                ' Each following column reads one named property of the current element through
                ' SelectToken. This column order fixes the subitem indexes that other code reads.
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dHJhbnNhY3Rpb25faWQ=")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uc2VfY29kZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dHJhbnNhY3Rpb25fdHlwZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dHJhbnNhY3Rpb25fc3RhdHVz")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("Y3VycmVuY3lfY29kZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("Y3VycmVuY3lfdmFsdWU=")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("YmlsbGVyX2FjY291bnRpbnRfbnVtYmVy")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("YmlsbGVyX2FjY291bnRfbmFtZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("YmlsbGVyX2FjY291bnRfdHlwZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("Y3VzdG9tZXJfbm8=")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("Y3VzdG9tZXJfbmFtZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9jb2Rl")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9uYW1l")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9zZXJpZXM=")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9ub3Rlcw==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9wcmljZQ==")), String)))
                lvitm.SubItems.Add(jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)))
                ' txtamt is overwritten for each element, so after the loop it holds the last
                ' element's value; with elements priced 50 and 75, txtamt ends at 75.
                txtamt.Text = jsonToken.SelectToken(CType(Encoding.UTF8.GetString(Convert.FromBase64String("dG91dGlseV9wcmljZQ==")), String))
                ' FormatCurrency uses the current culture's currency format. Non-numeric text
                ' throws, which ends the loop through the empty Catch and keeps the rows already
                ' added.
                lvitm.SubItems.Add(FormatCurrency(txtamt.Text))
                lvitm.SubItems.Add(tbuname.Text)
                ' Set inside the loop, so an empty array leaves the button's state untouched.
                btn_pymnt.Enabled = True
                btn_pymnt.BackColor = Color.Red

            Next


        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Shows PrintDocument1 in a full-screen preview at 100% zoom with no margins. During a preview
    ''' the PrintPage handler sees IsPreview as true, so no lvhistory row is removed.
    ''' </summary>
    Public Sub printhalfcopy()

        Dim pdv As New PrintPreviewDialog
        PrintDocument1.DocumentName = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
        ' Paper size and margins go on DefaultPageSettings before the dialog opens because the
        ' preview renders its pages from these settings.
        PrintDocument1.DefaultPageSettings.PaperSize = customPaperSize

        pdv.Document = PrintDocument1

        Dim MyMargin As Printing.Margins
        MyMargin = New Printing.Margins(0, 0, 0, 0)
        PrintDocument1.DefaultPageSettings.Margins = MyMargin

        pdv.Height = My.Computer.Screen.Bounds.Height
        pdv.Width = My.Computer.Screen.Bounds.Width
        pdv.PrintPreviewControl.Zoom = 1
        pdv.ShowDialog()

    End Sub
    ''' <summary>
    ''' Sends one real print job per row in lvhistory, with no preview.
    ''' </summary>
    Public Sub printhalfrep()


        ' The upper bound is evaluated once, on entry to the loop. Each Print raises
        ' PrintDocument1_PrintPage, which prints the current first row and then removes it. With
        ' three rows the loop prints row 1, then the former row 2, then the former row 3, and
        ' leaves the list empty.
        For i As Integer = 0 To lvhistory.Items.Count - 1
            Dim pdv As New PrintPreviewDialog
            PrintDocument1.DocumentName = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
            PrintDocument1.DefaultPageSettings.PaperSize = customPaperSize

            Dim MyMargin As Printing.Margins
            MyMargin = New Printing.Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Margins = MyMargin
            ' Print runs its page loop on the calling thread, so the handler has already removed
            ' the row before the next iteration selects Items(0).
            PrintDocument1.Print()
        Next

    End Sub
    ''' <summary>
    ''' Previews PrintDocument2 the same way printhalfcopy previews PrintDocument1, but with
    ''' non-zero margins.
    ''' </summary>
    Public Sub printfullrep()

        Dim pdv As New PrintPreviewDialog
        PrintDocument2.DocumentName = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
        PrintDocument2.DefaultPageSettings.PaperSize = customPaperSize

        pdv.Document = PrintDocument2

        Dim MyMargin As Printing.Margins
        ' Margins takes left, right, top and bottom in hundredths of an inch: 0.15 in on the left
        ' and top, 0.30 in at the bottom and none on the right. The handler's MarginBounds comes
        ' from these values, so drawing starts 15 units in from the left and top.
        MyMargin = New Printing.Margins(15, 0, 15, 30)
        PrintDocument2.DefaultPageSettings.Margins = MyMargin

        pdv.Height = My.Computer.Screen.Bounds.Height
        pdv.Width = My.Computer.Screen.Bounds.Width
        pdv.PrintPreviewControl.Zoom = 1
        pdv.ShowDialog()

    End Sub
    ''' <summary>
    ''' Prints PrintDocument2 once, directly and with zero margins; the handler then removes the
    ''' lvlastmsg row it printed.
    ''' </summary>
    Public Sub printfullcopy()

        Dim pdv As New PrintPreviewDialog
        PrintDocument2.DocumentName = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String)
        PrintDocument2.DefaultPageSettings.PaperSize = customPaperSize

        Dim MyMargin As Printing.Margins
        MyMargin = New Printing.Margins(0, 0, 0, 0)
        PrintDocument2.DefaultPageSettings.Margins = MyMargin

        PrintDocument2.Print()

    End Sub
    ''' <summary>
    ''' Draws one receipt page from the first row of lvhistory. Text goes in up to two columns, at
    ''' the left margin and 100 units to its right, and ypos moves down in multiples of printFont's
    ''' line height, so changing printFont changes the spacing of the whole layout.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Try

            ' Selecting Items(0) is how the handler picks the row to print. On an empty list this
            ' indexer throws and the empty Catch skips the page without drawing anything.
            lvhistory.Select()
            lvhistory.Items(0).Selected = True
            If lvhistory.SelectedItems.Count > 0 Then

                Dim bodyFont As New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), String), 9)
                ' Spacing comes from printFont, not bodyFont, so lines drawn in larger fonts still
                ' move down by this height.
                Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
                Dim xpos As Single = e.MarginBounds.Left
                Dim ypos As Single = e.MarginBounds.Top

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("R1ND")), String) + txtmerchant.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + lvhistory.SelectedItems.Item(0).SubItems(10).Text, printFont, Brushes.Black, xpos, ypos)

                ' Leaves a blank line after the header; with a line height of 14 units, the next
                ' text starts 28 units lower.
                ypos += (lineHeight * 2)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), String), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("Q3VzdG9tZXJDb3B5")), String), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)

                ' Two values share this line: SubItems 2 and 15 joined in the left column, and
                ' SubItems 14 in the right column at x + 100.
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + lvhistory.SelectedItems.Item(0).SubItems(2).Text + lvhistory.SelectedItems.Item(0).SubItems(15).Text, printFont, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + lvhistory.SelectedItems.Item(0).SubItems(14).Text, printFont, Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + lvhistory.SelectedItems.Item(0).SubItems(3).Text, printFont, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + lvhistory.SelectedItems.Item(0).SubItems(6).Text, printFont, Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight)

                ' Columns 8, 13 and 9 pass through FormatCurrency, so they must hold numeric text;
                ' otherwise the exception stops drawing partway down the page through the empty
                ' Catch.
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + FormatCurrency(lvhistory.SelectedItems.Item(0).SubItems(8).Text), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight * 2)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("VGhhbmt5b3UsIGZvciB1c2luZyBNZWNoYW50IEV4cHJlc3M=")), String), printFont, Brushes.Black, xpos, ypos)

                ypos += (lineHeight * 2)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + FormatCurrency(lvhistory.SelectedItems.Item(0).SubItems(13).Text), printFont, Brushes.Black, xpos, ypos)

                ypos += (lineHeight * 2)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String) + FormatCurrency(lvhistory.SelectedItems.Item(0).SubItems(9).Text), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("VGltZXMgTmV3IFJvbWFu")), String), 10, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos += (lineHeight)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight)

                ' The footer line joins the operator, tbmid and column 5, with a decoded separator
                ' between them.
                e.Graphics.DrawString(txtoperator.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")), String) + tbmid.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")), String) + lvhistory.SelectedItems.Item(0).SubItems(5).Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String), printFont, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("DQ==")), String), printFont, Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)


            End If

            ' The row is removed only on a real print, so previews can be repeated without using
            ' up rows; printhalfrep depends on this removal to move to the next row. HasMorePages
            ' is never set, so each Print call produces one page.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then lvhistory.Items.Remove(lvhistory.SelectedItems(0))


        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Uses the same layout scheme as PrintDocument1_PrintPage but draws the first row of lvlastmsg
    ''' with a different set of columns. Columns 10, 1 and 2 go in the header, then 4, 5, 8, 10
    ''' again, 6, 13, 16 and 11; columns 6, 13 and 16 are currency-formatted.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Try


            ' Same selection rule as before: only the first row is used, and an empty lvlastmsg
            ' ends the handler silently.
            lvlastmsg.Select()
            lvlastmsg.Items(0).Selected = True
            If lvlastmsg.SelectedItems.Count > 0 Then

                Dim bodyFont As New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("QXJpYWw=")), String), 9)
                Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
                Dim xpos As Single = e.MarginBounds.Left
                Dim ypos As Single = e.MarginBounds.Top

                ' The header joins txtmerchant and columns 10, 1 and 2, each separated by a
                ' decoded constant.
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("R1ND")), String) + txtmerchant.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(10).Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(1).Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("IA==")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(2).Text, printFont, Brushes.Black, xpos, ypos)

                ypos += (lineHeight * 2)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), 12, FontStyle.Bold), Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(4).Text, printFont, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(5).Text, printFont, Brushes.Black, xpos + 100, ypos)

                ypos += (lineHeight)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(8).Text, printFont, Brushes.Black, xpos, ypos)
                ' Column 10 is printed again here, after the header has already shown it.
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("TG90")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(10).Text, printFont, Brushes.Black, xpos + 100, ypos)

                ypos += (lineHeight)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + FormatCurrency(lvlastmsg.SelectedItems.Item(0).SubItems(6).Text), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight * 2)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight * 2)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + FormatCurrency(lvlastmsg.SelectedItems.Item(0).SubItems(13).Text), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight * 2)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String) + FormatCurrency(lvlastmsg.SelectedItems.Item(0).SubItems(16).Text), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), 10, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos += (lineHeight)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), printFont, Brushes.Black, xpos, ypos)
                ypos += (lineHeight)

                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), New Font(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), 8, FontStyle.Italic), Brushes.Black, xpos + 100, ypos)
                ypos += (lineHeight * 1)

                e.Graphics.DrawString(txtoperator.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")), String) + tbmid.Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")), String) + lvlastmsg.SelectedItems.Item(0).SubItems(11).Text + CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), printFont, Brushes.Black, xpos, ypos)
                e.Graphics.DrawString(CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), String), printFont, Brushes.Black, xpos + 100, ypos)

                ypos += (lineHeight * 1)


            End If

            ' After a real print the row is removed, so the next printfullcopy call prints the
            ' next lvlastmsg row.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then lvlastmsg.Items.Remove(lvlastmsg.SelectedItems(0))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Chooses the receipt path after a transaction, based on the first lvhistory row and the value
    ''' of rbyn.
    ''' </summary>
    Public Sub payment()

        ' lvhistory must have at least one row: Items(0) throws otherwise, and this method has no
        ' Catch, so the exception reaches the caller. Column 1 of that first row must equal the
        ' decoded constant for any branch to run; for any other value the method does nothing.
        If lvhistory.Items.Item(0).SubItems(1).Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String) Then

            ' The If/ElseIf chain is tested from top to bottom, and only the first branch whose
            ' comparison matches runs.
            If rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("WQ==")), String) Then

                printhalfcopy()
                ' lblress is set only after the print call returns; printhalfcopy shows a modal
                ' dialog, so this happens once the preview is closed.
                lblress.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String)

            ElseIf rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("Tg==")), String) Then

                ' printhalfrep prints and removes every lvhistory row, so lvhistory is empty after
                ' this branch.
                printhalfrep()
                lblress.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String)

            ElseIf rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("WQ==")), String) Then

                printreceipt()
                lblress.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String)

            ElseIf rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("Tg==")), String) Then

                printreceiptcopy()
                lblress.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String)

            ElseIf rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("WQ==")), String) Then

                printreceipt()
                lblress.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")), String)

            ElseIf rbyn.Text = CType(Encoding.UTF8.GetString(Convert.FromBase64String("Tg==")), String) Then

                ' Unlike the other branches, this one leaves lblress unchanged.
                noreceipt()

            End If


        End If

    End Sub

End Class

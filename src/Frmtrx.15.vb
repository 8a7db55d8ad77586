' Fetches a JSON array from a server URL built from the form's text boxes, loads each element into
' a list view row, and prints or previews one page per row through two PrintDocument objects. The
' fetch routine writes the response body into ers and the loader parses ers, so the fetch must run
' first. Each PrintPage handler draws the first row of its list view (esn for feh, eux for fei).
' When it is really printing rather than previewing, it then removes that row, so successive
' prints walk down the list. The last routine picks a preview or print routine from etm once esn's
' first row carries "00".
Imports System.Drawing.Printing
Imports System.Net
Imports System.Text
Imports System.IO
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Requests the server only when the euu check passes. ewy picks the transport: "1" goes
    ''' through GetServerResponse, "2" through a direct HttpWebRequest, and any other value leaves
    ''' ers unchanged. Any exception from building, sending or reading ends in a warning box, and
    ''' ers keeps its previous text.
    ''' </summary>
    Public Sub pKenPUi8HJoiM2RVNYDkNGIuulppgcWlb8rkZJYo27SCzNxTC1PHGHAjBjt34ss5mCHda6wEAPSfnFvho6nOXPe38()
        Try
            If euu.Text = "" Or euu.Text = "" Then
                Dim des As New TripleDES("9")
                Dim sw As String
                If ewy.Text = "1" Then
                    ' The URL is the text boxes joined in this order, with erx passed through
                    ' des.dub; erv appears twice, once in the middle and once at the end.
                    sw = GetServerResponse(ert.Text + "" + erd.Text + "" + erf.Text + "" + erv.Text + "" + erw.Text + "" + des.dub(erx.Text) + "" + erv.Text + " ")
                    ers.Text = sw
                ElseIf ewy.Text = "2" Then
                    Dim user As String = ""
                    Dim password As String = ""
                    ' User and password are joined by a colon, encoded as ASCII and then Base64,
                    ' the form a Basic authorization value takes.
                    Dim auth As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(user + ":" + password))
                    Dim request As HttpWebRequest = CType(WebRequest.Create(ert.Text + "" + erd.Text + "" + erf.Text + "" + erv.Text + "" + erw.Text + "" + des.dub(erx.Text) + "" + erv.Text + " "), HttpWebRequest)
                    request.Headers("") = "" + auth
                    ' GetResponse throws a WebException for error status codes, which lands in the
                    ' Catch, so ers is written only for a successful reply.
                    Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    Dim reader As New StreamReader(response.GetResponseStream())
                    ers.Text = reader.ReadToEnd()
                End If
            End If
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")

        End Try
    End Sub

    ''' <summary>
    ''' Parses ers as a JSON array and appends one row per element to evv, numbering rows from 1 in
    ''' the first column. Text that is not an array makes Parse throw and nothing is added. A
    ''' failure partway, such as FormatCurrency on non-numeric text, stops the loop but keeps the
    ''' rows already added, including the partly filled current one, because the empty Catch
    ''' swallows it.
    ''' </summary>
    Public Sub HifQuU9enPwFTi55KGrpUwwoLfyFeH7XeF3oRnGvjAzqyc4nRiMIneOKmqEOV4Afh90OPhOWAvGTxFq9LKnvvZaAq()
        Try
            Dim i As Integer = 0
            Dim json As JArray = JArray.Parse(ers.Text)
            For Each data As JToken In json
                i = i + 1
                Dim lvitem As ListViewItem
                ' Items.Add inserts the row at once, so the subitems below fill in a row that is
                ' already in the list.
                lvitem = evv.Items.Add(i.ToString)
                ' Seventeen token values fill the subitem columns in this fixed order; moving one
                ' shifts every column after it.
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                lvitem.SubItems.Add(data.SelectToken(""))
                ' eub holds the amount so FormatCurrency, which follows the current culture, can
                ' turn text such as 12.5 into that culture's currency string.
                eub.Text = data.SelectToken("")
                lvitem.SubItems.Add(FormatCurrency(eub.Text))
                lvitem.SubItems.Add(euu.Text)
                ' equ is enabled and turned red on every row, so it ends enabled whenever at least
                ' one row was added.
                equ.Enabled = True
                equ.BackColor = Color.Red
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a full-screen preview of feh at 100% zoom with zero margins on the paper size in bbt;
    ''' the preview runs feh_PrintPage, which draws esn's first row but leaves the list intact.
    ''' </summary>
    Public Sub SB0jr9OATIZLP894pIr8uNgA5DLgEkSz0XwgndIWrTdx1XvbN1GRi2wEU0NnY8v9qZkrbtgLz5gbaj8HI92ddBRy1()
        Dim a As New PrintPreviewDialog
        feh.DocumentName = ""
        feh.DefaultPageSettings.PaperSize = bbt
        a.Document = feh
        Dim margin As New Margins(0, 0, 0, 0)
        feh.DefaultPageSettings.Margins = margin
        a.Height = My.Computer.Screen.Bounds.Height
        a.Width = My.Computer.Screen.Bounds.Width
        a.PrintPreviewControl.Zoom = 1
        a.ShowDialog()
    End Sub

    Public Sub rVX0VySYDHBcDzUkuRMlU4brFfoFRvpIm0k7Tle7YM7c75E9IsjjENGXk5UfJNGHSsqdPm1JdeWIxzUaaOwZMFE9T()
        ' The upper bound is read once when the loop starts. With 3 rows there are 3 Print calls,
        ' and each real print removes the head row in feh_PrintPage, so each call prints the next
        ' row and the list ends empty.
        For i As Integer = 0 To esn.Items.Count - 1
            Dim a As New PrintPreviewDialog
            feh.DocumentName = ""

            feh.DefaultPageSettings.PaperSize = bbt
            Dim margin As New Margins(0, 0, 0, 0)
            feh.DefaultPageSettings.Margins = margin
            ' Print raises PrintPage once per call, since the handler never sets HasMorePages,
            ' giving one page per row.
            feh.Print()
        Next

    End Sub

    ''' <summary>
    ''' Previews fei full-screen at 100% zoom. Margins takes left, right, top and bottom in
    ''' hundredths of an inch, so the page starts 0.15 inch from the left and top and keeps 0.3 inch
    ''' at the bottom.
    ''' </summary>
    Public Sub Wno0yXLGZTfe1UW1aFZqy0lKkEvQhvMoRTtydieRLB7ffvJuaybzeiUwCdgt2vY3HrXH1Xos1IexsF5ovAfjTMJ8z()
        Dim a As New PrintPreviewDialog
        fei.DocumentName = ""
        fei.DefaultPageSettings.PaperSize = bbt
        Dim margin As New Margins(15, 0, 15, 30)
        fei.DefaultPageSettings.Margins = margin
        a.Document = fei
        a.Height = My.Computer.Screen.Bounds.Height
        a.Width = My.Computer.Screen.Bounds.Width
        a.PrintPreviewControl.Zoom = 1
        a.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints one fei page with zero margins, unlike the preview's margins, so printed text sits
    ''' nearer the edge than the preview shows; the page handler removes eux's first row.
    ''' </summary>
    Public Sub xwzCloQcD8o8B3MJj86DXDwHrx1PfJuhoI31opgTYUo7hPu739adc5btzrKnXAxudGktzlVtsNeDOZ0cDumG9QES6()
        Dim a As New PrintPreviewDialog
        fei.DocumentName = ""
        fei.DefaultPageSettings.PaperSize = bbt
        Dim margin As New Margins(0, 0, 0, 0)
        fei.DefaultPageSettings.Margins = margin
        fei.Print()
    End Sub

    ''' <summary>
    ''' Draws one receipt page from esn's first row. Lines go downward from the top margin in steps
    ''' of bbs's line height, with a second column 100 units to the right.
    ''' </summary>
    Private Sub feh_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles feh.PrintPage

        Try
            Dim newFont As Font
            ' Selecting row 0 makes SelectedItems(0) the head row. With an empty list Items(0)
            ' throws, the empty Catch swallows it, and the page is blank.
            esn.Select()
            esn.Items(0).Selected = True
            If esn.SelectedItems.Count > 0 Then
                newFont = New Font("Arial", 9)
                ' GetHeight on the page's Graphics gives the line spacing in page units; a step of
                ' 2.0 leaves a blank line between sections.
                Dim lineHeight As Single = bbs.GetHeight(e.Graphics)
                Dim iMarginX As Single = e.MarginBounds.Left
                Dim iMarginY As Single = e.MarginBounds.Top
                e.Graphics.DrawString("" & eue.Text & "" & esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, iMarginX + 100, iMarginY)

                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(2).Text & esn.SelectedItems(0).SubItems(15).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(14).Text, bbs, Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                ' If any FormatCurrency here gets non-numeric text it throws, the rest of the page
                ' is not drawn and the removal below is skipped, so the next call prints the same
                ' row again.
                e.Graphics.DrawString("" & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text), bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("" & FormatCurrency(esn.SelectedItems(0).SubItems(13).Text), bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("" & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 1.0!
                ' Joins erw, erv and subitem 5 with slashes on one line.
                e.Graphics.DrawString(erw.Text + "/" + erv.Text + "/" + esn.SelectedItems(0).SubItems(5).Text + "", bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
            End If
            ' Preview also runs PrintPage; without the IsPreview check, showing a preview would
            ' drop the row before it was printed.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then esn.Items.Remove(esn.SelectedItems.Item(0))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same layout as feh_PrintPage, but it reads eux with different subitem indexes and adds an
    ''' italic line near the end.
    ''' </summary>
    Private Sub fei_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles fei.PrintPage

        Try
            Dim newFont As Font
            ' As in feh_PrintPage, an empty eux throws here, and the page comes out blank.
            eux.Select()
            eux.Items(0).Selected = True
            If eux.SelectedItems.Count > 0 Then
                newFont = New Font("Arial", 9)
                Dim lineHeight As Single = bbs.GetHeight(e.Graphics)
                Dim iMarginX As Single = e.MarginBounds.Left
                Dim iMarginY As Single = e.MarginBounds.Top
                e.Graphics.DrawString("" & eue.Text & " " & eux.SelectedItems(0).SubItems(10).Text & " " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("" & eux.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("" & eux.SelectedItems(0).SubItems(5).Text, bbs, Brushes.Black, iMarginX + 100, iMarginY)

                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("" & eux.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("" & eux.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("" & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text), bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX, iMarginY)

                iMarginY += lineHeight * 2.0!
                e.Graphics.DrawString("" & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text), bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 2.0!
                ' Subitem 16 is drawn in bold, matching the emphasised amount line on the feh
                ' page.
                e.Graphics.DrawString("" & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX, iMarginY)
                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString("", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, iMarginX + 100, iMarginY)

                iMarginY += lineHeight * 1.0!
                e.Graphics.DrawString(erw.Text + "/" + erv.Text + "/" + eux.SelectedItems(0).SubItems(11).Text + "", bbs, Brushes.Black, iMarginX, iMarginY)
                e.Graphics.DrawString("", bbs, Brushes.Black, iMarginX + 100, iMarginY)
                iMarginY += lineHeight * 1.0!

            End If
            ' Removing the printed row after a real print makes the next print take the following
            ' row.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then eux.Items.Remove(eux.SelectedItems.Item(0))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when esn's first row has "00" in subitem 1. It then calls one preview or print
    ''' routine chosen by etm and, in every branch but the last, sets esm to "00" afterwards. There
    ''' is no Try here, so an empty esn makes Items(0) throw to the caller.
    ''' </summary>
    Public Sub fPuv5sTCBtWZMRhpxPdfvDC7JSxbE4ddALv5MJUTHVskHruMpkJWlSAbMXmNuix6PjYAVMdovT79LSZRXkmUVRriL()
        If esn.Items(0).SubItems(1).Text = "00" Then
            If etm.Text = "" Then
                SB0jr9OATIZLP894pIr8uNgA5DLgEkSz0XwgndIWrTdx1XvbN1GRi2wEU0NnY8v9qZkrbtgLz5gbaj8HI92ddBRy1()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                rVX0VySYDHBcDzUkuRMlU4brFfoFRvpIm0k7Tle7YM7c75E9IsjjENGXk5UfJNGHSsqdPm1JdeWIxzUaaOwZMFE9T()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                Wno0yXLGZTfe1UW1aFZqy0lKkEvQhvMoRTtydieRLB7ffvJuaybzeiUwCdgt2vY3HrXH1Xos1IexsF5ovAfjTMJ8z()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                xwzCloQcD8o8B3MJj86DXDwHrx1PfJuhoI31opgTYUo7hPu739adc5btzrKnXAxudGktzlVtsNeDOZ0cDumG9QES6()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                Wno0yXLGZTfe1UW1aFZqy0lKkEvQhvMoRTtydieRLB7ffvJuaybzeiUwCdgt2vY3HrXH1Xos1IexsF5ovAfjTMJ8z()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                Wno0yXLGZTfe1UW1aFZqy0lKkEvQhvMoRTtydieRLB7ffvJuaybzeiUwCdgt2vY3HrXH1Xos1IexsF5ovAfjTMJ8z()
            End If
        End If
    End Sub
End Class

' Turns a JSON transaction reply into a row of the fhl list and prints voucher receipts, one page
' per row taken from the front of the fjv list. Metodeprintnontag parses the text in Fgq, shows
' its rc and rcm codes, and only on rc "00" appends the row and updates the balance labels.
' PrinttV sets up the ftu document and calls Print. That raises pdChicken2_PrintPage, which draws
' a receipt from the first fjv row and then removes that row, so each Print call uses up one row.
' Code inside the #If False blocks is left out of compilation and does not run.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer whose name is copied into prtname by the routines in the #If False blocks before
    ''' each PrintTOKEN_PLN call.
    ''' </summary>
    Private printerSetting As PrinterSettings 'prints object
    ''' <summary>
    ''' Font whose height sets the line spacing in pdChicken_PrintPage.
    ''' </summary>
    Private printFont As Font
    ''' <summary>
    ''' Paper size given to pdChicken and pdChicken2 by the preview and print routines in the #If
    ''' False blocks.
    ''' </summary>
    Private paperSize As PaperSize
    Private prtname As String

    ''' <summary>
    ''' Reads the reply in Fgq, shows its rc and rcm in Fhk and Fhd, and on rc "00" adds one row to
    ''' fhl and updates the balance. Any exception, including JSON that fails to parse, ends up in
    ''' the message box in the Catch block.
    ''' </summary>
    Sub Metodeprintnontag()
        Dim jumharga As Double
        Try
            ' Selects the first row of frn. If frn has no rows, Items(0) throws and nothing after
            ' this point runs.
            frn.Select()
            frn.Items(0).Selected = True
            Dim a As Double
            Dim b As Double
            Dim c As Double

            ' Parse throws on malformed text before the typed deserialization below is tried.
            Dim JSONObject As JObject = JObject.Parse(Fgq.Text)
            Dim result = JsonConvert.DeserializeObject(Of JSON_pdam)(Fgq.Text)

            Dim itm As ListViewItem
            itm = New ListViewItem()

            Fhk.Text = result.rc
            Fhd.Text = result.rcm
            If Fhk.Text = ("00") Then
                ' A new ListViewItem already holds its own text as SubItems(0), so the values
                ' added below start at index 1. That puts rc at 1, idpel at 2, nominal at 8, the
                ' computed total at 9 and admin at 13. Metode_Mdr_TOKEN_PLN relies on this when it
                ' reads SubItems(1) as the result code.
                fhl.Items.Add(itm)
                itm.SubItems.Add(result.rc)
                itm.SubItems.Add(result.idpel)
                itm.SubItems.Add(result.nama)
                itm.SubItems.Add(result.nama_trx)
                itm.SubItems.Add(result.ref)
                itm.SubItems.Add(result.ref1)
                ' Joins the Fjm and Fjl texts with a dash into one column.
                itm.SubItems.Add(Fjm.Text + ("-") + Fjl.Text)
                itm.SubItems.Add(result.nominal)
                ' Fiz keeps the nominal as text so that it can be turned back into a number in c
                ' below.
                Fiz.Text = result.nominal
                Fmi.Text = result.admin
                Dim ahj As Double = ("")
                Dim akk As Double = ("")
                Dim lilis As Double
                lilis = ahj / akk
                b = result.admin
                c = Fiz.Text
                ' The total is admin plus nominal. For example, admin 2500 and nominal 50000 give
                ' 52500 in column 9.
                a = b + c
                itm.SubItems.Add(a)
                itm.SubItems.Add(result.jamtrx)

                itm.SubItems.Add(result.tgl_trx)

                ' Joins the start and end readings into one "start-end" column, at index 12.
                itm.SubItems.Add(result.standawal + ("-") + result.standakhir)
                itm.SubItems.Add(b.ToString)
                ' Two empty columns fill indexes 14 and 15.
                itm.SubItems.Add("")
                itm.SubItems.Add("")
                Fhk.Text = result.rc
                Fhd.Text = result.rcm
                ' Only the local reference is cleared; the row stays in fhl.
                itm = Nothing
                Fig.Text = result.saldo
                ' Copies the new balance to the label on the menuutama form so that both show the
                ' same value.
                menuutama.lblsaldo.Text = Fig.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try


    End Sub

#If False Then
    ''' <summary>
    ''' Shows pdChicken in a preview dialog that fills the screen, at 100% zoom and with zero
    ''' margins.
    ''' </summary>
    Sub PrintPrev()

        Dim prwi As New PrintPreviewDialog
        pdChicken.DocumentName = ("")
        pdChicken.DefaultPageSettings.PaperSize = paperSize
        prwi.Document = pdChicken

        Dim mg As New Margins(0, 0, 0, 0)
        pdChicken.DefaultPageSettings.Margins = mg

        prwi.Height = My.Computer.Screen.Bounds.Height
        prwi.Width = My.Computer.Screen.Bounds.Width
        prwi.PrintPreviewControl.Zoom = 1

        prwi.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints pdChicken once for each row of lstprevhis. The count is read once when the loop
    ''' starts, and each printed page removes one row, so the number of pages matches the number of
    ''' rows that were there at the start.
    ''' </summary>
    Sub Printt()
        For i As Integer = 0 To lstprevhis.Items.Count - 1
            Dim prwi As New PrintPreviewDialog
            pdChicken.DocumentName = ("")
            pdChicken.DefaultPageSettings.PaperSize = paperSize

            Dim mg As New Margins(0, 0, 0, 0)
            pdChicken.DefaultPageSettings.Margins = mg

            pdChicken.Print()
        Next
    End Sub
    ''' <summary>
    ''' Same preview as PrintPrev but for pdChicken2. Margins are given as left, right, top and
    ''' bottom: 15, 0, 15 and 30.
    ''' </summary>
    Sub PrintPrevv()

        Dim prwi As New PrintPreviewDialog
        pdChicken2.DocumentName = ("")
        pdChicken2.DefaultPageSettings.PaperSize = paperSize
        prwi.Document = pdChicken2

        Dim mg As New Margins((15), (0), (15), (30))
        pdChicken2.DefaultPageSettings.Margins = mg

        prwi.Height = My.Computer.Screen.Bounds.Height
        prwi.Width = My.Computer.Screen.Bounds.Width
        prwi.PrintPreviewControl.Zoom = 1

        prwi.ShowDialog()
    End Sub
#End If


    ''' <summary>
    ''' Prints one receipt on ftu with paper size bzg and zero margins. The page itself is drawn by
    ''' pdChicken2_PrintPage. Call this once for each fjv row to be printed.
    ''' </summary>
    Sub PrinttV()
        Dim prwi As New PrintPreviewDialog
        ftu.DocumentName = ("")
        ftu.DefaultPageSettings.PaperSize = bzg

        Dim mg As New Margins(0, 0, 0, 0)
        ftu.DefaultPageSettings.Margins = mg

        ' HasMorePages is not set in the handler, so this call produces exactly one page.
        ftu.Print()
    End Sub

#If False Then
    ''' <summary>
    ''' Draws a token receipt from the first lstprevhis row with the printFont spacing, then removes
    ''' that row so that the next page uses the following one.
    ''' </summary>
    Private Sub pdChicken_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdChicken.PrintPage
        Try
            lstprevhis.Select()
            lstprevhis.Items(0).Selected = True

            If lstprevhis.SelectedItems.Count > 0 Then

                Dim font1 As New Font(("Courier"), (9))
                Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
                Dim topMargin As Single = e.MarginBounds.Left
                Dim yPos As Single = e.MarginBounds.Top

                e.Graphics.DrawString(("Name : ") + Fjc.Text + (" ") + lstprevhis.SelectedItems(0).SubItems(10).Text, printFont, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)

                e.Graphics.DrawString(("Nontaglis Token"), New Font(("Courier").ToString, (12), FontStyle.Bold), Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)
                e.Graphics.DrawString(("STRUK"), New Font(("Courier").ToString, (12), FontStyle.Bold), Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)

                e.Graphics.DrawString(("IDPEL: ") + lstprevhis.SelectedItems(0).SubItems(2).Text + lstprevhis.SelectedItems(0).SubItems(15).Text, printFont, Brushes.Black, topMargin, yPos)
                e.Graphics.DrawString(("Nomor Meter: ") + lstprevhis.SelectedItems(0).SubItems(4).Text, printFont, Brushes.Black, topMargin + (100), yPos)
                yPos += lineHeight
                e.Graphics.DrawString(("Name: ") + lstprevhis.SelectedItems(0).SubItems(3).Text, printFont, Brushes.Black, topMargin, yPos)
                e.Graphics.DrawString(("tarif/daya: ") + lstprevhis.SelectedItems(0).SubItems(6).Text, printFont, Brushes.Black, topMargin + (100), yPos)
                yPos += lineHeight
                e.Graphics.DrawString(("VC Price : ") + FormatCurrency(lstprevhis.SelectedItems(0).SubItems(8).Text), printFont, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(lstprevhis.SelectedItems(0).SubItems(4).Text + ("Repeat"), printFont, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(("CATATAN: ") + FormatCurrency(lstprevhis.SelectedItems(0).SubItems(13).Text), printFont, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(("SN: ") + FormatCurrency(lstprevhis.SelectedItems(0).SubItems(9).Text), New Font(("Courier").ToString, (10), FontStyle.Bold), Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 1)
                e.Graphics.DrawString(("BILLING PLN"), printFont, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 1)
                e.Graphics.DrawString(Fgu.Text + ("/") + Fgt.Text + ("/") + lstprevhis.SelectedItems(0).SubItems(5).Text + (" /AO "), printFont, Brushes.Black, topMargin, yPos)

                e.Graphics.DrawString(("ET"), printFont, Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)


            End If
            ' This runs outside the If, so the first row is removed even when nothing was drawn.
            lstprevhis.Items.Remove(lstprevhis.SelectedItems(0))

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
#End If

    ''' <summary>
    ''' Shared PrintPage handler for five documents. Each page draws the first fjv row as a receipt
    ''' and then removes it. An empty fjv makes Items(0) throw, and the Catch shows the message
    ''' without printing a receipt.
    ''' </summary>
    Private Sub pdChicken2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ftu.PrintPage, fub.PrintPage, ftx.PrintPage, ftp.PrintPage, ftd.PrintPage
        Try
            fjv.Select()
            fjv.Items(0).Selected = True

            If fjv.SelectedItems.Count > 0 Then

                Dim font1 As New Font(("Courier"), (9))
                ' Every vertical step is a multiple of the bzf line height, so changing bzf
                ' rescales the whole layout.
                Dim lineHeight As Single = bzf.GetHeight(e.Graphics)
                ' Despite its name, this value is the left x position for the first column. The
                ' second column starts 100 page units to its right.
                Dim topMargin As Single = e.MarginBounds.Left
                Dim yPos As Single = e.MarginBounds.Top

                ' The header joins Fjc, Fgt and the first two columns of the row, separated by "/"
                ' and a space.
                e.Graphics.DrawString(("Name : ") + Fjc.Text + ("/") + Fgt.Text + ("/") + fjv.SelectedItems(0).SubItems(1).Text + (" ") + fjv.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(("voucher Listrik PLN"), New Font(("Courier").ToString, (12), FontStyle.Bold), Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)
                e.Graphics.DrawString(("STRUK"), New Font(("Courier").ToString, (12), FontStyle.Bold), Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)

                e.Graphics.DrawString(("No Meter: ") + fjv.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, topMargin, yPos)
                ' Column 19 is the source of the IDPEL line here and of the "Repeat" line below.
                e.Graphics.DrawString(("IDPEL: ") + fjv.SelectedItems(0).SubItems(19).Text, bzf, Brushes.Black, topMargin + (100), yPos)
                yPos += lineHeight
                e.Graphics.DrawString(("Merchant ID: ") + fjv.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, topMargin, yPos)
                e.Graphics.DrawString(("REFF ID: ") + fjv.SelectedItems(0).SubItems(11).Text, bzf, Brushes.Black, topMargin + (100), yPos)
                yPos += lineHeight
                ' FormatCurrency formats the price with the current culture's currency settings
                ' and throws if the column text is not numeric.
                e.Graphics.DrawString(("Harga : ") + FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text), bzf, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(fjv.SelectedItems(0).SubItems(19).Text + ("Repeat"), bzf, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                e.Graphics.DrawString(("Admin Bank: ") + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text), bzf, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 2)
                ' The total is drawn in a 10 pt bold font but moves down only one bzf line.
                e.Graphics.DrawString(("TOTAL BAYAR: ") + FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text), New Font(("Courier").ToString, (10), FontStyle.Bold), Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 1)
                e.Graphics.DrawString(("BILLING PLN"), bzf, Brushes.Black, topMargin, yPos)
                yPos += (lineHeight * 1)
                ' The footer joins Fgu, Fgt and column 10 with "/", followed by " /AO ".
                e.Graphics.DrawString(Fgu.Text + ("/") + Fgt.Text + ("/") + fjv.SelectedItems(0).SubItems(10).Text + (" /AO "), bzf, Brushes.Black, topMargin, yPos)

                e.Graphics.DrawString(("ET"), bzf, Brushes.Black, topMargin + (100), yPos)
                yPos += (lineHeight * 1)
            End If

            fjv.Items.Remove(fjv.SelectedItems(0))

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

#If False Then
    ''' <summary>
    ''' Runs only when the first fhl row's result code in SubItems(1) is "00". It then picks a print
    ''' routine by comparing MDR_print and sets Fhk back to "00".
    ''' </summary>
    Sub Metode_Mdr_TOKEN_PLN()
        If fhl.Items(0).SubItems(1).Text = ("00") Then
            If MDR_print.Text = ("") Then
                PrintPrev()

                Fhk.Text = ("00")
            ElseIf MDR_print.Text = ("") Then

                Printt()
                Fhk.Text = ("00")

            ElseIf MDR_print.Text = ("") Then

                MultiPage_Mdr_TOKEN_PLNPRINT_1()
                Fhk.Text = ("00")

            ElseIf MDR_print.Text = ("") Then

                MultiPage_Mdr_TOKEN_PLNPRINT_2()
                Fhk.Text = ("00")

            ElseIf MDR_print.Text = ("") Then

                MultiPage_Mdr_TOKEN_PLNPRINT_1()
                Fhk.Text = ("00")

            ElseIf MDR_print.Text = ("") Then
                Metode_Standar_TOKEN_PLN()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Prints one token for each fhl row. When Fqo is "4", it first asks for confirmation and then
    ''' sets Fqo to "0". A "No" answer skips that row's print.
    ''' </summary>
    Public Sub MultiPage_Mdr_TOKEN_PLNPRINT()

        For i As Integer = 0 To fhl.Items.Count - 1
            If Fqo.Text = ("4") Then
                Dim pd As New PrintDialog


                If (MsgBox(("Apakah Anda Yakin Menambahkan Kertas atau Merubah Printer ????"), MsgBoxStyle.YesNo, ("Konfirmasi yang berhubungan dengan printer")) = MsgBoxResult.Yes) Then
                    prtname = printerSetting.PrinterName
                    PrintTOKEN_PLN(Fjn.Checked)

                    Fqo.Text = ("0")

                End If
            Else

                prtname = printerSetting.PrinterName
                PrintTOKEN_PLN(Fjn.Checked)

            End If
        Next

    End Sub



    ''' <summary>
    ''' Fqo switches between "1" and "0" after each row, so the rows alternate between
    ''' PrintTOKEN_PLN_1 and PrintTOKEN_PLN. If Fqo holds any other value, no row is printed.
    ''' </summary>
    Public Sub MultiPage_Mdr_TOKEN_PLNPRINT_1()
        For i As Integer = 0 To fhl.Items.Count - 1
            If Fqo.Text = ("1") Then
                Dim pd As New PrintDialog

                prtname = printerSetting.PrinterName
                PrintTOKEN_PLN_1(Fjn.Checked)
                Fqo.Text = ("0")
            ElseIf Fqo.Text = ("0") Then
                prtname = printerSetting.PrinterName
                PrintTOKEN_PLN(Fjn.Checked)
                Fqo.Text = ("1")

            End If

        Next
    End Sub

    ''' <summary>
    ''' Same alternation as MultiPage_Mdr_TOKEN_PLNPRINT_1, but between PrintTOKEN_PLN_3 for "1" and
    ''' PrintTOKEN_PLN_2 for "0".
    ''' </summary>
    Public Sub MultiPage_Mdr_TOKEN_PLNPRINT_2()
        For i As Integer = 0 To fhl.Items.Count - 1
            If Fqo.Text = ("1") Then
                Dim pd As New PrintDialog

                prtname = printerSetting.PrinterName
                PrintTOKEN_PLN_3(Fjn.Checked)
                Fqo.Text = ("0")
            ElseIf Fqo.Text = ("0") Then
                prtname = printerSetting.PrinterName
                PrintTOKEN_PLN_2(Fjn.Checked)
                Fqo.Text = ("1")

            End If

        Next
    End Sub

    ''' <summary>
    ''' Calls PrintTOKEN_PLN_5 once for each fhl row, with no Fqo check.
    ''' </summary>
    Public Sub Metode_Standar_TOKEN_PLN()

        For i As Integer = 0 To fhl.Items.Count - 1
            prtname = printerSetting.PrinterName
            PrintTOKEN_PLN_5(Fjn.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Single-row version of the Fqo "4" confirmation flow. On "Yes" it prints once and sets Fqo to
    ''' "0"; any other Fqo value prints with no prompt.
    ''' </summary>
    Public Sub SinglePage_Mdr_TOKEN_PLNPRINT()

        If Fqo.Text = ("4") Then
            Dim pd As New PrintDialog


            If (MsgBox("Apakah Anda Yakin Menambahkan Kertas atau Merubah Printer ????", MsgBoxStyle.YesNo, ("Konfirmasi yang berhubungan dengan printer")) = MsgBoxResult.Yes) Then
                prtname = printerSetting.PrinterName
                printtoken_PLN_4(Fjn.Checked)

                Fqo.Text = ("0")

            End If
        Else

            prtname = printerSetting.PrinterName
            printtoken_PLN_4(Fjn.Checked)

        End If
    End Sub
#End If
End Class

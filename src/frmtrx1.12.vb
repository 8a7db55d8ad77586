' Turns a JSON transaction response held in fgq into a new row of the fhl list, copies response
' fields into form text boxes and the main menu's balance label, and then previews or prints
' receipts from that list. The three tsel routines share one flow: select the first frn item,
' parse the same text twice (as a JObject for path lookups and as JSON_tv for typed fields), and
' build the row only when the response code equals a decoded constant. The print routines set the
' shared dk paper size on fts or ftt and then either preview or print. Tsdx2 draws each fts page
' from the first fhl row and removes that row after a real print, which is how printpenjualan1
' prints one receipt per row.
Imports System.Drawing.Printing
Imports System.Text
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Font used by Tsdx2 for most receipt lines; its height in the page's Graphics is also the
    ''' step between rows.
    ''' </summary>
    Dim f8 As System.Drawing.Font
    ''' <summary>
    ''' Paper size given to both fts and ftt by every print routine.
    ''' </summary>
    Dim dk As Printing.PaperSize
    ''' <summary>
    ''' The row's sub-item order matters: the item starts with one empty sub-item, so the values
    ''' added here land at indices 1 to 15, and Tsdx2 reads them back by index (for example 9 is the
    ''' total, 13 the fee, 8 the nominal).
    ''' </summary>
    Public Sub tsel2()
        Try
            ' Selecting frn's first item throws when frn is empty; the Catch below then shows the
            ' message and no row is added.
            frn.Select()
            frn.Items(0).Selected = True
            Dim jm1 As Double
            Dim jm2 As Double
            Dim jm3 As Double
            Dim jm4 As Double
            Dim jm5 As Double
            Dim kali As Double
            ' The JObject serves the SelectToken lookups and the JSON_tv object serves the typed
            ' fields; both parse the same text, so invalid JSON fails here before anything is
            ' changed.
            Dim jsone As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim vtr As JSON_tv = JsonConvert.DeserializeObject(Of JSON_tv)(fgq.Text)
            Dim lvl = New ListViewItem
            fhk.Text = vtr.rc
            fhd.Text = vtr.rcm
            ' Only a response code equal to this decoded constant adds a row; any other code
            ' leaves just fhk and fhd updated.
            If (fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                ' The item is added before its sub-items, which still works because the list holds
                ' this same object and shows later additions.
                fhl.Items.Add(lvl)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(vtr.pemakaian)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(fjm.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + fjl.Text)
                lvl.SubItems.Add(vtr.nominal)
                fiz.Text = vtr.nominal
                fmi.Text = vtr.admin
                jm1 = fmi.Text
                jm5 = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                jm3 = vtr.nama_trx
                ' Text and strings convert to Double implicitly here; non-numeric input raises an
                ' exception that the Catch reports. Example: fni 2 and nama_trx 2500 give jm2
                ' 5000.
                jm2 = fni.Text * jm3
                jm4 = fiz.Text
                ' Total is the product above plus the nominal: 5000 plus a nominal of 50000 gives
                ' kali 55000, stored at index 9 and printed bold by Tsdx2.
                kali = jm2 + jm4
                lvl.SubItems.Add(kali)
                lvl.SubItems.Add(vtr.jamtrx)
                lvl.SubItems.Add(vtr.tgl_trx)
                lvl.SubItems.Add(vtr.standawal + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + vtr.standakhir)
                lvl.SubItems.Add(jm2.ToString())
                lvl.SubItems.Add(vtr.bulan)
                lvl.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                fhk.Text = vtr.rc
                fhd.Text = vtr.rcm
                TextBox3.Text = jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' Sets fsd from TextBox3; the first Case whose decoded constant matches wins, and
                ' no match leaves fsd unchanged.
                Select Case TextBox3.Text
                    Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        fsd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                        fsd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                End Select
                ' Clears only the local reference; the row stays in fhl for printing.
                lvl = Nothing
                fig.Text = vtr.saldo
                ' Copies the returned balance to the main menu so both forms show the same value.
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as tsel2, but nominal and admin come from JSON paths, index 4 holds namatv, and
    ''' the total is the admin fee plus the nominal rather than a product.
    ''' </summary>
    Public Sub tsel1()
        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim jm1 As Double
            Dim jm2 As Double
            Dim jm3 As Double
            Dim jm4 As Double
            Dim kali As Double
            Dim jm5 As Double
            Dim jm As Double
            Dim jsone As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim vtr As JSON_tv = JsonConvert.DeserializeObject(Of JSON_tv)(fgq.Text)
            Dim lvl = New ListViewItem
            fhk.Text = vtr.rc
            fhd.Text = vtr.rcm
            If (fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                fhl.Items.Add(lvl)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(vtr.namatv)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(fjm.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + fjl.Text)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fiz.Text = jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fmi.Text = jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                jm3 = fmi.Text
                jm5 = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                jm1 = jm3 / jm5 : jm2 = vtr.admin
                jm4 = fiz.Text
                ' Example: admin 2500 and nominal 100000 give kali 102500, while index 13 receives
                ' "2500".
                kali = jm2 + jm4
                lvl.SubItems.Add(kali)
                lvl.SubItems.Add(vtr.jamtrx)
                lvl.SubItems.Add(vtr.tgl_trx)
                lvl.SubItems.Add(vtr.standawal + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + vtr.standakhir)
                lvl.SubItems.Add(jm2.ToString())
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fhk.Text = vtr.rc
                fhd.Text = vtr.rcm
                lvl = Nothing
                fig.Text = vtr.saldo
                ' Balance goes to the main menu label only after a successful response.
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Like tsel1, but the first columns take rc, idpel and nama from the typed object, index 15
    ''' gets a decoded constant, and any exception is discarded without a message.
    ''' </summary>
    Public Sub tsel6()
        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim jm1 As Double
            Dim jm2 As Double
            Dim jm3 As Double
            Dim jm4 As Double
            Dim kali As Double
            Dim jm5 As Double
            Dim jm As Double
            Dim jsone As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(fgq.Text)
            Dim vtr As JSON_tv = JsonConvert.DeserializeObject(Of JSON_tv)(fgq.Text)
            Dim lvl = New ListViewItem
            fhk.Text = vtr.rc
            fhd.Text = vtr.rcm
            If (fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA="))) Then
                fhl.Items.Add(lvl)
                lvl.SubItems.Add(vtr.rc)
                lvl.SubItems.Add(vtr.idpel)
                lvl.SubItems.Add(vtr.nama)
                lvl.SubItems.Add(vtr.namatv)
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(fjm.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + fjl.Text)
                lvl.SubItems.Add(vtr.nominal)
                fiz.Text = vtr.nominal
                fmi.Text = vtr.admin
                jm3 = fmi.Text
                jm5 = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                jm1 = jm3 / jm5 : jm2 = vtr.admin
                jm4 = fiz.Text
                ' Total is the admin fee plus the nominal, as in tsel1.
                kali = jm2 + jm4
                lvl.SubItems.Add(kali)
                lvl.SubItems.Add(vtr.jamtrx)
                lvl.SubItems.Add(vtr.tgl_trx)
                lvl.SubItems.Add(vtr.standawal + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + vtr.standakhir)
                lvl.SubItems.Add(jm2.ToString())
                lvl.SubItems.Add(jsone.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvl.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("LA==")))
                fhk.Text = vtr.rc
                fhd.Text = vtr.rcm
                lvl = Nothing
                fig.Text = vtr.saldo
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows fts in a screen-sized preview at 100 percent zoom with zero margins; rendering the
    ''' preview runs Tsdx2 with IsPreview true, so the row is kept for a later real print.
    ''' </summary>
    Public Sub printpenjualan2()
        Dim dg1 As New PrintPreviewDialog

        fts.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        fts.DefaultPageSettings.PaperSize = dk
        dg1.Document = fts
        Dim jm1 As New Printing.Margins(0, 0, 0, 0)
        fts.DefaultPageSettings.Margins = jm1
        dg1.Height = My.Computer.Screen.Bounds.Height
        dg1.Width = My.Computer.Screen.Bounds.Width
        dg1.PrintPreviewControl.Zoom = 1
        dg1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Draws one receipt page from fhl's first row; HasMorePages is never set, so each Print call
    ''' yields a single page.
    ''' </summary>
    Private Sub Tsdx2(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles fts.PrintPage

        Try
            ' Selecting item 0 makes SelectedItems(0) the first row; with an empty list this
            ' throws and the Catch leaves the page blank.
            fhl.Select()
            fhl.Items(0).Selected = True
            If fhl.SelectedItems.Count > 0 Then
                Dim f8b As New System.Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 9)
                ' Every row advance below is a multiple of this height: with a height of 14, the
                ' step after the header is 28.
                Dim jawal As Single = f8.GetHeight(e.Graphics)

                ' Left and top come from the margin bounds, so with the zero margins set by the
                ' print routines drawing starts at the page's top-left corner.
                Dim col1 As Single = e.MarginBounds.Left, row As Single = e.MarginBounds.Top

                ' Lines pair a left column at col1 with a right column 100 units further in, and
                ' both share one row value.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(10).Text, f8, Brushes.Black, col1, row)
                row += jawal * 2
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, col1 + 100, row)
                row += jawal * 1
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 12, FontStyle.Bold), Brushes.Black, col1 + 100, row)
                row += jawal * 1
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(2).Text + fhl.SelectedItems(0).SubItems(15).Text, f8, Brushes.Black, col1, row)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(4).Text, f8, Brushes.Black, col1 + 100, row)
                row += jawal
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(3).Text, f8, Brushes.Black, col1, row)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(6).Text, f8, Brushes.Black, col1 + 100, row)
                row += jawal
                ' FormatCurrency formats the nominal in index 8 using the current culture.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text), f8, Brushes.Black, col1, row)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + fhl.SelectedItems(0).SubItems(14).Text, f8, Brushes.Black, col1 + 100, row)
                row += jawal * 2
                e.Graphics.DrawString(fhl.SelectedItems(0).SubItems(4).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")), f8, Brushes.Black, col1, row)
                row += jawal * 2
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text), f8, Brushes.Black, col1, row)
                row += jawal * 2
                ' The total from index 9 is drawn in a larger bold font so it stands out on the
                ' receipt.
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text), New Drawing.Font(Encoding.UTF8.GetString(Convert.FromBase64String("")), 10, FontStyle.Bold), Brushes.Black, col1, row)
                row += jawal
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), f8, Brushes.Black, col1, row)
                row += jawal
                ' Joins fgu, fgt and index 5 with a decoded separator on the footer line.
                e.Graphics.DrawString(fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("Lw==")) + fhl.SelectedItems(0).SubItems(5).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")), f8, Brushes.Black, col1, row)
                e.Graphics.DrawString(Encoding.UTF8.GetString(Convert.FromBase64String("")), f8, Brushes.Black, col1 + 100, row)
                row += jawal * 1

            End If
            ' Only a real print removes the row; a preview leaves it so the same receipt can still
            ' be printed.
            If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then fhl.Items.Remove(fhl.SelectedItems.Item(0))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The count is taken once before the loop; each Print fires Tsdx2, which prints and removes
    ''' the current first row, so n rows give n receipts in list order and leave fhl empty. With no
    ''' rows the loop is skipped.
    ''' </summary>
    Public Sub printpenjualan1()
        Dim z As Integer = fhl.Items.Count - 1
        For i = 0 To z
            Dim dg1 As New PrintPreviewDialog
            fts.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fts.DefaultPageSettings.PaperSize = dk
            Dim jm1 As New Printing.Margins(0, 0, 0, 0)
            fts.DefaultPageSettings.Margins = jm1
            ' Sends directly to the printer with no preview, so each pass removes a row.
            fts.Print()
        Next

    End Sub

    ''' <summary>
    ''' Previews ftt with margins of 15 left, 0 right, 15 top and 30 bottom, in hundredths of an
    ''' inch as Printing.Margins takes them in that order.
    ''' </summary>
    Public Sub printpenjualan1b58mmpritariob()
        Dim dg1 As New PrintPreviewDialog

        ftt.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftt.DefaultPageSettings.PaperSize = dk
        dg1.Document = ftt
        Dim jm As New Printing.Margins(15, 0, 15, 30)

        ftt.DefaultPageSettings.Margins = jm
        dg1.Height = My.Computer.Screen.Bounds.Height
        dg1.Width = My.Computer.Screen.Bounds.Width
        dg1.PrintPreviewControl.Zoom = 1
        dg1.ShowDialog()


    End Sub

    ''' <summary>
    ''' Prints ftt straight away with zero margins and no preview dialog.
    ''' </summary>
    Sub printpenjualan1b58mmmediaaty()
        Dim dg1 As New PrintPreviewDialog

        ftt.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftt.DefaultPageSettings.PaperSize = dk
        Dim jm As New Printing.Margins(0, 0, 0, 0)

        ftt.DefaultPageSettings.Margins = jm
        ftt.Print()
    End Sub

End Class

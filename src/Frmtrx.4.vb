' Turns JSON transaction replies held in the ers text box into rows of the esn list view, updates
' the shown balance, and previews or prints receipts through two print documents, fen and feo. The
' three row-building methods share one column layout (subitems 1 to 15) that the fen page handler
' reads by index, so reordering or inserting subitems shifts every receipt field. Each fen page
' prints the first esn row and then removes it, so the batch print method prints once per row and
' empties the list. Every parsing method and the page handler swallow exceptions, keeping whatever
' fields were already set.
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Font for the receipt body; its line height also sets the vertical step between receipt
    ''' lines.
    ''' </summary>
    Dim bbs As Font
    ''' <summary>
    ''' Paper size applied to both fen and feo before every preview or print.
    ''' </summary>
    Dim bbt As Printing.PaperSize
    Public Sub bdo()
        Try
            Dim jsonData1 As JObject = JObject.Parse(ers.Text)
            Dim result1 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' Acts only when eqe is empty and the reply code in esm is not "1"; otherwise nothing
            ' changes and the reply stays in ers.
            If eqe.Text = "" Then
                If esm.Text <> "1" Then
                    fbe.Visible = False

                    faq.Visible = False

                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = result1.saldo

                    menuutama.lblsaldo.Text = eti.Text

                    ' Invoke runs ShowResultMessage with the reply message on the form's thread
                    ' and waits for it, so ers is cleared only after it returns; if anything
                    ' throws first, ers keeps the reply.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ers.Clear()

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds one list row from a successful reply, where the admin fee is scaled by the nama_trx
    ''' count.
    ''' </summary>
    Public Sub qLD7TWcbPWXL3WWoLmIZsGLpDm0UGUyMPZkPykp99py0OeLPebNODWAjzO36wR4uXKwDcGq0w8qDIlaZaKf4HkJtY()
        Try

            ' An empty fco makes Items(0) throw here, so the reply is then not processed at all.
            fco.Select()

            fco.Items(0).Selected = True

            Dim jsonData1 As JObject = JObject.Parse(ers.Text)
            Dim result1 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_tv)(ers.Text)
            Dim item As ListViewItem
            item = New ListViewItem

            ' Code and message are copied before the success check, so they reflect failed replies
            ' too.
            esm.Text = result1.rc

            esf.Text = result1.rcm
            If esm.Text = "00" Then

                ' The row is added first and filled afterwards; index 0 is the row's own empty
                ' text, so the first added subitem is index 1.
                esn.Items.Add(item)
                item.SubItems.Add(jsonData1.SelectToken("reff_id_vendor"))
                item.SubItems.Add(jsonData1.SelectToken("no_traksaksi"))
                item.SubItems.Add(jsonData1.SelectToken("member_id"))
                item.SubItems.Add(result1.pemakaian)
                item.SubItems.Add(jsonData1.SelectToken("no_kartu"))
                item.SubItems.Add(jsonData1.SelectToken("product_code"))
                item.SubItems.Add(euo.Text & "-" & eun.Text)
                item.SubItems.Add(result1.nominal)
                eub.Text = result1.nominal
                exk.Text = result1.admin
                Dim pr2, pr3, pr4 As Double
                pr3 = exk.Text
                pr4 = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTAwMA=="))
                Dim nomor As Double
                nomor = result1.nama_trx

                pr2 = result1.admin * nomor
                ' Double plus String adds numerically after converting the text, e.g. admin 2500
                ' times nama_trx 2 gives pr2 5000, and nominal "50000" makes pr6 "55000", the
                ' total in column 9.
                Dim pr6 As String = pr2 + eub.Text

                item.SubItems.Add(pr6)
                item.SubItems.Add(result1.jamtrx)
                item.SubItems.Add(result1.tgl_trx)
                item.SubItems.Add(result1.standawal & "-" & result1.standakhir)

                item.SubItems.Add(pr2.ToString)
                item.SubItems.Add(result1.bulan)

                item.SubItems.Add("0")


                esm.Text = result1.rc

                esf.Text = result1.rcm
                fdf.Text = jsonData1.SelectToken("bdm")
                ' A bdm of "1" shows a fixed notice in fde, "0" clears it, and any other value
                ' leaves fde as it was.
                Select Case fdf.Text
                    Case "1"
                        fde.Text = ("INI BUKAN BILL STRUM")
                    Case "0"
                        fde.Text = ("")
                End Select
                item = Nothing


                ' The reply's balance goes to both this form and the main menu label.
                eti.Text = result1.saldo
                menuutama.lblsaldo.Text = eti.Text

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same row layout, but nominal and admin come straight from the JSON and the fee uses the
    ''' count typed in eyj.
    ''' </summary>
    Public Sub APjRTdRUDCEhId7lmR55xbOeEvmbzmdBDebqGJcv9iEi5h26IiV2dY1ZBFNXqfUQZDe3Chfde9vO66JW3Q3Q1KXfN()
        Try

            fco.Select()

            fco.Items(0).Selected = True

            Dim jsonData1 As JObject = JObject.Parse(ers.Text)
            Dim result1 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_tv)(ers.Text)
            Dim item As ListViewItem
            item = New ListViewItem

            esm.Text = result1.rc

            esf.Text = result1.rcm
            If esm.Text = "00" Then

                esn.Items.Add(item)
                item.SubItems.Add(jsonData1.SelectToken("reff_id_vendor"))
                item.SubItems.Add(jsonData1.SelectToken("no_traksaksi"))
                item.SubItems.Add(jsonData1.SelectToken("member_id"))
                item.SubItems.Add(result1.pemakaian)
                item.SubItems.Add(jsonData1.SelectToken("no_kartu"))
                item.SubItems.Add(jsonData1.SelectToken("product_code"))
                item.SubItems.Add(euo.Text & "-" & eun.Text)
                item.SubItems.Add(jsonData1.SelectToken("namatv"))
                eub.Text = jsonData1.SelectToken("nominal")
                exk.Text = jsonData1.SelectToken("admin")
                Dim pr2, pr3, pr4, pr5 As Double
                pr3 = exk.Text
                pr4 = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTAwMA=="))
                ' pr5 is the admin value divided by the decoded Base64 number, and pr2 multiplies
                ' it by eyj, so a non-numeric eyj throws and no row values after column 8 are
                ' added.
                pr5 = pr3 / pr4
                pr2 = eyj.Text * pr5
                Dim pr6 As String = pr2 + eub.Text

                item.SubItems.Add(pr6)
                item.SubItems.Add(result1.jamtrx)
                item.SubItems.Add(result1.tgl_trx)
                item.SubItems.Add(result1.standawal & "-" & result1.standakhir)

                item.SubItems.Add(pr2.ToString)
                ' Columns 14 and 15 hold month and year here, where the other builders put other
                ' fields.
                item.SubItems.Add(jsonData1.SelectToken("bulan"))
                item.SubItems.Add(jsonData1.SelectToken("tahun"))


                esm.Text = result1.rc

                esf.Text = result1.rcm
                fdf.Text = jsonData1.SelectToken("bdm")
                Select Case fdf.Text
                    Case "1"
                        fde.Text = ("INI BUKAN BILL STRUM")
                    Case "0"
                        fde.Text = ("")
                End Select
                item = Nothing

                eti.Text = result1.saldo
                menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Row builder where the fee is the reply's admin value unscaled and column 4 holds namatv.
    ''' </summary>
    Public Sub MpBwPEtYoT1Cy40DhnE2Ms5wquaLDoOgzPpsehZ4CqiMhU4lDNkWTNBTUFFU4iUzFlCje8ZzX90VJSO60oHqErXmO()
        Try

            fco.Select()

            fco.Items(0).Selected = True

            Dim jsonData1 As JObject = JObject.Parse(ers.Text)
            Dim result1 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_tv)(ers.Text)
            Dim item As ListViewItem
            item = New ListViewItem

            esm.Text = result1.rc

            esf.Text = result1.rcm
            If esm.Text = "00" Then

                esn.Items.Add(item)
                item.SubItems.Add(jsonData1.SelectToken("reff_id_vendor"))
                item.SubItems.Add(jsonData1.SelectToken("no_traksaksi"))
                item.SubItems.Add(jsonData1.SelectToken("member_id"))
                item.SubItems.Add(result1.namatv)
                item.SubItems.Add(jsonData1.SelectToken("no_kartu"))
                item.SubItems.Add(jsonData1.SelectToken("product_code"))
                item.SubItems.Add(euo.Text & "-" & eun.Text)
                item.SubItems.Add(jsonData1.SelectToken("biayaadmin"))
                eub.Text = jsonData1.SelectToken("nominal")
                exk.Text = jsonData1.SelectToken("admin")
                Dim pr2, pr3, pr4, pr5 As Double
                pr3 = exk.Text
                pr4 = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTAwMA=="))
                pr5 = pr3 / pr4
                ' pr2 is the reply admin as is, e.g. admin 2500 with nominal "100000" gives pr6
                ' "102500".
                pr2 = result1.admin
                Dim pr6 As String = pr2 + eub.Text

                item.SubItems.Add(pr6)
                item.SubItems.Add(result1.jamtrx)
                item.SubItems.Add(result1.tgl_trx)
                item.SubItems.Add(result1.standawal & "-" & result1.standakhir)

                item.SubItems.Add(pr2.ToString)
                ' Columns 14 and 15 carry the customer name and month count instead of month and
                ' year.
                item.SubItems.Add(jsonData1.SelectToken("namapelanggan"))

                item.SubItems.Add(jsonData1.SelectToken("jumlahbulan"))

                esm.Text = result1.rc

                esf.Text = result1.rcm
                item = Nothing

                eti.Text = result1.saldo
                menuutama.lblsaldo.Text = eti.Text

            End If

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Shows fen full-screen at actual size with no margins; each rendered page runs the fen
    ''' handler, which removes a row.
    ''' </summary>
    Public Sub bdp()
        Dim PrintPreviewDialog = New PrintPreviewDialog()
        Me.fen.DocumentName = ""
        Me.fen.DefaultPageSettings.PaperSize = bbt

        PrintPreviewDialog.Document = Me.fen

        Dim myMargin As New Printing.Margins(0, 0, 0, 0)

        Me.fen.DefaultPageSettings.Margins = myMargin
        ' Sized to the whole screen so the receipt is visible at zoom 1.0.
        PrintPreviewDialog.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog.PrintPreviewControl.Zoom = 1.0
        PrintPreviewDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints one fen document per esn row.
    ''' </summary>
    Public Sub l2HVHOXmcRmNZiGExM3ThdhMiwWlbN9mkSNCpB8vTEH8kGpQrWdIRxPIlvcLscKYiA3H4DOwd7zd6I1cGGuO904nC()

        ' The upper bound is read once, while each print removes a row, so the loop ends with the
        ' list emptied.
        For lvr As Int32 = 0 To esn.Items.Count - 1

            Dim PrintPreviewDialog = New PrintPreviewDialog()
            Me.fen.DocumentName = ""
            Me.fen.DefaultPageSettings.PaperSize = bbt

            Dim myMargin As New Printing.Margins(0, 0, 0, 0)

            Me.fen.DefaultPageSettings.Margins = myMargin

            ' Print runs the PrintPage handler synchronously, printing and removing the current
            ' first row before the next pass.
            Me.fen.Print()

        Next lvr

    End Sub
    ''' <summary>
    ''' Previews feo full-screen with margins instead of the zero margins used elsewhere.
    ''' </summary>
    Public Sub FRuYXDhtipjdhlnHh4jxccc3AEmiwpR5fFZmU7Q4SjnThzZUGHrwlq02e0XTQzxs7OxcWAmKOOesoTlBf1boyVkpf()
        Dim PrintPreviewDialog = New PrintPreviewDialog()
        Me.feo.DocumentName = ""
        Me.feo.DefaultPageSettings.PaperSize = bbt

        PrintPreviewDialog.Document = Me.feo

        ' Margins are left, right, top, bottom in hundredths of an inch.
        Dim myMargin As New Printing.Margins(15, 0, 15, 30)

        Me.feo.DefaultPageSettings.Margins = myMargin
        PrintPreviewDialog.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog.PrintPreviewControl.Zoom = 1.0
        PrintPreviewDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sends feo straight to the printer with zero margins and no preview.
    ''' </summary>
    Public Sub wIuKxOTmul3BmxFUhi6L7eUeVdpXIuM3Ix0sszQAVFt7SAs453QdNdHRnPoTYvdA9Atp7N1h16p1knWVlUsed8P4q()
        Dim PrintPreviewDialog = New PrintPreviewDialog()
        Me.feo.DocumentName = ""
        Me.feo.DefaultPageSettings.PaperSize = bbt

        Dim myMargin As New Printing.Margins(0, 0, 0, 0)

        Me.feo.DefaultPageSettings.Margins = myMargin

        Me.feo.Print()
    End Sub
    ''' <summary>
    ''' Draws one receipt page from the first esn row and then removes that row.
    ''' </summary>
    Private Sub IFdLxb01tyRGDxSC9Mhof7As38DCzWAkZyYHo63uZzroEOhXacEW8gKbFkiZ7X26x7hE8KODimYgfLnOqf2WSdLio(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles fen.PrintPage
        Try
            esn.Select()
            ' An empty list throws here; the catch then skips both drawing and removal.
            esn.Items(0).Selected = True
            If esn.SelectedItems.Count > 0 _
        Then

                Dim font7 As Font = New Font("courier new", 9)

                ' If bbs is unset this throws before anything is drawn, and the row is kept.
                Dim fheight As Single = bbs.GetHeight(e.Graphics)
                Dim x As Single = e.MarginBounds.Left
                Dim y As Single = e.MarginBounds.Top

                ' Right column text sits at x + 100, while the left column starts at the margin.
                e.Graphics.DrawString("" & eue.Text & "" & esn.SelectedItems.Item(0).SubItems(10).Text, bbs, Brushes.Black, x, y)
                y += fheight * 2
                e.Graphics.DrawString("Toko Pembayaran Contoh", New Font("courier new", 12, FontStyle.Bold), Brushes.Black, x + 100, y)

                y += fheight * 1
                e.Graphics.DrawString("Jl.Contoh No.1", New Font("courier new", 12, FontStyle.Bold), Brushes.Black, x + 100, y)

                y += fheight * 1
                ' Joins column 2 with column 15, which the builders fill differently.
                e.Graphics.DrawString("Nomor Transaksi :" & esn.SelectedItems.Item(0).SubItems(2).Text & esn.SelectedItems.Item(0).SubItems(15).Text, bbs, Brushes.Black, x, y)
                e.Graphics.DrawString("Operator :" & esn.SelectedItems.Item(0).SubItems(4).Text, bbs, Brushes.Black, x + 100, y)

                y += fheight
                e.Graphics.DrawString("Pelanggan :" & esn.SelectedItems.Item(0).SubItems(3).Text, bbs, Brushes.Black, x, y)
                e.Graphics.DrawString("Nominal :" & esn.SelectedItems.Item(0).SubItems(6).Text, bbs, Brushes.Black, x + 100, y)

                y += fheight
                ' FormatCurrency uses the current culture and throws on non-numeric text, which
                ' stops drawing and leaves the row in the list.
                e.Graphics.DrawString("Harga :" & FormatCurrency(esn.SelectedItems.Item(0).SubItems(8).Text), bbs, Brushes.Black, x, y)
                e.Graphics.DrawString("Admin :" & esn.SelectedItems.Item(0).SubItems(14).Text, bbs, Brushes.Black, x + 100, y)

                y += fheight * 2
                e.Graphics.DrawString(esn.SelectedItems.Item(0).SubItems(4).Text & " " & "Nominal" & "  ", bbs, Brushes.Black, x, y)

                y += fheight * 2
                e.Graphics.DrawString("Biaya Admin  " & FormatCurrency(esn.SelectedItems.Item(0).SubItems(13).Text), bbs, Brushes.Black, x, y)
                y += fheight * 2
                ' Column 9 is the computed total (fee plus nominal).
                e.Graphics.DrawString("Total Transaksi :" & FormatCurrency(esn.SelectedItems.Item(0).SubItems(9).Text), New Font("courier new", 10, FontStyle.Bold), Brushes.Black, x, y)

                y += fheight
                e.Graphics.DrawString("===================================================", bbs, Brushes.Black, x, y)
                y += fheight
                e.Graphics.DrawString(erw.Text & "/" & erv.Text & "/" & esn.SelectedItems.Item(0).SubItems(5).Text & "                         ", bbs, Brushes.Black, x, y)
                e.Graphics.DrawString("TRIMAKASIH", bbs, Brushes.Black, x + 100, y)

                y += fheight * 1

            End If

            ' Runs only if drawing finished, so a failed page leaves its row to be printed again.
            esn.Items.Remove(esn.SelectedItems.Item(0))
        Catch ex As Exception

        End Try

    End Sub
End Class

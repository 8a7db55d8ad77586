' Three PrintPage handlers each draw a one-page receipt from the current Text of controls on this
' form: a credit confirmation, a payment transfer and a transaction slip. Every handler starts at
' the top-left page margin and moves a y cursor down by multiples of lineHeight. Most rows carry a
' left label at x and a second label at x + 100 on the same y. The controls and the menuutama
' server-date label are read only at print time, so they must be filled before printing is
' started.
Imports agsXMPP
Imports agsXMPP.Xml.Dom
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports System.Media
Imports System.Net.NetworkInformation
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when yas raises PrintPage. HasMorePages is never set, so it stays False and the output
    ''' is always exactly one page.
    ''' </summary>
    Private Sub PrintCreditReceipt(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles yas.PrintPage
        Try
            Dim printFont As New Font("Arial", 9) ' Mengurangi ukuran font menjadi 9
            ' lineHeight is the only unit of vertical movement. For example, with a top margin of
            ' 100 and a lineHeight of 15, the header prints at 100 and the next row at 130.
            Dim lineHeight As Single = nw.GetHeight(e.Graphics)
            Dim x As Single = e.MarginBounds.Left
            Dim y As Single = e.MarginBounds.Top


            e.Graphics.DrawString("KELUAR", nw, Brushes.Black, x, y)
            ' Doubling the step leaves one blank row under the header.
            y += lineHeight * 2

            ' The bold title is offset 100 units right, aligning it with the right-hand column
            ' rather than the left labels.
            e.Graphics.DrawString("KONFIRMASI TANGGALAPAN", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            e.Graphics.DrawString("SUKSES", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            ' tampilkan Keterangan pelanggan
            e.Graphics.DrawString("Pelanggan      :  " & eee.Text, nw, Brushes.Black, x, y)
            ' This second label shares the row above because y has not been advanced yet, so each
            ' pair of calls forms one two-column row.
            e.Graphics.DrawString("Kredit          :  " & edf.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Tenor      :  " & eed.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Nominal    :  " & eds.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Biaya Tnr               :  " & dzd.Text, nw, Brushes.Black, x, y)
            y += lineHeight
            ' FormatCurrency turns the text into a number shown in the current culture's currency
            ' style. Text that cannot be converted throws, which jumps straight to the Catch and
            ' stops drawing the remaining rows.
            e.Graphics.DrawString("Harga pembagian :  " & FormatCurrency(eea.Text), nw, Brushes.Black, x, y)
            y += lineHeight
            e.Graphics.DrawString("Biaya pembagian :  " & dzh.Text, nw, Brushes.Black, x, y)
            y += lineHeight * 2
            e.Graphics.DrawString("DALAM PROSES", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 2
            e.Graphics.DrawString("Harga jual                    :  " & FormatCurrency(ebi.Text), nw, Brushes.Black, x, y)
            y += lineHeight
            e.Graphics.DrawString("Pembayaran              :  " & FormatCurrency(edz.Text), nw, Brushes.Black, x, y)
            y += lineHeight * 2

            e.Graphics.DrawString("DAFTAR PELANGGAN", nw, Brushes.Black, x, y)
            y += lineHeight * 1
            e.Graphics.DrawString("SUMBANGSIH", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1
            e.Graphics.DrawString("SEMPURNA", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1
            ' The footer joins dyr and the server date label of menuutama with a slash. Reaching
            ' that label through My.Forms uses the form's default instance.
            e.Graphics.DrawString("" & dyr.Text & "/" & My.Forms.menuutama.tooltglserver2.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Admin", nw, Brushes.Black, x + 100, y)
            y += lineHeight * 1


        Catch ex As Exception
            ' An error shows a warning box. Anything drawn before the failure still reaches the
            ' printed page.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when doc2 raises PrintPage. It uses the same cursor scheme as the credit receipt and
    ''' also reads dzd, dzh and ebi, so both receipts show whatever those controls currently hold.
    ''' </summary>
    Private Sub PrintPaymentReceipt(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles doc2.PrintPage
        Try
            Dim printFont As New Font("Arial", 9) ' Mengurangi ukuran font menjadi 9
            Dim lineHeight As Single = nw.GetHeight(e.Graphics)
            Dim x As Single = e.MarginBounds.Left
            Dim y As Single = e.MarginBounds.Top


            e.Graphics.DrawString("DALAM", nw, Brushes.Black, x, y)
            y += lineHeight * 2

            e.Graphics.DrawString("PEMINDAHAN", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            e.Graphics.DrawString("PEMBAYARAN", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            ' tampilkan Keterangan pelanggan
            e.Graphics.DrawString("No.Pembayaran      :  " & dzl.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("W/P          :  " & dzo.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Tgl.Pembayaran      :  " & dzm.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Tgl.Bayar    :  " & dzp.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Supplayer               :  " & dzk.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("tgl.pasang    :  " & dzr.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Paket           :  " & dzd.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Jumlah Bulan    :  " & dzg.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("ID_Pel                    :  " & dzh.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("NoResi    :  " & dzq.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            ' eau is formatted as currency while dzs is printed as raw text, so only the left
            ' value is culture formatted.
            e.Graphics.DrawString("Nominal                      :  " & FormatCurrency(eau.Text), nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Jumlah       :  " & dzs.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            ' The Potongan label is always printed with no value after it.
            e.Graphics.DrawString("Potongan              :  ", nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Harga       :  " & FormatCurrency(ebi.Text), nw, Brushes.Black, x + 100, y)
            y += lineHeight * 2
            ' The total uses a larger bold style but still advances by lineHeight, so the two-row
            ' step keeps it from crowding the footer.
            e.Graphics.DrawString("Total Pembayaran      :  " & dzj.Text, New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 2
            e.Graphics.DrawString("SUMBANGSIH", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1
            e.Graphics.DrawString("SEMPURNA", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1
            e.Graphics.DrawString("" & dyr.Text & "/" & My.Forms.menuutama.tooltglserver2.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Admin", nw, Brushes.Black, x + 100, y)
            y += lineHeight * 1

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when doc raises PrintPage and prints the transaction slip. Its header and footer come
    ''' from ebg, eke and edu instead of dyr.
    ''' </summary>
    Private Sub PrintTransactionReceipt(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles doc.PrintPage
        Try
            Dim resi As Double = Val(dzq.Text)
            Dim printFont As New Font("Arial", 9) ' Mengurangi ukuran font menjadi 9
            Dim lineHeight As Single = nw.GetHeight(e.Graphics)
            Dim x As Single = e.MarginBounds.Left
            Dim y As Single = e.MarginBounds.Top

            ' The counter header appends ebg.Text, so an empty box prints only "KONTER ".
            e.Graphics.DrawString("KONTER " & ebg.Text, nw, Brushes.Black, x, y)
            y += lineHeight * 2

            e.Graphics.DrawString("TRANSAKSI", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            e.Graphics.DrawString("BERHASIL", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            ' Tampilkan informasi pelanggan
            e.Graphics.DrawString("Produk        :  " & edh.Text, nw, Brushes.Black, x, y)
            ' Type, Kode Promo, Discount and SN are printed as labels only and are never filled
            ' from a control.
            e.Graphics.DrawString("Type          :  ", nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Kode Produk   :  " & ejl.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Kode Promo    :  ", nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Jumlah        :  " & edi.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Discount      :  ", nw, Brushes.Black, x + 100, y)
            y += lineHeight
            ' The customer ID row joins dzd and ejn with a slash. If both are empty, a lone "/" is
            ' printed.
            e.Graphics.DrawString("ID Pel.       :  " & dzd.Text & "/" & ejn.Text & "", nw, Brushes.Black, x, y)
            e.Graphics.DrawString("SN.           :  ", nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("ID Pembayaran :  " & edt.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("No. Resi      :  " & dzq.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Nominal.      :  " & FormatCurrency(eau.Text), nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Paket         :  " & dzs.Text, nw, Brushes.Black, x + 100, y)
            y += lineHeight
            e.Graphics.DrawString("Potongan.     :  ", nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Harga         :  " & FormatCurrency(ebi.Text), nw, Brushes.Black, x + 100, y)
            y += lineHeight * 2

            ' Long text in ejk is not wrapped and may run past the right margin, since DrawString
            ' gets only a point and no bounding rectangle.
            e.Graphics.DrawString("KETERANGAN TAMBAHAN :  " & ejk.Text, New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x + 100, y)
            y += lineHeight * 2

            e.Graphics.DrawString("SUMBANGSIH", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            e.Graphics.DrawString("SEMPURNA", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, x + 100, y)
            y += lineHeight * 1

            ' This footer line is built from four slash-separated parts, with the server date
            ' last.
            e.Graphics.DrawString(ebg.Text & "/" & eke.Text & "/" & edu.Text & "/" & My.Forms.menuutama.tooltglserver2.Text, nw, Brushes.Black, x, y)
            e.Graphics.DrawString("Admin", nw, Brushes.Black, x + 100, y)
            ' Any exception in this handler is caught without a message, so a failed
            ' FormatCurrency silently ends the page after the rows already drawn.
            y += lineHeight * 1

        Catch ex As Exception
        End Try
    End Sub
End Class

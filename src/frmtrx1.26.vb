' Turns a JSON transaction response held in fgq into rows, totals and balance updates on this
' form. Each JSON_ method reads the same text twice: as a JObject for token lookups and as a typed
' object for the fixed fields. When the response code in fhk matches a fixed code, it appends a
' row to fhl and copies the balance to fig and to the main menu's lblsaldo. TransaksiRC, Datachart
' and DataSaldo use the same text to show results, error rows and balance rows. Two of them can
' clear fgq, so they must run after any method that still needs the response. The print methods
' set paper size and margins on fto or ftp before previewing or printing.
Imports System.Data.OleDb
Imports System.Text
Imports System.Math
Imports System.Data.Odbc
Imports renrebex.ClsKoneksi
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintDialog
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports agsXMPP
Imports System.Text.Encoding
Imports Newtonsoft.Json.JsonConvert
Imports Convert = System.Convert
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Paper size applied to every print document before each preview or print. The methods shown
    ''' here only read it.
    ''' </summary>
    Dim psize As PaperSize
    ''' <summary>
    ''' Adds one fhl row for the response in fgq. The row ends with a total, which is the bill from
    ''' rptagihan plus a charge derived from fni and the berat value.
    ''' </summary>
    Public Sub JSON_pdamtrx()
        Dim total, berat, jumlah, harga, tagihan, totalkomisi, adminbank, persent As Double
        Try
            ' Focuses frn and selects its first item. An empty frn throws here, and the Catch then
            ' ends the method before anything is parsed.
            frn.Select()
            frn.Items(0).Selected = True
            Dim opdam = JObject.Parse(fgq.Text)
            Dim mypdam = DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim list As New ListViewItem
            ' fhk and fhd are filled before the check below, so the code and message stay visible
            ' on the form even when no row is added.
            fhk.Text = mypdam.rc
            fhd.Text = mypdam.rcm
            If fhk.Text = ASCII.GetString(Convert.FromBase64String("MDA=")) Then
                ' The item joins fhl while still empty. The subitems added afterwards show up
                ' because the list view holds this same object.
                fhl.Items.Add(list)
                list.SubItems.Add(CStr(opdam.SelectToken(UTF8.GetString(Convert.FromBase64String("")))))
                list.SubItems.Add(CStr(opdam.SelectToken("imei")))
                list.SubItems.Add(CStr(opdam.SelectToken("tujuan")))
                list.SubItems.Add(CStr(opdam.SelectToken("kode_produk")))
                list.SubItems.Add(CStr(opdam.SelectToken("ref_id")))
                list.SubItems.Add(CStr(opdam.SelectToken("jumlah")))
                list.SubItems.Add(fjm.Text & UTF8.GetString(Convert.FromBase64String("LQ==")) & fjl.Text)
                list.SubItems.Add(CStr(opdam.SelectToken("vendor")))

                ' The bill and weight go through text boxes, and Option Strict off lets the text
                ' convert implicitly to Double. A non-numeric value throws, and the row is left
                ' partly filled.
                fiz.Text = CStr(opdam.SelectToken("rptagihan"))
                fmi.Text = CStr(opdam.SelectToken("berat"))
                berat = fmi.Text
                jumlah = UTF8.GetString(Convert.FromBase64String(""))
                persent = berat / jumlah
                harga = fni.Text * persent
                tagihan = fiz.Text
                ' Worked example: if harga is 2000 and rptagihan is 45000, the total column shows
                ' 47000.
                total = harga + tagihan

                list.SubItems.Add(total)
                list.SubItems.Add(mypdam.jamtrx)
                list.SubItems.Add(mypdam.tgl_trx)
                list.SubItems.Add(mypdam.standawal & UTF8.GetString(Convert.FromBase64String("LQ==")) & mypdam.standakhir)
                list.SubItems.Add(harga.ToString)
                'bayarbank

                list.SubItems.Add(CStr(opdam.SelectToken("bayarbank")))
                list.SubItems.Add(CStr(opdam.SelectToken("pesan")))
                fhk.Text = mypdam.rc
                fhd.Text = mypdam.rcm
                TextBox65.Text = UTF8.GetString(Convert.FromBase64String(""))

                list = Nothing
                ' The balance is written to this form and to the main menu form, so both labels
                ' show the same figure.
                fig.Text = mypdam.saldo
                My.Forms.menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a TV subscription row the same way, but the charge is txtta times the jumlah token
    ''' instead of a weight-based ratio. The response is still read through the JSON_pdam type.
    ''' </summary>
    Public Sub JSON_tvkabel()
        Dim total, jumlah, harga, hargabayar, tagihan, totalkomisi, adminbank As Double

        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim otvk = JObject.Parse(fgq.Text)
            Dim mytv = DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim list As New ListViewItem
            fhk.Text = mytv.rc
            fhd.Text = mytv.rcm
            If fhk.Text = ASCII.GetString(Convert.FromBase64String("MDA=")) Then
                fhl.Items.Add(list)
                list.SubItems.Add(mytv.rc)
                list.SubItems.Add(CStr(otvk.SelectToken("nohp")))
                list.SubItems.Add(CStr(otvk.SelectToken("idlang")))
                list.SubItems.Add(CStr(otvk.SelectToken("periode")))

                list.SubItems.Add(CStr(otvk.SelectToken("rpbayar")))
                list.SubItems.Add(CStr(otvk.SelectToken("vendor")))

                list.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(System.Convert.FromBase64String("")))

                list.SubItems.Add(CStr(otvk.SelectToken("produk")))

                fiz.Text = CStr(otvk.SelectToken("harga"))
                ' CDbl on a missing jumlah token throws. The Catch then ends the method, after the
                ' row has already been added to fhl.
                jumlah = CDbl(otvk.SelectToken("jumlah"))
                harga = txtta.Text * jumlah
                tagihan = fiz.Text
                ' Worked example: txtta 2500 and jumlah 3 give a harga of 7500. With harga token
                ' 50000, the total column shows 57500.
                total = harga + tagihan

                list.SubItems.Add(total)
                list.SubItems.Add(mytv.jamtrx)
                list.SubItems.Add(mytv.tgl_trx)

                list.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(System.Convert.FromBase64String("")))

                list.SubItems.Add(harga.ToString)
                ' The period from the typed response passes through fmx before going into the row,
                ' so fmx keeps the last month shown.
                fmx.Text = mytv.bulan
                list.SubItems.Add(fmx.Text)

                list.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(System.Convert.FromBase64String("")))
                fhk.Text = mytv.rc
                fhd.Text = mytv.rcm

                TextBox65.Text = UTF8.GetString(Convert.FromBase64String(""))

                list = Nothing
                fig.Text = mytv.saldo
                My.Forms.menuutama.lblsaldo.Text = fig.Text
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds an e-money row. The nominal value stands in for the bill, and the charge is again
    ''' txtta times jumlah.
    ''' </summary>
    Public Sub JSON_emoney()
        Dim total, jumlah, harga, tagihan As Double
        Try
            frn.Select()
            frn.Items(0).Selected = True


            Dim oemon = JObject.Parse(fgq.Text)
            Dim myemon = DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim list As New ListViewItem
            fhk.Text = myemon.rc
            fhd.Text = myemon.rcm
            If fhk.Text = ASCII.GetString(Convert.FromBase64String("MDA=")) Then
                fhl.Items.Add(list)
                list.SubItems.Add(myemon.rc)
                list.SubItems.Add(CStr(oemon.SelectToken("imei")))
                list.SubItems.Add(CStr(oemon.SelectToken("tujuan")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                list.SubItems.Add(CStr(oemon.SelectToken("kode_produk")))
                list.SubItems.Add(CStr(oemon.SelectToken("jumlah")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                list.SubItems.Add(myemon.nominal)


                ' nominal is both shown in the row and used as tagihan, so a non-numeric nominal
                ' stops the total calculation.
                fiz.Text = myemon.nominal
                jumlah = CDbl(oemon.SelectToken("jumlah"))
                harga = txtta.Text * jumlah
                tagihan = fiz.Text
                ' Worked example: nominal 100000, txtta 1000 and jumlah 2 give a total of 102000.
                total = harga + tagihan

                list.SubItems.Add(total)
                list.SubItems.Add(myemon.jamtrx)
                list.SubItems.Add(myemon.tgl_trx)
                list.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(System.Convert.FromBase64String("")))
                list.SubItems.Add(harga.ToString)
                fmx.Text = myemon.bulan
                list.SubItems.Add(fmx.Text)

                list.SubItems.Add(System.Text.ASCIIEncoding.UTF8.GetString(System.Convert.FromBase64String("")))
                fhk.Text = myemon.rc
                fhd.Text = myemon.rcm

                TextBox65.Text = UTF8.GetString(Convert.FromBase64String(""))

                list = Nothing
                fig.Text = myemon.saldo
                My.Forms.menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the result message once the response is handled. It runs only when ffc matches a fixed
    ''' value and fhk differs from a second fixed code.
    ''' </summary>
    Public Sub TransaksiRC()
        Try
            Dim ojson = JObject.Parse(fgq.Text)
            Dim myjson = DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            ' If either condition fails, nothing changes and fgq keeps its text for later
            ' handlers.
            If ffc.Text = UTF8.GetString(Convert.FromBase64String("")) Then
                If Not fhk.Text = UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    ' Hides fqd, fpp and fqe and re-enables fgo, restoring the controls for the
                    ' next transaction.
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = myjson.saldo
                    My.Forms.menuutama.lblsaldo.Text = fig.Text

                    ' Invoke runs ShowResultMessage on the thread that owns the form and waits for
                    ' it to finish. The form's handle must already exist.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                    ' Clearing fgq after the message means any later parse of fgq fails until a
                    ' new response arrives.
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Logs a failed or pending transaction as a red row in frn. The quantity columns are filled
    ''' with a fixed value, and fhd's message appears in the last two columns.
    ''' </summary>
    Public Sub Datachart()
        Try
            Dim ojson = JObject.Parse(fgq.Text)
            Dim myjson = DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If Not fhk.Text = UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                fqd.Visible = False
                fpp.Visible = False
                fqe.Visible = False

                Dim list As New ListViewItem
                ' Rows are numbered from the current count, so with 4 existing rows the new row
                ' reads 5. Removing rows can later repeat a number.
                list.Text = frn.Items.Count + 1
                frn.Items.Add(list)
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                list.SubItems.Add(fez.Text)
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(fhd.Text)
                list.SubItems.Add(fhd.Text)
                ' Only the first cell is coloured red; the other cells keep the list's default
                ' colour.
                list.SubItems(0).ForeColor = Color.Red

                fig.Text = myjson.saldo
                My.Forms.menuutama.lblsaldo.Text = fig.Text

                ' fgq is cleared only when fhb differs from a fixed value. Otherwise the response
                ' stays for other handlers.
                If Not fhb.Text = UTF8.GetString(Convert.FromBase64String("")) Then
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a balance row to fqf, numbered from fqf's current count, with fez and the message from
    ''' fhd. It resets fmg and fmh.
    ''' </summary>
    Public Sub DataSaldo()
        Try

            ' The parse results are not used below, but invalid JSON in fgq still throws here, so
            ' no row is added.
            Dim ojson = JObject.Parse(fgq.Text)
            Dim myjson = DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If Not fhk.Text = UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                Dim list As New ListViewItem

                list.Text = fqf.Items.Count + 1
                fqf.Items.Add(list)
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                fmg.Text = UTF8.GetString(Convert.FromBase64String(""))
                fmh.Text = UTF8.GetString(Convert.FromBase64String(""))
                list.SubItems.Add(fez.Text)
                list.SubItems.Add(fhd.Text)
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))
                list.SubItems.Add(UTF8.GetString(Convert.FromBase64String("MA==")))

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens a full-screen preview of fto at 100% zoom with zero margins and the shared paper size.
    ''' </summary>
    Public Sub PrintPreview()
        Dim PrintPreviewDialog1 As New PrintPreviewDialog

        fto.DocumentName = UTF8.GetString(Convert.FromBase64String(""))
        fto.DefaultPageSettings.PaperSize = psize
        PrintPreviewDialog1.Document = fto


        Dim smarginp2 As New Margins(0, 0, 0, 0)
        fto.DefaultPageSettings.Margins = smarginp2
        ' Sizing the dialog from the screen bounds makes the preview fill the whole screen.
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sends fto to the printer once for each item in fhl, with no preview. It reapplies name,
    ''' paper size and zero margins before every print.
    ''' </summary>
    Public Sub PrintPreviewpLoop()
        For i = 0 To fhl.Items.Count - 1
            Dim PrintPreviewDialog1 As New PrintPreviewDialog

            fto.DocumentName = UTF8.GetString(Convert.FromBase64String(""))
            fto.DefaultPageSettings.PaperSize = psize

            Dim smarginp2 As New Margins(0, 0, 0, 0)
            fto.DefaultPageSettings.Margins = smarginp2
            fto.Print()
        Next
    End Sub
    ''' <summary>
    ''' Previews ftp like PrintPreview does, but with margins of 15 left, 0 right, 15 top and 30
    ''' bottom, in hundredths of an inch.
    ''' </summary>
    Public Sub PrintPreviewRecIpaym()
        Dim PrintPreviewDialog1 As New PrintPreviewDialog

        ftp.DocumentName = UTF8.GetString(Convert.FromBase64String(""))
        ftp.DefaultPageSettings.PaperSize = psize

        PrintPreviewDialog1.Document = ftp

        Dim smarginp As New Margins(15, 0, 15, 30)


        ftp.DefaultPageSettings.Margins = smarginp
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints ftp straight away with zero margins and the shared paper size. No dialog is shown.
    ''' </summary>
    Public Sub printdirek()

        Dim PrintPreviewDialog1 As New PrintPreviewDialog

        ftp.DocumentName = UTF8.GetString(Convert.FromBase64String(""))
        ftp.DefaultPageSettings.PaperSize = psize
        Dim smargin As New Margins(0, 0, 0, 0)
        ftp.DefaultPageSettings.Margins = smargin
        ftp.Print()

    End Sub
End Class

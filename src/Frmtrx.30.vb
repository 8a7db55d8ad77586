' Turns JSON text held in ers into list rows and status fields, and prints receipts from list
' rows. pulsaoperatorread and resulcheckdetailnoidpulsa walk a JSON array one element at a time.
' resulcheckdetailnoid and resulcheckdetailnoidws deserialize a single object into JSON_resulsaldo
' and copy its rcx and rcm results into esm and esf. The print routines set paper size bbt and
' margins on fdn or fdo, then preview or print. Their PrintPage handlers draw the first row of esn
' or eux and then remove it, so each printed page uses up one row.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Math
Imports agsXMPP
Imports agsXMPP.protocol
Imports agsXMPP.protocol.client
Imports agsXMPP.Xml.Dom
Imports System.Net.Mail

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates a new frmpulsa window and fills its enf list with one row per element of the JSON
    ''' array in ers, numbering rows from 1. It then sets the window title and shows it. Any failure
    ''' goes to the empty Catch, so the window is never shown if the text does not parse.
    ''' </summary>
    Sub pulsaoperatorread()
        Try
            Dim dataprepaid As New frmpulsa
            dataprepaid.enf.Items.Clear()
            Dim noe = 0
            ' JArray.Parse throws when ers.Text is not a JSON array, which skips the whole fill.
            For Each obj As JToken In JArray.Parse(ers.Text)
                noe = noe + 1
                Dim item As ListViewItem = dataprepaid.enf.Items.Add(noe.ToString())
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("726573756c74")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("627267")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("63656c6c6c6572696e666f")))

                ' ewv, ewx and eww are overwritten on every pass, so after the loop they hold the
                ' last element's values.
                ewv.Text = obj.SelectToken(enkripkan.hex2string("736d7367"))

                ewx.Text = obj.SelectToken(enkripkan.hex2string("726573756c74"))
                eww.Text = obj.SelectToken(enkripkan.hex2string("6b6f6465"))
                '-------------------------------------
                item.SubItems.Add(FormatCurrency(ewv.Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)).ToString()
                ' The currency column just added throws on non-numeric ewv text, which ends the
                ' loop through the Catch; eqb.Text is the same on every row.
                item.SubItems.Add(eqb.Text)
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("62696c6c")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("6e6f6d696e616c")))

                ' Two decoded constants and a literal "0" follow, identical on every row.
                item.SubItems.Add(enkripkan.hex2string("636f6d6d"))
                item.SubItems.Add(enkripkan.hex2string("72633a2067616761"))
                item.SubItems.Add("0")
                ' These two columns both join eww and ewx, with a different decoded constant
                ' between them.
                item.SubItems.Add(eww.Text & enkripkan.hex2string("207c2041574146455c43414b555259") & ewx.Text)
                item.SubItems.Add(eww.Text & enkripkan.hex2string("207c2041574146455d43414b555259") & ewx.Text)
                ewz.Text = obj.SelectToken(enkripkan.hex2string("726f776964"))
                ' The 30 ms pause per element blocks the calling thread; 100 elements take about 3
                ' seconds.
                Threading.Thread.Sleep(30)
            Next
            ' The title uses eqc.Text, the same value resulcheckdetailnoid compares against its
            ' code list.
            dataprepaid.Text = "PEMBERITAHUAN TRANSAKSI: " + eqc.Text
            dataprepaid.Show()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Deserializes ers into JSON_resulsaldo and stores its rcx and rcm results in esm and esf. The
    ''' form is updated only when eqc.Text is one of the listed codes and esm is not "1".
    ''' </summary>
    Sub resulcheckdetailnoid()

        Try
            ' JObject.Parse throws on text that is not a JSON object, so such input reaches the
            ' Catch before any control changes.
            Dim jsonObject As JObject = JObject.Parse(ers.Text)
            Dim myDeserializedClass As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            esm.Text = myDeserializedClass.rcx()
            esf.Text = myDeserializedClass.rcm()

            ' There are fourteen accepted codes: thirteen decoded from hex plus the literal "XL".
            ' Plain Or evaluates every comparison. Any other code leaves the form unchanged after
            ' esm and esf are set.
            If eqc.Text = enkripkan.hex2string("396369642d72656d69742d6b696d") _
                Or eqc.Text = enkripkan.hex2string("7472616e736665722073616c646f") _
                Or eqc.Text = enkripkan.hex2string("7472616e736665722073616c646f206b65206d656d626572") _
                Or eqc.Text = enkripkan.hex2string("70696e6a616d616e") _
                Or eqc.Text = enkripkan.hex2string("44544e") _
                Or eqc.Text = "XL" _
                Or eqc.Text = enkripkan.hex2string("6362746b65626970") _
                Or eqc.Text = enkripkan.hex2string("63656b30363838") _
                Or eqc.Text = enkripkan.hex2string("72656b656e696e67") _
                Or eqc.Text = enkripkan.hex2string("62616c61735f707573616b") _
                Or eqc.Text = enkripkan.hex2string("62616c61735f6d656d62657273") _
                Or eqc.Text = enkripkan.hex2string("7472616674656d6261735f776c72") _
                Or eqc.Text = enkripkan.hex2string("72656b656e696e685f776c72") _
                Or eqc.Text = enkripkan.hex2string("757067") Then

                ' When esm is "1", nothing on the form changes and ers is kept.
                If esm.Text <> "1" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True

                    ' The balance goes first into eti and is then copied into menuutama's
                    ' lblsaldo, so both show the same text.
                    eti.Text = myDeserializedClass.saldo()
                    menuutama.lblsaldo.Text = eti.Text

                    ' Me.Invoke runs ShowResultMessage on the form's UI thread through
                    ' MyDelegate1, with esf.Text as its single argument.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                    ' Clearing ers means a repeat call finds empty text, which JObject.Parse
                    ' rejects, so the message appears only once per response.
                    ers.Clear()
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Appends one row per JSON array element to eug, numbered from 1. eug is not cleared here, so
    ''' rows from earlier calls stay in the list.
    ''' </summary>
    Sub resulcheckdetailnoidpulsa()

        Try
            Dim dataprepaid As New frmpulsa
            dataprepaid.enf.Items.Clear()
            Dim noe = 0
            For Each obj As JToken In JArray.Parse(ers.Text)
                noe = noe + 1
                Dim item As ListViewItem = eug.Items.Add(noe.ToString())
                ' The same decoded key is read for this column and for the third one, so both hold
                ' the same value.
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("70726566697844657461696c")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("636f6465")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("70726566697844657461696c")))
                item.SubItems.Add(obj.SelectToken(enkripkan.hex2string("415046")))

                ' ewv takes this element's price field. FormatCurrency throws on non-numeric text,
                ' which stops the fill but keeps the rows already added.
                ewv.Text = obj.SelectToken(enkripkan.hex2string("73656c6c696e6750726963"))

                item.SubItems.Add(FormatCurrency(ewv.Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)).ToString()
                item.SubItems.Add(eqb.Text)

                Threading.Thread.Sleep(30)
            Next
            dataprepaid.enf.Update()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Parses ers in the same way as resulcheckdetailnoid and sets esm and esf. It does no code
    ''' check and changes no other control.
    ''' </summary>
    Sub resulcheckdetailnoidws()

        Try
            Dim jsonObject As JObject = JObject.Parse(ers.Text)
            Dim myDeserializedClass As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            esm.Text = myDeserializedClass.rcx()
            esf.Text = myDeserializedClass.rcm()


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a full-screen preview of fdn at 100% zoom. The margins are 15 left, 0 right, 15 top
    ''' and 30 bottom, in hundredths of an inch.
    ''' </summary>
    Sub pPrintTdkDipakai()

        Dim ppvseluler As New PrintPreviewDialog()
        fdn.DocumentName = "Simple Prepaid"
        fdn.DefaultPageSettings.PaperSize = bbt
        ' Rendering the preview raises fdn.PrintPage, so cetakPPOB runs and removes a row from
        ' esn.
        ppvseluler.Document = fdn

        Dim mrgn As New Margins(15, 0, 15, 30)
        fdn.DefaultPageSettings.Margins = mrgn

        ppvseluler.Height = My.Computer.Screen.Bounds.Height
        ppvseluler.Width = My.Computer.Screen.Bounds.Width
        ppvseluler.PrintPreviewControl.Zoom = 1
        ppvseluler.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints fdn once for each row in esn, using a count taken before the loop. Each print runs
    ''' cetakPPOB, which removes the first row. Example: 3 rows gives a = 2, and the passes 0, 1 and
    ''' 2 print three receipts and empty the list. With 0 rows, a = -1 and nothing prints.
    ''' </summary>
    Sub pPrintbulk()
        Dim a = esn.Items.Count - 1
        For bul = 0 To a
            Dim ppvseluler As New PrintPreviewDialog()
            fdn.DocumentName = "struk nongsa"
            fdn.DefaultPageSettings.PaperSize = bbt
            ' Zero margins put MarginBounds at the page edge, so the receipt starts at the
            ' top-left corner.
            Dim mrgn As New Margins(0, 0, 0, 0)
            fdn.DefaultPageSettings.Margins = mrgn

            fdn.Print()
        Next

    End Sub

    ''' <summary>
    ''' Works like pPrintTdkDipakai but on fdo, whose PrintPage handler is cetakPPOB2. Rendering the
    ''' preview removes a row from eux.
    ''' </summary>
    Sub PpaymentdigiPrePrint()

        Dim ppvseluler As New PrintPreviewDialog()
        fdo.DocumentName = "kurir"
        fdo.DefaultPageSettings.PaperSize = bbt

        ppvseluler.Document = fdo

        Dim mrgn As New Margins(15, 0, 15, 30)
        fdo.DefaultPageSettings.Margins = mrgn

        ppvseluler.Height = My.Computer.Screen.Bounds.Height
        ppvseluler.Width = My.Computer.Screen.Bounds.Width
        ppvseluler.PrintPreviewControl.Zoom = 1
        ppvseluler.ShowDialog()


    End Sub

    ''' <summary>
    ''' Prints fdo straight away with zero margins and no preview, which uses up one eux row through
    ''' cetakPPOB2.
    ''' </summary>
    Sub PpaymentdigiPrePrintNogensa()

        Dim ppvseluler As New PrintPreviewDialog()
        fdo.DocumentName = "kurir"
        fdo.DefaultPageSettings.PaperSize = bbt

        Dim mrgn As New Margins(0, 0, 0, 0)
        fdo.DefaultPageSettings.Margins = mrgn
        fdo.Print()


    End Sub

    ''' <summary>
    ''' Draws one receipt from the first row of esn. HasMorePages is never set, so each print job
    ''' produces one page. If esn is empty, Items(0) throws, the Catch swallows it, and nothing is
    ''' drawn.
    ''' </summary>
    Private Sub cetakPPOB(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles fdn.PrintPage

        Try
            ' Selecting item 0 makes SelectedItems(0) below always mean the first row, whatever
            ' the user had selected.
            esn.Select()
            esn.Items(0).Selected = True


            If esn.SelectedItems.Count > 0 Then
                Dim printFont = New Font("Consolas", 9)
                ' tinggiHuruf is the height of one bbs line on this Graphics. Every vertical step
                ' is a multiple of it, so changing bbs rescales the whole layout.
                Dim tinggiHuruf As Single = bbs.GetHeight(e.Graphics)

                Dim startX As Single = e.MarginBounds.Left
                Dim startY As Single = e.MarginBounds.Top

                ' Subitem 10 is printed twice: after the transaction number here and as No.Pel
                ' below.
                e.Graphics.DrawString("No. Trx : " & eue.Text & " " & esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2

                ' These blank strings only move startY down; each one adds one line of space.
                e.Graphics.DrawString("              ", New Font("Courier New", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                e.Graphics.DrawString("              ", New Font("Courier New", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                e.Graphics.DrawString("No. Id " & esn.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, startX, startY)
                ' The second column of each paired line is drawn 100 units to the right of startX
                ' on the same row.
                e.Graphics.DrawString("No.Pel " & esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("Nm.Pel " & esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("ID " & esn.SelectedItems(0).SubItems(4).Text & " ", bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("Tagihan Rp. " & esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, startX, startY) ''' tagihan
                startY += tinggiHuruf
                e.Graphics.DrawString("Admin   Rp. " & FormatCurrency(esn.SelectedItems(0).SubItems(8).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                e.Graphics.DrawString("Total yg Harus di bayar ", bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                ' Harga comes from eyj, not from the row, so it is the same on every receipt
                ' printed in a batch.
                e.Graphics.DrawString("Harga    Rp. " & FormatCurrency(eyj.Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                e.Graphics.DrawString("Total YBTU Rp. " & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, startX, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("              ", bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf

                e.Graphics.DrawString("-- TERIMAKASIH TELAH MENGGUNAKAN JASA KAMI --", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                ' The footer joins erw, erv and row subitem 5 with slashes.
                e.Graphics.DrawString(erw.Text & "/" & erv.Text & "/" & esn.SelectedItems(0).SubItems(5).Text & ("") & "-- ", bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("", bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1


            End If

            ' The row is removed only after a successful draw. If drawing throws, the row stays
            ' and the next print repeats it.
            esn.Items.Remove(esn.SelectedItems(0))

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Works like cetakPPOB but reads the first row of eux with different columns. Periode comes
    ''' from subitem 11, price from 13 and total from 16.
    ''' </summary>
    Private Sub cetakPPOB2(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles fdo.PrintPage
        Try
            eux.Select()
            eux.Items(0).Selected = True

            If eux.SelectedItems.Count > 0 Then
                Dim printFont = New Font("Consolas", 9)
                Dim tinggiHuruf As Single = bbs.GetHeight(e.Graphics)

                Dim startX As Single = e.MarginBounds.Left
                Dim startY As Single = e.MarginBounds.Top

                ' The transaction line shows subitems 1 and 2, and subitem 1 appears again as
                ' No.Pel.
                e.Graphics.DrawString("No. Trx : " & eue.Text & " " & eux.SelectedItems(0).SubItems(1).Text & " " & eux.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2

                e.Graphics.DrawString("              ", New Font("Courier New", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                e.Graphics.DrawString("              ", New Font("Courier New", 12, FontStyle.Bold), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                e.Graphics.DrawString("No. Id " & eux.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("No.Pel " & eux.SelectedItems(0).SubItems(1).Text, bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("Nm.Pel " & eux.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("ID " & eux.SelectedItems(0).SubItems(5).Text & " ", bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("Periode " & eux.SelectedItems(0).SubItems(11).Text, bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf
                ' Tagihan is formatted as currency here, while cetakPPOB prints its tagihan column
                ' unformatted.
                e.Graphics.DrawString("Tagihan Rp. " & FormatCurrency(eux.SelectedItems(0).SubItems(6).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                e.Graphics.DrawString("Total yg Harus di bayar ", bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                e.Graphics.DrawString("Harga    Rp. " & FormatCurrency(eux.SelectedItems(0).SubItems(13).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf * 2
                e.Graphics.DrawString("Total YBTU Rp. " & FormatCurrency(eux.SelectedItems(0).SubItems(16).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, startX, startY)
                startY += tinggiHuruf
                e.Graphics.DrawString("              ", bbs, Brushes.Black, startX, startY)
                startY += tinggiHuruf

                e.Graphics.DrawString("-- TERIMAKASIH TELAH MENGGUNAKAN JASA KAMI --", New Font("Arial", 8, FontStyle.Italic), Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1
                ' The footer joins erw, erv and row subitem 10 with slashes.
                e.Graphics.DrawString(erw.Text & "/" & erv.Text & "/" & eux.SelectedItems(0).SubItems(10).Text & ("") & "-- ", bbs, Brushes.Black, startX, startY)
                e.Graphics.DrawString("", bbs, Brushes.Black, startX + 100, startY)
                startY += tinggiHuruf * 1

            End If

            ' Removing the row lets the next fdo print take the next eux row, or throw harmlessly
            ' once the list is empty.
            eux.Items.Remove(eux.SelectedItems(0))

        Catch ex As Exception
        End Try
    End Sub

End Class

' Turns a JSON response held in ers into screen updates, list rows and printed receipts for the
' form. Each handler reads ers.Text twice, once as a JObject and once into a typed class, copies
' rc and rcm into esm and esf, and does most of its work only when rc is "00". The Add routines
' append one row to esn and refresh the balance both here and on menuutama. The print routines
' then use esn as a queue: every page printed from fdw or fdz draws the first row and removes it,
' so each row yields exactly one receipt.
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No Try block here, so bad JSON or a non-numeric admin or nominal raises to the caller; on
    ''' any rc other than "00" the detail form is filled but never shown.
    ''' </summary>
    Public Sub ShowDigitalMoneyInquiry()
        Dim adminFee, nominal, total As Double
        Dim frm As New tampiluangdigital()
        Dim json As JObject = JObject.Parse(ers.Text)
        Dim data As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = data.rc
        esf.Text = data.rcm
        frm.hai.Text = data.nama
        frm.hak.Text = data.idpel
        frm.haf.Text = data.ref_id
        esc.Text = data.namaproduk
        esm.Text = data.rc
        frm.hag.Text = esc.Text
        frm.hae.Text = data.ref_id2
        frm.hcr.Text = data.namaproduk
        frm.hac.Text = ""
        ' Only on this branch are the amounts converted and the form displayed, e.g. admin 1500
        ' and nominal 20000 give hcy "21500", while hcz shows the nominal alone in the local
        ' currency format.
        If esm.Text = "00" Then
            adminFee = CDbl(data.admin)
            nominal = CDbl(data.nominal)
            total = adminFee + nominal
            fcn.Text = data.admin
            frm.had.Text = data.admin
            frm.hcv.Text = data.admin
            frm.hcw.Text = data.nominal
            frm.hcz.Text = FormatCurrency(data.nominal)
            frm.hcx.Text = data.admin
            frm.hao.Text = "" & data.admin
            frm.hcy.Text = CStr(total)
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Adds one row whose SubItems 1 to 6 come from the JSON, 7 joins euo and eun with a hyphen, 8
    ''' comes from the JSON, 9 holds the total and 10 to 12 hold time, date and transaction name;
    ''' the page handler reads these fixed slots.
    ''' </summary>
    Public Sub AddNontaglisResult()
        Dim adminFee, billAmount As Double
        Try
            ' Selecting the first fco entry throws if fco is empty, and the Catch turns that into
            ' a message box, so no row is added.
            fco.Select()
            fco.Items(0).Selected = True
            Dim total As Double
            Dim json As JObject = JObject.Parse(ers.Text)
            Dim data As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(ers.Text)
            Dim item As New ListViewItem()
            esm.Text = data.rc
            esf.Text = data.rcm
            If esm.Text = "00" Then
                ' The item goes into the list before its SubItems are filled; because it is a
                ' reference, the later Add calls still show up in the row.
                esn.Items.Add(item)
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(euo.Text & "-" & eun.Text)
                item.SubItems.Add(CStr(json.SelectToken("")))
                eub.Text = CStr(json.SelectToken(""))
                ' The total is fee plus bill, e.g. eyi "2500" and eub "100000" give 102500 in
                ' SubItem 9; either text not parsing as a number jumps to the Catch after the row
                ' was already added.
                adminFee = CDbl(eyi.Text)
                billAmount = CDbl(eub.Text)
                total = adminFee + billAmount
                item.SubItems.Add(CStr(total))
                item.SubItems.Add(data.jamtrx)
                item.SubItems.Add(data.tgl_trx)
                item.SubItems.Add(data.nama_trx)
                esm.Text = data.rc
                esf.Text = data.rcm
                item = Nothing
                ' The new balance is copied both here and to the main menu label so the two stay
                ' in step.
                eti.Text = data.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same row layout as AddNontaglisResult in slots 9 and 10, but slot 1 is rc, 2 is idpel, 7 is
    ''' "0" and 8 is the nominal less the fee.
    ''' </summary>
    Public Sub AddNontaglisResult2()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim currentTotal, addAmount, netAmount, newTotal As Double
            Dim json As JObject = JObject.Parse(ers.Text)
            Dim data As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(ers.Text)
            Dim item As New ListViewItem()
            esm.Text = data.rc
            esf.Text = data.rcm
            If esm.Text = "00" Then
                esn.Items.Add(item)
                item.SubItems.Add(data.rc)
                item.SubItems.Add(data.idpel)
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add("0")
                ' E.g. nominal 50000 with fee eyi 2500 gives a net of 47500; adding the running
                ' amount in fdi, say 10000, puts 57500 into SubItem 9, which the receipt prints as
                ' the total.
                netAmount = CDbl(data.nominal) - CDbl(eyi.Text)
                item.SubItems.Add(CStr(netAmount))
                currentTotal = CDbl(fdi.Text)
                addAmount = netAmount
                newTotal = currentTotal + addAmount
                item.SubItems.Add(CStr(newTotal))
                item.SubItems.Add(data.jamtrx)
                item.SubItems.Add(data.tgl_trx)
                item.SubItems.Add(data.nama_trx)
                esm.Text = data.rc
                esf.Text = data.rcm
                item = Nothing
                eti.Text = data.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same steps as AddNontaglisResult, giving an identical row layout and the same
    ''' fee-plus-bill total.
    ''' </summary>
    Public Sub AddNontaglisResult3()
        Dim adminFee, billAmount As Double
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim total As Double
            Dim json As JObject = JObject.Parse(ers.Text)
            Dim data As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(ers.Text)
            Dim item As New ListViewItem()
            esm.Text = data.rc
            esf.Text = data.rcm
            If esm.Text = "00" Then
                esn.Items.Add(item)
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(CStr(json.SelectToken("")))
                item.SubItems.Add(euo.Text & "-" & eun.Text)
                item.SubItems.Add(CStr(json.SelectToken("")))
                eub.Text = CStr(json.SelectToken(""))
                adminFee = CDbl(eyi.Text)
                billAmount = CDbl(eub.Text)
                total = adminFee + billAmount
                item.SubItems.Add(CStr(total))
                item.SubItems.Add(data.jamtrx)
                item.SubItems.Add(data.tgl_trx)
                item.SubItems.Add(data.nama_trx)
                esm.Text = data.rc
                esf.Text = data.rcm
                item = Nothing
                eti.Text = data.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while eqe is empty and esm is not "1"; it then hides the three progress controls,
    ''' re-enables erq, posts the new balance and shows the rcm message.
    ''' </summary>
    Public Sub ProcessBalanceResult()
        Try
            Dim json As JObject = JObject.Parse(ers.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqe.Text = "" Then
                If esm.Text <> "1" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = result.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text
                    ' Invoke runs ShowResultMessage on the form's UI thread with the current esf
                    ' text, so it is safe to call this routine from a worker thread.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                    ' Clearing ers means a later call cannot reuse this response; any exception,
                    ' including a parse failure, is swallowed with no message.
                    ers.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Identical to ProcessBalanceResult except that it acts when esm is anything other than "00",
    ''' so it handles the non-success responses.
    ''' </summary>
    Public Sub ProcessBalanceResult2()
        Try
            Dim json As JObject = JObject.Parse(ers.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqe.Text = "" Then
                If esm.Text <> "00" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True
                    eti.Text = result.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                    ers.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    #If False Then
    Public Sub PreviewReceipt()
        Dim preview As New PrintPreviewDialog()
        fdw.DocumentName = ""
        fdw.DefaultPageSettings.PaperSize = bbt
        preview.Document = fdw
        Dim margins As New Printing.Margins(15, 0, 15, 30)
        fdw.DefaultPageSettings.Margins = margins
        preview.Height = My.Computer.Screen.Bounds.Height
        preview.Width = My.Computer.Screen.Bounds.Width
        preview.PrintPreviewControl.Zoom = 1.0
        preview.ShowDialog()
    End Sub
    #End If

    ''' <summary>
    ''' The bound is read once, so with three rows fdw.Print runs three times; each print's page
    ''' handler consumes row 0, and the next print then sees the following row.
    ''' </summary>
    Public Sub PrintReceipts()
        For i As Integer = 0 To esn.Items.Count - 1
            fdw.DocumentName = ""
            fdw.DefaultPageSettings.PaperSize = bbt
            ' Zero margins place the text at the page edge, unlike the 15/15/30 margins used by
            ' the preview.
            Dim margins As New Printing.Margins(0, 0, 0, 0)
            fdw.DefaultPageSettings.Margins = margins
            fdw.Print()
        Next
    End Sub

    ''' <summary>
    ''' Previews fdz full-screen at 100% zoom; because the same page handler removes a row, the
    ''' preview also consumes the first list row.
    ''' </summary>
    Public Sub PreviewReceipt2()
        Dim preview As New PrintPreviewDialog()
        fdz.DocumentName = ""
        fdz.DefaultPageSettings.PaperSize = bbt
        preview.Document = fdz
        ' Margins are left, right, top and bottom in hundredths of an inch.
        Dim margins As New Printing.Margins(15, 0, 15, 30)
        fdz.DefaultPageSettings.Margins = margins
        preview.Height = My.Computer.Screen.Bounds.Height
        preview.Width = My.Computer.Screen.Bounds.Width
        preview.PrintPreviewControl.Zoom = 1.0
        preview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints fdz once, which produces one receipt and removes one row.
    ''' </summary>
    Public Sub PrintReceipt2()
        fdz.DocumentName = ""
        fdz.DefaultPageSettings.PaperSize = bbt
        Dim margins As New Printing.Margins(0, 0, 0, 0)
        fdz.DefaultPageSettings.Margins = margins
        fdz.Print()
    End Sub

    ''' <summary>
    ''' Serves both documents: it forces row 0 to be selected, draws it line by line from fixed
    ''' SubItem slots, then removes it.
    ''' </summary>
    Private Sub PrintNontaglisPage(sender As Object, e As Printing.PrintPageEventArgs) Handles fdw.PrintPage, fdz.PrintPage
        Try
            esn.Select()
            ' If esn is empty, Items(0) throws here, the Catch hides it and no page content is
            ' drawn.
            esn.Items(0).Selected = True
            If esn.SelectedItems.Count > 0 Then
                ' Every vertical step is a multiple of the bbs font height on this Graphics, and
                ' the second column is offset 100 units to the right of the margin.
                Dim lineHeight As Single = bbs.GetHeight(e.Graphics)
                Dim left As Single = e.MarginBounds.Left
                Dim top As Single = e.MarginBounds.Top
                ' SubItem 10 is the transaction time set by the Add routines.
                e.Graphics.DrawString("" & eue.Text & "" & esn.SelectedItems(0).SubItems(10).Text, bbs, Brushes.Black, left, top)
                top += lineHeight * 2.0F
                e.Graphics.DrawString("", New Font("", 12.0F, FontStyle.Bold), Brushes.Black, left + 100.0F, top)
                top += lineHeight * 1.0F
                e.Graphics.DrawString("", New Font("", 12.0F, FontStyle.Bold), Brushes.Black, left + 100.0F, top)
                top += lineHeight * 1.0F
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(6).Text, bbs, Brushes.Black, left, top)
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(4).Text, bbs, Brushes.Black, left + 100.0F, top)
                top += lineHeight
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(2).Text, bbs, Brushes.Black, left, top)
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(3).Text, bbs, Brushes.Black, left + 100.0F, top)
                top += lineHeight
                e.Graphics.DrawString("" & esn.SelectedItems(0).SubItems(8).Text, bbs, Brushes.Black, left, top)
                top += lineHeight
                ' The fee is read from eyi at print time, not from the row, so it reflects
                ' whatever eyi holds when printing.
                e.Graphics.DrawString("" & FormatCurrency(eyi.Text), bbs, Brushes.Black, left, top)
                top += lineHeight * 2.0F
                ' SubItem 9 is the computed total, formatted as currency.
                e.Graphics.DrawString("" & FormatCurrency(esn.SelectedItems(0).SubItems(9).Text), bbs, Brushes.Black, left, top)
                top += lineHeight * 2.0F
                e.Graphics.DrawString("", New Font("", 10.0F, FontStyle.Bold), Brushes.Black, left, top)
                top += lineHeight
                e.Graphics.DrawString("", bbs, Brushes.Black, left, top)
                top += lineHeight
                e.Graphics.DrawString("", New Font("", 8.0F, FontStyle.Italic), Brushes.Black, left + 100.0F, top)
                top += lineHeight * 1.0F
                ' Joins erw, erv and SubItem 5 with slashes on one line.
                e.Graphics.DrawString(erw.Text & "/" & erv.Text & "/" & esn.SelectedItems(0).SubItems(5).Text & "", bbs, Brushes.Black, left, top)
                e.Graphics.DrawString("", bbs, Brushes.Black, left + 100.0F, top)
                top += lineHeight * 1.0F
            End If
            ' Removal sits outside the If so every printed page advances the queue; PrintReceipts
            ' depends on this to reach the next row.
            esn.Items.Remove(esn.SelectedItems(0))
        Catch ex As Exception
        End Try
    End Sub

End Class

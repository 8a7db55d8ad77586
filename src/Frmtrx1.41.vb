' Shows and prints the results of transaction responses that arrive as JSON text in TextBox1. Each
' response handler parses that text twice, once as a JObject and once as a typed class. It writes
' the response code into TextBox4 and the message into TextBox2, and continues only when the code
' matches the value it checks for. On success a handler either fills and shows a new
' tampiluangdigital form, or appends a row to ListView1 and copies the returned balance to
' TextBox13 and the status label on menuutama. The print methods apply kertas and margins to
' PrintDocument2 or PrintDocument3, then either preview or print, so TextBox1 must hold the
' response before any handler runs.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports agsXMPP
Imports agsXMPP.Xml.Dom
Imports System.Net.Sockets
Imports System.Timers
Imports System.Security.Cryptography
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paper size that all four print methods give to PrintDocument2 and PrintDocument3; these
    ''' methods only read it and never assign it.
    ''' </summary>
    Dim kertas As System.Drawing.Printing.PaperSize

    ''' <summary>
    ''' Has no Try block, so malformed JSON in TextBox1 raises an exception to the caller. When rc
    ''' is not "00" the tampiluangdigital form is still created, but it is never shown.
    ''' </summary>
    Public Sub PLNPASCAYLSV()
        Dim BM As New tampiluangdigital
        Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
        Dim bjm As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(TextBox1.Text)
        TextBox4.Text = bjm.rc
        TextBox2.Text = bjm.rcm
        BM.Label20.Text = bjm.nama
        BM.Label22.Text = bjm.idpel
        BM.Label23.Text = bjm.ref_id
        TextBox3.Text = bjm.namaproduk
        TextBox4.Text = bjm.rc

        BM.Label19.Text = TextBox3.Text
        BM.Label13.Text = bjm.ref_id2


        BM.Label9.Text = bjm.namaproduk
        Dim tot1plnhwbsp, tot2plnhwbsp, tot3plnhwbsp As Double
        tot1plnhwbsp = bjm.admin
        tot2plnhwbsp = bjm.nominal
        ' The total is admin plus nominal, e.g. admin 2500 and nominal 100000 give 102500, which
        ' Label34 displays.
        tot3plnhwbsp = tot1plnhwbsp + tot2plnhwbsp

        BM.Label32.Text = ""
        ' TextBox4 was filled from bjm.rc twice above, so this gate depends only on the response's
        ' rc.
        If TextBox4.Text = "00" Then
            Form13.Text = bjm.admin
            BM.Label30.Text = bjm.admin
            BM.Label44.Text = bjm.admin


            BM.Label45.Text = bjm.nominal

            ' FormatCurrency formats the amount using the current culture's currency settings.
            BM.Label42.Text = FormatCurrency(bjm.nominal)
            BM.Label37.Text = bjm.admin
            BM.Label33.Text = "" + bjm.admin
            BM.Label34.Text = tot3plnhwbsp
            BM.Show()
        End If

    End Sub

    ''' <summary>
    ''' Every exception is swallowed, so a parse failure leaves the form unshown with no message.
    ''' </summary>
    Public Sub PLNPASCAYLSV2()
        Try

            Dim BM As New tampiluangdigital
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(TextBox1.Text)
            ' This value is replaced below by the JSON "rc" token, and that token is what the "00"
            ' check reads.
            TextBox4.Text = bjm.rcx
            TextBox2.Text = bjm.rcm
            BM.Label20.Text = jsvjson.SelectToken("nama")
            ' The customer id comes from the input box, not from the response.
            BM.Label22.Text = TextBoxIdpel.Text
            BM.Label23.Text = jsvjson.SelectToken("ref_id")
            TextBox3.Text = jsvjson.SelectToken("namaproduk")
            TextBox9.Text = ""
            TextBox4.Text = jsvjson.SelectToken("rc")


            ' TextBox9 was just cleared, so this is the product name followed by a trailing space.
            BM.Label19.Text = TextBox3.Text & " " & TextBox9.Text
            BM.Label13.Text = jsvjson.SelectToken("ref_id2")


            BM.Label9.Text = jsvjson.SelectToken("message")
            BM.Label32.Text = ""
            If TextBox4.Text = "00" Then
                Form13.Text = bjm.admin
                TextBox126.Text = bjm.jamtrx
                BM.Label30.Text = Form13.Text
                BM.Label44.Text = bjm.admin
                cbk()

                BM.ComboBox4.Text = ""

                ' Seven entries are added to the new form's ComboBox4 after its text is cleared.
                BM.ComboBox4.Items.Add("")

                BM.ComboBox4.Items.Add("")
                BM.ComboBox4.Items.Add("")
                BM.ComboBox4.Items.Add("")
                BM.ComboBox4.Items.Add("")
                BM.ComboBox4.Items.Add("")

                BM.ComboBox4.Items.Add("")

                BM.Show()
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Selecting ListViewTrx.Items(0) throws when ListViewTrx is empty. The Catch then shows the
    ''' message and no row is added.
    ''' </summary>
    Public Sub pulsaonlineCAB2()
        Try


            Dim total1, total2, total3 As Double
            ListViewTrx.Select()
            ListViewTrx.Items(0).Selected = True
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(TextBox1.Text)
            Dim lvi As New ListViewItem
            TextBox4.Text = bjm.rc
            TextBox2.Text = bjm.rcm
            If TextBox4.Text = "00" Then
                ' The item is added to ListView1 before its sub-items are filled. Because the list
                ' holds the same object, the sub-items added later still appear in the row.
                ListView1.Items.Add(lvi)

                lvi.SubItems.Add(jsvjson.SelectToken(""))

                lvi.SubItems.Add(jsvjson.SelectToken(""))

                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(TextBox6.Text & "-" & TextBox7.Text)
                lvi.SubItems.Add(jsvjson.SelectToken(""))

                TextBox8.Text = jsvjson.SelectToken("")
                ' The TextBox texts are converted implicitly to Double, e.g. "1500" plus "20000"
                ' gives 21500. Non-numeric text throws after the row has already been added, which
                ' leaves that row partly filled.
                total1 = TextBox14.Text
                total2 = TextBox8.Text
                total3 = total1 + total2


                lvi.SubItems.Add(total3)
                lvi.SubItems.Add(bjm.jamtrx)
                lvi.SubItems.Add(bjm.tgl_trx)

                lvi.SubItems.Add(bjm.nama_trx)
                TextBox4.Text = bjm.rc
                TextBox2.Text = bjm.rcm
                ' This only drops the local reference; the row stays in ListView1.
                lvi = Nothing
                TextBox13.Text = bjm.saldo
                menuutama.ToolStripStatusLabel12.Text = TextBox13.Text


            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Works like pulsaonlineCAB2, except that rc, idpel and nominal come from the typed object
    ''' rather than from JSON tokens.
    ''' </summary>
    Public Sub pulsaonlineCAB()
        Try


            Dim total1, total2, total3 As Double
            ListViewTrx.Select()
            ListViewTrx.Items(0).Selected = True
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(TextBox1.Text)
            Dim lvi As New ListViewItem
            TextBox4.Text = bjm.rc
            TextBox2.Text = bjm.rcm
            If TextBox4.Text = "00" Then
                ListView1.Items.Add(lvi)

                lvi.SubItems.Add(bjm.rc)
                lvi.SubItems.Add(bjm.idpel)

                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(TextBox6.Text & "-" & TextBox7.Text)

                lvi.SubItems.Add(bjm.nominal)
                ' The nominal goes through TextBox8 before conversion, e.g. nominal 50000 with
                ' TextBox14 "2000" puts 52000 in the total column.
                TextBox8.Text = bjm.nominal
                total1 = TextBox14.Text
                total2 = TextBox8.Text
                total3 = total1 + total2


                lvi.SubItems.Add(total3)
                lvi.SubItems.Add(bjm.jamtrx)
                lvi.SubItems.Add(bjm.tgl_trx)

                lvi.SubItems.Add(bjm.nama_trx)
                TextBox4.Text = bjm.rc
                TextBox2.Text = bjm.rcm
                lvi = Nothing
                TextBox13.Text = bjm.saldo
                menuutama.ToolStripStatusLabel12.Text = TextBox13.Text

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub


    Public Sub pulsaonlineCAB23()
        Try
            Dim total1, total2, total3 As Double
            ListViewTrx.Select()
            ListViewTrx.Items(0).Selected = True
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(TextBox1.Text)
            Dim lvi As New ListViewItem
            TextBox4.Text = bjm.rc
            TextBox2.Text = bjm.rcm
            If TextBox4.Text = "00" Then
                ListView1.Items.Add(lvi)

                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))

                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(jsvjson.SelectToken(""))
                lvi.SubItems.Add(TextBox6.Text & "-" & TextBox7.Text)

                lvi.SubItems.Add(jsvjson.SelectToken(""))

                TextBox8.Text = jsvjson.SelectToken("")
                total1 = TextBox14.Text
                total2 = TextBox8.Text
                total3 = total1 + total2


                lvi.SubItems.Add(total3)
                lvi.SubItems.Add(bjm.jamtrx)
                lvi.SubItems.Add(bjm.tgl_trx)

                lvi.SubItems.Add(bjm.nama_trx)
                TextBox4.Text = bjm.rc
                TextBox2.Text = bjm.rcm
                lvi = Nothing
                TextBox13.Text = bjm.saldo
                menuutama.ToolStripStatusLabel12.Text = TextBox13.Text


            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' TextBox4 is not set here, so the gate reads whatever code an earlier handler left there. It
    ''' runs only when TextBox18 is empty and that code is not "1".
    ''' </summary>
    Public Sub tarikSaldo102rSalah2()
        Try
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(TextBox1.Text)
            If Me.TextBox18.Text = "" Then
                If Not Me.TextBox4.Text = "1" Then
                    Me.Panel16.Visible = False
                    Me.Panel11.Visible = False
                    Me.Panel17.Visible = False
                    Me.Timer6.Enabled = True
                    TextBox13.Text = bjm.saldo
                    menuutama.ToolStripStatusLabel12.Text = TextBox13.Text
                    Dim objParam2(0) As [Object]
                    objParam2(0) = Me.TextBox2.Text
                    ' Invoke runs Oksalah on the form's UI thread and waits for it to return, so
                    ' TextBox1 is cleared only afterwards.
                    Invoke(New MyDelegate1(AddressOf Oksalah), New [Object]() {Me.TextBox2.Text})
                    Me.TextBox1.Clear()

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This is the same sequence as above, but it fires when the stored code is anything other than
    ''' "00".
    ''' </summary>
    Public Sub tarikSaldo102r()
        Try
            Dim jsvjson As JObject = JObject.Parse(TextBox1.Text)
            Dim bjm As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(TextBox1.Text)
            If Me.TextBox18.Text = "" Then
                If Not Me.TextBox4.Text = "00" Then
                    Me.Panel16.Visible = False
                    Me.Panel11.Visible = False
                    Me.Panel17.Visible = False
                    Me.Timer6.Enabled = True
                    ' The balance from the response replaces the displayed balance even though the
                    ' code was not "00".
                    TextBox13.Text = bjm.saldo

                    menuutama.ToolStripStatusLabel12.Text = TextBox13.Text
                    Dim objParam2(0) As [Object]
                    objParam2(0) = Me.TextBox2.Text
                    Invoke(New MyDelegate1(AddressOf Oksalah), New [Object]() {Me.TextBox2.Text})
                    Me.TextBox1.Clear()

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Margins takes left, right, top and bottom in hundredths of an inch, here 15, 0, 15 and 30.
    ''' The preview dialog is sized to the full screen at 100% zoom.
    ''' </summary>
    Public Sub PreviewButton_Click()
        Dim pd As New PrintPreviewDialog()
        PrintDocument2.DocumentName = ""

        PrintDocument2.DefaultPageSettings.PaperSize = kertas
        pd.Document = PrintDocument2
        Dim marginWAbud As New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ' Settings on DefaultPageSettings persist on PrintDocument2, so PrintButton_Click resets
        ' them to zero before printing.
        PrintDocument2.DefaultPageSettings.Margins = marginWAbud
        pd.Height = My.Computer.Screen.Bounds.Height
        pd.Width = My.Computer.Screen.Bounds.Width
        pd.PrintPreviewControl.Zoom = 1
        pd.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sends one print job of PrintDocument2 per ListView1 row, e.g. 3 rows run idx 0 to 2 for
    ''' three jobs, and an empty list gives items = -1 so nothing prints. The value of idx is never
    ''' passed to the document.
    ''' </summary>
    Public Sub PrintButton_Click()

        Dim items As Integer
        Dim idx As Integer
        items = ListView1.Items.Count - 1
        For idx = 0 To items
            Dim pd As New PrintPreviewDialog()
            PrintDocument2.DocumentName = ""
            PrintDocument2.DefaultPageSettings.PaperSize = kertas
            Dim marginWAabud As New System.Drawing.Printing.Margins(0, 0, 0, 0)
            PrintDocument2.DefaultPageSettings.Margins = marginWAabud
            PrintDocument2.Print()
        Next
    End Sub



    ''' <summary>
    ''' Same preview as PreviewButton_Click, applied to PrintDocument3.
    ''' </summary>
    Public Sub PreviewButton_Click2()
        Dim pd As New PrintPreviewDialog()
        PrintDocument3.DocumentName = ""

        PrintDocument3.DefaultPageSettings.PaperSize = kertas
        pd.Document = PrintDocument3
        Dim marginWAbud As New System.Drawing.Printing.Margins(15, 0, 15, 30)
        PrintDocument3.DefaultPageSettings.Margins = marginWAbud
        pd.Height = My.Computer.Screen.Bounds.Height
        pd.Width = My.Computer.Screen.Bounds.Width
        pd.PrintPreviewControl.Zoom = 1
        pd.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints PrintDocument3 once with zero margins, whatever the number of rows in ListView1.
    ''' </summary>
    Public Sub PrintButton_Click2()
        Dim pd As New PrintPreviewDialog()
        PrintDocument3.DocumentName = ""
        PrintDocument3.DefaultPageSettings.PaperSize = kertas
        Dim marginWAabud As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        PrintDocument3.DefaultPageSettings.Margins = marginWAabud
        PrintDocument3.Print()
    End Sub
End Class

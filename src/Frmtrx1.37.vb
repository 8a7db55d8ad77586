' Reads a JSON transaction reply from a text box, shows its result code and message, and on a "00"
' code appends a detail row to the fhl list and updates the balance shown here and on the main
' form. The remaining methods set the bzg paper size and margins on one of the print documents
' (ftb, ftc, ftd) and then either open a full-screen preview or send it straight to the printer.
Imports agsXMPP
Imports System.Drawing.Printing
Imports System.Net.NetworkInformation
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Public Sub SdX4X7GlRgsiB1W4D8hrS7w5qfbqhA46IplCLQ8gD2ge9kJAbLckSCmlgsehvPEQLWaMfUSmzBnqqRvF5bP6YkNFC()
        Try
            ' Selecting item 0 throws when frn has no items; the Catch below then reports that in
            ' a message box.
            frn.Select()
            frn.Items(0).Selected = True
            Dim json As JObject
            ' The same text is parsed twice: the JObject serves the token lookups, the typed
            ' JSON_pdam object the named fields. Malformed JSON throws here and ends the method in
            ' the Catch.
            json = JObject.Parse(fgq.Text)
            Dim dr As JSON_pdam
            dr = JsonConvert.DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim guvp = New System.Windows.Forms.ListViewItem()

            fhk.Text = dr.rc
            fhd.Text = dr.rcm

            ' Only the "00" code adds a row and touches the balance; any other code leaves just
            ' fhk and fhd filled in.
            If fhk.Text = "00" Then

                ' Each SubItems.Add after this appends the next column, so the order of the calls
                ' below fixes the column order.
                fhl.Items.Add(guvp)
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(CType(json.SelectToken(""), String))
                guvp.SubItems.Add(fjm.Text + "-" + fjl.Text)
                guvp.SubItems.Add(dr.nominal)

                fiz.Text = dr.nominal
                fmi.Text = fnh.Text
                TextBox58.Text = CType(json.SelectToken(""), String)
                Dim tambah, admin, x, y, z As Double
                ' CDbl throws on any non-numeric text, which aborts the rest of the row and the
                ' balance update.
                tambah = CDbl(fmi.Text)
                x = CDbl(json.SelectToken(""))
                admin = CDbl(dr.admin)
                y = CDbl(fiz.Text)
                ' The total column is the admin fee plus the nominal, e.g. admin 2500 and nominal
                ' 100000 give 102500.
                z = admin + y
                guvp.SubItems.Add(CStr(z))
                guvp.SubItems.Add(dr.jamtrx)
                guvp.SubItems.Add(dr.tgl_trx)
                guvp.SubItems.Add(dr.standawal + "-" + dr.standakhir)
                guvp.SubItems.Add(admin.ToString)
                guvp.SubItems.Add(dr.bulan)


                fhk.Text = dr.rc
                fhd.Text = dr.rcm
                ' Only the local reference is cleared; the row stays in fhl.
                guvp = Nothing
                fig.Text = dr.saldo
                ' Copies the new balance onto the main form's label so both screens show the same
                ' figure.
                My.Forms.menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)

        End Try

    End Sub

    Public Sub V3wKNJF7vSIRta5vtKA4tHS6bK6SFp0dc5G8F8JDiWEoGXQwuHWHxauOLZ9Cdm2Fs4eX4xpVAxm7C30Ou9Yy2SgBb()
        Dim prin = New System.Windows.Forms.PrintPreviewDialog
        ftd.DocumentName = ""
        ftd.DefaultPageSettings.PaperSize = bzg
        prin.Document = ftd
        Dim temp_margin As System.Drawing.Printing.Margins
        ' Margins are in hundredths of an inch: left 15, right 0, top 15, bottom 30.
        temp_margin = New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ftd.DefaultPageSettings.Margins = temp_margin
        ' Sizes the preview window to the full screen at 100% zoom.
        prin.Height = My.Computer.Screen.Bounds.Height
        prin.Width = My.Computer.Screen.Bounds.Width
        prin.PrintPreviewControl.Zoom = 1.0
        prin.ShowDialog()
    End Sub
    Public Sub AVTcrkoX02MKxURtqlQPvuZx8MUA8s1J5JfyzKIRz20oiv8Ryc7ywpHFwVDeZnp8ADeneStgczQ24aOdeDBvU3MfC()
        Dim prin = New System.Windows.Forms.PrintPreviewDialog
        ftb.DocumentName = ""
        ftb.DefaultPageSettings.PaperSize = bzg
        prin.Document = ftb
        Dim temp_margin As System.Drawing.Printing.Margins
        temp_margin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ftb.DefaultPageSettings.Margins = temp_margin
        prin.Height = My.Computer.Screen.Bounds.Height
        prin.Width = My.Computer.Screen.Bounds.Width
        prin.PrintPreviewControl.Zoom = 1.0
        prin.ShowDialog()
    End Sub
    Public Sub G8ksfcgIy7mFutukJtZb9zIzcV9xAsoKXb1sh07MnfABkyMC7xc6MSnGZlPUDiIFibhT1BCjWMntzHOeJ70CQRxFn()
        ' Prints ftc once per row in fhl, so the row count sets how many copies come out; an empty
        ' list prints nothing.
        For i = 0 To fhl.Items.Count - 1
            Dim prin = New System.Windows.Forms.PrintPreviewDialog
            ftc.DocumentName = ""
            ftc.DefaultPageSettings.PaperSize = bzg
            Dim temp_margin As System.Drawing.Printing.Margins
            temp_margin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ftc.DefaultPageSettings.Margins = temp_margin
            ftc.Print()
        Next
    End Sub

    Public Sub cdg()
        ' Same as above but with ftb: one print job per row in fhl.
        For i = 0 To fhl.Items.Count - 1
            Dim prin = New System.Windows.Forms.PrintPreviewDialog
            ftb.DocumentName = ""
            ftb.DefaultPageSettings.PaperSize = bzg
            Dim temp_margin As System.Drawing.Printing.Margins
            temp_margin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ftb.DefaultPageSettings.Margins = temp_margin

            ftb.Print()
        Next
    End Sub
    Public Sub rWfyHZvuywbis2wRBHAoWLhzVIEY3c9odmcbJWs7qdE7o5BG1h0KfMOgfgdyV60WWnEFqVIfO2yjHKKpGxxmMYI08()
        Dim prin = New System.Windows.Forms.PrintPreviewDialog
        ftd.DocumentName = ""
        ftd.DefaultPageSettings.PaperSize = bzg
        Dim temp_margin As System.Drawing.Printing.Margins
        temp_margin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ftd.DefaultPageSettings.Margins = temp_margin
        ' Prints without a preview using zero margins, unlike the preview path for ftd, which uses
        ' 15/0/15/30.
        ftd.Print()
    End Sub

End Class

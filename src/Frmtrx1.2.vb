' Turns a JSON transaction response held in fgq into a row of the fhl list view, then previews or
' prints a receipt for it. IsiDaftarPdam copies the response code and message into fhk and fhd and
' adds a row only when the code is "00". CetakStruk reads the first fhl row and picks a print
' routine from the text of fik. Each print routine applies the shared bzg paper size to either fua
' or fub, so fhl must hold at least one row before CetakStruk runs.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Printing

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Paper size that every print routine assigns to its document before previewing or printing.
    ''' </summary>
    Private bzg As PaperSize


    Public Sub IsiDaftarPdam()
        Dim nilaiTagihan As Double

        Try
            ' Selecting the first frn item throws when frn is empty, which lands in the catch and
            ' skips the parsing.
            frn.Select()
            frn.Items(0).Selected = True


            Dim salodeposit As Double
            Dim admin As Double
            Dim jmlhtag As Double
            Dim potongan As Double
            Dim hasil As Double
            Dim diskon As Double

            ' The same text is parsed twice: as a JObject for field lookups by name and as a typed
            ' JSON_pdam for rc, rcm, nominal, admin and the time fields. Invalid JSON throws into
            ' the catch.
            Dim json As JObject = JObject.Parse(fgq.Text)
            Dim Myn = JsonConvert.DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim k As New ListViewItem()
            fhk.Text = Myn.rc
            fhd.Text = Myn.rcm
            If fhk.Text = "00" Then

                ' The item's own text stays empty, so the first subitem added becomes index 1;
                ' CetakStruk later compares SubItems(1), which holds no_meja here, with "00".
                fhl.Items.Add(k)
                k.SubItems.Add(CStr(json.SelectToken("no_meja")))
                k.SubItems.Add(CStr(json.SelectToken("no_pel")))
                k.SubItems.Add(CStr(json.SelectToken("nama")))
                k.SubItems.Add(CStr(json.SelectToken("alamat")))
                k.SubItems.Add(CStr(json.SelectToken("periode")))
                k.SubItems.Add(CStr(json.SelectToken("total_tagihan")))
                k.SubItems.Add("0")
                fiz.Text = Myn.nominal
                k.SubItems.Add(fiz.Text)
                fmi.Text = Myn.admin

                potongan = CDbl("0")
                diskon = CDbl("0")
                jmlhtag = CDbl(json.SelectToken("total_tagihan"))
                ' The names are crossed: salodeposit takes the admin fee and admin takes the
                ' nominal. hasil is their sum, so an admin fee of "2500" and a nominal of "50000"
                ' give 52500.
                salodeposit = CDbl(Myn.admin)
                admin = CDbl(fiz.Text)
                hasil = salodeposit + admin

                k.SubItems.Add(CStr(hasil))
                k.SubItems.Add(Myn.jamtrx)
                k.SubItems.Add(Myn.tgl_trx)
                k.SubItems.Add(CStr(json.SelectToken("refno")))
                k.SubItems.Add(salodeposit.ToString)
                k.SubItems.Add("-")
                k.SubItems.Add(CStr(json.SelectToken("jml_pelanggan")))
                k.SubItems.Add("-")
                k.SubItems.Add("-")
                k.SubItems.Add("-")
                k.SubItems.Add(CStr(json.SelectToken("codeikan")))

                fhk.Text = Myn.rc

                fhd.Text = Myn.rcm

                k = Nothing

            End If

        Catch ex As Exception

            ' The same message covers every failure. Because the row is added before its fields
            ' are converted, a later failure, such as a non-numeric admin in CDbl, leaves a partly
            ' filled row in fhl.
            MsgBox("Transaksi tidak diproses !...", MsgBoxStyle.Exclamation, "Error TRX")

        End Try


    End Sub
#If False Then
    Public Sub PerbaruiSaldo()

        Try


            Dim json As JObject = JObject.Parse(fgq.Text)
            Dim myn = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If ffc.Text = "0" Then

                If fhk.Text <> "1" Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = myn.saldo

                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    Dim MyDelegate1Args(0) As Object
                    MyDelegate1Args(0) = fhd.Text
                    Invoke(New MyDelegate1(AddressOf AdnyLbsk2CPNoVlw84Us58woxqaf87sYuH1XxYn1A7VpVEQZkcCXc0m1hzAVAMMuKqThuXyJhtsxNH3taLvv54m3U), MyDelegate1Args)
                    fgq.Clear()

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End If

    Public Sub CetakStruk()
        ' This throws when fhl has no rows. A fik text that matches no branch prints nothing, and
        ' every branch that does print resets fhk to "00".
        If fhl.Items(0).SubItems(1).Text = "00" Then

            If fik.Text = "" Then
                PratinjauStrukPdam()
                fhk.Text = "00"
            ElseIf fik.Text = "Default" Then
                CetakLangsungPdam()
                fhk.Text = "00"
            ElseIf fik.Text = "Custom" Then
                PratinjauStrukKedua()
                fhk.Text = "00"
            ElseIf fik.Text = "wincetak" Then
                CetakLangsungKedua()
                fhk.Text = "00"
            ElseIf fik.Text = "B10" Then
                PratinjauStrukKedua()
                fhk.Text = "00"
#If False Then
            ElseIf fik.Text = "NonPrinter" Then
                cal()
#End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows fua in a preview sized to the full screen bounds at 100% zoom, with zero margins.
    ''' </summary>
    Public Sub PratinjauStrukPdam()
        Dim PrintPrev As New PrintPreviewDialog

        fua.DocumentName = ""
        fua.DefaultPageSettings.PaperSize = bzg
        PrintPrev.Document = fua

        Dim marg As New Margins(0, 0, 0, 0)
        fua.DefaultPageSettings.Margins = marg
        PrintPrev.Height = My.duf.Screen.Bounds.Height
        PrintPrev.Width = My.duf.Screen.Bounds.Width
        PrintPrev.PrintPreviewControl.Zoom = 1.0
        PrintPrev.ShowDialog()


    End Sub
    Public Sub CetakLangsungPdam()

        ' Each pass prints the same fua document with the same settings, so three rows in fhl give
        ' three identical printouts.
        For i = 0 To fhl.Items.Count - 1

            Dim PrintPrev As New PrintPreviewDialog

            fua.DocumentName = ""
            fua.DefaultPageSettings.PaperSize = bzg

            Dim marg As New Margins(0, 0, 0, 0)
            fua.DefaultPageSettings.Margins = marg

            fua.Print()

        Next

    End Sub

    ''' <summary>
    ''' Margins are left 15, right 0, top 15 and bottom 30, in hundredths of an inch. Both the
    ''' "Custom" and "B10" choices use this preview of fub.
    ''' </summary>
    Public Sub PratinjauStrukKedua()
        Dim PrintPrev As New PrintPreviewDialog

        fub.DocumentName = ""
        fub.DefaultPageSettings.PaperSize = bzg
        PrintPrev.Document = fub

        Dim marg As New Margins(15, 0, 15, 30)
        fub.DefaultPageSettings.Margins = marg
        PrintPrev.Height = My.duf.Screen.Bounds.Height
        PrintPrev.Width = My.duf.Screen.Bounds.Width
        PrintPrev.PrintPreviewControl.Zoom = 1.0
        PrintPrev.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints fub straight to the printer with zero margins, so its layout differs from the
    ''' 15/0/15/30 margins used in the fub preview.
    ''' </summary>
    Public Sub CetakLangsungKedua()
        Dim PrintPrev As New PrintPreviewDialog
        fub.DocumentName = ""
        fub.DefaultPageSettings.PaperSize = bzg
        Dim marg As New Margins(0, 0, 0, 0)
        fub.DefaultPageSettings.Margins = marg
        fub.Print()
    End Sub

End Class

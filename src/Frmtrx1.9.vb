Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Partial Public Class Frmtrx1
    Inherits Form

    Private voucherPaperSize As System.Drawing.Printing.PaperSize
#Region "FORMAT NOTA VOUCHER"
    Protected Sub WriteVoucherFormat1(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.fjv.Select()
        Me.fjv.Items(0).Selected = True

        If Me.fjv.SelectedItems.Count > 0 Then
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & Me.fjv.SelectedItems.Item(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & _
            Me.fjv.SelectedItems.Item(0).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(1).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Me.fsd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fsd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(6).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        End If

        Me.fjv.Items.Remove(Me.fjv.SelectedItems.Item(0))
    End Sub

    Protected Sub WriteVoucherFormat2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.fjv.Select()
        Me.fjv.Items(0).Selected = True

        If Me.fjv.SelectedItems.Count > 0 Then
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & Me.fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & Me.fjv.SelectedItems.Item(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & _
            Me.fjv.SelectedItems.Item(0).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(1).Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Me.fsd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fsd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(19).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(11).Text + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(6).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(6).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(13).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If

        Me.fjv.Items.Remove(Me.fjv.SelectedItems.Item(0))
    End Sub


    Protected Sub WriteVoucherSimple(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        Me.fjv.Select()
        Me.fjv.Items(0).Selected = True

        If Me.fjv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Me.fjc.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + Me.fjv.SelectedItems.Item(0).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fsd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(4).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(19).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(8).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(11).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + Me.fjv.SelectedItems.Item(0).SubItems(5).Text)
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(6).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(Me.fjv.SelectedItems.Item(0).SubItems(16).Text) + Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        End If

        Me.fjv.Items.Remove(Me.fjv.SelectedItems.Item(0))
    End Sub


    Public Sub PreviewVoucher()
        Dim objPrintPreview As New PrintPreviewDialog()

        ftw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftw.DefaultPageSettings.PaperSize = voucherPaperSize
        objPrintPreview.Document = ftw

        Dim margin1 As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ftw.DefaultPageSettings.Margins = margin1

        objPrintPreview.Height = My.Computer.Screen.Bounds.Height
        objPrintPreview.Width = My.Computer.Screen.Bounds.Width
        objPrintPreview.PrintPreviewControl.Zoom = 1
        objPrintPreview.ShowDialog()
    End Sub

    Public Sub PrintVoucherList()

        For i As Integer = 0 To Me.fhl.Items.Count - 1
            Dim objPrintPreview As New PrintPreviewDialog()

            ftw.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ftw.DefaultPageSettings.PaperSize = voucherPaperSize
            Dim margin1 As New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ftw.DefaultPageSettings.Margins = margin1

            ftw.Print()
        Next
    End Sub
#End Region

#Region "Format Nota"
    Public Sub PreviewNota()
        Dim objPrintPreview As New PrintPreviewDialog()

        ftx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftx.DefaultPageSettings.PaperSize = voucherPaperSize
        objPrintPreview.Document = ftx

        Dim margin1 As New System.Drawing.Printing.Margins(15, 0, 15, 30)
        ftx.DefaultPageSettings.Margins = margin1

        objPrintPreview.Height = My.Computer.Screen.Bounds.Height
        objPrintPreview.Width = My.Computer.Screen.Bounds.Width
        objPrintPreview.PrintPreviewControl.Zoom = 1
        objPrintPreview.ShowDialog()
    End Sub

    Public Sub PrintNota()
        Dim objPrintPreview As New PrintPreviewDialog()

        ftx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ftx.DefaultPageSettings.PaperSize = voucherPaperSize
        Dim margin1 As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ftx.DefaultPageSettings.Margins = margin1

        ftx.Print()
    End Sub

#End Region

End Class

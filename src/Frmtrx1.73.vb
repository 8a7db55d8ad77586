Imports System.IO
Imports System.Text


Partial Public Class Frmtrx1
    Inherits Form

#Region "Strukatmlqris"
    Protected Sub PrintStrukAtmlQris(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()
        fhl.Items(0).Selected = True

        Dim codep As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(19).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(2).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(4).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(5).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(6).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(12).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(16).Text))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub
#End Region
#Region "PrintStrukAtmlqris"
    Protected Sub PrintStrukAtmlqrishtl(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        Dim codep As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(19).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(2).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(8).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(3).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(9).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(4).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(10).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(5).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(11).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(6).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(12).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(16).Text))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

    End Sub
#End Region
    Public Sub GetSettings()
        cac = bwz.PrinterName
        Call PrinsermediaALL(fjn.Checked)
    End Sub

    Private Sub fgg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fgg.Click
    End Sub

    Private Sub fgf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fgf.Click
        RestoreMainMenu()
        Close()
    End Sub

    Public Sub RestoreMainMenu()
        My.dui.menuutama.ggx.Visible = True
        My.dui.menuutama.gha.Visible = True
        My.dui.menuutama.ghc.Visible = True
        My.dui.menuutama.ghb.Visible = True
        My.dui.menuutama.ggy.Visible = True
        My.dui.menuutama.ggz.Visible = True
        My.dui.menuutama.ggw.Visible = True
        My.dui.menuutama.ggp.Enabled = True
        My.dui.menuutama.gho.Enabled = True
        My.dui.menuutama.giq.Visible = False
        My.dui.menuutama.gir.Visible = False
    End Sub
End Class

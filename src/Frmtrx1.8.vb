Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO.File
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Protected Sub Detailrpt1(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()

        fhl.Items.Item(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "" & fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", fsd.Text & "" & fsd.Text & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Tipo de Recibo: " & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Operador: " & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Fecha: " & fhl.SelectedItems(0).SubItems(4).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "No. desp:" & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "ISLA / BOMBA: " & fhl.SelectedItems(0).SubItems(6).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "ISLA / BOMBA: " & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Cantidad:     $" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text, , , , ) & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text, , , , ))
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text, , , , ) & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text, , , , ) & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text, , , , ))
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text, , , , ))
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
        End If
        fhl.Items.Remove(fhl.SelectedItems(0))

    End Sub

    Protected Sub Detailrpt2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fhl.Select()

        fhl.Items.Item(0).Selected = True
        If fhl.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", fjc.Text & " " & fhl.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fsd.Text & "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Tipo de Recibo: " & fhl.SelectedItems(0).SubItems(2).Text & fhl.SelectedItems(0).SubItems(15).Text)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "No. desp:" & fhl.SelectedItems(0).SubItems(3).Text)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Tipo de Desp.: " & fhl.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Fecha: " & fhl.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fhl.SelectedItems(0).SubItems(14).Text)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Cantidad:     $" & FormatCurrency(fhl.SelectedItems(0).SubItems(8).Text, , , , ) & vbNewLine)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "DESPACHADO:     $" & FormatCurrency(fhl.SelectedItems(0).SubItems(13).Text, , , , ))
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "PAGADO     $" & FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text, , , , ))
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
        End If
        fhl.Items.Remove(fhl.SelectedItems(0))

    End Sub

    Protected Sub Detrpt1(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()

        fjv.Items.Item(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fsd.Text & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Tipo de Recibo: " & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(19).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Fecha:" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(11).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Cantidad             $" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text, , , , ) & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Despachado        $" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text, , , , ))
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Pagado            $" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text, , , , ) & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
        End If
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

    Protected Sub Detrpt2(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        fjv.Select()

        fjv.Items.Item(0).Selected = True
        If fjv.SelectedItems.Count > 0 Then
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjc.Text & " " & fjv.SelectedItems(0).SubItems(10).Text & "")
            xFileWriter.WriteLine("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fsd.Text & "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Tipo de Recibo: " & fjv.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(19).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Fecha:" & fjv.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(11).Text & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "" & fjv.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Cantidad             $" & FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text, , , , ) & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Despachado        $" & FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text, , , , ))
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "Pagado            $" & FormatCurrency(fjv.SelectedItems(0).SubItems(16).Text, , , , ) & vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", vbNewLine)
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write("<ESC>E<ESC><FONT>0<FONT><FONTSIZE>08<FONTSIZE><CAPS><TITLE>{0}<TITLE><CAPS>", "")
            xFileWriter.Write(vbNewLine)
        End If
        fjv.Items.Remove(fjv.SelectedItems(0))
    End Sub

End Class

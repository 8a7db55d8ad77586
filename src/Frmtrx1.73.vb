' Writes one row of the fhl list view to a caller-supplied StreamWriter as a receipt, and returns
' the user from this form to the main menu. PrintStrukAtmlQris selects the first list row itself,
' writes a header and paired columns, then removes that row, so repeated calls work down the list
' from the top. PrintStrukAtmlqrishtl writes the same layout but relies on a row already being
' selected and leaves the list as it is. Both read the shared fhl control and fjc.Text, and
' neither flushes or closes the writer. fgf_Click calls RestoreMainMenu before closing the form so
' the main menu's controls come back.
Imports System.IO
Imports System.Text


Partial Public Class Frmtrx1
    Inherits Form

#Region "Strukatmlqris"
    ''' <summary>
    ''' Prints the first row of fhl and then consumes it. The writer is passed ByRef but only
    ''' written to, and the caller keeps ownership of opening, flushing and closing it.
    ''' </summary>
    Protected Sub PrintStrukAtmlQris(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Setting item 0 as selected makes every SelectedItems(0) below refer to the first row. If
        ' the list has no rows, Items(0) throws ArgumentOutOfRangeException before anything is
        ' written.
        fhl.Select()
        fhl.Items(0).Selected = True

        Dim codep As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

        ' Every write here uses the composite-format overload Write/WriteLine(format, arg). The
        ' first string is the format and the second expression is the one value inserted into it.
        ' A format without a placeholder drops the value, and a malformed brace sequence throws
        ' FormatException partway through the receipt.
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), fjc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(19).Text)
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        ' Fields are written in pairs on one line. A Write with no terminator prints the left
        ' field, and the next Write adds the right field followed by an appended terminator
        ' string. The pairs are columns 2/8, 3/9, 4/10, 5/11 and 6/12, so the right index is the
        ' left plus six. After them come 16/13.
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
        ' FormatCurrency converts the cell text to a number and formats it with the current
        ' culture's currency settings. Text that cannot be read as a number throws
        ' InvalidCastException, which leaves the receipt partly written and the row still in the
        ' list.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(16).Text))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(13).Text & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        ' Column 17 also goes through FormatCurrency, so it has the same numeric requirement and
        ' culture-dependent output as column 16.
        xFileWriter.Write(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(fhl.SelectedItems(0).SubItems(17).Text) & Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        ' Column 14 is written between two format pieces on a line of its own, not as part of a
        ' pair.
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")) & fhl.SelectedItems(0).SubItems(14).Text & Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))
        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

        xFileWriter.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("")), Encoding.UTF8.GetString(Convert.FromBase64String("")))

        ' Removing the printed row means the next call's Items(0) is the following row. For
        ' example, with three rows, three calls print rows one, two and three in that order and
        ' leave the list empty. A fourth call would throw.
        fhl.Items.Remove(fhl.SelectedItems(0))
    End Sub
#End Region
#Region "PrintStrukAtmlqris"
    ''' <summary>
    ''' Produces the same receipt as PrintStrukAtmlQris without selecting or removing anything. The
    ''' caller must have a row selected first, or SelectedItems(0) throws
    ''' ArgumentOutOfRangeException. Because the row stays in the list, calling this twice prints
    ''' the same row twice.
    ''' </summary>
    Protected Sub PrintStrukAtmlqrishtl(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        Dim codep As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))

        ' The output order, column indexes and format overloads match PrintStrukAtmlQris line for
        ' line. A layout change has to be made in both methods to keep the two receipts identical.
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
        ' As in the other method, columns 16 and 17 must hold numeric text for FormatCurrency, and
        ' their output follows the current culture.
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
#If False Then
    Public Sub GetSettings()
        cac = bwz.PrinterName
        Call PrinsermediaALL(fjn.Checked)
    End Sub
#End If

    Private Sub fgg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fgg.Click
    End Sub

    ''' <summary>
    ''' RestoreMainMenu runs before Close so the main menu's controls are visible again by the time
    ''' this form goes away.
    ''' </summary>
    Private Sub fgf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fgf.Click
        RestoreMainMenu()
        Close()
    End Sub

    ''' <summary>
    ''' Shows the main menu's navigation buttons and info panel, re-enables utility and
    ''' ToolStripMenuItem2, and hides Button12 and Button13. It only assigns properties on
    ''' My.dui.menuutama, so calling it when the menu is already in this state changes nothing.
    ''' Being Public, it can also be called from outside this form.
    ''' </summary>
    Public Sub RestoreMainMenu()
        My.dui.menuutama.btntrx.Visible = True
        My.dui.menuutama.btngantipassword.Visible = True
        My.dui.menuutama.btnkeluaraplikasi.Visible = True
        My.dui.menuutama.btnkolektif.Visible = True
        My.dui.menuutama.btnlaporan.Visible = True
        My.dui.menuutama.btnprinter.Visible = True
        My.dui.menuutama.panelinfo.Visible = True
        My.dui.menuutama.utility.Enabled = True
        My.dui.menuutama.ToolStripMenuItem2.Enabled = True
        My.dui.menuutama.Button12.Visible = False
        My.dui.menuutama.Button13.Visible = False
    End Sub
End Class

' Keeps a three-column list of rows in ListView1: a running number, then the text of cbproduk and
' txtidpel. Rows can be typed in, loaded from a '#'-separated text file, or read from the first
' worksheet of an Excel workbook. Rows are saved by overwriting a chosen text file in the same '#'
' format, so the save and load handlers must agree on column order. On load the form takes its
' colour from the main menu form's txtsw text, and Button4 turns that menu's controls back on
' before closing.
Imports System.IO

Public Class frnkolektif
    
    Private Sub frnkolektif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This turns off cross-thread checks for every control in the process, not only for this
        ' form.
        Control.CheckForIllegalCrossThreadCalls = False
        ' The leading backslash puts the folder at the root of the current drive, and
        ' CreateDirectory does nothing if the folder already exists.
        My.Computer.FileSystem.CreateDirectory("\mdi")
        ' Only these two theme values change the colour. Any other value keeps the designer
        ' colour.
        If menuutama.txtsw.Text = "colllang3" Then
            Me.BackColor = Color.DarkGoldenrod
        End If
        If menuutama.txtsw.Text = "emeraldlang3" Then
            Me.BackColor = Color.DarkGreen
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objSaveFileDialog As New SaveFileDialog()


        objSaveFileDialog.Filter = "txt, |*.txt"


        objSaveFileDialog.FilterIndex = 2

        objSaveFileDialog.RestoreDirectory = True

        Dim Sf As IO.Stream
        ' Opening and closing the stream creates or empties the chosen file before the rows are
        ' written.
        If objSaveFileDialog.ShowDialog() = DialogResult.OK Then
            Sf = objSaveFileDialog.OpenFile()


            If Not (Sf Is Nothing) Then
                Sf.Close()
            End If
        End If

        objSaveFileDialog.Filter = "txt, |*.txt"
        ' If the dialog was cancelled this is an empty string, so the write below throws and the
        ' catch reports it.
        Dim nmfile As String = objSaveFileDialog.FileName
        Dim strdata As String = ""
        Try
            For Each it As ListViewItem In ListView1.Items
                ' Each row becomes "number#field#field" plus CRLF. For example, row 1 holding ABC
                ' and 123 gives "1#ABC#123".
                strdata = strdata & it.Text & "#" & it.SubItems(1).Text & "#" & it.SubItems(2).Text & vbCrLf
            Next
            ' Trim drops the final CRLF, so the loader does not meet an empty last line.
            strdata = strdata.Trim
        Catch ex As Exception
        End Try

        Try
            If My.Computer.FileSystem.FileExists(nmfile) Then
                My.Computer.FileSystem.DeleteFile(nmfile)
            End If
            My.Computer.FileSystem.WriteAllText(nmfile, strdata, False)

        Catch ex As Exception
            MsgBox("Kesalahan Penulisan File. Pesan Kesalahan : " & ex.Message, vbExclamation, "Gagal")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog1.ShowDialog()
        Dim nmfile As String = OpenFileDialog1.FileName

        Try
            Dim strdata As String = My.Computer.FileSystem.ReadAllText(nmfile)
            ' The temporary TextBox is used only to split the text into lines at its line breaks.
            Dim TB As New TextBox()
            TB.Text = strdata
            ' The list is cleared before parsing, so a file that fails partway leaves only the
            ' rows read before the failure.
            ListView1.Items.Clear()

            For Each data As String In TB.Lines
                ' Each line needs at least three '#' parts. A shorter or blank line throws, which
                ' stops the load at that line and shows the error.
                Dim result As String() = data.Split(New [Char]() {"#"c})
                Dim txt1 As String = result(0)
                Dim txt2 As String = result(1)
                Dim txt3 As String = result(2)
                Dim lvi As ListViewItem
                lvi = New ListViewItem(txt1)
                lvi.SubItems.Add(txt2)
                lvi.SubItems.Add(txt3)
                ListView1.Items.AddRange(New ListViewItem() {lvi})
                ListView1.Update()
                txtpesan.Text = OpenFileDialog1.FileName
            Next
        Catch ex As Exception
            MsgBox("Terjadi Kesalahan Pembacaan File. Pesan Kesalahan : " & ex.Message, vbExclamation, "Gagal")
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim oki As ListViewItem = ListView1.FindItemWithText(txtidpel.Text)
        If cbproduk.Text = "" Or txtidpel.Text = "" Then
            MsgBox("TIDAK BOLEH ADA BAGIAN KOSONG", MsgBoxStyle.Critical, "PESAN")
        ElseIf oki IsNot Nothing Then
            ' Index plus one gives the 1-based position that matches the numbering in the first
            ' column.
            MessageBox.Show("DATA SUDAH ADA PADA NOMOR " & (oki.Index + 1).ToString(), "PEMBERITAHUAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim lvi As New ListViewItem
            With lvi
                ' The number is the count plus one, and rows are never renumbered. After a menu
                ' deletion, numbers can therefore repeat.
                .Text = CStr(ListView1.Items.Count + 1)
                ListView1.Items.Add(lvi)
                .SubItems.Add(cbproduk.Text)
                .SubItems.Add(txtidpel.Text)

            End With
        End If
    End Sub
    ''' <summary>
    ''' This makes the main menu usable again. Button4 calls it just before closing this form.
    ''' </summary>
    Public Sub TampilkanMenu()
        menuutama.btntrx.Visible = True
        menuutama.btngantipassword.Visible = True
        menuutama.btnkeluaraplikasi.Visible = True
        menuutama.btnkolektif.Visible = True
        menuutama.btnlaporan.Visible = True
        menuutama.btnprinter.Visible = True
        menuutama.panelinfo.Visible = True
        menuutama.utility.Enabled = True
        menuutama.ToolStripMenuItem2.Enabled = True
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TampilkanMenu()
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Unlike Button1, this handler only creates or empties the chosen file and writes no rows
        ' into it.
        Dim objSaveFileDialog As New SaveFileDialog()


        objSaveFileDialog.Filter = "txt, |*.txt"


        objSaveFileDialog.FilterIndex = 2

        objSaveFileDialog.RestoreDirectory = True

        Dim Sf As IO.Stream
        If objSaveFileDialog.ShowDialog() = DialogResult.OK Then
            Sf = objSaveFileDialog.OpenFile()
            If Not (Sf Is Nothing) Then
                Sf.Close()
            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TESToolStripMenuItem.Click
        ' Only the first selected row is removed, and the numbers of the remaining rows stay as
        ' they are.
        If ListView1.SelectedItems.Count > 0 Then ListView1.Items.Remove(ListView1.SelectedItems(0))
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim xlapp, xlworkbook, xlworksheet
        Dim row As Integer
        Try
            Dim kolom, isi As String
            ' This is late-bound COM automation, so Excel must be installed and calls are resolved
            ' at run time.
            xlapp = CreateObject("excel.application")
            xlworkbook = xlapp.Workbooks.open("EXCEL_FILE_PATH")
            xlworksheet = xlworkbook.Worksheets(1)
            ListView1.Items.Clear()
            ' After Clear the count is 0, and CStr gives "0", whose character code is 48. The
            ' bound is therefore 249, so at most 250 rows are read.
            For row = 0 To AscW(CStr(ListView1.Items.Count)(0)) + 201
                kolom = "A" & Convert.ToString(row + 1)
                isi = "B" & Convert.ToString(row + 1)

                ' Column B becomes the third field and column A the second. Reading stops at the
                ' first row whose column B is empty, even if column A has a value.
                isi = xlworksheet.Range(isi).value

                kolom = xlworksheet.Range(kolom).value


                If isi = "" Then
                    Exit For
                End If


                Dim lvi As New ListViewItem
                lvi.Text = CStr(ListView1.Items.Count + 1)
                ListView1.Items.Add(lvi)
                lvi.SubItems.Add(kolom)
                lvi.SubItems.Add(isi)
            Next
            xlapp.quit()
            ListView1.Update()
        Catch ex As Exception
            MsgBox("Terjadi Kesalahan Proses. Pesan Kesalahan : " & ex.Message, vbExclamation, "Gagal")
        End Try
    End Sub
End Class

'frnkolektif and frmotpweb as the menu opens them; the OTP against the stand-in server the ini names.
Public Class KolektifOtpTests
    Implements IDisposable

    Private ReadOnly menu As renrebex.menuutama

    Public Sub New()
        renrebex.My.MyProject.Forms.menuutama = Nothing
        menu = renrebex.My.MyProject.Forms.menuutama
        menu.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        renrebex.My.MyProject.Forms.menuutama = Nothing
    End Sub

    Private Function Opened() As renrebex.frnkolektif
        menu.btnkolektif.PerformClick()
        Return menu.MdiChildren.OfType(Of renrebex.frnkolektif)().Single()
    End Function

    'Answers the next modal window the code opens, from a timer on the UI thread: keeps its title,
    'types the file name into a file dialog, presses its default button.
    Private Shared Function Answer(Optional ByVal name As String = Nothing) As Func(Of String)
        Dim title As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If Not f.Modal Then Continue For
                                   t.Stop()
                                   title = f.Text
                                   For Each c In f.Controls.OfType(Of ComboBox)().Where(Function(x) x.DropDownStyle <> ComboBoxStyle.DropDownList)
                                       c.Text = name
                                   Next
                                   If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Return Function() title
    End Function

    Private Shared Function Rows(ByVal f As renrebex.frnkolektif) As String
        Return String.Join(";", f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "," & i.SubItems(1).Text & "," & i.SubItems(2).Text))
    End Function

    Private Shared Sub Add(ByVal f As renrebex.frnkolektif, ByVal produk As String, ByVal idpel As String)
        f.cbproduk.Text = produk
        f.txtidpel.Text = idpel
        f.Button3.PerformClick()
    End Sub

    'TAMBAH numbers the row; an empty field or a customer already listed is refused with a message.
    'EXPORT TRX closes the list and shows the menu's buttons again.
    <Fact>
    Public Sub AddRefusesEmptyFieldAndListedCustomer()
        Dim f = Opened()
        Assert.False(menu.btnkolektif.Visible)
        Add(f, "PDAM1", "0011223301")
        Dim shown = Answer()
        Add(f, "TKP50", "0011223301")
        Assert.Equal("PEMBERITAHUAN", shown())
        shown = Answer()
        Add(f, "TKP50", "")
        Assert.Equal("PESAN", shown())
        Assert.Equal("1,PDAM1,0011223301", Rows(f))
        f.Button4.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(menu.btnkolektif.Visible)
    End Sub

    'The context menu's item removes the selected row.
    <Fact>
    Public Sub DeleteRemovesSelectedRow()
        Dim f = Opened()
        Add(f, "PDAM1", "0011223301")
        Add(f, "TKP50", "141234567801")
        f.ListView1.Items(0).Selected = True
        f.TESToolStripMenuItem.PerformClick()
        Assert.Equal("2,TKP50,141234567801", Rows(f))
    End Sub

    'EXPORT writes the list to the file chosen; IMPORT reads such a file back in place of the list.
    'Mono's file dialog opens in the folder it last used, else in the Desktop; where that folder is gone
    'it stops on a notice, and in a busy folder (the temp folder) it can hang making thumbnails. The
    'Desktop is pointed at an empty folder of the test's own.
    <Fact>
    Public Sub ExportedListImportsBack()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", folder)
        Dim file = Path.Combine(folder, "kolektif.txt")
        Dim f = Opened()
        Add(f, "PDAM1", "0011223301")
        Add(f, "TKP50", "141234567801")
        Dim listed = Rows(f)
        Answer(file)
        f.Button1.PerformClick()
        Assert.Equal("1#PDAM1#0011223301" & vbCrLf & "2#TKP50#141234567801", IO.File.ReadAllText(file))
        f.ListView1.Items.Clear()
        Answer(file)
        f.Button2.PerformClick()
        Assert.Equal(listed, Rows(f))
        Assert.Equal(file, f.txtpesan.Text)
        Directory.Delete(folder, True)
    End Sub

    'Button6 clears the list, then adds a row for each filled row of the workbook at the code's path, through the Excel stand-in.
    <Fact>
    Public Sub WorkbookRowsAreAdded()
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/excel/kolektif.xlsx"), "EXCEL_FILE_PATH", True)
        Dim f = Opened()
        Add(f, "PDAM9", "0099")
        f.Button6.PerformClick()
        Assert.Equal("1,PDAM1,0011223301;2,TKP50,141234567801;3,TKP100,8888801234567890", Rows(f))
    End Sub

    'The menu's OTP item opens the form with the signed-in user; its button asks the server (the ini's
    '[otp] url) for that user's code and shows it; with no server there, the code's timeout message shows.
    <Fact>
    Public Sub OtpComesFromServerOrTimeoutShows()
        menu.lbluserid.Text = "LOKET01"
        menu.txtpassword.Text = "rahasia1"
        menu.Label4.Text = "RS0001"
        menu.txttls.Text = "2"
        menu.OTPWEBMONToolStripMenuItem.PerformClick()
        Dim f = renrebex.My.MyProject.Forms.frmotpweb
        f.Button1.PerformClick()
        While f.BackgroundWorker3.IsBusy
            Application.DoEvents()
        End While
        Assert.Matches("^[0-9]{6}$", f.txtotp.Text)

        Dim ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "setting.ini")
        Dim host = renrebex.modulmain.ReadIniValue(ini, "otp", "url")
        renrebex.modulmain.WriteIniValue(ini, "otp", "url", "http://127.0.0.1:9")
        Try
            Dim shown = Answer()
            f.POSTindosatdirect()
            Assert.Equal("Timeout Error", shown())
        Finally
            renrebex.modulmain.WriteIniValue(ini, "otp", "url", host)
            f.Close()
        End Try
    End Sub
End Class

Imports renrebex

'Frmtrx1 (the second transaction form) as the menu opens it (Button13), against the stand-in server .ci/run starts.
'Its customers are prepaid ones, which the server lets pay again.
Public Class Frmtrx1Tests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    Private Shared ReadOnly Property Menu As menuutama
        Get
            Return Global.renrebex.My.MyProject.Forms.menuutama
        End Get
    End Property

    'Opened from the menu (btntrx shows Button13) as login leaves it, a category and a mode chosen.
    Private Shared Function Opened() As Frmtrx1
        Menu.txtnamaserver.Text = Base
        Menu.lbluserid.Text = "LOKET06"
        Menu.txtpassword.Text = "rahasia6"
        Menu.txtsw.Text = "1"
        Menu.tooltglserver2.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        Menu.Show()
        Menu.btntrx.PerformClick()
        Menu.Button13.PerformClick()
        Dim f = Menu.MdiChildren.OfType(Of Frmtrx1)().Last()
        f.ffc.SelectedIndex = 0
        f.ffa.SelectedIndex = 0
        Return f
    End Function

    'Process (ffs) for a number; message boxes and previews are closed as a user would.
    Private Shared Sub Inquire(f As Frmtrx1, number As String)
        f.fez.Text = number
        f.ffs.PerformClick()
        Dim t0 = Now
        Do While f.fgy.IsBusy AndAlso (Now - t0).TotalSeconds < 20
            Application.DoEvents()
        Loop
        Application.DoEvents()
    End Sub

    Private Shared Function Closer(f As Form) As Timer
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each o In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Menu AndAlso x IsNot f).ToList()
                                   o.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub OpensWithItsSearchModeListsFilled()
        Dim f = Opened()
        Assert.True(f.ffc.Items.Count > 0 AndAlso f.ffa.Items.Count > 0)
        Assert.Equal(Date.Today, f.fgd.Value.Date)
        f.fgf.PerformClick()
        Assert.True(f.IsDisposed AndAlso Menu.btntrx.Visible AndAlso Menu.panelinfo.Visible)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub InquiryFillsTheList()
        Dim f = Opened()
        Inquire(f, "531234567802")
        Assert.Equal("531234567802", f.frn.Items(0).SubItems(2).Text)
        Assert.Equal("BUDI SANTOSO", f.frn.Items(0).SubItems(3).Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub UnknownCustomerIsRefusedWithTheServersMessage()
        Dim f = Opened()
        Dim c = Closer(f)
        Inquire(f, "999000111222")
        c.Stop()
        Assert.Equal(0, f.frn.Items.Count)
        Assert.Equal("Nomor pelanggan tidak dikenal", f.fhd.Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub EmptyNumberIsRefused()
        Dim f = Opened()
        Inquire(f, "")
        Assert.NotEqual("", f.ErrorProvider1.GetError(f.fez))
        Assert.Equal("", f.fgq.Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub PayingLowersTheBalanceAndTheReceiptPrintsAPage()
        Dim f = Opened()
        Inquire(f, "081234567890")
        Assert.Equal("1500", f.frn.Items(0).SubItems(8).Text) 'the admin fee times the reply's count (1), not times itself
        Dim before = CDec(Menu.lblsaldo.Text)
        f.fik.Text = "-" 'a print mode CetakStruk does not know: the receipt stays in fhl for the page below
        Dim c = Closer(f)
        f.fft.PerformClick()
        c.Stop()
        Assert.Equal(before - 11500D, CDec(Menu.lblsaldo.Text))
        'The receipt page of the paid row, drawn as the preview (PratinjauStrukPdam) draws it.
        Dim doc = CType(GetType(Frmtrx1).GetProperty("fua", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Drawing.Printing.PrintDocument)
        Dim preview As New Drawing.Printing.PreviewPrintController()
        doc.PrintController = preview
        doc.Print()
        Dim page As New Drawing.Bitmap(preview.GetPreviewPageInfo().Single().Image)
        Assert.Contains(Enumerable.Range(0, 150), Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).R < 128))
        Assert.Equal(1, f.fhl.Items.Count) 'the preview leaves the receipt in the list for printing
        Menu.Close()
    End Sub
End Class

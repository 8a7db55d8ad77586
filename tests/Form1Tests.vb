Imports renrebex

'Test classes run one after another: side by side, Form1's Proses worker never reported back (its form's test waited in vain).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Form1's jobs as the menu opens it (TopUP item), against the stand-in server .ci/run starts.
'Its data file's LOKET03 is kept for these tests.
Public Class Form1Tests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    'The menu as Form1 reaches it (My.Forms of the program, this thread's instance).
    Private Shared ReadOnly Property Menu As menuutama
        Get
            Return Global.renrebex.My.MyProject.Forms.menuutama
        End Get
    End Property

    Private Shared Function OpenForm1(Optional user As String = "LOKET03", Optional password As String = "rahasia3") As Form1
        Menu.txtnamaserver.Text = Base
        Menu.lbluserid.Text = user
        Menu.txtpassword.Text = password
        Menu.txttoken.Text = "TK-" & user
        Menu.Show()
        Menu.TopUPToolStripMenuItem.PerformClick()
        Return Menu.MdiChildren.OfType(Of Form1)().Last()
    End Function

    'Proses needs a category, product and customer; the PLN status picks the PLN routines.
    Private Shared Sub ProsesPln(f As Form1, status As String, idpel As String)
        f.dyl.SelectedItem = "PPOB"
        f.dyi.SelectedItem = "TELKOMSEL"
        f.dyh.Text = idpel
        f.txtstatusplnprepost1.Text = status
        f.txtHP.Text = idpel
        f.dxz.PerformClick()
    End Sub

    'Closes the windows a job opens (messages, previews) as a user would, noting each in seen.
    Private Shared Function Answerer(f As Form, seen As List(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each o In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Menu AndAlso x IsNot f).ToList()
                                   seen.Add(o)
                                   o.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub InquiryShowsTheBillAndAdminFee()
        Dim f = OpenForm1()
        ProsesPln(f, "POSTPAID", "531234567802")
        Dim row = f.listview_datapln2.Items(0)
        Assert.Equal("BUDI SANTOSO", row.SubItems(2).Text)
        Assert.Equal("50000", row.SubItems(4).Text)
        Assert.Equal("2500", row.SubItems(5).Text)
        Assert.True(f.btnBayar.Enabled)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub PayingTheListedBillLowersTheBalanceByBillAndFeeAndDrawsTheReceipt()
        Dim f = OpenForm1()
        f.txtNominal.Text = "50000"
        f.txtPeriode.Text = "202405"
        ProsesPln(f, "PREPAID", "531234567802")
        Assert.Contains("""token"":""""", f.dye.Text) 'the prepaid inquiry naming the nominal bought nothing
        Dim before = CDec(Menu.Label5.Text)
        f.listview_datapln2.Items(0).Checked = True
        f.listview_datapln2.Items(0).Selected = True
        'The payment shows its message and the receipt preview; close them as a user would.
        Dim closer = Answerer(f, New List(Of Form))
        f.btnBayar.PerformClick()
        closer.Stop()
        Assert.Equal(before - 52500D, CDec(Menu.Label5.Text))
        Assert.Equal(FormatCurrency(before - 52500D), Menu.lblsaldo.Text)
        'The receipt page, drawn as the preview draws it (Mono needs an installed printer for this: .ci/run adds one).
        Dim preview As New Drawing.Printing.PreviewPrintController()
        f.doc.PrintController = preview
        f.doc.Print()
        Dim page As New Drawing.Bitmap(preview.GetPreviewPageInfo().Single().Image)
        Assert.Contains(Enumerable.Range(0, 150), Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).R < 128))
        'A receipt number that is no number (empty: a bill without token) still gets its page drawn.
        f.dzq.Text = ""
        f.doc.Print()
        page = New Drawing.Bitmap(preview.GetPreviewPageInfo().Single().Image)
        Assert.Contains(Enumerable.Range(0, 150), Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).R < 128))
        Menu.Close()
    End Sub

    'A refused payment (LOKET02's balance is below bill and fee) shows the server's refusal, not success, and no receipt.
    <Fact>
    Public Sub RefusedPaymentIsNotReportedAsPaidNorPrinted()
        Dim f = OpenForm1("LOKET02", "rahasia2")
        f.txtNominal.Text = "50000"
        f.txtPeriode.Text = "202405"
        ProsesPln(f, "PREPAID", "531234567802")
        f.listview_datapln2.Items(0).Checked = True
        f.listview_datapln2.Items(0).Selected = True
        Dim seen As New List(Of Form)
        Dim closer = Answerer(f, seen)
        f.btnBayar.PerformClick()
        closer.Stop()
        Assert.Equal("51", f.edk.Text)
        Assert.NotEmpty(seen)
        Assert.DoesNotContain(seen, Function(o) TypeOf o Is PrintPreviewDialog)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub RecomputeAddsProfitShareOfTheBill()
        Dim f = OpenForm1()
        Dim row As New ListViewItem("1")
        For i = 1 To 18
            row.SubItems.Add("0")
        Next
        row.SubItems(6).Text = "100000"
        row.SubItems(7).Text = "2000"
        row.SubItems(8).Text = "3000"
        row.SubItems(9).Text = "2500"
        row.SubItems(11).Text = "500"
        f.efa.Items.Add(row)
        f.ehr.Text = "5"
        f.ehs.Text = "1"
        f.eht.Text = "10"
        f.hitungtagihan()
        Assert.Equal("10500", row.SubItems(9).Text)
        Assert.Equal("116000", row.SubItems(3).Text)
        Menu.Close()
    End Sub

    'Below the profit threshold (ehr < ehs, compared as numbers) the bill keeps its admin fee and gets no profit share.
    <Fact>
    Public Sub RecomputeBelowThresholdKeepsTheAdminFee()
        Dim f = OpenForm1()
        Dim row As New ListViewItem("1")
        For i = 1 To 18
            row.SubItems.Add("0")
        Next
        row.SubItems(6).Text = "100000"
        row.SubItems(9).Text = "2500"
        f.efa.Items.Add(row)
        f.ehr.Text = "9"
        f.ehs.Text = "10"
        f.eht.Text = "10"
        f.hitungtagihan()
        Assert.Equal("2500", row.SubItems(9).Text)
        Assert.Equal("102500", row.SubItems(3).Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub PulsaPurchaseIsAnsweredWithItsReferenceAndTheBalanceShown()
        Dim f = OpenForm1()
        f.edh.Text = "081234567890"
        f.eau.Text = "10000"
        f.btnbelipul.PerformClick()
        Assert.Equal("SUKSES", f.edk.Text)
        Assert.Equal("081234567890", f.ejl.Text)
        Assert.Matches("^\w{4}-\w{4}-\w{4}-\w{4}-\w{2,4}$", f.ejk.Text)
        Dim server = Newtonsoft.Json.Linq.JObject.Parse(New Net.WebClient().DownloadString(Base & "saldo?user=LOKET03&pass=rahasia3"))
        Assert.Equal(FormatCurrency(CStr(server("saldo"))), Menu.lblsaldo.Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub ProsesInDepositCategoryShowsTheCustomer()
        Dim f = OpenForm1()
        f.dyl.SelectedItem = "DEPOSIT"
        f.dyi.Text = "TOPUP"
        f.dyh.Text = "531234567802"
        f.dxz.PerformClick()
        Dim t0 = Now
        Do While Not f.dxz.Enabled AndAlso (Now - t0).TotalSeconds < 20
            Application.DoEvents()
        Loop
        Assert.Equal("BUDI SANTOSO", f.edi.Text)
        Assert.Equal("SUKSES", f.edk.Text)
        Menu.Close()
    End Sub

    <Fact>
    Public Sub ClosingBringsTheMenuBack()
        Dim f = OpenForm1()
        Assert.False(Menu.btntrx.Visible)
        f.ebj.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(Menu.btntrx.Visible AndAlso Menu.btnkeluaraplikasi.Visible AndAlso Menu.panelinfo.Visible)
        Menu.Close()
    End Sub
End Class

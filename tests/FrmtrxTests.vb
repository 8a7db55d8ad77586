Imports renrebex

'Frmtrx as the menu opens it (Pager, Button12), against the stand-in server .ci/run starts.
'Its data file's LOKET05 is kept for these tests.
Public Class FrmtrxTests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    Private Shared ReadOnly Property Menu As menuutama
        Get
            Return Global.renrebex.My.MyProject.Forms.menuutama
        End Get
    End Property

    Private Shared Function Opened() As Frmtrx
        Menu.txtnamaserver.Text = Base
        Menu.lbluserid.Text = "LOKET05"
        Menu.txtpassword.Text = "rahasia5"
        Menu.txttoken.Text = "TK-LOKET05"
        Menu.txttls.Text = "2"
        Menu.txtsw.Text = "1"
        Menu.Show()
        Menu.btntrx.PerformClick()
        Menu.Button12.PerformClick()
        Return Menu.MdiChildren.OfType(Of Frmtrx)().Last()
    End Function

    'Runs a job that shows the code's message boxes and closes them as a user would.
    Private Shared Sub Answered(f As Form, job As Action)
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each o In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Menu AndAlso x IsNot f).ToList()
                                        o.Close()
                                    Next
                                End Sub
        closer.Start()
        job()
        closer.Stop()
    End Sub

    Private Shared Function ServerBalance() As Decimal
        Dim answer = New Net.WebClient().DownloadString(Base & "saldo?user=LOKET05&pass=rahasia5")
        Return CDec(System.Text.RegularExpressions.Regex.Match(answer, """saldo"":""(\d+)""").Groups(1).Value)
    End Function

    'A pending row as the code's inquiry readers add it to fco: No, mark, customer, ..., bill (7), fee (8), total (9).
    Private Shared Function Row(idpel As String, bill As Decimal, fee As Decimal) As ListViewItem
        Dim r As New ListViewItem("1")
        For i = 1 To 15
            r.SubItems.Add("")
        Next
        r.SubItems(2).Text = idpel
        r.SubItems(7).Text = CStr(bill)
        r.SubItems(8).Text = CStr(fee)
        r.SubItems(9).Text = CStr(bill + fee)
        Return r
    End Function

    <Fact>
    Public Sub PayingTheRowsLowersTheBalanceByWhatTheServerCharged()
        Dim f = Opened()
        Assert.NotEmpty(f.eqe.Items)
        Dim before = ServerBalance()
        f.fco.Items.Add(Row("531234567802", 50000, 2500))
        f.fco.Items.Add(Row("9999999999", 1000, 2500))
        Answered(f, Sub() f.fbs.PerformClick())
        Assert.Equal(Color.Green, f.fco.Items(0).SubItems(0).ForeColor)
        Assert.Equal(Color.Red, f.fco.Items(1).SubItems(0).ForeColor)
        Assert.Equal("Nomor pelanggan tidak dikenal", f.fco.Items(1).SubItems(12).Text)
        Assert.Equal(1, f.esn.Items.Count)
        Assert.Equal(before - 52500D, CDec(Menu.lblsaldo.Text))
        Menu.Close()
    End Sub

    <Fact>
    Public Sub BalanceCheckShowsTheServersBalance()
        Dim f = Opened()
        Menu.lblsaldo.Text = ""
        f.guhjgfhg.SelectedTab = f.ewruygy
        Answered(f, Sub() f.fcb.PerformClick())
        Assert.Equal(ServerBalance(), CDec(Menu.lblsaldo.Text))
        Menu.Close()
    End Sub

    <Fact>
    Public Sub ArrowsUnfoldAndFoldTheButtonPanel()
        Dim f = Opened()
        f.fcs.PerformClick()
        Assert.True(f.fcq.Width > f.fcr.Left)
        f.fcr.PerformClick()
        Assert.True(f.fcq.Width < f.fbs.Left)
        Menu.Close()
    End Sub
End Class

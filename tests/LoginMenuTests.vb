
'Sign-in and the main menu against the stand-in server the ini names (.ci/run starts it).
'The [user] keys of the ini beside the program are set for each test and put back after.
Public Class LoginMenuTests
    Implements IDisposable

    Private ReadOnly ini As String = Path.Combine(Path.GetDirectoryName(GetType(renrebex.login).Assembly.Location), "setting.ini")
    Private ReadOnly kept As String = File.ReadAllText(ini)

    Public Sub New()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answering.Stop()
        renrebex.My.MyProject.Forms.menuutama = Nothing
        renrebex.My.MyProject.Forms.login = Nothing
        File.WriteAllText(ini, kept)
    End Sub

    Private Sub SignInWith(id As String, password As String)
        renrebex.modulmain.WriteIniValue(ini, "user", "id", id)
        renrebex.modulmain.WriteIniValue(ini, "user", "password", password)
    End Sub

    Private Shared Function Pump(done As Func(Of Boolean)) As Boolean
        Dim till = Now.AddSeconds(10)
        While Not done() AndAlso Now < till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    'Answers the next dialogs (InputBox, PrintDialog, MsgBox): types text where there is a box, then OK.
    Private answering As New Timer With {.Interval = 300}
    Private Sub Answer(text As String)
        answering.Stop()
        answering = New Timer With {.Interval = 300}
        AddHandler answering.Tick, Sub()
                                       Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                       If d Is Nothing Then Return
                                       For Each c In d.Controls.OfType(Of TextBox)()
                                           c.Text = text
                                       Next
                                       d.DialogResult = DialogResult.OK
                                   End Sub
        answering.Start()
    End Sub

    Private Function SignedInMenu() As renrebex.menuutama
        SignInWith("LOKET01", "rahasia1")
        renrebex.My.MyProject.Forms.login.Show()
        Dim l = renrebex.My.MyProject.Forms.login
        Assert.True(Pump(Function() Not l.Visible), l.status.Text)
        Return renrebex.My.MyProject.Forms.menuutama
    End Function

    <Fact>
    Public Sub SignInOpensMenuWithNameAndBalance()
        Dim m = SignedInMenu()
        Assert.Equal("LOKET MAJU JAYA", m.Label2.Text)
        Assert.True(IsNumeric(m.lblsaldo.Text))
        Assert.Equal("LOKET01", m.lbluserid.Text)
        Assert.Equal("rahasia1", m.txtpassword.Text)
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsLoginAndShowsRefusal()
        SignInWith("LOKET01", "salah")
        Dim l = renrebex.My.MyProject.Forms.login
        l.Show()
        Assert.True(Pump(Function() l.status.Text <> ""))
        Assert.Equal("Password salah", l.status.Text)
        Assert.True(l.Visible)
    End Sub

    <Fact>
    Public Sub ClockTickWritesTheTime()
        Dim m = SignedInMenu()
        m.tangaglkolot.Text = ""
        Assert.True(Pump(Function() m.tangaglkolot.Text <> ""))
        Assert.Equal(Format(Now, "dd/MM/yyyy"), m.tangaglkolot.Text.Substring(0, 10))
    End Sub

    <Fact>
    Public Sub TransactionButtonShowsSecondRow()
        Dim m = SignedInMenu()
        m.btntrx.PerformClick()
        Assert.False(m.btnlaporan.Visible)
        Assert.True(m.Button12.Visible AndAlso m.Button13.Visible)
    End Sub

    <Fact>
    Public Sub ChosenPrinterIsShown()
        Dim m = SignedInMenu()
        m.Tooljenisprinter.Text = "-"
        Answer("")
        m.btnprinter.PerformClick()
        Assert.Equal(New Drawing.Printing.PrinterSettings().PrinterName, m.Tooljenisprinter.Text)
    End Sub

    <Fact>
    Public Sub PasswordChangeGoesToServerAndIni()
        Dim m = SignedInMenu()
        Try
            Answer("baru123")
            m.btngantipassword.PerformClick()
            Assert.Equal("Password berhasil diganti", m.status.Text)
            Assert.Equal("baru123", renrebex.modulmain.ReadIniValue(ini, "user", "password"))
            Assert.Equal("baru123", m.txtpassword.Text)
        Finally
            Answer("rahasia1")
            m.btngantipassword.PerformClick()
        End Try
        Assert.Equal("rahasia1", renrebex.modulmain.ReadIniValue(ini, "user", "password"))
    End Sub

    <Fact>
    Public Sub ExitClosesMenuAndLogin()
        Dim m = SignedInMenu()
        Dim l = renrebex.My.MyProject.Forms.login
        m.btnkeluaraplikasi.PerformClick()
        Assert.True(m.IsDisposed)
        Assert.True(l.IsDisposed)
    End Sub
End Class

Public Class KolektifOtpTests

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

    'The OTP button asks the server (the ini's [otp] host) for the user's code and shows it; with no
    'server there, the code's timeout message shows.
    <Fact>
    Public Sub OtpComesFromServerOrTimeoutShows()
        Using f As New renrebex.frmotpweb
            f.Show()
            f.txtuserid.Text = "LOKET01"
            f.txtpassword.Text = "rahasia1"
            f.txtidreseller.Text = "RS0001"
            f.txttls.Text = "2"
            f.Button1.PerformClick()
            While f.BackgroundWorker3.IsBusy
                Application.DoEvents()
            End While
            Assert.Matches("^[0-9]{6}$", f.txtotp.Text)

            Dim ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "setting.ini")
            Dim host = renrebex.modulmain.ReadIniValue(ini, "otp", "host")
            renrebex.modulmain.WriteIniValue(ini, "otp", "host", "http://127.0.0.1:9/")
            Try
                Dim shown = Answer()
                f.POSTindosatdirect()
                Assert.Equal("Timeout Error", shown())
            Finally
                renrebex.modulmain.WriteIniValue(ini, "otp", "host", host)
            End Try
        End Using
    End Sub
End Class

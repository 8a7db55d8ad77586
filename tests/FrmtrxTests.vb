Imports System.Windows.Forms
Imports System.Drawing

'Frmtrx (the transaction form) against the stand-in server .ci/run starts.
Public Class FrmtrxTests

    Private Shared ReadOnly Base As String = If(Environment.GetEnvironmentVariable("SERVER_URL"), "http://127.0.0.1:8123/")

    Private Shared Function Opened() As renrebex.Frmtrx
        Dim f As New renrebex.Frmtrx()
        f.ert.Text = Base
        f.erv.Text = "LOKET01"
        f.erx.Text = "rahasia1"
        f.ewy.Text = "1"
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpensWithItsCategoryList()
        Dim f = Opened()
        Assert.True(f.eqe.Items.Count > 0)
        f.Close()
    End Sub
End Class

Imports System.IO
Imports System.Net

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Sub ShowResultMessage(ByVal msg1 As String)
        MsgBox(msg1)
    End Sub

    Function GetServerResponse(ByVal url As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Dim respon As HttpWebResponse = request.GetResponse()
        Dim reader As New StreamReader(respon.GetResponseStream)
        Return reader.ReadToEnd
    End Function

    Public Sub PrintReceipt(ByVal preview As Boolean)
        If preview Then
            PreviewReceipt()
        Else
            PrintReceipt()
        End If
    End Sub

    Sub PrepareInputNumber()
        exi.Text = eqb.Text
    End Sub

End Class

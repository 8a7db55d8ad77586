Imports System.IO
Imports System.Net

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Sub ShowResultMessage(ByVal msg1 As String)
        MsgBox(msg1)
    End Sub

    Function FetchUrl(ByVal url As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Dim respon As HttpWebResponse = request.GetResponse()
        Dim reader As New StreamReader(respon.GetResponseStream)
        Return reader.ReadToEnd
    End Function

End Class

' Fetches a one-time password from a gateway when the button is clicked and puts the gateway's
' reply into txtotp. Button1 starts BackgroundWorker3 unless it is already running, and its DoWork
' handler calls POSTindosatdirect. That method builds a query URL from the configured host and the
' user id, password and reseller id text boxes, then reads the reply with GetUrlNonSSL. Of the URL
' readers, only GetUrlNonSSL is called in this form.
Imports System.Net
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Math
Imports System.Net.Mail
Imports System.Security
Imports System.Security.Cryptography.X509Certificates

Public Class frmotpweb

    ''' <summary>
    ''' Reads the whole response body as text. No return type is declared, so the string comes back
    ''' as Object.
    ''' </summary>
    Private Function GetFromRestFullService(ByVal url As String)
        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
        Dim reader As New StreamReader(response.GetResponseStream())
        Dim JsonResult As String = reader.ReadToEnd()
        Return JsonResult
    End Function
    ''' <summary>
    ''' Only the http scheme is fetched with a GET request. Any other scheme, such as https, returns
    ''' Nothing without sending anything.
    ''' </summary>
    Public Function GetUrl(ByVal URL As String) As String
        Dim uriAddress As Uri
        uriAddress = New Uri(URL)
        If uriAddress.Scheme = Uri.UriSchemeHttp Then
            Dim HttpWReq As HttpWebRequest
            ' Create the HttpWebRequest object.
            HttpWReq = DirectCast(WebRequest.Create(uriAddress), HttpWebRequest)

            'Assign the response object of httpWebRequest to a HttpWebResponse variable.
            HttpWReq.Method = "GET"
            Dim HttpWResp As HttpWebResponse
            HttpWResp = DirectCast(HttpWReq.GetResponse(), HttpWebResponse)
            Dim sR As StreamReader = New StreamReader(HttpWResp.GetResponseStream())

            Dim html As String = sR.ReadToEnd()
            HttpWResp.Close()
            Return html

        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Like GetUrl, but it attaches a client certificate loaded from a file and the process's
    ''' default credentials to the request. A non-http URL returns an empty string. If any step
    ''' throws, the exception is caught and the function returns Nothing.
    ''' </summary>
    Public Function GetUrlpaket(ByVal URL As String) As String
        Try
            Dim uriAddress As Uri
            uriAddress = New Uri(URL)
            If uriAddress.Scheme = Uri.UriSchemeHttp Then
                Dim cert As X509Certificate = X509Certificate.CreateFromCertFile("\\192.168.100.227\Data1\Upload\SSL.pfx")
                Dim HttpWReq As HttpWebRequest
                ' Create the HttpWebRequest object.
                HttpWReq = DirectCast(WebRequest.Create(uriAddress), HttpWebRequest)


                'Assign the response object of httpWebRequest to a HttpWebResponse variable.
                HttpWReq.Method = "GET"
                HttpWReq.ClientCertificates.Add(cert)
                HttpWReq.Credentials = System.Net.CredentialCache.DefaultCredentials
                Dim HttpWResp As HttpWebResponse
                HttpWResp = DirectCast(HttpWReq.GetResponse(), HttpWebResponse)
                Dim sR As StreamReader = New StreamReader(HttpWResp.GetResponseStream())

                Dim html As String = sR.ReadToEnd()
                HttpWResp.Close()
                HttpWReq.Abort()
                sR.Close()
                Return html


            Else
                Return ""
            End If
        Catch ex As System.Exception

        End Try
    End Function

    ''' <summary>
    ''' Works for any scheme that WebRequest.Create accepts. Errors are not caught here, so they
    ''' reach the caller.
    ''' </summary>
    Public Function GetUrlNonSSL(ByVal URLA As String) As String

        ' ServicePointManager is process-wide, so this TLS 1.2 setting also applies to every
        ' connection the program opens afterwards.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        Dim uriAddress As New Uri(URLA)
        Dim request As WebRequest = WebRequest.Create(uriAddress)


        Dim response As WebResponse = request.GetResponse()
        Dim dataStream As System.IO.Stream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()

        reader.Close()
        response.Close()
        Return responseFromServer

    End Function
    ' The OTP gateway's host, from the ini beside the program ([otp] url); the gateway's own host if none is set.
    Private Function otphost() As String
        otphost = ReadIniValue(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "setting.ini"), "otp", "url")
        If otphost = "" Then otphost = "https://203.0.113.10:443"
    End Function
    Public Sub POSTindosatdirect()
        Try
            ' The password goes through chiper.dub before it is placed in the query string.
            Dim chiper As New TripleDES("9")
            Dim data As String
            ' The values "1" and "2" send the same request. Any other value sends nothing and
            ' leaves txtotp unchanged.
            If txttls.Text = "1" Then
                ' With user id abc and reseller id 42, the URL becomes the host, then the fixed
                ' gateway path, then ?user=abc&pass=(dub output)&request=42. The values are joined
                ' as typed.
                data = GetUrlNonSSL(otphost() & "/indosat/gw_forward.php?user=" & txtuserid.Text & "&pass=" & chiper.dub(txtpassword.Text) & "&request=" & txtidreseller.Text)

                txtotp.Text = data
            ElseIf txttls.Text = "2" Then
                data = GetUrlNonSSL(otphost() & "/indosat/gw_forward.php?user=" & txtuserid.Text & "&pass=" & chiper.dub(txtpassword.Text) & "&request=" & txtidreseller.Text)

                txtotp.Text = data

            End If
        Catch ex As Exception
            ' Every exception lands here, not only timeouts, so failures such as a bad URL also
            ' show this message.
            MsgBox("Request To Operator Timeout", MsgBoxStyle.Exclamation, "Timeout Error")
        End Try
    End Sub

    Private Sub frmotpweb_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on the worker's thread, not the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        POSTindosatdirect()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The IsBusy check matters because calling RunWorkerAsync while the worker is busy throws.
        ' Clicks made during a request are ignored.
        If BackgroundWorker3.IsBusy <> True Then
            BackgroundWorker3.RunWorkerAsync()
        End If
    End Sub
End Class

' Writes list-view rows to a text file as formatted header records, and fetches data from a remote
' service and decrypts the reply into a text box. Each writer takes the first row of lvindt, fills
' TipeRecHd format strings with that row's sub-item values, then removes the row, so repeated
' calls consume the list from the top. The two entry methods have the same body: they build a
' slash-separated URL from form fields, choose a transport from flw.Text, and leave the decrypted
' reply in fgq.Text.
Imports System.Net.Mail
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports System.IO
Imports System.Security.Cryptography
Imports renrebex.TripleDES
Imports renrebex.TokenUrl

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses the StreamWriter.Write(format, arg) overload, so each TipeRecHd value acts as a
    ''' composite format string that receives one argument, and line breaks appear only where vbCrLf
    ''' is appended to an argument. The list must hold at least one item, because Items(0) is
    ''' indexed before the count check.
    ''' </summary>
    Protected Sub txtwrite(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        lvindt.Select()
        lvindt.Items(0).Selected = True
        If lvindt.SelectedItems.Count > 0 Then

            ' Name99 is joined with sub-items 10 and 2, then again with 10, 1 and 2, with
            ' TipeRecHd1a and TipeRecHd1b spliced between; the whole string is the single argument
            ' for TipeRecHd1.
            xFileWriter.Write(TipeRecHd1, Name99.Text & " " & lvindt.SelectedItems(0).SubItems(10).Text & " " & lvindt.SelectedItems(0).SubItems(2).Text & TipeRecHd1a & Name99.Text & " " & lvindt.SelectedItems(0).SubItems(10).Text & " " & lvindt.SelectedItems(0).SubItems(1).Text & " " & lvindt.SelectedItems(0).SubItems(2).Text & TipeRecHd1b)
            xFileWriter.Write(TipeRecHd2, " ")
            xFileWriter.Write(TipeRecHd3, " " & lvindt.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(TipeRecHd4, " " & lvindt.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(TipeRecHd5, " " & lvindt.SelectedItems(0).SubItems(5).Text & vbCrLf)
            xFileWriter.Write(TipeRecHd4a, " " & lvindt.SelectedItems(0).SubItems(5).Text)
            xFileWriter.Write(TipeRecHd5a, " " & lvindt.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(TipeRecHd6, " " & lvindt.SelectedItems(0).SubItems(10).Text & vbCrLf)
            xFileWriter.Write(TipeRecHd5b, " " & lvindt.SelectedItems(0).SubItems(8).Text)
            ' FormatCurrency parses the sub-item text and renders it in the current culture's
            ' currency style, and throws on non-numeric text.
            xFileWriter.Write(TipeRecHd7, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(6).Text) & vbCrLf)
            xFileWriter.Write(TipeRecHd6a, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(6).Text))
            xFileWriter.Write(TipeRecHd8, " ")
            xFileWriter.Write(TipeRecHd6b, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(TipeRecHd6c, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(13).Text) & " ")
            xFileWriter.Write(TipeRecHd6d, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(16).Text) & " ")
            xFileWriter.Write(TipeRecHd6e, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(16).Text))
            xFileWriter.Write(TipeRecHd6f, " ")
            xFileWriter.Write(TipeRecHd9, vbCrLf)
            xFileWriter.Write(TipeRecHd10, " ")
            xFileWriter.Write(TipeRecHd11, " ")
            xFileWriter.Write(vbCrLf)
        End If

        ' Runs outside the If and removes the row just written, since item 0 was selected above,
        ' so the next call reads the following row.
        lvindt.Items.Remove(lvindt.SelectedItems(0))

    End Sub


    ''' <summary>
    ''' A shorter variant of txtwrite that uses WriteLine, putting each field on its own line; the
    ''' last field instead uses Write with vbCrLf as its argument.
    ''' </summary>
    Protected Sub txtwriteHde(ByRef xFileWriter As StreamWriter, FirstIndex As Integer, LastIndex As Integer)
        lvindt.Select()
        lvindt.Items(0).Selected = True
        If lvindt.SelectedItems.Count > 0 Then


            xFileWriter.WriteLine(TipeRecHd1, Name99.Text & " " & lvindt.SelectedItems(0).SubItems(10).Text & " " & lvindt.SelectedItems(0).SubItems(1).Text & " " & lvindt.SelectedItems(0).SubItems(2).Text & TipeRecHd1a)
            xFileWriter.WriteLine(TipeRecHd2, " ")
            xFileWriter.WriteLine(TipeRecHd3, " " & lvindt.SelectedItems(0).SubItems(4).Text)
            xFileWriter.WriteLine(TipeRecHd4, " " & lvindt.SelectedItems(0).SubItems(5).Text)
            xFileWriter.WriteLine(TipeRecHd5, " " & lvindt.SelectedItems(0).SubItems(8).Text)
            xFileWriter.WriteLine(TipeRecHd6, " " & lvindt.SelectedItems(0).SubItems(10).Text)
            xFileWriter.WriteLine(TipeRecHd7, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(6).Text))
            xFileWriter.WriteLine(TipeRecHd8, " ")
            xFileWriter.WriteLine(TipeRecHd6b, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(13).Text) & " ")
            xFileWriter.WriteLine(TipeRecHd6d, " " & FormatCurrency(lvindt.SelectedItems(0).SubItems(16).Text))
            xFileWriter.WriteLine(TipeRecHd9, " ")
            xFileWriter.WriteLine(TipeRecHd10, " ")
            xFileWriter.Write(TipeRecHd11, vbCrLf)

        End If

        lvindt.Items.Remove(lvindt.SelectedItems(0))

    End Sub

    ''' <summary>
    ''' Does nothing unless ffc.Text equals the code tested below.
    ''' </summary>
    Public Sub pytcrdtttentry()
        Try
            If ffc.Text = "BO1001017" Then
                Dim tctrantp As TripleDES

                tctrantp = New TripleDES("9")

                Dim xmlDocCusKrtRpns As String

                If flw.Text = "1" Then
                    ' The URL is seven form fields joined by slashes, with the fourth passed
                    ' through tctrantp.dub first; fgq briefly holds the raw reply before it is
                    ' replaced by the decrypted text.
                    xmlDocCusKrtRpns = PostRequest(fgr.Text & "/" & fez.Text & "/" & fgu.Text & "/" & tctrantp.dub(fgv.Text) & "/" & fly.Text & "/" & fgw.Text & "/" & fma.Text & "")
                    fgq.Text = xmlDocCusKrtRpns
                    fgq.Text = tctrantp.DecryptData(fgq.Text)
                ElseIf flw.Text = "2" Then

                    Dim user As String
                    Dim pass As String
                    user = ""
                    pass = ""

                    ' Forms the Basic scheme value from the ASCII bytes of user, a colon and pass,
                    ' encoded as Base64.
                    Dim svcCred As String = Convert.ToBase64String(ASCIIEncoding.ASCII.GetBytes(user & ":" & pass))

                    Dim http As HttpWebRequest = CType(WebRequest.Create(fgr.Text & "/" & fez.Text & "/" & fgu.Text & "/" & tctrantp.dub(fgv.Text) & "/" & fly.Text & "/" & fgw.Text & "/" & fma.Text & ""), HttpWebRequest)
                    http.Headers("Authorization") = "Basic " & svcCred

                    Dim webResponse1 As HttpWebResponse
                    ' A synchronous GET; a non-success status raises WebException, which the Catch
                    ' below handles.
                    webResponse1 = CType(http.GetResponse, HttpWebResponse)
                    Dim strm_respon1 As New StreamReader(webResponse1.GetResponseStream)
                    Dim XmlDoc1__OBJ As String = strm_respon1.ReadToEnd


                    fgq.Text = XmlDoc1__OBJ
                    fgq.Text = tctrantp.DecryptData(fgq.Text)
                    Return
                End If

            End If
        Catch ex As Exception
            ' Every exception lands here, including URL and decryption errors, and all show the
            ' same network-error warning; if DecryptData throws, fgq is left holding the raw
            ' reply.
            MsgBox("Kesalahan Jaringan.. Mohon Periksa Jaringan Anda..", MsgBoxStyle.Exclamation, "Informasi")
        End Try
    End Sub

    ''' <summary>
    ''' Same body as pytcrdtttentry, step for step; the two share no code, so an edit to one does
    ''' not reach the other.
    ''' </summary>
    Public Sub crdtttentry()
        Try
            If ffc.Text = "BO1001017" Then
                Dim tctrantp As TripleDES

                tctrantp = New TripleDES("9")

                Dim xmlDocCusKrtRpns As String

                If flw.Text = "1" Then
                    xmlDocCusKrtRpns = PostRequest(fgr.Text & "/" & fez.Text & "/" & fgu.Text & "/" & tctrantp.dub(fgv.Text) & "/" & fly.Text & "/" & fgw.Text & "/" & fma.Text & "")
                    fgq.Text = xmlDocCusKrtRpns
                    fgq.Text = tctrantp.DecryptData(fgq.Text)
                ElseIf flw.Text = "2" Then

                    Dim user As String
                    Dim pass As String
                    user = ""
                    pass = ""

                    Dim svcCred As String = Convert.ToBase64String(ASCIIEncoding.ASCII.GetBytes(user & ":" & pass))

                    Dim http As HttpWebRequest = CType(WebRequest.Create(fgr.Text & "/" & fez.Text & "/" & fgu.Text & "/" & tctrantp.dub(fgv.Text) & "/" & fly.Text & "/" & fgw.Text & "/" & fma.Text & ""), HttpWebRequest)
                    http.Headers("Authorization") = "Basic " & svcCred

                    Dim webResponse1 As HttpWebResponse
                    webResponse1 = CType(http.GetResponse, HttpWebResponse)
                    Dim strm_respon1 As New StreamReader(webResponse1.GetResponseStream)
                    Dim XmlDoc1__OBJ As String = strm_respon1.ReadToEnd


                    fgq.Text = XmlDoc1__OBJ
                    fgq.Text = tctrantp.DecryptData(fgq.Text)
                    Return
                End If

            End If
        Catch ex As Exception
            ' Same catch-all warning as in pytcrdtttentry.
            MsgBox("Kesalahan Jaringan.. Mohon Periksa Jaringan Anda..", MsgBoxStyle.Exclamation, "Informasi")
        End Try
    End Sub

End Class

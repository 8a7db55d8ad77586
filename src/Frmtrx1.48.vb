Imports System.IO
Imports System.Net

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Public Sub SubmitPendingItems()

        Try

            For s As Integer = 0 To frn.Items.Count - 1

                If frn.Items(s).SubItems(1).Text = "" Then

                    Dim k1 As New TripleDES("9")

                    If flw.Text = "1" Then

                        Dim xt As String = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(fgr.Text & "" & frn.Items(s).SubItems(2).Text & "" & frn.Items(s).SubItems(10).Text & "" & frn.Items(s).SubItems(11).Text & "" & fgt.Text & "" & Uri.EscapeDataString(fgu.Text) & "" & Uri.EscapeDataString(k1.dub(fgv.Text)) & "" & fgx.Text & "" & fgw.Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(7).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(2).Text & "" & fgu.Text & "" & frn.Items(s).SubItems(13).Text & "" & Uri.EscapeDataString(frn.Items(s).SubItems(14).Text) & " ")

                        fgq.Text = xt
                        Call YG4OmHEVQpeVDnMqqSi4ahYmlul8KMUS4uRHiD6mRyuHUaUMHGaQfcgghh3sV6LE4VqJ6EImlvMcnR2L990DbEdrO()


                        If fhk.Text = "00" Then
                            frn.Items(s).SubItems(0).ForeColor = Color.Green
                            frn.Items(s).SubItems(1).Text = ""
                            Call aunE4CTR47bIAxqlfYAfvTQWY7JMVTJ1MAcQVZWwqeMSoAah87KQlmXRe0fxtHvKXKvzV9ZPBEpRGx8Yw1enJtf0d()

                        Else
                            frn.Items(s).SubItems(0).ForeColor = Color.Red

                            frn.Items(s).SubItems(1).Text = ""
                            frn.Items(s).SubItems(12).Text = fhd.Text
                            frn.Items(s).SubItems(7).Text = "0"
                            frn.Items(s).SubItems(8).Text = "0"
                            frn.Items(s).SubItems(9).Text = "0"


                        End If

                    ElseIf flw.Text = "2" Then

                        Dim UN_Str As String = ""
                        Dim PAW_Str As String = ""

                        Dim encodedU = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(UN_Str & ":" & PAW_Str))
                        Dim request = DirectCast(WebRequest.Create(fgr.Text & "" & frn.Items(s).SubItems(2).Text & "" & frn.Items(s).SubItems(10).Text & "" & frn.Items(s).SubItems(11).Text & "" & fgt.Text & "" & Uri.EscapeDataString(fgu.Text) & "" & Uri.EscapeDataString(k1.dub(fgv.Text)) & "" & fgx.Text & "" & fgw.Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(7).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(2).Text & "" & fgu.Text & "" & frn.Items(s).SubItems(13).Text & "" & frn.Items(s).SubItems(14).Text & ""), HttpWebRequest)

                        request.Headers("") = "" & encodedU

                        Dim rp As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                        Dim reader As New StreamReader(rp.GetResponseStream())

                        Dim responseText As String = reader.ReadToEnd

                        fgq.Text = responseText

                        Call YG4OmHEVQpeVDnMqqSi4ahYmlul8KMUS4uRHiD6mRyuHUaUMHGaQfcgghh3sV6LE4VqJ6EImlvMcnR2L990DbEdrO()


                        If fhk.Text = "00" Then
                            frn.Items(s).SubItems(0).ForeColor = Color.Green
                            frn.Items(s).SubItems(1).Text = ""

                            Call aunE4CTR47bIAxqlfYAfvTQWY7JMVTJ1MAcQVZWwqeMSoAah87KQlmXRe0fxtHvKXKvzV9ZPBEpRGx8Yw1enJtf0d()


                        Else
                            frn.Items(s).SubItems(0).ForeColor = Color.Red

                            frn.Items(s).SubItems(1).Text = ""
                            frn.Items(s).SubItems(12).Text = fhd.Text
                            frn.Items(s).SubItems(7).Text = "0"
                            frn.Items(s).SubItems(8).Text = "0"
                            frn.Items(s).SubItems(9).Text = "0"
                        End If

                    End If

                End If

            Next

        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End Try
    End Sub

    Public Sub SubmitPendingItemsCompact()

        Try

            For s As Integer = 0 To frn.Items.Count - 1

                If frn.Items(s).SubItems(1).Text = "" Then

                    Dim k1 As New TripleDES("9")

                    If flw.Text = "1" Then
                        Dim xt As String = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(fgr.Text & "" & frn.Items(s).SubItems(2).Text & "" & frn.Items(s).SubItems(10).Text & "" & frn.Items(s).SubItems(11).Text & "" & fgt.Text & "" & Uri.EscapeDataString(fgu.Text) & "" & Uri.EscapeDataString(k1.dub(fgv.Text)) & "" & fgx.Text & "" & fgw.Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(7).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(2).Text & "" & fgu.Text & "" & frn.Items(s).SubItems(13).Text & " ")


                        fgq.Text = xt
                        Call QeXtmqmKa2MhHLyQLMd1xlPx20lveiV0L72k1jaZNEUR9Jnglk3dMGm5ZZ1VEq5sHl5ajNp2cOOt0xYSdFKtOhOFk()

                        If fhk.Text = "00" Then
                            frn.Items(s).SubItems(0).ForeColor = Color.Green
                            frn.Items(s).SubItems(1).Text = ""
                            Call VSB0DdBqHkzt3nLiE4qErVMOtvp0MxvmQJaA9adqvvdWolUKBtIPApqAGm6InbeJpNdTMLI3rzJvhpZIbeYSpfm1S()

                        Else
                            frn.Items(s).SubItems(0).ForeColor = Color.Red

                            frn.Items(s).SubItems(1).Text = ""
                            frn.Items(s).SubItems(12).Text = fhd.Text
                            frn.Items(s).SubItems(7).Text = "0"
                            frn.Items(s).SubItems(8).Text = "0"
                            frn.Items(s).SubItems(9).Text = "0"


                        End If


                    ElseIf flw.Text = "2" Then

                        Dim UN_Str As String = ""
                        Dim PAW_Str As String = ""

                        Dim encodedU = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(UN_Str & ":" & PAW_Str))
                        Dim request = DirectCast(WebRequest.Create(fgr.Text & "" & frn.Items(s).SubItems(2).Text & "" & frn.Items(s).SubItems(10).Text & "" & frn.Items(s).SubItems(11).Text & "" & fgt.Text & "" & Uri.EscapeDataString(fgu.Text) & "" & Uri.EscapeDataString(k1.dub(fgv.Text)) & "" & fgx.Text & "" & fgw.Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(8).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(7).Text & "" & frn.Items(s).SubItems(9).Text & "" & frn.Items(s).SubItems(2).Text & "" & fgu.Text & "" & frn.Items(s).SubItems(13).Text & " "), HttpWebRequest)

                        request.Headers("") = "" & encodedU

                        Dim rp As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                        Dim reader As New StreamReader(rp.GetResponseStream())

                        Dim responseText As String = reader.ReadToEnd

                        fgq.Text = responseText


                        Call QeXtmqmKa2MhHLyQLMd1xlPx20lveiV0L72k1jaZNEUR9Jnglk3dMGm5ZZ1VEq5sHl5ajNp2cOOt0xYSdFKtOhOFk()

                        If fhk.Text = "00" Then
                            frn.Items(s).SubItems(0).ForeColor = Color.Green
                            frn.Items(s).SubItems(1).Text = ""
                            Call VSB0DdBqHkzt3nLiE4qErVMOtvp0MxvmQJaA9adqvvdWolUKBtIPApqAGm6InbeJpNdTMLI3rzJvhpZIbeYSpfm1S()

                        Else
                            frn.Items(s).SubItems(0).ForeColor = Color.Red

                            frn.Items(s).SubItems(1).Text = ""
                            frn.Items(s).SubItems(12).Text = fhd.Text
                            frn.Items(s).SubItems(7).Text = "0"
                            frn.Items(s).SubItems(8).Text = "0"
                            frn.Items(s).SubItems(9).Text = "0"
                        End If

                    End If

                End If

            Next

        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End Try
    End Sub

End Class

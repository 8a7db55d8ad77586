' Turns JSON text held in the fgq text box into screen updates. parsingsinitahapdghsuksesisiadny
' reads a JSON array and adds one ListView8 row per element. Eight handlers share one body: they
' read a balance object into JSON_resulsaldo and, when the ffc and fhk flags allow, hide three
' panels, show the balance here and on menuutama, send fhd's text to ShowResultMessage and empty
' fgq. printtmp and prosesbisabalancealwayscek read the same balance object but instead append a
' fixed-layout ledger row to frn. Each handler reads fgq as it is at call time, so the response
' must be placed there first.
Imports System.Media
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System
Imports System.IO
Imports System.Text
Imports System.Net.Dns
Imports System.Runtime.InteropServices
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#If False Then
    Sub prosesisiadnylgsg()
        Try
            If btnSearch.Text = Encoding.UTF8.GetString(Convert.FromBase64String("qmQ=")) Then
                Dim stringjson As String
                Dim sekuritide As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("OQ==")))
                If flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    stringjson = kirimget(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgb.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qSU=")) + fgd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qlM=")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qio=")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qiA=")) + (sekuritide.dub(fgv.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("qi8=")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    fgq.Text = stringjson
                ElseIf flw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                    Dim webreq As HttpWebRequest
                    Dim usertodo = Encoding.UTF8.GetString(Convert.FromBase64String("QUFBQUFBQQ=="))
                    Dim passtodo = Encoding.UTF8.GetString(Convert.FromBase64String("QkJCQkJCQkJCQ=="))
                    Dim resultstr = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(usertodo & Encoding.UTF8.GetString(Convert.FromBase64String("Og==")) & passtodo))
                    Dim postResponse As StreamReader
                    webreq = DirectCast(WebRequest.Create(fgr.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qlM=")) + fgb.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fgd.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qio=")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qiA=")) + fgu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("qiA=")) + (sekuritide.dub(fgv.Text)) + Encoding.UTF8.GetString(Convert.FromBase64String("qi8=")) + fgt.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))), HttpWebRequest)
                    webreq.Headers(Encoding.UTF8.GetString(Convert.FromBase64String("qUF1dGhvcml6YXRpb24="))) = Encoding.UTF8.GetString(Convert.FromBase64String("QmFzaWMg")) + resultstr

                    Dim webresponses As HttpWebResponse = DirectCast(webreq.GetResponse(), HttpWebResponse)
                    postResponse = New StreamReader(webresponses.GetResponseStream())
                    fgq.Text = postResponse.ReadToEnd()
                End If
            End If
        Catch ex As Exception
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("tdkgdXNlciBhbmRhIHRla")), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Encoding.UTF8.GetString(Convert.FromBase64String("tdkgSW5mb3JtYXNp")))
        End Try

    End Sub
#End If


    ''' <summary>
    ''' Adds one ListView8 row per element of the JSON array in fgq. ListView8 is not cleared first,
    ''' so rows from earlier calls stay. If anything throws, the empty Catch stops the loop, and
    ''' rows already added (including a half-filled current row) stay visible.
    ''' </summary>
    Sub parsingsinitahapdghsuksesisiadny()
        Try
            ' Row counter local to this call. A second call numbers its rows from 1 again,
            ' whatever ListView8 already holds.
            Dim iqcolllist As Integer = 0
            ' JArray.Parse throws when fgq does not hold a JSON array (for example a single object
            ' or empty text), so nothing is added.
            Dim dataval = JArray.Parse(fgq.Text)
            For Each obj In dataval
                ' Incremented before the row is created, so the first element becomes row "1", the
                ' second "2", and so on.
                iqcolllist = iqcolllist + 1
                Dim dgrid = ListView8.Items.Add(iqcolllist.ToString)
                ' SelectToken returns Nothing for an absent key, and the JToken-to-String
                ' conversion turns that into a null string, so a missing field gives an empty cell
                ' rather than an error. The same holds for every lookup below.
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y29kZQ=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dHlwZQ=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("c3ViX3R5cGUxDQ=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("b3ZlcmRyYXdfZmVl"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("b3RoZXJfZmVl"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YXJycl9mZWU="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bWluX2Ftb3VudA=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bWF4X2Ftb3VudA=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y3JlYXRlZF9hdA=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dXBkYXRlZF9hdA=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String))
                ' fjm and fjl act as scratch holders for two fields. Both keep the values of the
                ' last element after the loop ends.
                fjm.Text = CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("c2FsZQ=="))), String)
                fjl.Text = CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cHVyY2hhc2U="))), String)
                ' Puts both scratch values into one cell, joined by a decoded separator. If both
                ' fields are missing, the cell holds only the separator.
                dgrid.SubItems.Add(fjm.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + fjl.Text)
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBfcGFnZQ=="))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y29ubmVjdF90eXBl"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("ZGV2ZWxvcGVy"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("c3RhdHVz"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("ZGVzY3JpcHRpb24="))), String))
                ' The price goes through fiz before formatting. After the loop, fiz keeps the last
                ' element's value.
                fiz.Text = CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cHJpY2U="))), String)
                ' FormatCurrency uses the current culture and throws on non-numeric or empty text.
                ' A missing price therefore ends the whole loop at this row via the Catch, after
                ' the earlier cells of the row were already added.
                dgrid.SubItems.Add(FormatCurrency(fiz.Text))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y2hhbm5lbF9jb2Rl"))), String))
                dgrid.SubItems.Add(CType(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWxsb3dfdG9wdXA="))), String))
                ' Runs on every iteration, but the effect is the same each time. For an empty
                ' array the loop body never runs and ffs keeps its previous state.
                ffs.Enabled = True : ffs.BackColor = Color.Red
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Updates the shown balance from a balance response in fgq. This only happens when ffc equals
    ''' a decoded constant and fhk differs from that same constant; otherwise nothing changes. A
    ''' parse failure is absorbed by the Catch, and fgq then keeps its text.
    ''' </summary>
    Sub prosesisiadnyceksaldo()
        Try

            ' Parsing to a JObject throws for text that is not a JSON object, ending the method
            ' before any control changes.
            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    ' Hides fqd, fpp and fqe and re-enables fgo before the balance is written.
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    ' Copies the balance through fig into lblsaldo on menuutama, so both forms
                    ' show the same text.
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    ' Control.Invoke runs ShowResultMessage on this form's UI thread with fhd's
                    ' text and waits for it to return. That is why fgq is cleared only after the
                    ' message has been handled.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    ' Clearing fgq means a later handler reading it finds empty text, and its
                    ' parse fails into its Catch instead of repeating this update.
                    fgq.Clear()
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flags, parses, control updates, message and clearing of fgq as prosesisiadnyceksaldo.
    ''' </summary>
    Sub prosestswspesanadipinbksaldonow()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub serverwsnewsaldonotecxe()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub adanyinbkusaldophpfixnew()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub proseshapussingleinbox()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub adanyhapusallinbox()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub prosesbolehtrxcustklik2()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as prosesisiadnyceksaldo, step for step.
    ''' </summary>
    Sub prosesjalannocheck_prcsaldonowinbox()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    fqd.Visible = False : fpp.Visible = False : fqe.Visible = False : fgo.Enabled = True
                    fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends a ledger row to frn and updates the shown balance from the response in fgq. This
    ''' runs when fhk differs from the decoded constant; unlike the handlers above, ffc is not
    ''' checked and fgo is left alone.
    ''' </summary>
    Sub printtmp()
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            ' Only the fhk check applies here. When it fails, no row is added and the balance
            ' stays as it was.
            If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                fqd.Visible = False : fpp.Visible = False : fqe.Visible = False
                Dim dgrid As ListViewItem = New ListViewItem()
                ' The row number is taken before the row is added, and the Integer is converted to
                ' text implicitly. With 3 rows already in frn, the new row shows "4".
                dgrid.Text = frn.Items.Count + 1
                ' The item is added to frn before its sub-items are filled. If a later step
                ' throws, a row with only some cells stays in the list.
                frn.Items.Add(dgrid)
                ' Sub-items fill the columns in order: a decoded label, fez's text, a decoded
                ' code, eight identical decoded constants, then fhd's text twice, giving 13 cells
                ' after the row number.
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("REVCSXQgQmFsYW5jZQ==")))
                dgrid.SubItems.Add(fez.Text)
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SVRE")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(fhd.Text)
                dgrid.SubItems.Add(fhd.Text)
                ' SubItems(0) is the row-number cell itself. Its own colour shows only when the
                ' ListView item does not use one style for all its sub-items.
                dgrid.SubItems(0).ForeColor = Color.Red
                ' The balance is written after the row is built, so a parse failure earlier never
                ' touches fig or lblsaldo.
                fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                If fhb.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    fgq.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same steps as printtmp: a ledger row in frn plus the balance update, gated only by fhk.
    ''' </summary>
    Sub prosesbisabalancealwayscek() 'cek saldo
        Try

            Dim jsonnew As JObject = JObject.Parse(fgq.Text)
            ' parse JSON results.saldo
            Dim resulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If fhk.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                fqd.Visible = False : fpp.Visible = False : fqe.Visible = False
                Dim dgrid As ListViewItem = New ListViewItem()
                ' Numbered from frn's current count before adding, as in printtmp. The count
                ' includes rows added by either method.
                dgrid.Text = frn.Items.Count + 1
                frn.Items.Add(dgrid)
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("REVCSXQgQmFsYW5jZQ==")))
                dgrid.SubItems.Add(fez.Text)
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SVRE")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                dgrid.SubItems.Add(fhd.Text)
                dgrid.SubItems.Add(fhd.Text)
                ' Colours only the row-number cell, as in printtmp.
                dgrid.SubItems(0).ForeColor = Color.Red
                ' Updates fig and menuutama's lblsaldo after the row is in place.
                fig.Text = resulsaldo.saldo : menuutama.lblsaldo.Text = fig.Text
                If fhb.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    fgq.Clear()
                End If
            End If


        Catch ex As Exception
        End Try

    End Sub
End Class

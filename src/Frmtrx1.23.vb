' Reads a JSON reply held as text in fgq and turns it into screen state: a row in a list view,
' balance labels, panel visibility and a result message. The first routine parses the reply as
' JSON_pdam and copies rc and rcm into fhk and fhd and the nominal into fiz. The two result
' routines later compare fhk and fiz with constants to decide whether to reset the panels and
' report. The last routine treats fgq as a JSON array and adds one ListView8 row per element.
' Every routine shares fgq as its input buffer and keeps the shown balance in fig, mirrored to the
' lblsaldo label on My.dui.menuutama.
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Turns one JSON_pdam reply into a row of fhl and updates the balance. It must run before the
    ''' result routines below, because they read the fhk and fiz values it writes.
    ''' </summary>
    Sub asimSft5o14CJ7iEZTbQKja5oxTdCb26vnuQF9TZUK3Mp0sh0u7MqgOrSNxUVQ3MzyGVd2ypALvzPXfYFcMHDPfO8()
        ' Any exception, from parsing or from converting text to Double, ends the routine silently
        ' in the empty Catch, and changes already made to the controls remain.
        Try
            Dim admin_dender As Double
            Dim harga_jual As Double
            Dim harga_beli As Double
            Dim total_admin As Double
            Dim saldo_kurangI As Double
            Dim saldo_kurangII As Double
            Dim total_saldo As Double
            ' Focuses frn and selects its first item; if frn has no items, Items(0) throws and
            ' nothing is parsed.
            frn.Select()
            frn.Items(0).Selected = True
            Dim obj2 As JObject = JObject.Parse(fgq.Text)
            Dim deserializer As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(fgq.Text)
            Dim lfgi As New ListViewItem()
            ' rc and rcm go into fhk and fhd before the status test, so both appear even when the
            ' row is not built, and the result routines can act on them afterwards.
            fhk.Text = deserializer.rc
            fhd.Text = deserializer.rcm
            If (Me.fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))) Then '00
                ' The item joins fhl before its subitems are filled, so it shows up at once and
                ' grows column by column; if a later step throws, a partly filled row stays in the
                ' list.
                Me.fhl.Items.Add(lfgi)
                lfgi.SubItems.Add(obj2.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                lfgi.SubItems.Add(deserializer.idpel)
                lfgi.SubItems.Add(deserializer.nama)
                lfgi.SubItems.Add(deserializer.kodeproduk)
                lfgi.SubItems.Add(deserializer.ref)
                lfgi.SubItems.Add(deserializer.ref1)
                ' Joins the texts of fjm and fjl with a decoded separator into a single column.
                lfgi.SubItems.Add(Me.fjm.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + Me.fjl.Text)
                Me.fiz.Text = deserializer.nominal
                Me.fiz.Text = fiz.Text
                lfgi.SubItems.Add(Me.fiz.Text)
                ' The admin value passes through fmi and is read back into harga_jual by implicit
                ' String to Double conversion, which throws if the text is not numeric.
                Me.fmi.Text = deserializer.admin
                harga_jual = Me.fmi.Text
                harga_beli = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                total_admin = deserializer.jumlah
                ' The total fee is the per-unit admin times jumlah; for example, admin 2500 with
                ' jumlah 2 gives 5000.
                admin_dender = deserializer.admin * total_admin
                saldo_kurangI = fiz.Text
                saldo_kurangII = admin_dender + saldo_kurangI
                lfgi.SubItems.Add(saldo_kurangII)
                lfgi.SubItems.Add(deserializer.jamtrx)
                lfgi.SubItems.Add(deserializer.tgl_trx)
                lfgi.SubItems.Add(deserializer.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + deserializer.standakhir)
                lfgi.SubItems.Add(admin_dender.ToString)
                lfgi.SubItems.Add(deserializer.bulan)
                lfgi.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LA==")))
                fhk.Text = deserializer.rc
                fhd.Text = deserializer.rcm
                ' Only the local reference is dropped; fhl still holds the item, so the row
                ' remains on screen.
                lfgi = Nothing
                ' The balance from the reply is shown in fig and copied to lblsaldo on
                ' My.dui.menuutama, so both forms show the same value.
                Me.fig.Text = deserializer.saldo
                My.dui.menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the stored status and finishes the transaction on screen. Two blocks run one after
    ''' the other, and either one can reset the panels, update the balance and show the message held
    ''' in fhd.
    ''' </summary>
    Sub DyrbyDEhQMrT6DywhMflPbu89PjDVIjSsn94GOBIrRyLnE88OLWDA3T1DTBiUAVI391j44p3K7txdjk4hKpKmgRY3()
        Try
            ' This JObject is not read again; its Parse still makes text that is not a JSON object
            ' throw here, before any control changes.
            Dim obj2 As JObject = JObject.Parse(fgq.Text)
            Dim deserializer As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            ' The first block runs only when ffc matches a constant and the rc value saved in fhk
            ' differs from another constant.
            If (ffc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                If (Me.fhk.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))) Then
                    ' Hides fqd, fpp and fqe and enables fgo again, resetting the form for the
                    ' next entry.
                    Me.fqd.Visible = False
                    Me.fpp.Visible = False
                    Me.fqe.Visible = False
                    Me.fgo.Enabled = True
                    ' Only the saldo field of JSON_resulsaldo is used here; it updates fig and the
                    ' lblsaldo label on the other form.
                    fig.Text = deserializer.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    ' Invoke takes its arguments as an Object array, so the rcm text from fhd is
                    ' wrapped in a one-element array to match the single parameter of MyDelegate1.
                    Dim lokasiData(0) As Object
                    lokasiData(0) = Me.fhd.Text
                    ' Invoke runs ShowResultMessage on the thread that owns the form and waits for
                    ' it to return, so the message is shown before fgq is cleared on the next
                    ' line.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), lokasiData)
                    ' Clearing fgq empties the shared input buffer, so a later call does not
                    ' handle the same reply a second time.
                    Me.fgq.Clear()
                End If
            End If
            ' fgq is deserialized again, so the second block works on whatever text remains; if
            ' the first block ran, fgq has just been cleared.
            deserializer = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If (ffc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                ' The second block runs when the nominal that the first routine stored in fiz
                ' equals a constant, whatever the value of fhk.
                If (Me.fiz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))) Then
                    Me.fqd.Visible = False
                    Me.fpp.Visible = False
                    Me.fqe.Visible = False
                    Me.fgo.Enabled = True
                    fig.Text = deserializer.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    Dim lokasiData(0) As Object
                    lokasiData(0) = Me.fhd.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), lokasiData)
                    Me.fgq.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same two status checks, resets, balance updates and message calls as the
    ''' preceding routine, in the same order, on the same shared controls.
    ''' </summary>
    Sub I0nNTnqvqhOdpEjVtt39WoU86BKLLVnRDPWDCQqjDBmB6rrFFotmnoHTGOgSdek4uw9aigTcCk6UBSCeJEFX1A4OH()
        Try
            ' Parsing into a JObject here only serves to throw on text that is not a JSON object,
            ' before any control is touched.
            Dim obj2 As JObject = JObject.Parse(fgq.Text)
            Dim deserializer As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            ' First block: ffc must match a constant and the rc value in fhk must differ from
            ' another constant.
            If (ffc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                If (Me.fhk.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))) Then
                    Me.fqd.Visible = False
                    Me.fpp.Visible = False
                    Me.fqe.Visible = False
                    Me.fgo.Enabled = True
                    fig.Text = deserializer.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    ' The rcm text in fhd is packed as the only element of the argument array that
                    ' Invoke passes to ShowResultMessage.
                    Dim lokasiData(0) As Object
                    lokasiData(0) = Me.fhd.Text
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), lokasiData)
                    ' Clears the shared buffer after the message has been shown.
                    Me.fgq.Clear()
                End If
            End If
            ' Deserializes again from fgq, which may have been cleared by the first block.
            deserializer = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If (ffc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                ' Second block: driven by the fiz value set by the first routine, not by the
                ' status in fhk.
                If (Me.fiz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))) Then
                    Me.fqd.Visible = False
                    Me.fpp.Visible = False
                    Me.fqe.Visible = False
                    Me.fgo.Enabled = True
                    fig.Text = deserializer.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                    Dim lokasiData(0) As Object
                    lokasiData(0) = Me.fhd.Text
                    ' Invoke blocks until ShowResultMessage has finished on the form's thread.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), lokasiData)
                    Me.fgq.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#If False Then
    Sub Cxn98GYRSG9SRXZ4QkDSmSnMBJ89WDu2V2gi5D4dHDjM2WrggsLP0vUjKa7Z7puOMGwohhzNQZKj9bkfRst4rfCZI()
        Try
            If (Me.btnSearch.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Or (Me.btnSearch.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Or (Me.btnSearch.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                Dim v2urltestaa As String
                Dim v2salttestaa As New TripleDES(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("OQ==")))
                If (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))) Then
                    v2urltestaa = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(Me.fgr.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgb.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgd.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                   System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
                    Me.fgq.Text = v2urltestaa
                ElseIf (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mg=="))) Then
                    Dim httpDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim hostDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim httpcode2 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(httpDravavan + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Og==")) + hostDravavan))
                    Dim httpRequest2 As HttpWebRequest = WebRequest.Create(Me.fgr.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgb.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgd.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
                    httpRequest2.Headers(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + httpcode2
                    Dim httpResponse2 As HttpWebResponse = httpRequest2.GetResponse()
                    Dim httpReader2 As New System.IO.StreamReader(httpResponse2.GetResponseStream())
                    Dim webcontent2 As String = httpReader2.ReadToEnd()
                    fgq.Text = webcontent2
                End If
            End If
        Catch ex As Exception
            MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), MsgBoxStyle.Exclamation, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        End Try
    End Sub
#End If
#If False Then
    Sub w7v5FGSJ4AWZDzztxzBlbK9qsHfw0X6E7gkJDiLSsaFaXPNsuaufAe6myEcx1VjH3SsWPppPoisBFy2cunCp3rDtJ()
        Try
            If (Me.btnSearch.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                Dim v2urltestaa As String
                Dim v2salttestaa As New TripleDES(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("OQ==")))
                If (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))) Then
                    v2urltestaa = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(Me.fgr.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgb.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgd.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
                    Me.fgq.Text = v2urltestaa
                ElseIf (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mg=="))) Then
                    Dim httpDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim hostDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim httpcode2 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(httpDravavan + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Og==")) + hostDravavan))
                    Dim httpRequest2 As HttpWebRequest = WebRequest.Create(Me.fgr.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgb.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgd.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgt.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
                    httpRequest2.Headers(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + httpcode2
                    Dim httpResponse2 As HttpWebResponse = httpRequest2.GetResponse()
                    Dim httpReader2 As New System.IO.StreamReader(httpResponse2.GetResponseStream())
                    Dim webcontent2 As String = httpReader2.ReadToEnd()
                    fgq.Text = webcontent2
                End If
            End If
        Catch ex As Exception
            MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), MsgBoxStyle.Exclamation, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        End Try
    End Sub
#End If
    ''' <summary>
    ''' Lists every element of the JSON array held in fgq as a numbered row of ListView8.
    ''' </summary>
    Sub yKyFNr6qxHFXqdElerSl5hzczDeTuebPyNQeqKaqVKHqXPDJxDoAkHeRLWFKNNwT5qYdWZu3Q10UaIOkA4Vqpb4r8()
        Try
            Dim counter As Integer = 0
            ' JArray.Parse throws when fgq holds a JSON object instead of an array; the Catch then
            ' ends the routine and ListView8 is unchanged.
            Dim array As JArray = JArray.Parse(Me.fgq.Text)
            ' Rows are appended without clearing ListView8 first, so repeated calls add to the
            ' list while the numbering restarts at 1.
            For Each obj In array
                counter += 1
                ' The first column is the row number: the first element gets 1, the second gets 2,
                ' and so on.
                Dim item As ListViewItem = Me.ListView8.Items.Add(counter.ToString)
                ' Each SelectToken result becomes a subitem in call order, so the order of these
                ' lines sets the column order of ListView8.
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ' fiz is overwritten for every element, so after the loop it holds the value from
                ' the last element; an empty array leaves fiz unchanged.
                Me.fiz.Text = obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                item.SubItems.Add(Me.fiz.Text)
                item.SubItems.Add(obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ' ffs is enabled and turned red inside the loop, so this happens only when the
                ' array has at least one element; repeating it on later elements changes nothing.
                Me.ffs.Enabled = True
                Me.ffs.BackColor = Color.Red
            Next
        Catch ex As Exception
        End Try
    End Sub
#If False Then
    Sub z34FZdINnU6qZn8JUjShTgCHUKjrG4uV7FWv0YqoRGmoiuahng4rLKPS1WkPtRHS0KTU0cjvs4ZMtOZ09CEZzCKXp()
        Try
            If (Me.ffa.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))) Then
                Dim v2urltestaa As String
                Dim v2salttestaa As New TripleDES(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("OQ==")))
                If (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))) Then
                    v2urltestaa = J2qh7vavRvMBlzMx6TK7rH5FPkbphGhH7bKYgkl2C8wja4xorIgj4UaCxk2nTkNLOE4KooQl7i5SKl4lnnx80xdMB(Me.fgr.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fmg.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fmh.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fly.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgw.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fma.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                    Me.fgq.Text = v2urltestaa
                    fgq.Text = v2salttestaa.DecryptData(fgq.Text)
                ElseIf (Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mg=="))) Then
                    Dim httpDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim hostDravavan As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    Dim httpcode2 As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(httpDravavan + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Og==")) + hostDravavan))
                    Dim httpRequest2 As HttpWebRequest = WebRequest.Create(Me.fgr.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fmg.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fmh.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgu.Text +
                                 System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + v2salttestaa.dub(Me.fgv.Text) +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fly.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fgw.Text +
                                  System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + Me.fma.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                    httpRequest2.Headers("") = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) + httpcode2
                    Dim httpResponse2 As HttpWebResponse = httpRequest2.GetResponse()
                    Dim httpReader2 As New System.IO.StreamReader(httpResponse2.GetResponseStream())
                    Dim webcontent2 As String = httpReader2.ReadToEnd()
                    fgq.Text = webcontent2
                    fgq.Text = v2salttestaa.DecryptData(fgq.Text)
                End If
            End If
        Catch ex As Exception
            MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), MsgBoxStyle.Exclamation, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
        End Try
    End Sub
#End If
#End Region
End Class

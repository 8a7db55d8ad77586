' Turns a JSON response held as text in fgq into rows of the form's list views and into its
' status, fee, amount and balance controls. Each handler parses that text twice: once as a JObject
' for token lookups and once into a typed class. It then stores the response code in fhk and the
' message in fhd. The pasca and telkom handlers add a numbered row to fqf when fhk is "1", while
' reverce and cer add a failure row when it is not. The nontaglis handlers add a row to fhl when
' the code is "00", and their total reads the fee that a pasca or telkom handler left in fnh, so
' one of those must run first.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

#If False Then
    ''' <summary>
    ''' Sits inside #If False, so it is not compiled; it matches pasca2 except that idpel, nama,
    ''' nominal and bulan come from the typed object instead of token lookups.
    ''' </summary>
    Public Sub cekplnpospsy()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim mydeserializedObject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = mydeserializedObject.rcx
        fhd.Text = mydeserializedObject.rcm

        Dim LItem As New ListViewItem
        If (fhk.Text = "1") Then
            fnh.Text = mydeserializedObject.admin
            LItem.Text = fqf.Items.Count + 1
            fqf.Items.Add(LItem)
            LItem.SubItems.Add("")
            LItem.SubItems.Add(mydeserializedObject.idpel)
            LItem.SubItems.Add(mydeserializedObject.nama)
            fiz.Text = mydeserializedObject.nominal
            LItem.SubItems.Add("-")
            dfss = fiz.Text
            fjb.Text = mydeserializedObject.bulan
            ao = fnh.Text
            dfss = fiz.Text
            jumlah = ao + dfss
            LItem.SubItems.Add(Format(dfss, ""))
            LItem.SubItems.Add(Format(jumlah, ""))

            LItem = Nothing
        End If

    End Sub
#End If

    ''' <summary>
    ''' When rcx is "1", adds one row to fqf: row number, a blank column, idpel, nama, a "-" column,
    ''' then nominal, then nominal plus admin fee. Any other code only updates fhk and fhd. No Try
    ''' surrounds it, so invalid JSON or a non-numeric admin or nominal raises the exception to the
    ''' caller.
    ''' </summary>
    Public Sub pasca2()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim mydeserializedObject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = mydeserializedObject.rcx
        fhd.Text = mydeserializedObject.rcm

        Dim LItem As New ListViewItem
        If (fhk.Text = "1") Then
            fnh.Text = mydeserializedObject.admin
            ' The number is set before the add, so with three rows already listed the new row
            ' shows 4.
            LItem.Text = fqf.Items.Count + 1
            ' The item is added before its subitems; because the list holds this same object, the
            ' columns added below still appear in the row.
            fqf.Items.Add(LItem)
            LItem.SubItems.Add("")
            LItem.SubItems.Add(CStr(jo.SelectToken("idpel")))
            LItem.SubItems.Add(CStr(jo.SelectToken("nama")))
            fiz.Text = CStr(jo.SelectToken("nominal"))
            LItem.SubItems.Add("-")
            dfss = fiz.Text
            fjb.Text = CStr(jo.SelectToken("bulan"))
            ao = fnh.Text
            dfss = fiz.Text
            ' Assigning text to a Double converts it implicitly; with admin "2500" and nominal
            ' "100000", jumlah becomes 102500.
            jumlah = ao + dfss
            LItem.SubItems.Add(Format(dfss, ""))
            LItem.SubItems.Add(Format(jumlah, ""))

            LItem = Nothing
       
        End If

    End Sub

    ''' <summary>
    ''' Performs the same steps as pasca2, reading idpel, nama, nominal and bulan from the parsed
    ''' JObject.
    ''' </summary>
    Public Sub telkom2()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim mydeserializedObject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = mydeserializedObject.rcx
        fhd.Text = mydeserializedObject.rcm

        Dim LItem As New ListViewItem
        If (fhk.Text = "1") Then
            fnh.Text = mydeserializedObject.admin
            LItem.Text = fqf.Items.Count + 1
            fqf.Items.Add(LItem)
            LItem.SubItems.Add("")
            LItem.SubItems.Add(CStr(jo.SelectToken("idpel")))
            LItem.SubItems.Add(CStr(jo.SelectToken("nama")))
            fiz.Text = CStr(jo.SelectToken("nominal"))
            LItem.SubItems.Add("-")
            dfss = fiz.Text
            fjb.Text = CStr(jo.SelectToken("bulan"))
            ao = fnh.Text
            dfss = fiz.Text
            jumlah = ao + dfss
            LItem.SubItems.Add(Format(dfss, ""))
            LItem.SubItems.Add(Format(jumlah, ""))

            LItem = Nothing
         
        End If

    End Sub

    ''' <summary>
    ''' Uses the same row layout as pasca2, but the customer id column is taken from TextBox63
    ''' instead of the response.
    ''' </summary>
    Public Sub pasca()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim mydeserializedObject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)

        fhk.Text = mydeserializedObject.rcx
        fhd.Text = mydeserializedObject.rcm

        Dim LItem As New ListViewItem
        If (fhk.Text = "1") Then
            fnh.Text = mydeserializedObject.admin
            LItem.Text = fqf.Items.Count + 1
            fqf.Items.Add(LItem)
            LItem.SubItems.Add("")
            LItem.SubItems.Add(TextBox63.Text)
            LItem.SubItems.Add(mydeserializedObject.nama)
            fiz.Text = CStr(jo.SelectToken(""))
            LItem.SubItems.Add("-")
            dfss = fiz.Text
            fjb.Text = CStr(jo.SelectToken(""))
            ao = fnh.Text
            dfss = fiz.Text
            jumlah = ao + dfss
            LItem.SubItems.Add(Format(dfss, ""))
            LItem.SubItems.Add(Format(jumlah, ""))

            LItem = Nothing
         
        End If

    End Sub

    ''' <summary>
    ''' When fhk, set by an earlier handler, is not "1", adds a failure row to fqf and clears fmg
    ''' and fmh. The row holds the fez text, the fhd message, an empty reference, and "0" for
    ''' nominal and total.
    ''' </summary>
    Public Sub reverce()
        Try
            ' Parsing here guards the row: if fgq does not hold valid JSON, the empty Catch
            ' swallows the exception and nothing is added.
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)

            If fhk.Text <> "1" Then
                Dim LI As New ListViewItem
                LI.Text = fqf.Items.Count + 1
                fqf.Items.Add(LI)
                LI.SubItems.Add("")
                fmg.Text = ""
                fmh.Text = ""
                LI.SubItems.Add(fez.Text)
                LI.SubItems.Add(fhd.Text) ' MSG
                LI.SubItems.Add("")    'NO REF KOSONG
                LI.SubItems.Add("0")   'NOMINAL KOSONG
                LI.SubItems.Add("0") 'KOSONG
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when ffa is empty and fhk is not "1". It hides fqd, fpp and fqe and re-enables
    ''' fgo. It copies the returned saldo into fig and the main menu's balance label, shows the fhd
    ''' message and clears fgq.
    ''' </summary>
    Public Sub ceq()
        Try
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If (fhk.Text <> "1") Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = mydeserializedObject.saldo
                    menuutama.lblsaldo.Text = fig.Text
                    ' Invoke runs ShowResultMessage through MyDelegate1 on the thread that owns
                    ' the form, whatever thread this handler runs on.
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                    If (fhb.Text <> "") Then
                        fgq.Clear()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Has the same checks and steps as ceq.
    ''' </summary>
    Public Sub cek()
        Try
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If (fhk.Text <> "1") Then
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    fgo.Enabled = True
                    fig.Text = mydeserializedObject.saldo
                    menuutama.lblsaldo.Text = fig.Text
                    Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)
                    fgq.Clear()
                    If (fhb.Text <> "") Then
                        fgq.Clear()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When fhk is not "1", hides fqd, fpp and fqe, appends a failure row to frn and updates the
    ''' balance from saldo. fgq is cleared only when fhb holds text.
    ''' </summary>
    Public Sub cer()
        Try
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If (fhk.Text <> "1") Then
                fqd.Visible = False
                fpp.Visible = False
                fqe.Visible = False
                Dim LI As New ListViewItem
                ' The row has 14 cells: row number, blank, fez text, empty reference, eight "0"
                ' columns, then the fhd message twice.
                LI.Text = frn.Items.Count + 1
                frn.Items.Add(LI)
                LI.SubItems.Add("")
                LI.SubItems.Add(fez.Text)
                LI.SubItems.Add("")    'NO REF KOSONG
                LI.SubItems.Add("0")   'NOMINAL KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add("0") 'KOSONG
                LI.SubItems.Add(fhd.Text)
                LI.SubItems.Add(fhd.Text)

                ' SubItems(0) is the item's own text cell, so the row number is drawn in red to
                ' mark the failure.
                LI.SubItems(0).ForeColor = Color.Red
                fig.Text = mydeserializedObject.saldo
                menuutama.lblsaldo.Text = fig.Text
                If (fhb.Text <> "") Then
                    fgq.Clear()
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When rc is "00", adds a paid row to fhl and refreshes the balance from saldo. Any exception,
    ''' including one from the lines below, is swallowed, and whatever was already done stays in
    ''' place.
    ''' </summary>
    Public Sub bayarnontaglis()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Try
            ' frn.Items(0) throws when frn is empty, and the Catch absorbs it, so the handler does
            ' nothing unless frn has at least one row.
            frn.Select()
            frn.Items(0).Selected = True
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim LItem As New ListViewItem

            fhk.Text = mydeserializedObject.rc
            fhd.Text = mydeserializedObject.rcm
            If fhk.Text = "00" Then
                ' The item's own text is never set, so fhl's first column stays empty and the data
                ' starts in the subitems.
                fhl.Items.Add(LItem)
                LItem.SubItems.Add(CStr(jo.SelectToken("nomorref")))
                LItem.SubItems.Add(CStr(jo.SelectToken("idpel")))
                LItem.SubItems.Add(CStr(jo.SelectToken("nama")))
                LItem.SubItems.Add(CStr(jo.SelectToken("man")))
                LItem.SubItems.Add(CStr(jo.SelectToken("tarif")))
                LItem.SubItems.Add(CStr(jo.SelectToken("daya")))
                ' The period column joins fjm and fjl with a dash, e.g. "01" and "03" give
                ' "01-03".
                LItem.SubItems.Add(fjm.Text & "-" & fjl.Text)
                LItem.SubItems.Add(CStr(jo.SelectToken("nominal")))
                fiz.Text = CStr(jo.SelectToken("nominal"))
                ' fnh still holds the admin fee written by an earlier pasca or telkom handler. If
                ' it is empty or not numeric, the conversion throws after the row was added with
                ' only its first columns, and the balance is not updated.
                ao = fnh.Text
                dfss = fiz.Text
                jumlah = ao + dfss
                ' The Double is added as text with no format, so 102500 shows as "102500".
                LItem.SubItems.Add(jumlah)
                LItem.SubItems.Add(mydeserializedObject.jamtrx)
                LItem.SubItems.Add(mydeserializedObject.tgl_trx)
                LItem.SubItems.Add(mydeserializedObject.nama_trx)
                fhk.Text = mydeserializedObject.rc
                fhd.Text = mydeserializedObject.rcm
                LItem = Nothing
                fig.Text = mydeserializedObject.saldo
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as bayarnontaglis, but idpel, nama and nominal come from the typed
    ''' object. The fourth column holds nama_trx where the other handler puts the man token.
    ''' </summary>
    Public Sub bayarnontaglis2()
        Dim dfss As Double
        Dim ao As Double
        Dim jumlah As Double
        Try
            frn.Select()
            frn.Items(0).Selected = True
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim mydeserializedObject As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(fgq.Text)
            Dim LItem As New ListViewItem

            fhk.Text = mydeserializedObject.rc
            fhd.Text = mydeserializedObject.rcm
            If fhk.Text = "00" Then
                fhl.Items.Add(LItem)
                LItem.SubItems.Add(CStr(jo.SelectToken("nomorref")))
                LItem.SubItems.Add(mydeserializedObject.idpel)
                LItem.SubItems.Add(mydeserializedObject.nama)
                LItem.SubItems.Add(mydeserializedObject.nama_trx)
                LItem.SubItems.Add(CStr(jo.SelectToken("tarif")))
                LItem.SubItems.Add(CStr(jo.SelectToken("daya")))
                LItem.SubItems.Add(fjm.Text & "-" & fjl.Text)
                LItem.SubItems.Add(mydeserializedObject.nominal)
                fiz.Text = mydeserializedObject.nominal
                ao = fnh.Text
                dfss = fiz.Text
                jumlah = ao + dfss
                LItem.SubItems.Add(jumlah)
                LItem.SubItems.Add(mydeserializedObject.jamtrx)
                LItem.SubItems.Add(mydeserializedObject.tgl_trx)
                LItem.SubItems.Add(mydeserializedObject.nama_trx)
                fhk.Text = mydeserializedObject.rc
                fhd.Text = mydeserializedObject.rcm
                LItem = Nothing
                fig.Text = mydeserializedObject.saldo
                menuutama.lblsaldo.Text = fig.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class

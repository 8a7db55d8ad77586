' Turns a JSON reply held in the ers text box into rows of two list views and into amounts shown
' in other controls. Each row handler parses ers.Text twice. The JObject reads numbered keys, and
' the typed object reads named fields. Each handler then copies rcx into esm and rcm into esf. A
' row is built only when esm reads "1". MB44 and BB44_1 read esm without setting it, so they act
' on the value left by an earlier handler call. The handlers share the controls eyj, eub, eud and
' euf as scratch storage for the amounts they add up.
Imports System.Data.SqlClient
Imports System.String
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a row in fco from numbered keys of the reply and puts keys "4" and "04" into fcv and
    ''' fcu. There is no Try block, so a malformed reply or a non-numeric amount raises an exception
    ''' to the caller.
    ''' </summary>
    Sub xx713_1buga()
        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        
        Dim lvi5 As New ListViewItem

        ' Any value other than "1" leaves the lists and amount boxes untouched, although esm and
        ' esf have already been updated.
        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            ' The row number is counted before the Add, so it is one-based. With three rows
            ' already present, the new row reads 4.
            lvi5.Text = fco.Items.Count + 1
            ' The item joins the list before its columns are filled. The list holds the same
            ' object, so the later SubItems.Add calls still show up in it.
            fco.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(rx.SelectToken("1"))
            fcv.Text = rx.SelectToken("4")
            fcu.Text = rx.SelectToken("04")
            lvi5.SubItems.Add(rx.SelectToken("9"))
            eub.Text = rx.SelectToken("9")
            lvi5.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = rx.SelectToken("64")
            ' Both texts are converted to Double implicitly using the current culture, and empty
            ' or non-numeric text throws. Example: admin "2500" and key "9" holding "100000" give
            ' saldoakhir 102500.
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            ' The currency-formatted columns come first for display and the raw values follow. euf
            ' keeps the total as text.
            lvi5.SubItems.Add(FormatCurrency(nom))
            lvi5.SubItems.Add(FormatCurrency(saldoakhir))

            lvi5.SubItems.Add(eub.Text)
            lvi5.SubItems.Add(nom)
            lvi5.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            lvi5.SubItems.Add(rx.SelectToken("115"))
            lvi5.SubItems.Add(rx.SelectToken("50"))
            lvi5.SubItems.Add("T: " & eud.Text)
            lvi5.SubItems.Add(euc.Text)

            ' This clears only the local reference, and the item remains in fco.
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Uses the same column layout as xx713_1buga. The id, name, amount and period come from the
    ''' typed idpel, nama, nominal and bulan fields instead of numbered keys.
    ''' </summary>
    Sub xxjsoncekpln() 'cek pln POSTPAID
        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fco.Items.Count + 1
            fco.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(jsonobject.idpel)
            lvi5.SubItems.Add(jsonobject.nama)
          
            eub.Text = jsonobject.nominal
            lvi5.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = jsonobject.bulan
        
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(FormatCurrency(nom))
            lvi5.SubItems.Add(FormatCurrency(saldoakhir))

            lvi5.SubItems.Add(eub.Text)
            lvi5.SubItems.Add(nom)
            lvi5.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            lvi5.SubItems.Add(rx.SelectToken("115"))
            lvi5.SubItems.Add(rx.SelectToken("50"))
            lvi5.SubItems.Add("T: " & eud.Text)
            lvi5.SubItems.Add(euc.Text)

            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Builds the same row as xx713_1buga, except that column three takes key "03" and fcv and fcu
    ''' are left unchanged.
    ''' </summary>
    Sub xx51_1bagas_json() 'PLN PREPAID
        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fco.Items.Count + 1
            fco.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(rx.SelectToken("1"))
            lvi5.SubItems.Add(rx.SelectToken("03"))
            eub.Text = rx.SelectToken("9")
            lvi5.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = rx.SelectToken("64")
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(FormatCurrency(nom))
            lvi5.SubItems.Add(FormatCurrency(saldoakhir))

            lvi5.SubItems.Add(eub.Text)
            lvi5.SubItems.Add(nom)
            lvi5.SubItems.Add(saldoakhir)
            euf.Text = saldoakhir
            lvi5.SubItems.Add(rx.SelectToken("115"))
            lvi5.SubItems.Add(rx.SelectToken("50"))
            lvi5.SubItems.Add("T: " & eud.Text)
            lvi5.SubItems.Add(euc.Text)

            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Writes a shorter seven-column row to fbg instead of fco. A "-" placeholder replaces the
    ''' currency column, and the amounts use Format, which gives the plain number string without a
    ''' currency symbol.
    ''' </summary>
    Sub xx51_1bagas_jsonindihome() 'indihome
        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(jsonobject.idpel)
            lvi5.SubItems.Add(jsonobject.nama)
            eub.Text = jsonobject.nominal
            lvi5.SubItems.Add("-")
            admi = eub.Text
            eud.Text = jsonobject.bulan
            nom = eyj.Text
            admi = eub.Text
            ' Example: admin "0" and nominal "150000" give 150000 in both amount columns.
            saldoakhir = nom + admi
            lvi5.SubItems.Add(Format(admi))
            lvi5.SubItems.Add(Format(saldoakhir))
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Builds the same shorter fbg row as the indihome handler, but the id, name and amount come
    ''' from keys "1", "03" and "9".
    ''' </summary>
    Sub xx51_1bagas_jsonmatchbox_lama() 'maychbox
        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(rx.SelectToken("1"))
            lvi5.SubItems.Add(rx.SelectToken("03"))
            eub.Text = rx.SelectToken("9")
            lvi5.SubItems.Add("-")
            admi = eub.Text
            eud.Text = rx.SelectToken("64")
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(Format(admi))
            lvi5.SubItems.Add(Format(saldoakhir))
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Has a body identical to xx51_1bagas_jsonmatchbox_lama, so a change to one does not reach the
    ''' other.
    ''' </summary>
    Sub xx51_1bagas_jsonmatchbox() 'maychbox

        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(rx.SelectToken("1"))
            lvi5.SubItems.Add(rx.SelectToken("03"))
            eub.Text = rx.SelectToken("9")
            lvi5.SubItems.Add("-")
            admi = eub.Text
            eud.Text = rx.SelectToken("64")
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(Format(admi))
            lvi5.SubItems.Add(Format(saldoakhir))
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Has a body identical to xx51_1bagas_jsonmatchbox.
    ''' </summary>
    Sub XX52_1bagas_jsonmatchbox() 'tv and isafiber

        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvi5)

            lvi5.SubItems.Add("0310")
            lvi5.SubItems.Add(rx.SelectToken("1"))
            lvi5.SubItems.Add(rx.SelectToken("03"))
            eub.Text = rx.SelectToken("9")
            lvi5.SubItems.Add("-")
            admi = eub.Text
            eud.Text = rx.SelectToken("64")
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(Format(admi))
            lvi5.SubItems.Add(Format(saldoakhir))
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' Builds a row like the other fbg rows, but the id column takes whatever fcy currently holds
    ''' and the name comes from nama.
    ''' </summary>
    Sub bgj()

        Dim saldoakhir As Double
        Dim nom As Double
        Dim admi As Double
        Dim rx As JObject = JObject.Parse(ers.Text)
        Dim jsonobject As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = jsonobject.rcx
        esf.Text = jsonobject.rcm
        Dim lvi5 As New ListViewItem

        If esm.Text = "1" Then
            eyj.Text = jsonobject.admin
            lvi5.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvi5)

            lvi5.SubItems.Add("")
            lvi5.SubItems.Add(fcy.Text)
            lvi5.SubItems.Add(jsonobject.nama)
            eub.Text = rx.SelectToken("")
            lvi5.SubItems.Add("-")
            admi = eub.Text
            eud.Text = rx.SelectToken("")
            nom = eyj.Text
            admi = eub.Text
            saldoakhir = nom + admi
            lvi5.SubItems.Add(Format(admi))
            lvi5.SubItems.Add(Format(saldoakhir))
            lvi5 = Nothing

        End If


    End Sub
    ''' <summary>
    ''' When esm does not read "1", adds a zero-amount row to fbg with eqb as the id and the esf
    ''' message as the name, and sets exi and exj. Parsing runs first, so unparsable text jumps to
    ''' the empty Catch and no row is added.
    ''' </summary>
    Sub MB44() 'cek saldo from server/aoreply
        ' Any exception is swallowed, so callers get no signal of failure.
        Try
            Dim tx As JObject = JObject.Parse(ers.Text)
            Dim jsonobject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If esm.Text = "1" Then
            Else
                Dim lis6saldo As New ListViewItem
                lis6saldo.Text = fbg.Items.Count + 1
                fbg.Items.Add(lis6saldo)

                lis6saldo.SubItems.Add("0310")
                exi.Text = "33"
                exj.Text = "08"
                lis6saldo.SubItems.Add(eqb.Text)
                lis6saldo.SubItems.Add(esf.Text)
                lis6saldo.SubItems.Add("-")
                lis6saldo.SubItems.Add("0")
                lis6saldo.SubItems.Add("0")
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when eqc is empty and esm does not read "1"; otherwise nothing on the form
    ''' changes.
    ''' </summary>
    Sub BB44_1() 'cek saldo to menutama
        Try
            Dim tx As JObject = JObject.Parse(ers.Text)
            Dim jsonobject As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If eqc.Text = "" Then

                If esm.Text = "1" Then
                Else
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True

                    ' Copies the saldo field to eti and then to lblsaldo on the default instance
                    ' of menuutama, so the main menu shows the same balance.
                    eti.Text = jsonobject.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text
                    ' Me.Invoke runs ShowResultMessage with esf's text on the form's UI thread and
                    ' waits for it to finish before ers is cleared.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ' Clearing ers leaves no reply text for a later handler to parse again.
                    ers.Clear()

                   

                    If esd.Text = "" Then
                    Else
                        ers.Clear()

                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class

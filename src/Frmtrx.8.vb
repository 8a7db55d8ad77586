' Turns a JSON response held in the ers text box into screen state for a payment form. The three
' isi_data_ methods read it as JSON_cekplnpospsy, copy rc and rcm into esm and esf, and when rc is
' "1" update the balance and server date on menuutama and add one row to the fco list with the
' nominal, a fee and their total. babang, baleg1 and beb have identical bodies: they read it as
' JSON_resulsaldo and, on the states they test, reset the form and report esf.Text through
' ShowResultMessage. They read the esm set by an isi_data_ method, so that method must run first
' on the same ers text. Any exception ends a method with no message, and changes made before it
' stay.
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Security.Cryptography

Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json


Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one fco row from ers.Text, read twice: as a JObject for token lookups and as a typed
    ''' JSON_cekplnpospsy for named fields.
    ''' </summary>
    Public Sub isi_data_golongan()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim jsonString = ers.Text

            Dim re As JSON_cekplnpospsy

            re = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

            ' Every later step tests esm against "1". babang, baleg1 and beb read esm and esf
            ' again, so these two lines run even when the row is not added.
            esm.Text = re.rc
            esf.Text = re.rcm

            Dim data As New ListViewItem

            Dim a, b, c, g, h, uang As Double

            If esm.Text = "1" Then
                fdd.Text = re.admin
                ' The balance and server date go straight onto the menuutama form, so that form
                ' shows the new values even if a later step fails.
                My.Forms.menuutama.lblsaldo.Text = re.saldo
                My.Forms.menuutama.tooltglserver2.Text = re.tanggalserver
                ' The row number is the current item count plus one, so rows are numbered 1, 2, 3
                ' in the order they are added.
                data.Text = fco.Items.Count + 1
                ' The item is added before its subitems are filled. The list holds the same
                ' object, so the subitems added later still appear in the row.
                fco.Items.Add(data)
                data.SubItems.Add("")
                data.SubItems.Add(result.SelectToken("").SelectToken("").SelectToken(""))
                data.SubItems.Add(result.SelectToken("").SelectToken("").SelectToken(""))
                eub.Text = re.nominal

                ' FormatCurrency formats with the current culture's currency settings. The same
                ' value is added unformatted further on.
                data.SubItems.Add(FormatCurrency(eub.Text))

                eud.Text = (result.SelectToken("").SelectToken("").SelectToken(""))
                exk.Text = result.SelectToken("").SelectToken("").SelectToken("")

                g = ""
                h = ""
                uang = g / h

                ' Option Strict Off lets the text of fdd and eub be converted to Double
                ' implicitly. Text that is not numeric throws, and the catch block absorbs it.
                a = fdd.Text * uang
                b = eub.Text

                ' The total is the fee plus the nominal. For example, a fee of 2500 and a nominal
                ' of 100000 give 102500.
                c = a + b

                ' The formatted fee and total come first, followed by the raw nominal, fee and
                ' total, so columns appear in this fixed order.
                data.SubItems.Add(FormatCurrency(a))
                data.SubItems.Add(FormatCurrency(c))

                data.SubItems.Add(eub.Text)
                data.SubItems.Add(a)
                data.SubItems.Add(c)

                ' euf keeps the raw total for use outside this method.
                euf.Text = c

                fcc.Text = result.SelectToken("").SelectToken("").SelectToken("").SelectToken("").SelectToken("")
                ewx.Text = (result.SelectToken("").SelectToken("").SelectToken("").SelectToken(""))

                data.SubItems.Add(result.SelectToken("").SelectToken("").SelectToken(""))
                data.SubItems.Add(result.SelectToken("").SelectToken("").SelectToken(""))

                ' This column joins eqc, fcc and ewx into one text.
                data.SubItems.Add(eqc.Text & "" & fcc.Text & "" & ewx.Text)

                data.SubItems.Add(result.SelectToken("").SelectToken("").SelectToken(""))

                data.SubItems.Add(eqc.Text)
                data.SubItems.Add(uang.ToString)
                data.SubItems.Add(exi.Text)
                data.SubItems.Add(exj.Text)

                ' Clearing the local variable does not remove the item from fco. The list still
                ' holds the row.
                data = Nothing

                ' Once the row is complete, the balance is written again from eti, which shows
                ' re.saldo.
                eti.Text = re.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as isi_data_golongan, but it looks up tokens one level deep and keeps
    ''' the fee in eyk instead of fdd.
    ''' </summary>
    Public Sub isi_data_pln_pasca()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim jsonString = ers.Text

            Dim re As JSON_cekplnpospsy

            re = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

            esm.Text = re.rc
            esf.Text = re.rcm

            Dim data As New ListViewItem

            Dim a, b, c, d, e, uang As Double

            ' If rc is not "1", only esm and esf change, and nothing is added to fco.
            If esm.Text = "1" Then
                eyk.Text = re.admin

                My.Forms.menuutama.lblsaldo.Text = re.saldo
                My.Forms.menuutama.tooltglserver2.Text = re.tanggalserver

                data.Text = fco.Items.Count + 1
                fco.Items.Add(data)
                data.SubItems.Add("")
                data.SubItems.Add(result.SelectToken(""))
                data.SubItems.Add(result.SelectToken(""))
                eub.Text = re.nominal

                data.SubItems.Add(FormatCurrency(eub.Text))

                eud.Text = (result.SelectToken(""))
                exk.Text = ("")

                a = ""
                b = ""
                uang = a / b

                ' The fee times uang gives c, and e is c plus the nominal.
                c = eyk.Text * uang
                d = eub.Text

                e = c + d

                data.SubItems.Add(FormatCurrency(c))
                data.SubItems.Add(FormatCurrency(e))

                data.SubItems.Add(eub.Text)
                data.SubItems.Add(c)
                data.SubItems.Add(e)

                euf.Text = e

                fcc.Text = result.SelectToken("")
                ewx.Text = (result.SelectToken(""))

                data.SubItems.Add(result.SelectToken(""))
                data.SubItems.Add(result.SelectToken(""))

                ' Unlike the other two isi_data_ methods, this column joins eqc, ewx and uang
                ' instead of fcc.
                data.SubItems.Add(eqc.Text & "" & ewx.Text & "" & uang.ToString & "")

                data.SubItems.Add(result.SelectToken(""))

                data.SubItems.Add(eqc.Text)
                data.SubItems.Add(uang.ToString)
                data.SubItems.Add(exi.Text)
                data.SubItems.Add(exj.Text)

                ' The row stays in fco after this reference is dropped.
                data = Nothing

                eti.Text = re.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as isi_data_pln_pasca, but it stores re.admin in exk and takes the
    ''' rate from re.admin itself.
    ''' </summary>
    Public Sub isi_data_bulanan()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim jsonString = ers.Text

            Dim re As JSON_cekplnpospsy

            re = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

            esm.Text = re.rc
            esf.Text = re.rcm

            Dim data As New ListViewItem

            Dim a, b, c, d, e, uang As Double

            If esm.Text = "1" Then
                eyk.Text = re.admin

                My.Forms.menuutama.lblsaldo.Text = re.saldo
                My.Forms.menuutama.tooltglserver2.Text = re.tanggalserver

                data.Text = fco.Items.Count + 1
                fco.Items.Add(data)
                data.SubItems.Add("")
                data.SubItems.Add(result.SelectToken(""))
                data.SubItems.Add(result.SelectToken(""))
                eub.Text = re.nominal

                data.SubItems.Add(FormatCurrency(eub.Text))

                eud.Text = (result.SelectToken(""))
                exk.Text = re.admin

                ' Both operands are the same admin value, so uang is 1 for any non-zero admin. For
                ' example, an admin of 2500 gives uang 1. If admin is 0, Double division gives NaN
                ' rather than an error.
                a = re.admin
                b = re.admin
                uang = a / b

                ' With uang at 1, c equals the admin value. An admin of 2500 and a nominal of
                ' 100000 give c = 2500 and e = 102500.
                c = exk.Text * uang
                d = eub.Text

                e = c + d

                data.SubItems.Add(FormatCurrency(c))
                data.SubItems.Add(FormatCurrency(e))

                data.SubItems.Add(eub.Text)
                data.SubItems.Add(c)
                data.SubItems.Add(e)

                euf.Text = e

                fcc.Text = result.SelectToken("")
                ewx.Text = (result.SelectToken(""))

                data.SubItems.Add(result.SelectToken(""))
                data.SubItems.Add(result.SelectToken(""))

                data.SubItems.Add(eqc.Text & "" & fcc.Text & "" & ewx.Text)

                data.SubItems.Add(result.SelectToken(""))

                data.SubItems.Add(eqc.Text)
                data.SubItems.Add(uang.ToString)
                data.SubItems.Add(exi.Text)
                data.SubItems.Add(exj.Text)

                data = Nothing

                eti.Text = re.saldo
                My.Forms.menuutama.lblsaldo.Text = eti.Text
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the form after a response that the isi_data_ methods did not turn into a row. It runs
    ''' two independent checks, and each check reads ers.Text again.
    ''' </summary>
    Public Sub babang()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim d2 As JSON_resulsaldo

            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' The first check applies only while eqe is empty and esm is not "1", that is, when
            ' the last isi_data_ call did not add a row.
            If eqe.Text = "" Then
                If esm.Text <> "1" Then
                    ' Hiding fbe, faq and fbf and enabling erq puts the form back into a state
                    ' where erq can be used again.
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    ' The balance comes from JSON_resulsaldo, not from JSON_cekplnpospsy, and it
                    ' is copied to menuutama through eti.
                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    ' Invoke runs ShowResultMessage synchronously on the thread that owns the
                    ' form, passing esf.Text as its only argument.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ' Clearing ers here means the second check reads whatever ers holds
                    ' afterwards.
                    ers.Clear()
                End If
            End If

            ' The text is read again because the first check may have cleared ers.
            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' The second check runs when eqc is empty and eub is exactly "0", whatever the value
            ' of esm.
            If eqc.Text = "" Then
                If eub.Text = "0" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ers.Clear()

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Has the same body and checks as babang.
    ''' </summary>
    Public Sub baleg1()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim d2 As JSON_resulsaldo

            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If eqe.Text = "" Then
                If esm.Text <> "1" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ers.Clear()
                End If
            End If

            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If eqc.Text = "" Then
                If eub.Text = "0" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ers.Clear()

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Has the same body and checks as babang and baleg1.
    ''' </summary>
    Public Sub beb()
        Try
            Dim result As JObject = JObject.Parse(ers.Text)
            Dim d2 As JSON_resulsaldo

            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If eqe.Text = "" Then
                If esm.Text <> "1" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ers.Clear()
                End If
            End If

            d2 = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If eqc.Text = "" Then
                If eub.Text = "0" Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False

                    erq.Enabled = True

                    eti.Text = d2.saldo
                    My.Forms.menuutama.lblsaldo.Text = eti.Text

                    Dim pokok_data() As Object = {esf.Text}

                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), pokok_data)

                    ers.Clear()

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
End Class

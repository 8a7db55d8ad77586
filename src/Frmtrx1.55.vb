' Turns a JSON reply held in the fgq text box into rows on the form's list views. Four inquiry
' routines each parse that text twice: once as a JObject for token lookups and once into
' JSON_cekplnpospsy. Each copies the code and message into fhk and fhd and, only when the code
' matches a fixed value, appends a numbered row to fqf whose total is the nominal times the admin
' rate plus an extra amount that differs per routine. The two failure routines read fhk as an
' inquiry routine left it and add a filler row to fqf when it does not match. The payment routines
' parse into JSON_resulsaldo, add a detail row to fhl on success and push the new balance to fig
' and menuutama.lblsaldo.
Imports System.Text

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Imports System.Media


Imports System.Windows.Forms

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds an inquiry row whose admin amount is read from a JSON token and shown with
    ''' FormatCurrency, which uses the current culture's currency settings.
    ''' </summary>
    Sub ShowInquiryWithCurrency()
        Dim jsonResult As String = Me.fgq.Text
        ' The same text is parsed twice: obj serves path lookups through SelectToken, and rc gives
        ' typed fields. Malformed JSON throws here, and since this routine has no Try the
        ' exception goes to the caller.
        Dim obj As JObject = JObject.Parse(jsonResult)
        Dim rc As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim x As New ListViewItem

        ' fhk and fhd are written before the check, so later routines such as ShowFailedInquiry
        ' can read the code and message even when no row is added.
        fhk.Text = rc.rcx

        fhd.Text = rc.rcm

        ' Compares the response code with a fixed decoded constant; any other code leaves fqf
        ' untouched and only fhk and fhd change.
        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fhg.Text = rc.admin

            ' Row numbers are one past the current count, so with three rows already present the
            ' new row shows 4.
            x.Text = CStr(Me.fqf.Items.Count() + 1)
            ' The item is added before its subitems; because the list holds this same object,
            ' subitems appended afterwards still appear in the row.
            Me.fqf.Items.Add(x)

            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            fiz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            x.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fgz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Joins fha and fgz with a fixed separator and suffix, overwriting the raw value fgz
            ' was just given.
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' CDbl follows the current culture and throws on non-numeric text, which ends the
            ' routine after the row was already added with only some of its columns.
            Dim b_nominal As Double = CDbl(Me.fja.Text)
            Dim b_distadmin As Double = CDbl(Me.fhg.Text)
            Dim b_admin As Double = CDbl(Me.fiz.Text)
            ' Worked example: nominal 2 and admin rate 1500 give b_bayar 3000; with fiz at 2500
            ' the total is 5500.
            Dim b_bayar As Double = b_nominal * b_distadmin
            Dim b_total As Double = b_bayar + b_admin
            x.SubItems.Add(FormatCurrency(b_bayar))
            x.SubItems.Add(FormatCurrency(b_total))

            ' Clearing x only drops the local reference; the row stays in fqf.
            x = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Same flow as ShowInquiryWithCurrency, except fiz comes from rc.nominal rather than a JSON
    ''' token, and the last three columns are fjb, the admin amount and the total, each formatted
    ''' with a fixed pattern.
    ''' </summary>
    Sub ShowInquiryWithNominal()
        Dim jsonResult As String = Me.fgq.Text
        Dim obj As JObject = JObject.Parse(jsonResult)
        Dim rc As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim x As New ListViewItem

        fhk.Text = rc.rcx

        fhd.Text = rc.rcm

        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fhg.Text = rc.admin

            x.Text = CStr(Me.fqf.Items.Count() + 1)
            Me.fqf.Items.Add(x)

            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            ' fiz feeds b_admin, so the total adds rc.nominal to the nominal times the admin rate.
            fiz.Text = rc.nominal
            fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fgz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            Dim b_nominal As Double = CDbl(Me.fja.Text)
            Dim b_distadmin As Double = CDbl(Me.fhg.Text)
            Dim b_admin As Double = CDbl(Me.fiz.Text)
            Dim b_bayar As Double = b_nominal * b_distadmin
            Dim b_total As Double = b_bayar + b_admin
            x.SubItems.Add(fjb.Text)
            ' Format with a pattern string renders the number by that pattern and the current
            ' culture, unlike the FormatCurrency call used by ShowInquiryWithCurrency.
            x.SubItems.Add(Format(b_admin, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            x.SubItems.Add(Format(b_total, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            x = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Variant where the extra amount is an outstanding balance computed from two JSON numbers, and
    ''' the name column comes from rc.nama.
    ''' </summary>
    Sub ShowInquiryWithOutstanding()
        Dim jsonResult As String = Me.fgq.Text
        Dim obj As JObject = JObject.Parse(jsonResult)
        Dim rc As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim x As New ListViewItem

        fhk.Text = rc.rcx

        fhd.Text = rc.rcm

        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fhg.Text = rc.admin

            x.Text = CStr(Me.fqf.Items.Count() + 1)
            Me.fqf.Items.Add(x)

            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            x.SubItems.Add(rc.nama)

            Dim telerstan, belum_bayar, sudah_bayar As Double
            ' A missing or non-numeric token makes this conversion throw, ending the routine with
            ' a partly filled row already in fqf.
            telerstan = CDbl(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            sudah_bayar = CDbl(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' belum_bayar is the second figure minus the first: 150000 against 100000 gives 50000,
            ' and a smaller second figure gives a negative amount.
            belum_bayar = sudah_bayar - telerstan

            fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fgz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fjb.Text = rc.bulan
            fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fja.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            Dim b_nominal As Double = CDbl(Me.fja.Text)
            Dim b_distadmin As Double = CDbl(Me.fhg.Text)
            ' Example: with nominal 1, admin rate 2500 and belum_bayar 50000, b_total is 2500 plus
            ' 50000, so 52500.
            Dim b_admin As Double = belum_bayar
            Dim b_bayar As Double = b_nominal * b_distadmin
            Dim b_total As Double = b_bayar + b_admin
            x.SubItems.Add(fjb.Text)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(Format(b_total, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            x = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Variant where the extra amount is rc.nominal converted to Double, and fgz takes fha alone,
    ''' without the separator join the other routines use.
    ''' </summary>
    Sub ShowInquiryWithPaidAmount()
        Dim jsonResult As String = Me.fgq.Text
        Dim obj As JObject = JObject.Parse(jsonResult)
        Dim rc As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        Dim x As New ListViewItem

        fhk.Text = rc.rcx

        fhd.Text = rc.rcm

        If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Me.fhg.Text = rc.admin

            x.Text = CStr(Me.fqf.Items.Count() + 1)
            Me.fqf.Items.Add(x)

            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            x.SubItems.Add(rc.nama)
            Dim terbayar, belum_bayar As Double
            Dim elets As Double
            belum_bayar = CDbl(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' CDbl throws if rc.nominal is not numeric; the value reaches b_admin through
            ' terbayar.
            elets = CDbl(rc.nominal)
            terbayar = elets

            fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            fjb.Text = rc.bulan
            fgz.Text = fha.Text
            fja.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            Dim b_nominal As Double = CDbl(Me.fja.Text)
            Dim b_distadmin As Double = CDbl(Me.fhg.Text)
            Dim b_admin As Double = terbayar
            Dim b_bayar As Double = b_nominal * b_distadmin
            ' Example: nominal 3, admin rate 2000 and rc.nominal 45000 give 6000 plus 45000, so
            ' 51000.
            Dim b_total As Double = b_bayar + b_admin
            x.SubItems.Add(fjb.Text)
            x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            x.SubItems.Add(Format(b_total, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            x = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Adds a filler row to fqf when the code that an earlier inquiry routine left in fhk does not
    ''' match the success constant. It must run after that routine, because it never sets fhk
    ''' itself.
    ''' </summary>
    Sub ShowFailedInquiry()
        Try
            Dim jsonResult As String = Me.fgq.Text
            ' Parsing still runs first, so invalid JSON in fgq throws and the empty Catch skips
            ' the row without any message.
            Dim obj As JObject = JObject.Parse(jsonResult)
            Dim rc As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            ' The success branch is empty; only the failure branch does work.
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Else
                Dim x As New ListViewItem
                x.Text = CStr(Me.fqf.Items.Count() + 1)
                Me.fqf.Items.Add(x)
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' fmg and fmh are reset to fixed values whenever a failure row is added.
                fmg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fmh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                x.SubItems.Add(fez.Text)
                ' The message from fhd goes in the third column here; ShowFailedInquiryMessageLast
                ' puts it in the fourth.
                x.SubItems.Add(fhd.Text)
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The last two columns get the same fixed text and fill the two positions where
                ' success rows carry amounts.
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))


            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Identical to ShowFailedInquiry except that the message and a fixed value swap columns, so
    ''' fhd lands in the fourth column.
    ''' </summary>
    Sub ShowFailedInquiryMessageLast()
        Try
            Dim jsonResult As String = Me.fgq.Text
            Dim obj As JObject = JObject.Parse(jsonResult)
            Dim rc As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            Else
                Dim x As New ListViewItem
                x.Text = CStr(Me.fqf.Items.Count() + 1)
                Me.fqf.Items.Add(x)
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fmg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fmh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                x.SubItems.Add(fez.Text)
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                x.SubItems.Add(fhd.Text)
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                x.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))


            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handles a payment reply: it focuses frn and selects its first item, then on a matching rc.rc
    ''' code adds a detail row to fhl and updates the balance shown here and on menuutama.
    ''' </summary>
    Sub ShowPaymentResult()
        Try
            frn.Select()
            ' Items(0) throws when frn is empty; the Catch then shows a message box and nothing
            ' else in the routine runs.
            frn.Items(0).Selected = True

            Dim jsonResult As String = Me.fgq.Text
            Dim obj As JObject = JObject.Parse(jsonResult)
            Dim rc As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            Dim x As New ListViewItem
            ' Unlike the inquiry routines, the code comes from rc.rc and is compared with a
            ' different constant.
            fhk.Text = rc.rc
            fhd.Text = rc.rcm
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' x is never given Text, so the row's data starts at the first subitem; the row
                ' also carries no number.
                fhl.Items.Add(x)
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fgz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' Joins fha and fgz with the same separator and suffix as the inquiry routines;
                ' the joined text becomes the fifth column.
                fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

                x.SubItems.Add(fgz.Text)
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                ' The last four columns come from typed fields of JSON_resulsaldo rather than from
                ' token lookups.
                x.SubItems.Add(rc.denom)
                x.SubItems.Add(rc.admin)
                x.SubItems.Add(rc.jumlah)
                x.SubItems.Add(rc.jamtrx)
                x = Nothing

                ' The balance is mirrored to menuutama.lblsaldo so the main menu shows it too;
                ' this happens only on a matching code.
                fig.Text = rc.saldo
                menuutama.lblsaldo.Text = fig.Text
            End If

        Catch ex As Exception
            ' Any failure, including invalid JSON or an empty frn, is shown in a message box
            ' instead of reaching the caller.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same steps as ShowPaymentResult, with the same columns in the same order.
    ''' </summary>
    Sub ShowPaymentResult2()
        Try
            frn.Select()
            frn.Items(0).Selected = True

            Dim jsonResult As String = Me.fgq.Text
            Dim obj As JObject = JObject.Parse(jsonResult)
            Dim rc As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            Dim x As New ListViewItem
            fhk.Text = rc.rc
            fhd.Text = rc.rcm
            If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                fhl.Items.Add(x)
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                fha.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fgz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fgz.Text = fha.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & fgz.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

                x.SubItems.Add(fgz.Text)
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
                x.SubItems.Add(rc.denom)
                x.SubItems.Add(rc.admin)
                x.SubItems.Add(rc.jumlah)
                x.SubItems.Add(rc.jamtrx)
                x = Nothing

                fig.Text = rc.saldo
                menuutama.lblsaldo.Text = fig.Text
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

End Class

' Turns the JSON reply held in ers into a numbered row in the ListView fco and into values in the
' form's text boxes, for PLN prepaid, branch and inquiry replies. Each method parses ers.Text
' twice: as a JObject for path lookups and as a JSON_cekplnpospsy for named fields. It copies rc
' and rcm into esm and esf, and does the rest only when esm equals one encoded status constant.
' The row's columns depend on the order of the SubItems.Add calls, and several text boxes hold
' intermediate numbers that later lines read back, so the steps must keep their order.
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one fco row from a successful prepaid reply and updates the balance on the main menu.
    ''' Bad JSON throws from JObject.Parse before any control changes.
    ''' </summary>
    Sub ShowPlnPrepaidResult()

        'PULSA PLN
        Dim SelectFromWholeJson As JObject = JObject.Parse(ers.Text)
        ' The same text is also read into a typed object, so rc, rcm, admin, saldo and
        ' tanggalserver come from named fields while other values come from SelectToken paths.
        Dim r As JSON_cekplnpospsy
        r = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        ' esm and esf are written before the status check, so the code and message show even when
        ' no row is added.
        esm.Text = r.rc
        esf.Text = r.rcm

        'PULSA PLN KE CABANG
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ' The lines below run only when esm matched the constant. Otherwise the method ends
            ' with no row, and both balance and server date stay unchanged.
            eyj.Text = r.admin
            My.dui.menuutama.lblsaldo.Text = r.saldo
            My.dui.menuutama.tooltglserver2.Text = r.tanggalserver
            Dim lis10 As New ListViewItem
            ' The row number is Count + 1, taken before Add, so the first row is 1. This assumes
            ' rows are never removed from the middle.
            lis10.Text = fco.Items.Count + 1
            ' The item joins fco before its subitems exist. The subitems then fill columns left to
            ' right in the order added.
            fco.Items.Add(lis10)
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            eub.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            exk.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim nil5i As Double   'konversi akhir nominal ke cabang
            ' Both texts are turned into Double by late-bound conversion, so non-numeric text
            ' throws InvalidCastException. For example, 20000 minus 1500 gives nil5i = 18500.
            nil5i = eub.Text - exk.Text
            lis10.SubItems.Add(FormatCurrency(nil5i))
            eud.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim s, s1, s2, s3 As Double
            s1 = exk.Text    'persen
            s2 = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'persen
            ' Because / divides Doubles, a zero s2 gives Infinity or NaN here, not an exception.
            s3 = s1 / s2     'temporary variable

            'hitung komisi sales
            Dim subtot1, subtot34 As Double
            ' Commission is the admin value in eyj times the ratio. For example, eyj 2500 and s3
            ' 0.4 give s = 1000, and with nil5i 18500, subtot34 = 19500.
            s = eyj.Text * s3
            subtot1 = nil5i
            subtot34 = s + subtot1
            lis10.SubItems.Add(FormatCurrency(s))
            lis10.SubItems.Add(FormatCurrency(subtot34))
            ' The raw values follow the formatted ones, so the row holds both the currency display
            ' form and the unformatted number.
            lis10.SubItems.Add(eub.Text)
            lis10.SubItems.Add(s)
            lis10.SubItems.Add(subtot34)
            ' euf keeps the grand total on the form for use outside this method.
            euf.Text = subtot34
            ' The reply details go into text boxes first because the description string built
            ' below reads them back from there.
            exz.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'no trx
            exq.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'nama
            eyb.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'alamat
            eyc.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JReference1
            eyd.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JReference2
            eye.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JReference3
            eyf.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JTotal_tagihan
            eyg.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JDaya
            ewx.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'JPemakaian_KWH
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''tanggal
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''keterangan
            ' The description joins eqc, exz, exq, eyb and eyc with encoded separators. eyd to eyg
            ' pass through Val, which reads only the leading number and gives 0 for non-numeric
            ' text, then through Format. s3 is added at the end.
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & eqc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & exz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Format(Val(eyd.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) & exq.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Format(Val(eye.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) & eyb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Format(Val(eyf.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) & eyc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & Format(Val(eyg.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & s3.ToString & Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The last three columns are the transaction id from eqc, the product id from exa and
            ' the ratio s3 as text.
            lis10.SubItems.Add(eqc.Text)   ''idtrx
            lis10.SubItems.Add(exa.Text)   'idprd
            lis10.SubItems.Add(s3.ToString)
            ' This clears only the local reference. The row stays in fco.
            lis10 = Nothing
            ' The balance goes to eti and then to the menu label again, so the label ends with
            ' r.saldo either way.
            eti.Text = r.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    ''' <summary>
    ''' A branch version of the prepaid handler. Admin comes from adminca, the nominal comes from
    ''' r.nominal without subtracting exk, and the detail boxes get constants instead of reply
    ''' values.
    ''' </summary>
    Sub ShowPlnPrepaidBranchResult()
        'PULSA PLN
        Dim SelectFromWholeJson As JObject = JObject.Parse(ers.Text)
        Dim r As JSON_cekplnpospsy
        r = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = r.rc
        esf.Text = r.rcm
        'PULSA PLN KE CABANG
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ' eyj holds adminca as the commission base, while the numerator s1 on a later line
            ' comes from r.admin, so the two values come from different fields.
            eyj.Text = r.adminca
            My.dui.menuutama.lblsaldo.Text = r.saldo
            My.dui.menuutama.tooltglserver2.Text = r.tanggalserver
            Dim lis10 As New ListViewItem
            lis10.Text = fco.Items.Count + 1
            fco.Items.Add(lis10)
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            eub.Text = r.nominal
            exk.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim nil5i As Double   'konversi akhir nominal ke cabang
            ' Unlike the prepaid path, nothing is subtracted here, so the branch total is the
            ' nominal plus commission.
            nil5i = eub.Text
            lis10.SubItems.Add(FormatCurrency(nil5i))
            eud.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim s, s1, s2, s3 As Double
            s1 = r.admin   'persen
            s2 = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'persen
            ' With Double division, a zero s2 gives Infinity or NaN here too.
            s3 = s1 / s2     'temporary variable

            'hitung komisi sales
            Dim subtot1, subtot34 As Double
            s = eyj.Text * s3
            subtot1 = nil5i
            subtot34 = s + subtot1
            lis10.SubItems.Add(FormatCurrency(s))
            lis10.SubItems.Add(FormatCurrency(subtot34))
            lis10.SubItems.Add(eub.Text)
            lis10.SubItems.Add(s)
            lis10.SubItems.Add(subtot34)
            euf.Text = subtot34
            exz.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'no trx
            ' The detail boxes are overwritten with constants, so details from an earlier prepaid
            ' reply do not stay on screen.
            exq.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'nama
            eyb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'alamat
            eyc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference1
            eyd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference2
            eye.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference3
            eyf.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JTotal_tagihan
            eyg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JDaya
            ewx.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JPemakaian_KWH
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''tanggal
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''keterangan
            ' This description holds only eqc and exz with encoded separators, not the customer
            ' details built in the prepaid handler.
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & eqc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & exz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))  '''idtpelanggan
            lis10.SubItems.Add(eqc.Text)   ''idtrx
            lis10.SubItems.Add(exa.Text)   'idprd
            lis10.SubItems.Add(s3.ToString)
            lis10 = Nothing
            eti.Text = r.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If
    End Sub
    #If False Then
    ''' <summary>
    ''' A postpaid version of the handler. The ratio s3 is read straight from the reply, and the row
    ''' gets one extra final column.
    ''' </summary>
    Sub ShowPlnPostpaidResult()
        'PLN Pospaid
        Dim SelectFromWholeJson As JObject = JObject.Parse(ers.Text)
        Dim r As JSON_cekplnpospsy
        r = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = r.rc
        esf.Text = r.rcm

        'PULSA PLN KE CABANG
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyj.Text = r.admin
            My.dui.menuutama.lblsaldo.Text = r.saldo
            My.dui.menuutama.tooltglserver2.Text = r.tanggalserver
            Dim lis10 As New ListViewItem
            lis10.Text = fco.Items.Count + 1
            fco.Items.Add(lis10)
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            eub.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            exk.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim nil5i As Double   'konversi akhir nominal ke cabang
            nil5i = eub.Text
            lis10.SubItems.Add(FormatCurrency(nil5i))
            eud.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim s, s1, s2, s3 As Double
            s1 = eyj.Text   'persen
            s2 = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'persen
            ' Here s3 comes from a JSON token converted to Double, not from s1 / s2.
            s3 = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            'hitung komisi sales
            Dim subtot1, subtot34 As Double
            ' The commission uses the reply's ratio. For example, eyj 3000 and s3 0.5 give s =
            ' 1500.
            s = eyj.Text * s3
            subtot1 = nil5i
            subtot34 = s + subtot1
            lis10.SubItems.Add(FormatCurrency(s))
            lis10.SubItems.Add(FormatCurrency(subtot34))
            lis10.SubItems.Add(eub.Text)
            lis10.SubItems.Add(s)
            lis10.SubItems.Add(subtot34)
            euf.Text = subtot34
            exz.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'no trx
            exq.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'nama
            eyb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'alamat
            eyc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference1
            eyd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference2
            eye.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference3
            eyf.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JTotal_tagihan
            eyg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JDaya
            ewx.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JPemakaian_KWH
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''tanggal
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''keterangan
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & eqc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & exz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))  '''idtpelanggan
            lis10.SubItems.Add(eqc.Text)   ''idtrx
            lis10.SubItems.Add(exa.Text)   'idprd
            lis10.SubItems.Add(s3.ToString)
            ' exz is added after the ratio, so these rows have one more column than rows from the
            ' other handlers.
            lis10.SubItems.Add(exz.Text)
            lis10 = Nothing
            eti.Text = r.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If
    End Sub
    #End If
    ''' <summary>
    ''' Fills an fco row from an inquiry reply and records the customer id. It does not update the
    ''' balance or the server date.
    ''' </summary>
    Sub ShowPlnInquiryResult()
        'PULSA PLN
        Dim SelectFromWholeJson As JObject = JObject.Parse(ers.Text)
        Dim r As JSON_cekplnpospsy
        r = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = r.rc
        esf.Text = r.rcm

        'PULSA PLN KE CABANG
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ' As in the branch handler, the commission base is adminca.
            eyj.Text = r.adminca
            Dim lis10 As New ListViewItem
            lis10.Text = fco.Items.Count + 1
            fco.Items.Add(lis10)
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The customer id from r.idpel goes into the row and also into fdj for later use on
            ' the form.
            lis10.SubItems.Add(r.idpel)
            fdj.Text = r.idpel
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' The nominal comes from the typed field. nil5i then converts that text, so a missing
            ' or non-numeric value throws.
            eub.Text = r.nominal
            exk.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim nil5i As Double   'konversi akhir nominal ke cabang
            nil5i = eub.Text
            lis10.SubItems.Add(FormatCurrency(nil5i))
            eud.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim s, s1, s2, s3 As Double
            s1 = r.admin   'persen
            s2 = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'persen
            ' s3 is read straight from the reply. s1 and s2 are still computed but take no part in
            ' the commission.
            s3 = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            'hitung komisi sales
            Dim subtot1, subtot34 As Double
            s = eyj.Text * s3
            subtot1 = nil5i
            subtot34 = s + subtot1
            lis10.SubItems.Add(FormatCurrency(s))
            lis10.SubItems.Add(FormatCurrency(subtot34))
            lis10.SubItems.Add(eub.Text)
            lis10.SubItems.Add(s)
            lis10.SubItems.Add(subtot34)
            euf.Text = subtot34
            exz.Text = SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))  'no trx
            exq.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'nama
            eyb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'alamat
            eyc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference1
            eyd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference2
            eye.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JReference3
            eyf.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JTotal_tagihan
            eyg.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JDaya
            ewx.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'JPemakaian_KWH
            ' fbr is set from the product id in exa. The first matching Case wins, and if none
            ' matches, fbr keeps its earlier text.
            Select Case exa.Text
                Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    fbr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    fbr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    fbr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                Case Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    fbr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            End Select

            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''tanggal
            lis10.SubItems.Add(SelectFromWholeJson.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   ''keterangan
            ' Here the description joins eqc with eud instead of exz, so it carries the value read
            ' from the reply into eud.
            lis10.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & eqc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))  '''idtpelanggan
            lis10.SubItems.Add(eqc.Text)   ''idtrx
            lis10.SubItems.Add(exa.Text)   'idprd
            lis10.SubItems.Add(s3.ToString)
            ' The row stays in fco. Unlike the prepaid handlers, no saldo is written back here.
            lis10 = Nothing

        End If
    End Sub
End Class

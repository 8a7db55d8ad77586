' Two methods apply a JSON server response held in the text box ers to the form. CekSaldo reads it
' as a balance result and, when eqe and esm pass their checks, updates the balance labels, hides
' three controls, enables erq, shows esf through ShowResultMessage and clears ers. cekrespone
' reads the same text as a bill-check result and stores rc and rcm in esm and esf. When rc matches
' a fixed decoded string, it adds one ListView row to fco and fills several fields. CekSaldo's
' check on esm depends on whether cekrespone has already written it.
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Imports renrebex.clsJSONKirim
Imports renrebex.jsonfromlink
Imports System.Dynamic
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Imports System.Net.Sockets

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Every exception is caught and discarded, so a bad or empty response leaves the controls
    ''' unchanged.
    ''' </summary>
    Public Sub CekSaldo()
        Try
            Dim jsonString As String = ers.Text
            ' JObject.Parse throws on text that is not a JSON object, which sends control to the
            ' Catch before anything changes.
            Dim o As JObject = JObject.Parse(jsonString)


            Dim loginDB As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)


            ' The balance is applied only when eqe equals one fixed decoded string and esm, the rc
            ' written by cekrespone, differs from another.
            If eqe.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If esm.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    erq.Enabled = True

                    eti.Text = loginDB.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                    ' Invoke runs ShowResultMessage on the form's UI thread, passing the rcm text
                    ' that cekrespone stored in esf.
                    Me.Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                    ' After clearing, a repeated call parses empty text, which throws into the
                    ' Catch, so one response is applied once.
                    ers.Clear()
                End If
            End If
        Catch ex As Exception
            Dim aaq As Exception = ex
        End Try

    End Sub
    ''' <summary>
    ''' Nothing here catches exceptions, so parse or CDbl failures reach the caller.
    ''' </summary>
    Public Sub cekrespone()

        Dim jsonString As String = ers.Text
        Dim o As JObject = JObject.Parse(jsonString)

        Dim cekpln As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = cekpln.rc
        esf.Text = cekpln.rcm
        Dim lv As New ListViewItem
        ' The row is built only when rc equals this decoded string; otherwise only esm and esf
        ' change.
        If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then

            eyj.Text = cekpln.adminca
            My.dui.menuutama.lblsaldo.Text = cekpln.saldo
            My.dui.menuutama.tooltglserver2.Text = cekpln.tanggalserver
            ' The number is the count before adding, so the first row gets 1; sub-items are
            ' appended in column order.
            lv.Text = fco.Items.Count + 1
            fco.Items.Add(lv)
            lv.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            lv.SubItems.Add(cekpln.idpel)
            fdj.Text = cekpln.idpel
            lv.SubItems.Add(o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            eub.Text = cekpln.nominal
            exk.Text = o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' CDbl throws if the nominal text is not numeric.
            Dim n1 As Double = CDbl(eub.Text)

            lv.SubItems.Add(FormatCurrency(n1))
            eud.Text = o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            Dim n As Double = CDbl(cekpln.admin)
            Dim n3 As Double = CDbl(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            Dim n4 As Double = o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            ' The fee is adminca times the multiplier n4, and the total adds the nominal, e.g.
            ' 2500 × 2 = 5000, plus 100000 gives 105000.
            Dim n2 As Double = CDbl(eyj.Text) * n4

            Dim x1 As Double = CDbl(n1)

            Dim total As Double = n2 + x1
            lv.SubItems.Add(FormatCurrency(n2))

            lv.SubItems.Add(FormatCurrency(total))
            ' Raw numbers follow the formatted columns.
            lv.SubItems.Add(eub.Text)
            lv.SubItems.Add(n2)
            lv.SubItems.Add(total)
            euf.Text = total
            exz.Text = o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

            exq.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eyb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eyc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eyd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eye.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eyf.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            eyg.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ewx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))

            lv.SubItems.Add(o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lv.SubItems.Add(o.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            lv.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eqc.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & eud.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            lv.SubItems.Add(eqc.Text)
            lv.SubItems.Add(exa.Text)
            lv.SubItems.Add(n4.ToString)

            ' Only the local reference is dropped; the item stays in fco.Items.
            lv = Nothing
            eti.Text = cekpln.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub


End Class

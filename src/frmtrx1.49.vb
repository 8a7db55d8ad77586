' Reads a JSON response held in the fgq text box and turns it into either a result window or a row
' in the frn list. Each method parses the same text twice: once as a JObject for lookups by short
' keys, and once into JSON_cekplnpospsy for named fields. Each then copies values into this form's
' text boxes and into a new window, and checks a status code held in fhk to decide whether to go
' on. The first five methods show a tampilplntoken_verlama or tampiltoken1_verlama window; the
' last adds a list row and updates the balance on My.dui.menuutama. fgq must hold the response
' before any call, and the three token methods also need numeric text in foa.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a new tampilplntoken_verlama window from the response and shows it only when key "k"
    ''' is "00". Any exception, such as unparsable JSON or a failed conversion, is caught and
    ''' dropped, so the window is simply not shown and no message appears.
    ''' </summary>
    Public Sub JMQwUJV3LSoKDoBa5XEPFNySiTIz5SmvucEMpTgZhsdGEwAd1Obu2M0wOxNABVys6tP0kplMhf7N9rNmT58Qgs2hM()
        Try
            Dim frmtampilinquirypln_token As New tampilplntoken_verlama
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            ' fhk is set from rcx here but overwritten from key "k" a few lines down, so only "k"
            ' decides the branch below.
            fhk.Text = Params.rcx
            fhd.Text = Params.rcm
            frmtampilinquirypln_token.god.Text = CType(jo.SelectToken("oa"), String)
            frmtampilinquirypln_token.goe.Text = fez.Text
            frmtampilinquirypln_token.gqq.Text = CType(jo.SelectToken("oi"), String)
            fha.Text = CType(jo.SelectToken("v"), String)
            fgz.Text = CType(jo.SelectToken("cn"), String)
            fhk.Text = CType(jo.SelectToken("k"), String)
            ' Joins two values with a space; for example, v "A" and cn "B" give "A B".
            frmtampilinquirypln_token.goc.Text = fha.Text + " " + fgz.Text
            frmtampilinquirypln_token.gqp.Text = CType(jo.SelectToken("i"), String)
            frmtampilinquirypln_token.gqs.Text = "PLN Pasca/Pra Bayar - INQUIRY"
            ' cfh runs before the list items are added and before the window is shown. Any other
            ' code means no window and no message.
            If fhk.Text = "00" Then
                fhg.Text = Params.admin
                txtempname.Text = Params.jamtrx
                frmtampilinquirypln_token.gqr.Text = fhg.Text
                cfh()
                frmtampilinquirypln_token.got.Text = "TOKEN PLN - INQUIRY"
                ' The nine labels are added in a fixed order, so their positions in got are fixed.
                frmtampilinquirypln_token.got.Items.Add("RC:")
                frmtampilinquirypln_token.got.Items.Add("MSG:")
                frmtampilinquirypln_token.got.Items.Add("TOKEN:")
                frmtampilinquirypln_token.got.Items.Add("TGLSERVER:")
                frmtampilinquirypln_token.got.Items.Add("REFF PULSA:")
                frmtampilinquirypln_token.got.Items.Add("NO METER:")
                frmtampilinquirypln_token.got.Items.Add("PRODUK:")
                frmtampilinquirypln_token.got.Items.Add("NOMINAL TOKEN:")
                frmtampilinquirypln_token.got.Items.Add("VA:")
                frmtampilinquirypln_token.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Works like the first method, but reads keys lm, n and lmn for the window and shows it only
    ''' when "k" is "2".
    ''' </summary>
    Public Sub HxrFfYWtkaLgatc3ZNnfMXXj1h5niMd08NcrtHBQLToQCFibwmReeCzkaHdxs8L8wkIWQkaSM63t8GhWyurvuym5N()
        Try
            Dim frmtampilinquirypln_tokenconvert As New tampilplntoken_verlama
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = Params.rcx
            fhd.Text = Params.rcm
            frmtampilinquirypln_tokenconvert.god.Text = CType(jo.SelectToken("lm"), String)
            frmtampilinquirypln_tokenconvert.goe.Text = fez.Text
            frmtampilinquirypln_tokenconvert.gqq.Text = CType(jo.SelectToken("n"), String)
            fhk.Text = CType(jo.SelectToken("k"), String)
            frmtampilinquirypln_tokenconvert.goc.Text = CType(jo.SelectToken("lmn"), String)
            frmtampilinquirypln_tokenconvert.gqp.Text = CType(jo.SelectToken("i"), String)
            frmtampilinquirypln_tokenconvert.gqs.Text = "PLN Pasca Bayar - INQUIRY"
            ' The status test is "2", not "00", so the same response cannot pass both this method
            ' and the first.
            If fhk.Text = "2" Then
                fhg.Text = Params.admin
                txtempname.Text = Params.jamtrx
                frmtampilinquirypln_tokenconvert.gqr.Text = fhg.Text
                cfh()
                frmtampilinquirypln_tokenconvert.got.Text = "PLN PASCA BAYAR - INQUIRY"
                frmtampilinquirypln_tokenconvert.got.Items.Add("RC:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("MSG:")
                ' These nine labels differ from the first method's list but are added in the same
                ' way.
                frmtampilinquirypln_tokenconvert.got.Items.Add("REFF PULSA:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("NO HP:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("NAMA:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("AMOUNY:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("STATUS TAGIHAN:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("DUE DATE:")
                frmtampilinquirypln_tokenconvert.got.Items.Add("VA:")
                frmtampilinquirypln_tokenconvert.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a tampiltoken1_verlama window and shows it only when "k" is empty. A missing "k" also
    ''' passes, because a Nothing Text reads back as an empty string.
    ''' </summary>
    Public Sub rQl3DYdIPTRwWULMz2H9GL40RzyhQdyydIZ3ooIHqkTmZZc9fjv6ewHfmVLE0wrbVTTOvhXKUzjVsiArWYB6i1TgB()
        Try
            Dim fnksb As New tampiltoken1_verlama
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = Params.rcx
            fhd.Text = Params.rcm
            fnksb.gra.Text = CType(jo.SelectToken("nm"), String)
            fnksb.grc.Text = CType(jo.SelectToken("hj"), String)
            fnksb.gqx.Text = CType(jo.SelectToken("lm"), String)
            fha.Text = CType(jo.SelectToken("v"), String)
            fgz.Text = CType(jo.SelectToken("cn"), String)
            fhk.Text = CType(jo.SelectToken("k"), String)
            fnksb.gqy.Text = fha.Text
            fnksb.gqw.Text = CType(jo.SelectToken("i"), String)
            ' An empty status is the success case here, unlike the "00" and "2" checks elsewhere.
            If fhk.Text = "" Then
                fnksb.gto.Text = "TOKEN 1"
                fnksb.gtf.Text = foa.Text
                fnksb.gqv.Text = Params.admin
                fnksb.gqz.Text = foa.Text
                fnksb.gri.Text = foa.Text
                ' The total is foa plus admin; for example, foa "20000" and admin "2500" give
                ' 22500. If either text is not numeric, CDbl throws and the window is not shown.
                Dim fnk1 As Double = CDbl(foa.Text)
                Dim z1 As Double = CDbl(Params.admin)
                Dim zw As Double = fnk1 + z1
                ' FormatCurrency adds the current culture's currency format after the literal "Rp"
                ' prefix.
                fnksb.grx.Text = "Rp" + FormatCurrency(zw)
                ' gtf first held foa and is overwritten here with the total as plain text.
                fnksb.gtf.Text = CStr(zw)
                fnksb.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as the third method, but the name comes from Params.nama and spaces are removed from lm
    ''' and i. Because those two use ToString, a missing key throws, and nothing is shown.
    ''' </summary>
    Public Sub jh3cDgush0GGYdyVkLeNlmEUUhBuUstzcMMAu7QSp2LRukylDLyPe3PwdISVez8o6G4L1x0MvWYSbm09jQrJudVIx()
        Try
            Dim fnksb As New tampiltoken1_verlama
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = Params.rcx
            fhd.Text = Params.rcm
            fnksb.gra.Text = Params.nama
            fnksb.grc.Text = CType(jo.SelectToken("hj"), String)
            fnksb.gqx.Text = jo.SelectToken("lm").ToString.Replace(" ", "")
            fha.Text = CType(jo.SelectToken("v"), String)
            fgz.Text = CType(jo.SelectToken("cn"), String)
            fhk.Text = CType(jo.SelectToken("k"), String)
            ' gqy joins v and cn with a space, for example "A" and "B" give "A B".
            fnksb.gqy.Text = fha.Text + " " + fgz.Text + ""
            fnksb.gqw.Text = jo.SelectToken("i").ToString.Replace(" ", "")
            If fhk.Text = "" Then
                fnksb.gto.Text = "TOKEN 2"
                fnksb.gtf.Text = foa.Text
                fnksb.gqv.Text = Params.admin
                fnksb.gqz.Text = foa.Text
                fnksb.gri.Text = foa.Text
                Dim fnk1 As Double = CDbl(foa.Text)
                Dim z1 As Double = CDbl(Params.admin)
                Dim zw As Double = fnk1 + z1
                fnksb.grx.Text = "Rp" + FormatCurrency(zw)
                fnksb.gtf.Text = CStr(zw)
                fnksb.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as the third method, but gqy holds v only and the window appears only when "k" is "00".
    ''' </summary>
    Public Sub PWlPudpuXknQnUFklUSFwVqiicYIYtslVNLafwAi8YOCcTvwlYJTDDAt6D7RPh63sCv9I4FoT968HoFZg2Wzk9iSN()
        Try
            Dim fnksb As New tampiltoken1_verlama
            Dim jo As JObject = JObject.Parse(fgq.Text)
            Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
            fhk.Text = Params.rcx
            fhd.Text = Params.rcm
            fnksb.gra.Text = Params.nama
            fnksb.grc.Text = CType(jo.SelectToken("hj"), String)
            fnksb.gqx.Text = CType(jo.SelectToken("lm"), String)
            fha.Text = CType(jo.SelectToken("v"), String)
            fhk.Text = CType(jo.SelectToken("k"), String)
            fnksb.gqy.Text = fha.Text
            fnksb.gqw.Text = CType(jo.SelectToken("i"), String)
            If fhk.Text = "00" Then
                fnksb.gto.Text = "TOKEN 3"
                fnksb.gtf.Text = foa.Text
                fnksb.gqv.Text = Params.admin
                fnksb.gqz.Text = foa.Text
                fnksb.gri.Text = foa.Text
                ' Same sum as the other token methods: 20000 plus 2500 shows as 22500.
                Dim fnk1 As Double = CDbl(foa.Text)
                Dim z1 As Double = CDbl(Params.admin)
                Dim zw As Double = fnk1 + z1
                fnksb.grx.Text = "Rp" + FormatCurrency(zw)
                fnksb.gtf.Text = CStr(zw)
                fnksb.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row to frn when rcx is "1"; here "k" is not read, so rcx alone decides. There is no
    ''' Try, so a parse or conversion error goes up to the caller.
    ''' </summary>
    Public Sub REbZi3rrkJ9YWnRTUz361mixIbmU6jSUdWq03ZbGfgXe5BUfFgZaOll5WdRHg6VBrOkAwrpvYWrkZD2GRHPpTiFra()
        Dim fjhxb As Double
        Dim fnkz As Double
        Dim hapuss As Double
        Dim tghn As Double
        Dim tgha1 As Double
        Dim jo As JObject = JObject.Parse(fgq.Text)
        Dim Params As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = Params.rcx
        fhd.Text = Params.rcm
        Dim ow As New System.Windows.Forms.ListViewItem
        If fhk.Text = "1" Then
            fhg.Text = Params.admin
            ' The balance label is set here and set again at the end from the same saldo value
            ' through fig.
            My.dui.menuutama.lblsaldo.Text = Params.saldo
            My.dui.menuutama.tooltglserver2.Text = Params.tanggalserver
            ' The row number is the current count plus one, so three rows already present give
            ' "4".
            ow.Text = CType(Me.frn.Items.Count + 1, String)
            ' The item is added before its subitems, which still appear because the list holds
            ' this same item object.
            Me.frn.Items.Add(ow)
            ow.SubItems.Add("TOKEN PLN")
            ow.SubItems.Add(CType(jo.SelectToken("oa"), String))
            ow.SubItems.Add(CType(jo.SelectToken("kl"), String))
            fiz.Text = CType(jo.SelectToken("a"), String)
            ' Column order matters for readers of frn: label, oa, kl, then formatted amount,
            ' product, total, then the same three raw, then i, lm, a combined text and m.
            ow.SubItems.Add(FormatCurrency(fiz.Text))
            fha.Text = CType(jo.SelectToken("v"), String)
            fgz.Text = CType(jo.SelectToken("cn"), String)
            fjb.Text = CType(jo.SelectToken("lm"), String)
            fgz.Text = fha.Text + " " + fgz.Text + ""
            fja.Text = CType(jo.SelectToken("m"), String)
            fjhxb = CDbl(fja.Text)
            fnkz = CDbl(fhg.Text)
            hapuss = CDbl(fiz.Text)
            ' tghn is m times admin and tgha1 adds a; for example, m 2, admin 2500 and a 20000
            ' give 5000 and 25000.
            tghn = fjhxb * fnkz
            tgha1 = tghn + hapuss
            ow.SubItems.Add(FormatCurrency(tghn))
            ow.SubItems.Add(FormatCurrency(tgha1))
            ow.SubItems.Add(fiz.Text)
            ow.SubItems.Add(CType(tghn, String))
            ow.SubItems.Add(CType(tgha1, String))
            ' The raw total also goes to fjd for other code on this form.
            fjd.Text = CStr(tgha1)
            ow.SubItems.Add(CType(jo.SelectToken("i"), String))
            ow.SubItems.Add(CType(jo.SelectToken("lm"), String))
            ow.SubItems.Add(fja.Text + " " + fjb.Text + " " + fgz.Text)
            ow.SubItems.Add(fja.Text)
            ' This clears only the local reference; the row stays in frn.
            ow = Nothing
            fig.Text = Params.saldo
            My.dui.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub

End Class

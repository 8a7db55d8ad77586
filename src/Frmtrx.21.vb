' Parses the JSON text held in ers, copies its code and message into esm and esf, and when that
' code equals a fixed decoded value appends one numbered row to the fbg list view. The four
' success routines differ only in where the row's columns come from and how the charge column is
' computed: three scale the admin value by the ratio ab / kl, while the harga-modal routine
' multiplies it by a price read from the JSON. AddFailedTrxResult does not set esm itself, so it
' must run after one of the others has stored the code, and it adds a row only when that code
' differs.
Imports agsXMPP
Imports agsXMPP.Collections
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.version
Imports agsXMPP.protocol.iq.roster
Imports agsXMPP.xml.dom
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Xml.Serialization
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports agsXMPP.Net
Imports System.IO.Ports

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Success row whose time column joins two JSON fields and whose date column is rebuilt from
    ''' the first comma-separated part of another field.
    ''' </summary>
    Public Sub AddTrxResultWithDate()
        Dim htrx, hhasil, haddsaldo As Double
        Dim result = JObject.Parse(ers.Text)
        Dim jsonString = ers.Text
        Dim product = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

        esm.Text = product.rc
        esf.Text = product.rcm
        Dim lvl As ListViewItem = New ListViewItem()

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyk.Text = product.admin

            ' The row number is the current count plus one, so a list holding 3 rows numbers the
            ' new one 4. The row is added before its subitems, so if a later conversion throws, a
            ' partly filled row stays in the list.
            lvl.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvl)
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))

            'Waktu transaksi
            exi.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            exj.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            lvl.SubItems.Add(exi.Text + exj.Text)
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))

            'tgl trx
            exw.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Only the first comma-separated part is used. For an 8-character part abcdefgh, exp
            ' gets abcd and exo gets gh; a part shorter than four characters is copied whole into
            ' both.
            Dim tgl() As String = exw.Text.Split(New Char() {","c})
            exp.Text = Strings.Left(tgl(0), 4)
            exo.Text = Strings.Right(tgl(0), 2)

            ' The two pieces, joined by a fixed decoded separator, are converted to Date by the
            ' implicit String-to-Date conversion, which follows the current culture; text it
            ' cannot read raises an exception here.
            Dim newp As Date = exp.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + exo.Text
            exw.Text = newp.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvl.SubItems.Add(exw.Text)

            eub.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eud.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' Here ab comes from the fch field, whereas the other two ratio routines take it from
            ' the response's admin value.
            exk.Text = fch.Text
            Dim ab As Double = CType(exk.Text, Double)
            Dim kl As Double = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), Double)
            ' htrx is the admin value times ab / kl. For example, if ab / kl is 1.5 and admin is
            ' 2, htrx is 3.
            Dim pertrx As Double = ab / kl
            htrx = eyk.Text * pertrx
            haddsaldo = eub.Text

            ' hhasil is the eub amount plus the computed charge. The implicit text-to-Double
            ' conversions of eyk and eub throw on non-numeric text.
            hhasil = htrx + haddsaldo

            lvl.SubItems.Add(Format(haddsaldo, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvl.SubItems.Add(Format(hhasil, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Clearing the local reference does not remove the row, because the item is still held
            ' by fbg.
            lvl = Nothing
        End If
    End Sub

    '' transfer saldo, rejseng
    Public Sub AddTransferSaldoResult()
        ' Unlike the first routine, the second column is fbr's text, the date is copied from the
        ' JSON unchanged, and the amount comes from the nominal field.
        Dim htrx, hhasil, haddsaldo As Double
        Dim result = JObject.Parse(ers.Text)
        Dim jsonString = ers.Text
        Dim product = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

        esm.Text = product.rc
        esf.Text = product.rcm

        Dim lvl As ListViewItem = New ListViewItem()

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyk.Text = product.admin

            lvl.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvl)
            lvl.SubItems.Add(fbr.Text)
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))

            'tgl trx
            exw.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvl.SubItems.Add(exw.Text)

            eub.Text = product.nominal
            eud.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))


            ' Here ab is the admin value itself, so the charge is admin × admin / kl. An admin of
            ' 4 gives htrx = 16 / kl.
            exk.Text = product.admin
            Dim ab As Double = CType(exk.Text, Double)
            Dim kl As Double = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), Double)
            Dim pertrx As Double = ab / kl
            htrx = eyk.Text * pertrx
            haddsaldo = eub.Text

            hhasil = htrx + haddsaldo

            lvl.SubItems.Add(Format(haddsaldo, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvl.SubItems.Add(Format(hhasil, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvl = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Same layout as the transfer routine, except that the third column is the idpel field and eud
    ''' is set to fixed decoded text rather than a JSON value.
    ''' </summary>
    Public Sub AddTrxResultByIdpel()
        Dim htrx, hhasil, haddsaldo As Double
        Dim result = JObject.Parse(ers.Text)
        Dim jsonString = ers.Text
        Dim product = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)

        esm.Text = product.rc
        esf.Text = product.rcm

        Dim lvl As ListViewItem = New ListViewItem()

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyk.Text = product.admin

            lvl.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvl)
            lvl.SubItems.Add(fbr.Text)
            lvl.SubItems.Add(product.idpel)
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))

            'tgl trx
            exw.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvl.SubItems.Add(exw.Text)


            eub.Text = product.nominal
            eud.Text = Encoding.UTF8.GetString(Convert.FromBase64String("LQ=="))

            exk.Text = product.admin
            Dim ab As Double = CType(exk.Text, Double)
            Dim kl As Double = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), Double)
            Dim pertrx As Double = ab / kl
            ' This multiplies eyj's text, not eyk's, so the admin value just stored in eyk reaches
            ' the charge only through exk and ab.
            htrx = eyj.Text * pertrx
            haddsaldo = eub.Text

            hhasil = htrx + haddsaldo

            lvl.SubItems.Add(Format(haddsaldo, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvl.SubItems.Add(Format(hhasil, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Success row whose charge uses a price read from the JSON instead of the ratio ab / kl.
    ''' </summary>
    Public Sub AddTrxResultHargaModal()
        Dim htrx, hhasil, haddsaldo As Double
        Dim result = JObject.Parse(ers.Text)
        Dim jsonString = ers.Text
        Dim product = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(jsonString)


        esm.Text = product.rc
        esf.Text = product.rcm

        Dim lvl As ListViewItem = New ListViewItem()

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            eyk.Text = product.admin

            lvl.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvl)
            lvl.SubItems.Add(fbr.Text)
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))
            lvl.SubItems.Add(CStr(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))

            'tgl trx
            exw.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            lvl.SubItems.Add(exw.Text)

            eub.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eud.Text = result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            exk.Text = product.admin
            Dim ab As Double = CType(exk.Text, Double)
            Dim kl As Double = CType(Encoding.UTF8.GetString(Convert.FromBase64String("")), Double)
            '' trx nya pakai harga modal
            Dim hargamodal As Double = CType(result.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), Double)
            ' htrx is the admin value times the JSON price, so admin 2 with a price of 5000 gives
            ' 10000, and hhasil then adds the eub amount.
            htrx = eyk.Text * hargamodal
            haddsaldo = eub.Text

            hhasil = htrx + haddsaldo

            lvl.SubItems.Add(Format(haddsaldo, Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            lvl.SubItems.Add(Format(hhasil, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            lvl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' ers is parsed first, so malformed JSON falls into the empty Catch and adds no row. The
    ''' decision then uses esm as left by an earlier routine, not anything from this parse.
    ''' </summary>
    Public Sub AddFailedTrxResult()
        Try
            Dim result = JObject.Parse(ers.Text)
            Dim jsonString = ers.Text
            Dim product = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(jsonString)
            If esm.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                Dim lvl As ListViewItem = New ListViewItem()

                lvl.Text = fbg.Items.Count + 1
                fbg.Items.Add(lvl)
                lvl.SubItems.Add(fbr.Text)
                ' exi and exj are overwritten with fixed decoded text, replacing any time fields
                ' the date routine stored.
                exi.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                exj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                ' These columns come from eqb and esf, so the row shows the message that the
                ' earlier success routine stored in esf.
                lvl.SubItems.Add(eqb.Text)
                lvl.SubItems.Add(esf.Text)

                lvl.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))


                ' Both amount columns get the same fixed decoded text instead of formatted
                ' numbers. This keeps the failed row at six subitems, the same width as a success
                ' row.
                lvl.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))

                lvl.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

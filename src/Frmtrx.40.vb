' Four variants of one routine read a JSON response held in ers.Text. When the response's status
' field matches a fixed decoded constant, each appends one row to the fco ListView with amounts
' computed from the response and the form. Each parses the same text twice: as a JObject, whose
' SelectToken lookups run inside the With block, and as a JSON_cekplnpospsy object for named
' fields such as rcx, rcm, admin, nominal and bulan. The form's text boxes act as shared scratch
' state: esm and esf receive status fields, intermediate values land in esi, eub, esc, esb, eud,
' euc and euf, and fdh.Text supplies a second multiplier. Callers must put the response in
' ers.Text and a numeric value in fdh.Text before calling; the variants differ in where the base
' amount comes from and in the last columns of the row.
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.disco
Imports System
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Drawing.Font
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Text
Imports System.Windows
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data
Imports System.Data.SqlClient


Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the base amount from a response token. Its row has 15 subitems, since the two extra
    ''' tokens the other variants add after euc are absent, so sntn6 and sntn4 are the 14th and 15th
    ''' subitems added here instead of the 16th and 17th.
    ''' </summary>
    Sub cekplnkonek1()

        Dim sntn1, sntn2, sntn3, sntn4, sntn5 As Double

        ' Invalid JSON makes this Parse throw before any control is touched; the JObject serves
        ' the path lookups in the With block, while oRes below supplies the named fields.
        Dim objJSON As JObject = JObject.Parse(ers.Text)

        With objJSON

            Dim oRes As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            ' esm and esf are written before the status test, so they show the response's codes
            ' even when no row is added.
            esm.Text = oRes.rcx

            esf.Text = oRes.rcm

            Dim Lvoperator As New ListViewItem


            ' Only a response whose rcx equals the decoded constant produces a row; otherwise the
            ' new ListViewItem is never added and is simply discarded.
            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                esi.Text = oRes.admin
                ' The row number comes from the count before adding, so the first row shows 1 and
                ' each later row one more; removing rows from fco would make later numbers repeat.
                Lvoperator.Text = fco.Items.Count + 1
                ' The item is added before its subitems are filled; because fco holds this same
                ' object, the SubItems.Add calls that follow still show up in the row.
                fco.Items.Add(Lvoperator)
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                ' eub holds the base amount; FormatCurrency renders it in the current culture's
                ' currency format and throws if the text is not numeric.
                eub.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(FormatCurrency(eub.Text))

                esc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                eud.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' esb is rebuilt from esc and its own earlier value joined with decoded constants,
                ' so the token must be read into esb on the line above first.
                esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

                euc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The text boxes convert implicitly to Double here; a non-numeric value in euc,
                ' esi or eub raises InvalidCastException after the row has already been added with
                ' only its first subitems.
                sntn1 = euc.Text
                sntn2 = esi.Text
                sntn3 = eub.Text

                ' sntn4 is euc times the admin value and sntn5 is euc times fdh; adding the base
                ' gives sntn6 and sntn7. For euc 2, admin 2500, fdh 3000 and base 100000: sntn4 is
                ' 5000, sntn5 is 6000, sntn6 is 105000 and sntn7 is 106000.
                sntn4 = sntn1 * sntn2
                sntn5 = sntn1 * fdh.Text
                Dim sntn6 As Double = sntn4 + sntn3
                Dim sntn7 As Double = sntn5 + sntn3

                ' The fdh-based amounts appear formatted first, then the base and both amounts
                ' again as plain numbers, so the row carries the same figures as display text and
                ' as raw values.
                Lvoperator.SubItems.Add(FormatCurrency(sntn5))
                Lvoperator.SubItems.Add(FormatCurrency(sntn7))

                Lvoperator.SubItems.Add(eub.Text)

                Lvoperator.SubItems.Add(sntn5)
                Lvoperator.SubItems.Add(sntn7)

                ' euf receives the admin-based total sntn6, not the fdh-based sntn7 shown in the
                ' formatted columns.
                euf.Text = sntn6
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                ' The summary column joins the formatted base, sntn4 and sntn6 with decoded
                ' separators, followed by euc, eud and the composed esb.
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eub.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(sntn4) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(sntn6) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)

                Lvoperator.SubItems.Add(euc.Text)
                Lvoperator.SubItems.Add(sntn6)
                Lvoperator.SubItems.Add(sntn4)
                ' Clearing the local reference does not remove the item; fco keeps it.
                Lvoperator = Nothing
            End If

        End With

    End Sub
    ''' <summary>
    ''' Same steps as the first variant, but the base amount comes from oRes.nominal, and two more
    ''' response tokens follow euc in the row, giving 17 subitems.
    ''' </summary>
    Sub cekplnkonek2()

        Dim sntn1, sntn2, sntn3, sntn4, sntn5 As Double

        Dim objJSON As JObject = JObject.Parse(ers.Text)

        With objJSON

            Dim oRes As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = oRes.rcx

            esf.Text = oRes.rcm

            Dim Lvoperator As New ListViewItem


            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                esi.Text = oRes.admin
                Lvoperator.Text = fco.Items.Count + 1
                fco.Items.Add(Lvoperator)
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                eub.Text = oRes.nominal
                Lvoperator.SubItems.Add(FormatCurrency(eub.Text))


                ' This repeats the assignment above; eub already holds oRes.nominal.
                eub.Text = oRes.nominal
                esc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                eud.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

                euc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                sntn1 = euc.Text
                sntn2 = esi.Text
                sntn3 = eub.Text

                sntn4 = sntn1 * sntn2
                sntn5 = sntn1 * fdh.Text
                Dim sntn6 As Double = sntn4 + sntn3
                Dim sntn7 As Double = sntn5 + sntn3

                Lvoperator.SubItems.Add(FormatCurrency(sntn5))
                Lvoperator.SubItems.Add(FormatCurrency(sntn7))

                Lvoperator.SubItems.Add(eub.Text)

                Lvoperator.SubItems.Add(sntn5)
                Lvoperator.SubItems.Add(sntn7)

                euf.Text = sntn6
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eub.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(sntn4) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(sntn6) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)

                Lvoperator.SubItems.Add(euc.Text)
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(sntn6)
                Lvoperator.SubItems.Add(sntn4)
                Lvoperator = Nothing
            End If

        End With

    End Sub
    ''' <summary>
    ''' Here the base amount is the difference of two response tokens, and it is passed around as a
    ''' number instead of through eub.
    ''' </summary>
    Sub cekplnkonek()

        Dim sntn1, sntn2, sntn3, sntn4, sntn5 As Double

        Dim objJSON As JObject = JObject.Parse(ers.Text)

        With objJSON

            Dim oRes As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = oRes.rcx

            esf.Text = oRes.rcm

            Dim Lvoperator As New ListViewItem

            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                esi.Text = oRes.admin
                Lvoperator.Text = fco.Items.Count + 1
                fco.Items.Add(Lvoperator)
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                ' Both tokens convert implicitly to Double; a token whose value cannot convert
                ' throws here, after the row has been added with three subitems.
                Dim omset As Double = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

                Dim ppob As Double = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

                ' laba is ppob minus omset; for example, 52500 minus 50000 gives 2500. A negative
                ' result is kept as is and flows into sntn6 and sntn7.
                Dim laba As Double = ppob - omset

                Lvoperator.SubItems.Add(FormatCurrency(laba))

                esc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                eud.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))

                euc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                sntn1 = euc.Text
                sntn2 = esi.Text
                sntn3 = laba

                sntn4 = sntn1 * sntn2
                sntn5 = sntn1 * fdh.Text
                Dim sntn6 As Double = sntn4 + sntn3
                Dim sntn7 As Double = sntn5 + sntn3

                Lvoperator.SubItems.Add(FormatCurrency(sntn5))
                Lvoperator.SubItems.Add(FormatCurrency(sntn7))

                ' The raw laba sits where the other variants put eub.Text, so this column holds a
                ' number converted to text rather than the response's own string.
                Lvoperator.SubItems.Add(laba)

                Lvoperator.SubItems.Add(sntn5)
                Lvoperator.SubItems.Add(sntn7)

                euf.Text = sntn6
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(laba) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(sntn4) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(sntn6) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)

                Lvoperator.SubItems.Add(euc.Text)
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(sntn6)
                Lvoperator.SubItems.Add(sntn4)
                Lvoperator = Nothing
            End If

        End With

    End Sub
    ''' <summary>
    ''' The base amount is oRes.nominal directly, and eud and the third-from-last column come from
    ''' oRes.bulan instead of response tokens.
    ''' </summary>
    Sub cekplnkonekpsy()

        Dim sntn1, sntn2, sntn3, sntn4, sntn5 As Double

        Dim objJSON As JObject = JObject.Parse(ers.Text)
        With objJSON

            Dim oRes As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

            esm.Text = oRes.rcx

            esf.Text = oRes.rcm

            Dim Lvoperator As New ListViewItem

            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                esi.Text = oRes.admin
                Lvoperator.Text = fco.Items.Count + 1
                fco.Items.Add(Lvoperator)
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Dim omset As Double = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

                Dim ppob As Double = oRes.nominal

                Dim laba As Double = ppob

                Lvoperator.SubItems.Add(FormatCurrency(laba))


                ' esb is set to esc alone, without the decoded affixes the other variants add, so
                ' the summary ends with just that token.
                esc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                eud.Text = oRes.bulan
                esb.Text = esc.Text

                euc.Text = .SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                sntn1 = euc.Text
                sntn2 = esi.Text
                sntn3 = laba

                sntn4 = sntn1 * sntn2
                sntn5 = sntn1 * fdh.Text
                Dim sntn6 As Double = sntn4 + sntn3
                Dim sntn7 As Double = sntn5 + sntn3

                Lvoperator.SubItems.Add(FormatCurrency(sntn5))
                Lvoperator.SubItems.Add(FormatCurrency(sntn7))

                Lvoperator.SubItems.Add(laba)

                Lvoperator.SubItems.Add(sntn5)
                Lvoperator.SubItems.Add(sntn7)

                euf.Text = sntn6
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                Lvoperator.SubItems.Add(.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(laba) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(sntn4) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(sntn6) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)

                Lvoperator.SubItems.Add(euc.Text)
                ' A decoded constant fills the column that the other 17-subitem variants take from
                ' a token, and oRes.bulan takes the place of their second token.
                Lvoperator.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Lvoperator.SubItems.Add(oRes.bulan)
                Lvoperator.SubItems.Add(sntn6)
                Lvoperator.SubItems.Add(sntn4)
                Lvoperator = Nothing
            End If

        End With


    End Sub
End Class

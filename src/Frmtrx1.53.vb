' Turns one JSON response held in fgq.Text into a new row of the frn list view, and copies several
' of its values into form controls. The text is parsed twice: once as a JObject for path lookups,
' and once into JSON_cekplnposrpi for the rcx, rcm and admin members. A row is added only when rcx
' matches a decoded literal and the token read into fnx matches one of four decoded literals. The
' four branches build the same column layout and differ only in how many extra tokens (fnt, fns,
' fnr) go into two joined columns. The row's computed total is also written to fjd.Text.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads fgq.Text and writes fhk, fhd, fnx, fhg, fiz, fha, fjb, fgz, fja, fjd and, depending on
    ''' the branch, fnt, fns and fnr. Malformed JSON throws from the first parse, before any control
    ''' has changed.
    ''' </summary>
    Sub cfa()
        Dim parsFa = JObject.Parse(fgq.Text)
        ' The typed object supplies rcx, rcm and admin, while every other value comes from
        ' SelectToken on parsFa; both views read the same text.
        Dim tampunganvariable As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(fgq.Text)
        fhk.Text = tampunganvariable.rcx
        fhd.Text = tampunganvariable.rcm

        ' The item is created before any check, so when rcx or fnx matches nothing it is simply
        ' dropped and frn is left unchanged.
        Dim B1 = New ListViewItem


        ' When rcx, now in fhk, differs from the decoded literal, no row is added and only fhk and
        ' fhd have changed.
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fnx.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The four branches are tested in order against fnx; a value matching none of them
            ' adds no row.
            If fnx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                fhg.Text = tampunganvariable.admin
                ' The label follows the current count, so with 4 rows present the new row is
                ' labelled 5. Adding the item before its subitems works because the later
                ' SubItems.Add calls act on the same item already in frn.
                B1.Text = frn.Items.Count + 1
                frn.Items.Add(B1)
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fiz.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' FormatCurrency uses the current culture and throws if fiz.Text is not numeric,
                ' which ends the method with a partly filled row already in frn.
                B1.SubItems.Add(FormatCurrency(fiz.Text))
                fha.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fjb.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' fgz mirrors fha and becomes the last part of the joined column.
                fgz.Text = fha.Text
                fja.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The Text values are converted to Double implicitly, so each must parse as a
                ' number in the current culture or an InvalidCastException is thrown.
                Dim an, un, thn, kal, tot As Double
                an = fja.Text
                un = fhg.Text
                thn = fiz.Text
                ' kal is fja times the admin amount, and tot adds fiz to it; for fja 3, admin 2500
                ' and fiz 100000, kal is 7500 and tot is 107500.
                kal = an * un
                tot = kal + thn
                B1.SubItems.Add(FormatCurrency(kal))
                B1.SubItems.Add(FormatCurrency(tot))
                ' The raw fiz, kal and tot follow their three formatted columns, so the row holds
                ' each amount both for display and as plain numeric text.
                B1.SubItems.Add(fiz.Text)
                B1.SubItems.Add(kal)
                B1.SubItems.Add(tot)
                ' fjd keeps the total of the row just added, and each call overwrites it.
                fjd.Text = tot
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' Joins fja, fjb and fgz into one column with decoded separator literals; the
                ' later branches insert their extra tokens between fjb and fgz.
                B1.SubItems.Add( _
                                fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fgz.Text)
                B1.SubItems.Add(fja.Text)
                B1.SubItems.Add(fjb.Text)
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' Only the local reference is cleared; the item stays in frn.Items.
                B1 = Nothing
            ElseIf fnx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then
                fhg.Text = tampunganvariable.admin
                B1.Text = frn.Items.Count + 1
                frn.Items.Add(B1)
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fiz.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(FormatCurrency(fiz.Text))
                fha.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fjb.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' This branch reads one extra token into fnt, which is joined after fjb in both
                ' combined columns.
                fnt.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fgz.Text = fha.Text
                fja.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim an, un, thn, kal, tot As Double
                an = fja.Text
                un = fhg.Text
                thn = fiz.Text
                kal = an * un
                tot = kal + thn
                B1.SubItems.Add(FormatCurrency(kal))
                B1.SubItems.Add(FormatCurrency(tot))
                B1.SubItems.Add(fiz.Text)
                B1.SubItems.Add(kal)
                B1.SubItems.Add(tot)
                fjd.Text = tot
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' Same layout as the first branch, with fnt inserted after fjb and separated by
                ' the same decoded literal used in the column below.
                B1.SubItems.Add( _
                                fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fgz.Text)
                B1.SubItems.Add(fja.Text)
                ' This column holds fjb and fnt joined instead of fjb alone, so every branch still
                ' adds exactly 15 subitems after the row number.
                B1.SubItems.Add(fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & fnt.Text)
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1 = Nothing
            ElseIf fnx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mw==")) Then
                fhg.Text = tampunganvariable.admin
                B1.Text = frn.Items.Count + 1
                frn.Items.Add(B1)
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fiz.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(FormatCurrency(fiz.Text))
                fha.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fjb.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fnt.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' This branch adds fns as a second extra token, placed after fnt.
                fns.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fgz.Text = fha.Text
                fja.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim an, un, thn, kal, tot As Double
                an = fja.Text
                un = fhg.Text
                thn = fiz.Text
                kal = an * un
                tot = kal + thn
                B1.SubItems.Add(FormatCurrency(kal))
                B1.SubItems.Add(FormatCurrency(tot))
                B1.SubItems.Add(fiz.Text)
                B1.SubItems.Add(kal)
                B1.SubItems.Add(tot)
                fjd.Text = tot
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The chain here is fja, fjb, fnt, fns, fgz. A shorter branch never writes fnt or
                ' fns, so after such a call those controls still hold values from an earlier
                ' response.
                B1.SubItems.Add( _
                                fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fgz.Text)
                B1.SubItems.Add(fja.Text)
                B1.SubItems. _
                    Add(
                        fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                        fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                        fns.Text)
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1 = Nothing
            ElseIf fnx.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then
                fhg.Text = tampunganvariable.admin
                B1.Text = frn.Items.Count + 1
                frn.Items.Add(B1)
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                fiz.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                B1.SubItems.Add(FormatCurrency(fiz.Text))
                fha.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fjb.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fnt.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fns.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The widest branch reads a third extra token into fnr.
                fnr.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                fgz.Text = fha.Text
                fja.Text = parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim an, un, thn, kal, tot As Double
                an = fja.Text
                un = fhg.Text
                thn = fiz.Text
                kal = an * un
                tot = kal + thn
                B1.SubItems.Add(FormatCurrency(kal))
                B1.SubItems.Add(FormatCurrency(tot))
                B1.SubItems.Add(fiz.Text)
                B1.SubItems.Add(kal)
                B1.SubItems.Add(tot)
                fjd.Text = tot
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                B1.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The full chain is fja, fjb, fnt, fns, fnr, fgz, with a decoded literal between
                ' each pair.
                B1.SubItems.Add( _
                                fja.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & _
                                fgz.Text)
                B1.SubItems.Add(fja.Text)
                ' Same list without fja and fgz, matching the shorter joined column of the other
                ' branches.
                B1.SubItems.Add( _
                                fjb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnt.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fns.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) & _
                                fnr.Text)
                B1.SubItems.Add(parsFa.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' As in the other branches, clearing B1 does not affect the row already in frn.
                B1 = Nothing
            End If


        End If

    End Sub


End Class

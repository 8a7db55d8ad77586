' Turns a JSON reply held in ers.Text into one new row of the fco list and refreshes the totals
' and balance on this form and on My.dui.menuutama. All four routines follow the same path: they
' parse the same text twice, copy rcx and rcm into esm and esf, and do nothing more unless esm
' matches a fixed code. They then append a numbered row and multiply a count from euc by the
' per-unit fee in esi and again by the one in fdh, adding each product to a base amount. The list
' columns get the fdh-based figures, while euf and the summary text get the esi-based ones.
' ers.Text and fdh.Text must be filled before any routine is called.
Imports Newtonsoft.JSON
Imports Newtonsoft.JSON.Linq
Imports System.Text


Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes its base amount as the difference of two JSON values and its count from a JSON value,
    ''' and reads the reply through the JSON_cekplnpospsy shape.
    ''' </summary>
    Public Sub rNlVENPW692bjkmznf0YatFYmv8aKjxXdKts90REEVXplC3BLWWJ5UjyHX9IeeMnbFy9qt0XXWUP5Qck27YnXnrS0()

        ' The untyped JObject serves the SelectToken lookups and the typed object serves the named
        ' fields; invalid JSON throws here before any control changes.
        Dim sjlem = JObject.Parse(ers.Text)
        Dim sjlegm = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = sjlegm.rcx
        esf.Text = sjlegm.rcm

        Dim item As New ListViewItem

        ' On any other code only esm and esf change, so a failed reply adds no row and leaves the
        ' balance as it was.
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = sjlegm.admin
            My.dui.menuutama.lblsaldo.Text = sjlegm.saldo
            My.dui.menuutama.tooltglserver2.Text = sjlegm.tanggalserver
            ' The row number is the list's count plus one, taken before the add, so the first row
            ' is 1; removing rows can give later rows repeated numbers.
            item.Text = fco.Items.Count + 1
            ' The row is added before its subitems; since it is the same object, the subitems
            ' added below still appear in the list.
            fco.Items.Add(item)
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            Dim hj1 As Double
            Dim hj2 As Double
            hj1 = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            hj2 = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim hj41 As Double
            ' Example: hj1 = 20000 and hj2 = 120000 give a base amount hj41 of 100000.
            hj41 = hj2 - hj1
            item.SubItems.Add(FormatCurrency(hj41))
            esc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            esb.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eud.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' esb is rebuilt from esc, a separator, the value just read into esb and a suffix, so
            ' it must follow the read on the line above.
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim num1, num2, num3, mar1, mar2, mar3, mar4, mar5 As Double
            ' Late-bound conversion of the text boxes to Double; a blank or non-numeric euc, esi
            ' or fdh throws InvalidCastException once the row is already in the list.
            num1 = euc.Text
            num2 = esi.Text
            num3 = fdh.Text
            mar1 = hj41
            ' Example: count 2, esi 2500 and fdh 3000 give mar2 = 5000 and mar3 = 6000, and with
            ' hj41 = 100000 they give mar4 = 105000 and mar5 = 106000.
            mar2 = num1 * num2
            mar3 = num1 * num3
            mar4 = mar2 + mar1
            mar5 = mar3 + mar1


            ' The order of these Add calls fixes which column each value lands in, so the sequence
            ' must stay aligned with the list's column layout.
            item.SubItems.Add(FormatCurrency(mar3))
            item.SubItems.Add(FormatCurrency(mar5))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(mar3)
            item.SubItems.Add(mar5)
            ' euf receives the esi-based total (105000 in the example above), not the fdh-based
            ' one shown in the row.
            euf.Text = mar4
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Builds a readable breakdown of the form base + fee product = total, followed by the
            ' count, eud and esb.
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(hj41) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(mar2) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(mar4) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)
            item.SubItems.Add(euc.Text)
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(mar4)
            item.SubItems.Add(mar2)
            item = Nothing


            ' The balance label is set again from eti, so it ends up equal to the saldo field
            ' whatever it held before.
            eti.Text = sjlegm.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If

    End Sub

    ''' <summary>
    ''' Matches the routine above, except that the base amount comes straight from the nominal field
    ''' and the month text from the bulan field.
    ''' </summary>
    Public Sub vlLqJZZIaOgEuKSvymJA32rkofHPZZnNfIuIO6OwuGvCwg8WGrYBiRw2u1C3SKjK03YlPJh28NGW7pnIHkJ7Bm5XL()

        Dim sjlem = JObject.Parse(ers.Text)
        Dim sjlegm = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        esm.Text = sjlegm.rcx
        esf.Text = sjlegm.rcm

        Dim item As New ListViewItem

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = sjlegm.admin
            My.dui.menuutama.lblsaldo.Text = sjlegm.saldo
            My.dui.menuutama.tooltglserver2.Text = sjlegm.tanggalserver
            item.Text = fco.Items.Count + 1
            fco.Items.Add(item)
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

            Dim hj1 As Double
            Dim hj2 As Double
            hj1 = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' hj41 is nominal unchanged, so no subtraction is done here; nominal 50000 with count
            ' 1 and esi 2500 gives mar4 = 52500.
            hj2 = sjlegm.nominal
            Dim hj41 As Double
            hj41 = hj2
            item.SubItems.Add(FormatCurrency(hj41))
            esc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' esb is a plain copy of esc here, so the breakdown text ends with that same value.
            eud.Text = sjlegm.bulan
            esb.Text = esc.Text
            euc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim num1, num2, num3, mar1, mar2, mar3, mar4, mar5 As Double
            num1 = euc.Text
            num2 = esi.Text
            num3 = fdh.Text
            mar1 = hj41
            mar2 = num1 * num2
            mar3 = num1 * num3
            mar4 = mar2 + mar1
            mar5 = mar3 + mar1


            item.SubItems.Add(FormatCurrency(mar3))
            item.SubItems.Add(FormatCurrency(mar5))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(mar3)
            item.SubItems.Add(mar5)
            euf.Text = mar4
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(hj41) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(mar2) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(mar4) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)
            item.SubItems.Add(euc.Text)
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The month field fills the column that the routine above fills from a JSON lookup,
            ' keeping both rows the same width.
            item.SubItems.Add(sjlegm.bulan)
            item.SubItems.Add(mar4)
            item.SubItems.Add(mar2)
            item = Nothing

            eti.Text = sjlegm.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If

    End Sub

    ''' <summary>
    ''' Reads the reply through the JSON_cekplnposrpi shape and takes its base amount from a JSON
    ''' value stored in eub; the count, fee and month come from the jumlahbulan, daya and
    ''' bulantagihan fields.
    ''' </summary>
    Public Sub bgs()

        Dim sjlem = JObject.Parse(ers.Text)
        Dim sjlegm = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = sjlegm.rcx
        esf.Text = sjlegm.rcm

        Dim item As New ListViewItem

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = sjlegm.admin
            My.dui.menuutama.lblsaldo.Text = sjlegm.saldo
            My.dui.menuutama.tooltglserver2.Text = sjlegm.tanggalserver
            item.Text = fco.Items.Count + 1
            fco.Items.Add(item)
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlegm.nama)
            ' eub holds the base amount, and num3 and both totals are computed from it below, so
            ' it must be numeric text.
            eub.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = sjlegm.daya
            eud.Text = sjlegm.bulantagihan
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = sjlegm.jumlahbulan

            Dim num1, num2, num3, mar1, mar2, mar3, mar4, mar5 As Double
            num1 = euc.Text
            num2 = esi.Text
            num3 = eub.Text
            ' In this routine mar1 is the esi product and mar2 the fdh product; example: count 3,
            ' esi 2500, fdh 3000 and eub 90000 give mar1 = 7500, mar2 = 9000, mar4 = 99000 and
            ' mar5 = 97500.
            mar1 = num1 * num2
            mar2 = num1 * fdh.Text
            mar4 = mar2 + num3
            mar5 = mar1 + num3

            ' The row shows the fdh figures mar2 and mar4, while euf and the breakdown use the esi
            ' total mar5.
            item.SubItems.Add(FormatCurrency(mar2))
            item.SubItems.Add(FormatCurrency(mar4))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(mar2)
            item.SubItems.Add(mar4)
            euf.Text = mar5
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(eub.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(mar1) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(mar5) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)
            item.SubItems.Add(euc.Text)
            item.SubItems.Add(mar5)
            ' This row ends after the esi product, so it has two fewer columns than the rows built
            ' by the two routines above.
            item.SubItems.Add(mar1)
            item = Nothing

            eti.Text = sjlegm.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If

    End Sub

    ''' <summary>
    ''' Uses the same JSON_cekplnposrpi shape as bgs, but reads the name, month and count through
    ''' JSON lookups and also fills eyz.
    ''' </summary>
    Public Sub RmjXZ1coKQoaGVKFHeEWBXRq7VOuV8c80OBP7aP4Mlyb42v7ejvfs2wt5tqDNi2cdQKrTv87ZaKPZfWF0gPcdwfxS()

        Dim sjlem = JObject.Parse(ers.Text)
        Dim sjlegm = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = sjlegm.rcx
        esf.Text = sjlegm.rcm

        Dim item As New ListViewItem

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ' eyz is filled before the other fields and is changed only when the reply code
            ' matches.
            eyz.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            esi.Text = sjlegm.admin
            My.dui.menuutama.lblsaldo.Text = sjlegm.saldo
            My.dui.menuutama.tooltglserver2.Text = sjlegm.tanggalserver
            item.Text = fco.Items.Count + 1
            fco.Items.Add(item)
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            eub.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eud.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            esb.Text = esc.Text
            euc.Text = sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            Dim num1, num2, num3, mar1, mar2, mar3, mar4, mar5 As Double
            num1 = euc.Text
            num2 = esi.Text
            num3 = eub.Text
            ' Unlike bgs, mar4 is the esi-based total and mar5 the fdh-based one; with count 3,
            ' esi 2500, fdh 3000 and base 90000 this gives mar4 = 97500 and mar5 = 99000.
            mar1 = num1 * num2
            mar2 = num1 * fdh.Text
            mar4 = mar1 + num3
            mar5 = mar2 + num3

            item.SubItems.Add(FormatCurrency(mar2))
            item.SubItems.Add(FormatCurrency(mar5))
            item.SubItems.Add(eub.Text)
            item.SubItems.Add(mar2)
            item.SubItems.Add(mar5)
            ' euf receives the esi total mar4, so it carries the same kind of figure as in bgs
            ' even though the variable names are swapped.
            euf.Text = mar4
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) & FormatCurrency(num3) & Encoding.UTF8.GetString(Convert.FromBase64String("Kw==")) & FormatCurrency(mar1) & Encoding.UTF8.GetString(Convert.FromBase64String("PQ==")) & FormatCurrency(mar4) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & euc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eud.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & esb.Text)
            item.SubItems.Add(euc.Text)
            ' eud is added as its own column here and is also used in the breakdown text.
            item.SubItems.Add(eud.Text)
            item.SubItems.Add(sjlem.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(mar4)
            item.SubItems.Add(mar1)
            item = Nothing

            ' The balance is applied last, after the row is complete, so an exception in the row
            ' steps leaves the balance label as the earlier assignment set it.
            eti.Text = sjlegm.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text

        End If

    End Sub


End Class

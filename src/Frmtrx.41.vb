' Turns a JSON response held in ers.Text into rows of the fco and fbg ListViews, showing derived
' amounts in the form's text boxes along the way. Each method parses the same text twice: once as
' a JObject for token lookups and once into a typed JSON_cekplnposrpi for named fields. Every
' method first copies rcx and rcm into esm and esf and does the rest of its work only when esm
' reads "1". The form's text boxes act as shared scratch state, so values such as eub, euc, eud
' and esi are overwritten by whichever method ran last.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one row to fco and computes totals from the month count in euc, the admin value in esi,
    ''' the base amount in eub and the rate in fdh. For example, euc=2, esi=2500, eub=100000 and
    ''' fdh=3000 give saw=5000, xha=6000, saw1=105000 and xha2=106000. The order of the SubItems.Add
    ''' calls fixes which column each value lands in.
    ''' </summary>
    Public Sub HkQ980bVPwwu9h3o5MnlSZW6qv2FZs6799jyYcHJwfIkClbIYSyI5aOiYkjcx6wWZYUAy5ZsEdocRc3ETUgGtXCyV()
        Dim hrg As JObject = JObject.Parse(ers.Text)
        Dim nm As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = nm.rcx : esf.Text = nm.rcm
        Dim lvnya As New ListViewItem
        If esm.Text = "1" Then
            eyz.Text = hrg.SelectToken("")
            esi.Text = nm.admin
            ' The row number is taken before the item is added, so the first row gets 1.
            lvnya.Text = fco.Items.Count + 1
            fco.Items.Add(lvnya)
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add(hrg.SelectToken(""))
            eub.Text = hrg.SelectToken("")
            lvnya.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = hrg.SelectToken("")
            eud.Text = hrg.SelectToken("")
            esb.Text = esc.Text
            euc.Text = hrg.SelectToken("")
            ' These implicit Text-to-Double conversions throw if a box holds non-numeric text,
            ' which leaves a partly filled row already in the list.
            Dim qa As Double = euc.Text
            Dim qb As Double = esi.Text
            Dim bi As Double = eub.Text
            Dim saw As Double
            Dim xha As Double
            saw = qa * qb
            xha = qa * fdh.Text
            Dim saw1 As Double
            Dim xha2 As Double
            saw1 = saw + bi
            xha2 = xha + bi
            lvnya.SubItems.Add(FormatCurrency(xha))
            lvnya.SubItems.Add(FormatCurrency(xha2))
            lvnya.SubItems.Add(eub.Text)
            lvnya.SubItems.Add(xha)
            lvnya.SubItems.Add(xha2)
            ' saw1 uses the admin value from the response, while the xha columns use the fdh rate,
            ' so the two totals can differ.
            euf.Text = saw1
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add("" & FormatCurrency(bi) & "+" & FormatCurrency(saw) & "=" & FormatCurrency(saw1) & "" & euc.Text & "" & eud.Text & "" & esb.Text)
            lvnya.SubItems.Add(euc.Text)
            lvnya.SubItems.Add(eud.Text)
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add(saw1)
            lvnya.SubItems.Add(saw)
            ' This only drops the local reference; the item stays in fco.
            lvnya = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Adds a row to fbg whose period column is built from up to four year-month values. The month
    ''' count in euc picks how many of them are turned into dates.
    ''' </summary>
    Public Sub Baet4M0jlUd1bKtsFErlb1lQeTdpp3BWVewvlz91Yt5RpdhKnNnTKMkaoXPL9atSSRFwNxHG40Xhv40Ab2CcfiLIu()
        Dim hrg As JObject = JObject.Parse(ers.Text)
        Dim nm As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = nm.rcx : esf.Text = nm.rcm
        Dim lvnya As New ListViewItem
        esm.Text = nm.rcx : esf.Text = nm.rcm
        If esm.Text = "1" Then
            esi.Text = nm.admin
            lvnya.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvnya)
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add(hrg.SelectToken(""))
            fcl.Text = hrg.SelectToken("")
            lvnya.SubItems.Add(fcl.Text)
            eub.Text = hrg.SelectToken("")
            Dim qb As Double = eub.Text
            esc.Text = ""
            esb.Text = ""
            eud.Text = hrg.SelectToken("")
            eyv.Text = hrg.SelectToken("")
            eyu.Text = hrg.SelectToken("")
            eyt.Text = hrg.SelectToken("")
            ' Joins the four tokens with commas so the branches below can split them back by
            ' index.
            eud.Text = eud.Text & "," & eyv.Text & "," & eyu.Text & "," & eyt.Text
            esb.Text = hrg.SelectToken("")
            euc.Text = hrg.SelectToken("")
            euc.Text = hrg.SelectToken("")
            ' Each entry is read as four leading year digits and two trailing month digits, then
            ' joined as "yyyy-mm" for CDate. For euc="2", two entries are parsed and exw receives
            ' both dates separated by a space. A count outside 1 to 4 leaves exw with its earlier
            ' text.
            If euc.Text = "1" Then
                Dim satu() As String = eud.Text.Split(","c)
                exp.Text = Strings.Left(satu(0), 4)
                exo.Text = Strings.Right(satu(0), 2)
                Dim clender As Date
                clender = CDate(exp.Text & "-" & exo.Text)
                exw.Text = clender.ToString("")
            ElseIf euc.Text = "2" Then
                Dim satu() As String = eud.Text.Split(","c)
                exp.Text = Strings.Left(satu(0), 4)
                exo.Text = Strings.Right(satu(0), 2)
                exq.Text = Strings.Left(satu(1), 4)
                exr.Text = Strings.Right(satu(1), 2)
                Dim clender As Date
                Dim clender2 As Date
                clender = CDate(exp.Text & "-" & exo.Text)
                clender2 = CDate(exq.Text & "-" & exr.Text)
                exw.Text = clender.ToString("") & " " & clender2.ToString("")
            ElseIf euc.Text = "3" Then
                Dim satu() As String = eud.Text.Split(","c)
                exp.Text = Strings.Left(satu(0), 4)
                exo.Text = Strings.Right(satu(0), 2)
                exq.Text = Strings.Left(satu(1), 4)
                exr.Text = Strings.Right(satu(1), 2)
                exs.Text = Strings.Left(satu(2), 4)
                ext.Text = Strings.Right(satu(2), 2)
                Dim clender As Date
                Dim clender2 As Date
                Dim clender3 As Date
                clender = CDate(exp.Text & "-" & exo.Text)
                clender2 = CDate(exq.Text & "-" & exr.Text)
                clender3 = CDate(exs.Text & "-" & ext.Text)
                exw.Text = clender.ToString("") & " " & clender2.ToString("") & " " & clender3.ToString("")
            ElseIf euc.Text = "4" Then
                Dim satu() As String = eud.Text.Split(","c)
                exp.Text = Strings.Left(satu(0), 4)
                exo.Text = Strings.Right(satu(0), 2)
                exq.Text = Strings.Left(satu(1), 4)
                exr.Text = Strings.Right(satu(1), 2)
                exs.Text = Strings.Left(satu(2), 4)
                ext.Text = Strings.Right(satu(2), 2)
                exu.Text = Strings.Left(satu(3), 4)
                exv.Text = Strings.Right(satu(3), 2)
                Dim clender As Date
                Dim clender2 As Date
                Dim clender3 As Date
                Dim clender4 As Date
                clender = CDate(exp.Text & "-" & exo.Text)
                clender2 = CDate(exq.Text & "-" & exr.Text)
                clender3 = CDate(exs.Text & "-" & ext.Text)
                clender4 = CDate(exu.Text & "-" & exv.Text)
                exw.Text = clender.ToString("") & " " & clender2.ToString("") & " " & clender3.ToString("") & " " & clender4.ToString("")
            End If
            ' The total is the month count times the fdh rate plus the base amount. For example, 3
            ' × 2500 + 150000 gives 157500.
            Dim qa As Double = euc.Text
            Dim qc As Double = fdh.Text
            Dim qd As Double = eub.Text
            Dim saw As Double
            Dim xha As Double
            saw = qa * qc
            xha = saw + qd
            lvnya.SubItems.Add(exw.Text)
            lvnya.SubItems.Add(Format(qb, ""))
            lvnya.SubItems.Add(Format(xha, ""))
            lvnya = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Adds a shorter fbg row with only the base details and amount. It also refreshes the balance
    ''' shown on the main menu form.
    ''' </summary>
    Public Sub WHYkYsnzMz88kxpGhokpCeTwP9G8RdaFwCqqjWF8aii5s1q4M6xt1Tsin15plPi9Y2ciHzWVjLPTvoEnibVlfgdcJ()
        Dim hrg As JObject = JObject.Parse(ers.Text)
        Dim nm As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = nm.rcx : esf.Text = nm.rcm
        Dim lvnya As New ListViewItem
        esm.Text = nm.rcx : esf.Text = nm.rcm
        If esm.Text = "1" Then
            esi.Text = nm.admin
            lvnya.Text = fbg.Items.Count + 1
            fbg.Items.Add(lvnya)
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add(hrg.SelectToken(""))
            eub.Text = hrg.SelectToken("")
            lvnya.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = ""
            esb.Text = ""
            eud.Text = hrg.SelectToken("")
            eyv.Text = hrg.SelectToken("")
            eyu.Text = hrg.SelectToken("")
            eyt.Text = hrg.SelectToken("")
            ' Builds the same comma-joined field that the fbg method above splits. Nothing here
            ' splits it.
            eud.Text = eud.Text & "," & eyv.Text & "," & eyu.Text & "," & eyt.Text
            esb.Text = hrg.SelectToken("")
            euc.Text = hrg.SelectToken("")
            lvnya = Nothing
            ' The balance from the typed response is copied into eti and then to lblsaldo on
            ' My.dui.menuutama, so that form shows the new value.
            eti.Text = nm.saldo
            My.dui.menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub

    ''' <summary>
    ''' Works like the first fco method, but reads the name, daya, bulantagihan and jumlahbulan from
    ''' the typed object instead of JSON tokens. It adds fewer trailing columns, so column positions
    ''' after the summary text differ from those of the other fco method.
    ''' </summary>
    Public Sub HDRrQnUAJG0pIXNJcKQE8nyXiGJtwuioz8zvE43YuTmiexaOIbC6X8bUEuJJd1DOXbq9YREIhrJPAPjk5vlUsL00x()
        Dim hrg As JObject = JObject.Parse(ers.Text)
        Dim nm As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        esm.Text = nm.rcx : esf.Text = nm.rcm
        Dim lvnya As New ListViewItem
        If esm.Text = "1" Then
            esi.Text = nm.admin
            lvnya.Text = fco.Items.Count + 1
            fco.Items.Add(lvnya)
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add(nm.nama)
            eub.Text = hrg.SelectToken("")
            lvnya.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = nm.daya
            eud.Text = nm.bulantagihan
            ' The daya value is copied into esb, and esb is placed at the end of the summary text.
            esb.Text = esc.Text & ""
            euc.Text = nm.jumlahbulan
            Dim qa As Double = euc.Text
            Dim qb As Double = esi.Text
            Dim bi As Double = eub.Text
            Dim saw As Double
            Dim xha As Double
            Dim xha2 As Double
            ' With jumlahbulan=1, admin=3000, eub=50000 and fdh=2500, saw=3000, xha=2500,
            ' xha2=52500 and saw1=53000.
            saw = qa * qb
            xha = qa * fdh.Text
            xha2 = xha + bi
            Dim saw1 As Double
            saw1 = saw + bi
            lvnya.SubItems.Add(FormatCurrency(xha))
            lvnya.SubItems.Add(FormatCurrency(xha2))
            lvnya.SubItems.Add(eub.Text)
            lvnya.SubItems.Add(xha)
            lvnya.SubItems.Add(xha2)
            ' euf receives the admin-based total, not the fdh-based one shown in the row.
            euf.Text = saw1
            lvnya.SubItems.Add(hrg.SelectToken(""))
            lvnya.SubItems.Add("")
            lvnya.SubItems.Add("" & FormatCurrency(eub.Text) & "+" & FormatCurrency(saw) & "=" & FormatCurrency(saw1) & "" & euc.Text & "" & eud.Text & "" & esb.Text)
            lvnya.SubItems.Add(euc.Text)
            lvnya.SubItems.Add(saw1)
            lvnya.SubItems.Add(saw)
            lvnya = Nothing

        End If
    End Sub

End Class

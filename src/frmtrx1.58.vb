' Fills the fhl list view from a JSON reply held in fgq.Text. It also copies the balance into fig
' and into My.dui.menuutama.lblsaldo. inquirypln adds one row for each element of the lData array
' when the top-level rc is "00". inquirypln2 adds a single row whose columns depend on the reply's
' tag value. Both read the amount typed into fhg to work out derived columns. Any parse or
' conversion failure is reported in a message box, and rows added before the failure stay in the
' list.
Imports renrebex.myFunction
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.WebRequestMethods
Imports System.Net.Sockets
Imports System.Data.OleDb
Imports System.Text.Encoding
Imports System.Security.Cryptography
Imports agsXMPP
Imports agsXMPP.Xml
Imports agsXMPP.protocol
Imports agsXMPP.Xml.Dom
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the lData array and adds one row per element, mixing per-element fields (iccid, sn,
    ''' voucher, sisa) with top-level reply fields.
    ''' </summary>
    Public Sub inquirypln()

        Try

            Dim PanCbalan As New frmpulsa
            Dim z As Integer = 0

            ' Parse throws on empty or malformed text. A missing lData token makes the For Each
            ' fail. Both cases end in the message box below.
            Dim jodata As JObject = JObject.Parse(fgq.Text)

            Dim array As JArray = jodata.SelectToken("lData")
            For Each objdump As JObject In array

                ' rc is read from the top-level object, not the element, so either every element
                ' gets a row or none does.
                fhk.Text = jodata.SelectToken("rc")
                If fhk.Text = "00" Then

                    Dim iccid As String = objdump("iccid")
                    Dim sn As String = objdump("sn")
                    Dim voucher As String = objdump("voucher")
                    Dim sisa As String = objdump("sisa")
                    z = z + 0
                    Dim UDP As ListViewItem = Me.fhl.Items.Add(z.ToString())
                    ' The balance comes from the top-level reply, so each pass writes the same
                    ' value.
                    fig.Text = jodata.SelectToken("saldo")
                    UDP.SubItems.Add(jodata.SelectToken("rc"))
                    UDP.SubItems.Add(jodata.SelectToken("rcm"))
                    UDP.SubItems.Add(jodata.SelectToken("trx"))
                    UDP.SubItems.Add(iccid)
                    UDP.SubItems.Add(jodata.SelectToken("pin"))
                    UDP.SubItems.Add(jodata.SelectToken("sn"))
                    UDP.SubItems.Add(jodata.SelectToken("hrg"))
                    UDP.SubItems.Add(sisa)
                    UDP.SubItems.Add(jodata.SelectToken("saldo"))
                    ' sn and voucher must be numeric text, or CDbl throws and the loop stops at
                    ' this element. For example, "5000" and "2000" give cc = 7000.
                    Dim aa As String = sn
                    Dim bb As String = voucher
                    Dim cc = CDbl(aa) + CDbl(bb)
                    UDP.SubItems.Add(cc)
                    ' fhg.Text is added on top. With cc = 7000 and fhg "1500", mrg is 8500.
                    Dim dd = CDbl(fhg.Text)
                    Dim mrg = cc + dd
                    UDP.SubItems.Add(mrg)
                    UDP.SubItems.Add(jodata.SelectToken("jamtrx"))
                    fhk.Text = jodata.SelectToken("rc")
                    fhd.Text = jodata.SelectToken("rc")
                    UDP.SubItems.Add(jodata.SelectToken("sldt"))
                    UDP.SubItems.Add(dd)

                End If
            Next
            ' Runs after the loop. If no element was processed, the label gets whatever fig
            ' already held.
            My.dui.menuutama.lblsaldo.Text = fig.Text

        Catch ex As Exception
            ' Catches every failure in the method, including a non-numeric fhg or sn.
            MsgBox(ex.Message, vbExclamation)

        End Try

    End Sub
    ''' <summary>
    ''' Handles a reply that the typed class and the raw JObject read side by side. The typed object
    ''' supplies rc, rcm, jamtrx and saldo; the JObject supplies the rest. tag "1", "2", "3" or "4"
    ''' picks the row layout, and any other tag adds no row.
    ''' </summary>
    Sub inquirypln2()

        Try

            ' Selecting item 0 throws when frn is empty, so the reply is not parsed at all in that
            ' case.
            frn.Select()
            frn.Items.Item(0).Selected = True

            Dim aa, a, b, c As Double

            Dim jodata As JObject = JObject.Parse(fgq.Text)

            ' The same text is deserialized a second time into the typed reply class, so both
            ' reads must succeed.
            Dim sabun As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(fgq.Text)
            Dim xyz As New ListViewItem

            ' The status and message boxes are filled before the rc check, so a failed reply still
            ' shows its code and text.
            fhk.Text = sabun.rc
            fhd.Text = sabun.rcm
            If fhk.Text = "00" Then
                fnx.Text = jodata.SelectToken("tag")
                If fnx.Text = "4" Then
                    ' The row is added before its subitems. Later SubItems.Add calls change the
                    ' same item and still show in the list.
                    Me.fhl.Items.Add(xyz)
                    xyz.SubItems.Add(fhk.Text)
                    xyz.SubItems.Add(jodata.SelectToken("ps"))
                    xyz.SubItems.Add(jodata.SelectToken("kwh"))
                    fjb.Text = jodata.SelectToken("snm")
                    fnt.Text = jodata.SelectToken("tf1")
                    fns.Text = jodata.SelectToken("tf2")
                    fnr.Text = jodata.SelectToken("tf3")
                    ' Column four joins snm and tf1 to tf3 with commas. Branches "1", "2" and "3"
                    ' put ni-based fields in the same column.
                    xyz.SubItems.Add(fjb.Text + "," + fnt.Text + "," + fns.Text + "," + fnr.Text)
                    fha.Text = jodata.SelectToken("mon")
                    xyz.SubItems.Add(fha.Text)
                    xyz.SubItems.Add(jodata.SelectToken("rtp"))
                    xyz.SubItems.Add(jodata.SelectToken("rtd"))

                    fjm.Text = jodata.SelectToken("bl1")
                    TextBox54.Text = jodata.SelectToken("bl2")
                    TextBox53.Text = jodata.SelectToken("bl3")
                    TextBox52.Text = jodata.SelectToken("bl4")
                    ' Column eight joins bl1 to bl4. Branch "1" uses tkn here instead.
                    xyz.SubItems.Add(fjm.Text + "," + TextBox54.Text + "," + TextBox53.Text + "," + TextBox52.Text)
                    xyz.SubItems.Add(jodata.SelectToken("tag"))
                    xyz.SubItems.Add(jodata.SelectToken("trf"))


                    fiz.Text = jodata.SelectToken("admin")
                    b = jodata.SelectToken("ppn")

                    ' The total is fhg times ppn plus admin. For example, fhg "100000", ppn 0.1
                    ' and admin "2500" give a = 10000 and aa = 12500. a is also added as the last
                    ' column.
                    a = CDbl(fhg.Text) * b
                    c = CDbl(fiz.Text)
                    aa = a + c
                    xyz.SubItems.Add(aa)

                    xyz.SubItems.Add(sabun.jamtrx)

                    fhk.Text = sabun.rc
                    fhd.Text = sabun.rcm
                    xyz.SubItems.Add(jodata.SelectToken("refnum"))
                    xyz.SubItems.Add(a)

                    ' Clearing the local reference leaves the row in the list view.
                    xyz = Nothing
                    ' The balance from the typed reply updates both the local box and the main
                    ' menu label.
                    fig.Text = sabun.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                ElseIf fnx.Text = "1" Then
                    'PRABAYAR PLNLOKET
                    Me.fhl.Items.Add(xyz)
                    ' This prepaid layout keeps the same column order as tag "4", with pel as the
                    ' id and one name field.
                    xyz.SubItems.Add(fhk.Text)
                    xyz.SubItems.Add(jodata.SelectToken("pel"))
                    xyz.SubItems.Add(jodata.SelectToken("kwh"))

                    fjb.Text = jodata.SelectToken("ni")

                    xyz.SubItems.Add(fjb.Text)

                    fha.Text = jodata.SelectToken("mon")
                    xyz.SubItems.Add(fha.Text)

                    xyz.SubItems.Add(jodata.SelectToken("rtp"))
                    xyz.SubItems.Add(jodata.SelectToken("rtd"))

                    ' The token value takes the column that the other branches fill with bl
                    ' fields.
                    fjm.Text = jodata.SelectToken("tkn")

                    xyz.SubItems.Add(fjm.Text)
                    xyz.SubItems.Add(jodata.SelectToken("tag"))
                    xyz.SubItems.Add(jodata.SelectToken("trf"))

                    fiz.Text = jodata.SelectToken("admin")
                    b = jodata.SelectToken("ppn")

                    a = CDbl(fhg.Text) * b
                    c = CDbl(fiz.Text)
                    aa = a + c
                    xyz.SubItems.Add(aa)

                    xyz.SubItems.Add(sabun.jamtrx)

                    fhk.Text = sabun.rc
                    fhd.Text = sabun.rcm
                    xyz.SubItems.Add(jodata.SelectToken("refnum"))
                    xyz.SubItems.Add(a)

                    xyz = Nothing
                    fig.Text = sabun.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                ElseIf fnx.Text = "2" Then
                    'PASCABAYAR PLNLOKET
                    Me.fhl.Items.Add(xyz)
                    xyz.SubItems.Add(fhk.Text)
                    xyz.SubItems.Add(jodata.SelectToken("pel"))
                    xyz.SubItems.Add(jodata.SelectToken("kwh"))

                    ' This layout has two fields in column four (ni, rp_tag) and two in column
                    ' eight (bl1, bl2).
                    fjb.Text = jodata.SelectToken("ni")
                    fnt.Text = jodata.SelectToken("rp_tag")
                    xyz.SubItems.Add(fjb.Text + "," + fnt.Text)

                    fha.Text = jodata.SelectToken("mon")
                    xyz.SubItems.Add(fha.Text)

                    xyz.SubItems.Add(jodata.SelectToken("rtp"))
                    xyz.SubItems.Add(jodata.SelectToken("rtd"))

                    fjm.Text = jodata.SelectToken("bl1")
                    TextBox54.Text = jodata.SelectToken("bl2")
                    xyz.SubItems.Add(fjm.Text + "," + TextBox54.Text)
                    xyz.SubItems.Add(jodata.SelectToken("tag"))
                    xyz.SubItems.Add(jodata.SelectToken("trf"))

                    fiz.Text = jodata.SelectToken("admin")
                    b = jodata.SelectToken("ppn")

                    a = CDbl(fhg.Text) * b
                    c = CDbl(fiz.Text)
                    aa = a + c
                    xyz.SubItems.Add(aa)

                    xyz.SubItems.Add(sabun.jamtrx)

                    fhk.Text = sabun.rc
                    fhd.Text = sabun.rcm
                    xyz.SubItems.Add(jodata.SelectToken("refnum"))
                    xyz.SubItems.Add(a)

                    xyz = Nothing
                    fig.Text = sabun.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                ElseIf fnx.Text = "3" Then
                    'PASCABAYAR RP PLNPOSPAID
                    Me.fhl.Items.Add(xyz)
                    xyz.SubItems.Add(fhk.Text)
                    xyz.SubItems.Add(jodata.SelectToken("pel"))
                    xyz.SubItems.Add(jodata.SelectToken("kwh"))

                    ' This adds rp_dum to column four and bl3 to column eight, compared with tag
                    ' "2".
                    fjb.Text = jodata.SelectToken("ni")
                    fnt.Text = jodata.SelectToken("rp_tag")
                    fns.Text = jodata.SelectToken("rp_dum")
                    xyz.SubItems.Add(fjb.Text + "," + fnt.Text + "," + fns.Text)

                    fha.Text = jodata.SelectToken("mon")
                    xyz.SubItems.Add(fha.Text)

                    xyz.SubItems.Add(jodata.SelectToken("rtp"))
                    xyz.SubItems.Add(jodata.SelectToken("rtd"))

                    fjm.Text = jodata.SelectToken("bl1")
                    TextBox54.Text = jodata.SelectToken("bl2")
                    TextBox53.Text = jodata.SelectToken("bl3")

                    xyz.SubItems.Add(fjm.Text + "," + TextBox54.Text + "," + TextBox53.Text)
                    xyz.SubItems.Add(jodata.SelectToken("tag"))
                    xyz.SubItems.Add(jodata.SelectToken("trf"))

                    fiz.Text = jodata.SelectToken("admin")
                    b = jodata.SelectToken("ppn")

                    ' The amount calculation is the same in all four branches, so a change to the
                    ' formula must be repeated in each.
                    a = CDbl(fhg.Text) * b
                    c = CDbl(fiz.Text)
                    aa = a + c
                    xyz.SubItems.Add(aa)

                    xyz.SubItems.Add(sabun.jamtrx)

                    fhk.Text = sabun.rc
                    fhd.Text = sabun.rcm
                    xyz.SubItems.Add(jodata.SelectToken("refnum"))
                    xyz.SubItems.Add(a)

                    xyz = Nothing
                    fig.Text = sabun.saldo
                    My.dui.menuutama.lblsaldo.Text = fig.Text
                End If
            End If

        Catch ex As Exception
            ' This also catches the SelectToken conversions, such as a ppn value that cannot
            ' become a Double.
            MsgBox(ex.Message, vbExclamation)
        End Try

    End Sub


End Class

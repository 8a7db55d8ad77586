' Turns JSON transaction responses held in ers.Text into rows on this form's list views and
' updates the balance shown on the main menu. ShowPrepaidResult and ShowPostpaidResult read one
' response through a JObject and a typed object, add a row to esn only when the response code in
' esm equals an encoded constant, and compute a displayed amount from fdh.Text and two response
' fields. ShowProductResult adds one esn row per element of a response array, and LoadProductList
' fills fco from embedded JSON. Both result methods select fco's first item, so fco must already
' hold at least one item, or the empty Catch skips everything.
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits Form

    Sub ShowPrepaidResult()

        Try
            fco.Select()
            fco.Items(0).Selected = True

            Dim markupx As Double
            Dim markuphrgpln As Double
            Dim markuphrgplnhd As Double
            Dim hargapln As Double
            Dim markupshow As Double

            ' The same text is read twice: tes gives ad hoc token lookups by encoded path, and ds
            ' gives typed access to rc, rcm, jamtrx and saldo.
            Dim tes As JObject = JObject.Parse(ers.Text)
            Dim ds As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            Dim lvi As New ListViewItem
            esm.Text = ds.rc
            esf.Text = ds.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The row is added to esn before its sub-items, which still show because the list
                ' holds this same item object.
                esn.Items.Add(lvi)
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                esc.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                esb.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' esb is rebuilt from esc, an encoded separator, its own earlier value and an
                ' encoded suffix, and that composed text becomes the next sub-item.
                esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
                lvi.SubItems.Add(esb.Text)
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                euo.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                eun.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                lvi.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                eub.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                markupx = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' Displayed amount is fdh.Text times the markupx token plus eub; with fdh "2",
                ' markupx 3 and eub "2500" this gives 6 and 2506. A non-numeric fdh.Text throws
                ' here and the Catch leaves the row in esn holding only the sub-items added so
                ' far.
                markuphrgpln = (CDbl(fdh.Text) * markupx)
                markuphrgplnhd = CDbl(eub.Text)
                markupshow = (markuphrgpln + markuphrgplnhd)
                lvi.SubItems.Add(markupshow)
                lvi.SubItems.Add(ds.jamtrx)
                esm.Text = ds.rc
                esf.Text = ds.rcm
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' The product markuphrgpln is added as the last column, separate from the total in
                ' markupshow.
                lvi.SubItems.Add(markuphrgpln)
                ' Only the local reference is cleared; the row stays in esn.
                lvi = Nothing
                ' The balance from the response goes to eti and then to the label on the main menu
                ' form, so both show the same text.
                eti.Text = ds.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub ShowPostpaidResult()

        Try
            fco.Select()
            fco.Items(0).Selected = True

            Dim markupx As Double
            Dim markuphrgpln As Double
            Dim markuphrgplnhd As Double
            Dim hargapln As Double
            Dim markupshow As Double

            Dim tes As JObject = JObject.Parse(ers.Text)
            ' Same flow as ShowPrepaidResult, but most columns come from typed fields of
            ' JSON_resulplnpospaidrpi rather than token lookups.
            Dim ds As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(ers.Text)
            Dim lvi As New ListViewItem
            esm.Text = ds.rc
            esf.Text = ds.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(lvi)
                ' The first sub-item here is the response code itself.
                lvi.SubItems.Add(ds.rc)
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                lvi.SubItems.Add(ds.nama)
                lvi.SubItems.Add(ds.bulannya)
                ' exw keeps the month text for use outside this row.
                exw.Text = ds.bulannya
                esb.Text = ds.tarifdaya & Encoding.UTF8.GetString(Convert.FromBase64String(""))
                lvi.SubItems.Add(esb.Text)
                lvi.SubItems.Add(ds.refnumber)
                lvi.SubItems.Add(ds.refca)
                lvi.SubItems.Add(ds.stanmeter)
                ' A fixed encoded text fills this column instead of a response value.
                lvi.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                eub.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                markupx = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' Same markup rule as the prepaid path: fdh.Text times markupx, plus eub.
                markuphrgpln = (CDbl(fdh.Text) * markupx)
                markuphrgplnhd = CDbl(eub.Text)
                markupshow = (markuphrgpln + markuphrgplnhd)
                lvi.SubItems.Add(markupshow)
                lvi.SubItems.Add(ds.jamtrx)
                esm.Text = ds.rc
                esf.Text = ds.rcm
                ' jumlahbulan and then markuphrgpln end the row, in that column order.
                lvi.SubItems.Add(ds.jumlahbulan)
                lvi.SubItems.Add(markuphrgpln)
                lvi = Nothing
                eti.Text = ds.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub LoadProductList()

        ' i numbers the rows from 1 in the order the array is read.
        Dim i As Int32 = 0
        Dim test As String = Encoding.UTF8.GetString(Convert.FromBase64String(""))
        ' Parses JSON decoded from an embedded constant; there is no Try here, so a parse failure
        ' reaches the caller.
        Dim transactions = JObject.Parse(test)

        For Each transaction In (transactions(Encoding.UTF8.GetString(Convert.FromBase64String(""))).ToList)

            Dim id = transaction(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' CType to JValue throws if the element's token is not a plain value, ending the loop
            ' with fco partly filled.
            Dim name As String = CStr(CType(id, JValue).Value)
            i += 1
            Dim lvi2 As ListViewItem = fco.Items.Add(i.ToString)
            ' The id and name columns come from the same token, once via CStr on the token and
            ' once via its underlying Value.
            lvi2.SubItems.Add(CStr(id))
            lvi2.SubItems.Add(CStr(name))

        Next
    End Sub


    ''' <summary>
    ''' Unlike the other result methods, the response code is read from tes inside the loop, so an
    ''' empty array adds no rows.
    ''' </summary>
    Public Sub ShowProductResult()

        Try
            Dim hargaawalcod As Double
            Dim hargaakhircod As Double
            Dim hargaawalcodjh As Double
            Dim hargaakhircodjh As Double
            Dim fee As Double
            Dim tot As Double
            Dim mdl As New frmpulsa
            Dim intnopel As Int32 = 0
            Dim tes As JObject = JObject.Parse(ers.Text)
            ' The cast fails if the selected token is not an array, and the Catch then skips the
            ' whole method.
            Dim JSONDocument As JArray = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            For Each eventObject As JObject In JSONDocument
                esm.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                    Dim id As String = eventObject(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    Dim hargaawal As String = eventObject(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    Dim hargaakhir As String = eventObject(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    Dim nmpdk As String = eventObject(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' Adding 0 keeps intnopel at 0, so every row's text is "0".
                    intnopel = intnopel + 0
                    Dim lvi As ListViewItem = esn.Items.Add(intnopel.ToString)
                    eti.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM="))))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(id)
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(nmpdk)
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    hargaawalcod = CDbl(hargaawal)
                    hargaakhircod = CDbl(hargaakhir)
                    ' Base price is hargaawal plus hargaakhir, and the fee from fdh.Text is added
                    ' on top: 10000 and 500 with fee 1000 show 10500 and then 11500.
                    hargaawalcodjh = (hargaawalcod + hargaakhircod)
                    lvi.SubItems.Add(hargaawalcodjh)
                    fee = CDbl(fdh.Text)
                    hargaakhircodjh = (hargaawalcodjh + fee)
                    lvi.SubItems.Add(hargaakhircodjh)
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    esm.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                    ' esf receives the same encoded token as esm.
                    esf.Text = tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                    lvi.SubItems.Add(tes.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    lvi.SubItems.Add(fee)
                End If
            Next
            ' Runs once after the loop; with no matching rows eti keeps its earlier text, and that
            ' is copied to the label.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        Catch ex As Exception

        End Try
    End Sub

End Class

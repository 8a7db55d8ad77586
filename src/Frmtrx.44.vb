' Fills the esn list view with rows built from a JSON reply held in ers.Text, using one method per
' reply layout, and copies status, balance and amount values into text boxes on this form and into
' lblsaldo on menuutama. Three methods walk an array inside the reply and add one row per element,
' while btnplnpostpaidmjk and btnplnmjk map the reply to a typed object and add a single row. Each
' method starts by reading ers.Text, so that text must hold the reply before the call. The charge
' inputs come from esi.Text or fdh.Text and must convert to Double. Every method wraps its work in
' a Try whose Catch is empty, so a parse or conversion failure ends the method silently and leaves
' any rows already added in place.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json.Linq
Imports System.Net.Sockets

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Adds one row per element of the array found under the first encoded key, combining top-level
    ''' reply fields with per-element fields and two computed totals.
    ''' </summary>
    Sub btnpln()
        Try

            Dim ss As New frmpulsa
            Dim i2 As Integer = 0
            Dim no1, no2, no4, no5, no5a As String
            ' JObject.Parse throws on malformed or empty text, which the Catch swallows, so
            ' nothing is added.
            Dim jBlck1 As JObject = JObject.Parse(ers.Text)
            ' The token is cast to JArray implicitly; if the key is absent the loop receives
            ' Nothing and its For Each throws, which again ends in the empty Catch.
            Dim aArrae As JArray = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZGF0YQ==")))
            For Each rTABLE As JObject In aArrae


                ' The status is read from the top level of the reply, not from rTABLE, so it is
                ' the same on every pass: either every element gets a row or none does.
                esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))



                ' The status must equal the encoded literal exactly, as a plain string comparison.
                If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then
                    ' Per-element values are pulled from rTABLE as strings; no2 and no4 are
                    ' converted to Double further down, while no5 is shown as it stands.
                    no1 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVyaw==")))
                    no2 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3VidG90YWw=")))
                    no4 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YWRtaW4=")))
                    no5a = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG90YWw=")))
                    no5 = no5a

                    ' Adding zero leaves i2 at 0, so the first cell of each row reads 0.
                    i2 = i2 + 0
                    Dim lvi As ListViewItem
                    ' Items.Add returns the new item, and each SubItems.Add appends one column, so
                    ' the order of these calls fixes the column layout the list view shows.
                    lvi = esn.Items.Add(i2.ToString())
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXBvbmQ="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbw=="))))
                    lvi.SubItems.Add(no1)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzE="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YWRtaW4="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzI="))))
                    lvi.SubItems.Add(no5)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aWRfcGVsYW5nZ2FuIA=="))))

                    Dim xdh3 As Double
                    Dim xdh4 As Double
                    Dim xdh5 As Double


                    ' This is an implicit String-to-Double conversion, so non-numeric text throws
                    ' and ends the method through the Catch; for example, no2 "20000" and no4
                    ' "2500" give xdh5 = 22500.
                    xdh3 = no2
                    xdh4 = no4
                    xdh5 = xdh3 + xdh4

                    lvi.SubItems.Add(xdh5)

                    ' xdh3 is reused here for the esi.Text charge, so the last column shows that
                    ' charge, not the earlier subtotal; with esi.Text "1000", the row gets 22500
                    ' and then 23500.
                    xdh3 = CDbl(esi.Text)
                    xdh5 = xdh5 + xdh3

                    lvi.SubItems.Add(xdh5)
                    ' The same status token is written to a column and to both esm and esf, so esf
                    ' ends up holding the status code itself.
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                    esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    esf.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bm9tb3I="))))

                    lvi.SubItems.Add(xdh3)
                End If
            Next
            ' This runs after the loop and copies eti.Text, which this method never sets, so the
            ' label gets whatever eti already held.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Handles a reply shaped like JSON_resulplnpospaidrpi: it maps the reply to that type for most
    ''' fields, reads a few more straight from the parsed JObject, and adds at most one row.
    ''' </summary>
    Sub btnplnpostpaidmjk()

        Try
            ' fco must have at least one item, because Items(0) throws otherwise and the Catch
            ' then skips the whole method.
            fco.Select()
            fco.Items(0).Selected = True

            Dim dh, dn, xdh, xdh1, xdh2, xdh3 As Double

            Dim jBlck1 As JObject = JObject.Parse(ers.Text)



            ' The reply is parsed twice, once as a JObject for keyed lookups and once into the
            ' typed class for named properties; both parses read the same ers.Text.
            Dim daa = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(ers.Text)
            Dim lvi As New ListViewItem
            esm.Text = daa.rc
            esf.Text = daa.rcm

            ' Status and message are written to esm and esf before this check, so they reflect the
            ' reply even when no row is added.
            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

                ' The item is added with empty text before its columns are appended; because it is
                ' the same object, the subitems appended afterwards still show in the list.
                esn.Items.Add(lvi)
                lvi.SubItems.Add(daa.rc)
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmNhc3Q="))))
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bmFtYQ=="))))
                lvi.SubItems.Add(daa.bulannya)
                exw.Text = daa.bulannya
                ' A fixed encoded suffix is appended to the tarifdaya value for both the esb box
                ' and the column.
                esb.Text = daa.tarifdaya & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VkE="))
                lvi.SubItems.Add(esb.Text)
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWV0ZXJhd2FsMQ=="))))
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWV0ZXJha2hpcjE="))))
                lvi.SubItems.Add(daa.stanmeter)
                lvi.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Rg==")))
                lvi.SubItems.Add(daa.nominal)
                eub.Text = daa.nominal
                ' The per-unit value from the reply is multiplied by fdh.Text; for example, fdh
                ' 3000 and a token of 2 give xdh1 = 6000, and with a nominal of 150000 the total
                ' column shows 156000. A missing token or non-numeric text throws here, leaving
                ' the row in the list with only the columns appended so far.
                xdh3 = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHJnbGlzdHJpaw==")))
                xdh1 = CDbl(fdh.Text) * xdh3
                xdh2 = CDbl(eub.Text)
                xdh = xdh1 + xdh2
                lvi.SubItems.Add(xdh)
                lvi.SubItems.Add(daa.jamtrx)
                esm.Text = daa.rc
                esf.Text = daa.rcm
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                lvi.SubItems.Add(xdh1)

                ' Setting lvi to Nothing only drops the local reference; the item stays in esn.
                lvi = Nothing
                ' The balance from the reply goes to eti and then to lblsaldo, so here the label
                ' reflects this reply.
                eti.Text = daa.saldo

                My.dui.menuutama.lblsaldo.Text = eti.Text

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as btnplnpostpaidmjk with three differences: the name comes from the
    ''' typed object, the two meter columns use different keys, and the per-unit multiplier comes
    ''' from esi.Text instead of fdh.Text.
    ''' </summary>
    Sub btnplnmjk()

        Try
            fco.Select()
            fco.Items(0).Selected = True

            Dim dh, dn, xdh, xdh1, xdh2, xdh3 As Double

            Dim jBlck1 As JObject = JObject.Parse(ers.Text)

            Dim daa = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(ers.Text)
            Dim lvi As New ListViewItem
            esm.Text = daa.rc
            esf.Text = daa.rcm
            If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

                esn.Items.Add(lvi)
                lvi.SubItems.Add(daa.rc)
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Y2FzdA=="))))
                lvi.SubItems.Add(daa.nama)
                lvi.SubItems.Add(daa.bulannya)
                exw.Text = daa.bulannya
                esb.Text = daa.tarifdaya & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VkE="))
                lvi.SubItems.Add(esb.Text)
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWV0ZXJhd2Fs"))))
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWV0ZXJhaGly"))))

                lvi.SubItems.Add(daa.stanmeter)
                lvi.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Rg==")))
                lvi.SubItems.Add(daa.nominal)
                eub.Text = daa.nominal
                xdh3 = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHJnbGlzdHJpaw==")))
                ' For example, esi 2500 with a token of 3 gives xdh1 = 7500, and a nominal of
                ' 50000 then gives a total of 57500.
                xdh1 = CDbl(esi.Text) * xdh3
                xdh2 = CDbl(eub.Text)
                xdh = xdh1 + xdh2
                lvi.SubItems.Add(xdh)
                lvi.SubItems.Add(daa.jamtrx)
                esm.Text = daa.rc
                esf.Text = daa.rcm
                lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                lvi.SubItems.Add(xdh1)


                lvi = Nothing

                eti.Text = daa.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one row per array element like btnpln, but adds a point value to the subtotal and
    ''' then adds a flat fee from fdh.Text.
    ''' </summary>
    Sub fnfinquiryplnpra()


        Try
            Dim ss As New frmpulsa
            Dim i2 As Integer = 0


            Dim no1, no2, no4, no5a, no6, no10, no11 As String
            Dim jBlck1 As JObject = JObject.Parse(ers.Text)
            Dim aArrae As JArray = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZGF0YQ==")))
            ' Deserializing into JSON_resulsaldo only seeds esm and esf; inside the loop esm is
            ' overwritten from the JObject.
            Dim daa = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            esm.Text = daa.rc
            esf.Text = daa.rcm
            For Each rTABLE As JObject In aArrae

                esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))

                If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

                    no1 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVyaw==")))
                    no2 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3VidG90YWw=")))
                    no4 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YWRtaW4=")))
                    no5a = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG90YWw=")))
                    no6 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cG9pbnQ=")))
                    no10 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bmFtYQ==")))
                    no11 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGx2")))
                    ' Joins two element fields with an encoded separator into a single column
                    ' value.
                    Dim no12 As String = no10 & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) & no11

                    i2 = i2 + 0
                    Dim lvi As ListViewItem
                    lvi = esn.Items.Add(i2.ToString())
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXBvbmQ="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbw=="))))
                    lvi.SubItems.Add(no1)

                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzE="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzI="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c2FsZG8="))))
                    lvi.SubItems.Add(no12)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))))


                    Dim xdh3 As Double
                    Dim xdh4 As Double
                    Dim xdh5 As Double
                    Dim no51 As Double
                    Dim no52 As Double


                    ' All four conversions run, so non-numeric text in any of these element fields
                    ' throws and stops the loop.
                    xdh3 = no2
                    no51 = no4
                    xdh4 = no6
                    no52 = no5a
                    ' The first total is the subtotal plus the point value; for example, 20000 and
                    ' 500 give 20500.
                    xdh5 = xdh3 + xdh4

                    lvi.SubItems.Add(xdh5)

                    Dim xdh20 As Double
                    ' fdh.Text is taken as a flat amount per row and is not scaled by anything in
                    ' the reply; with fdh 2500 the second total is 23000.
                    xdh20 = CDbl(fdh.Text)

                    Dim xdh21 As Double
                    xdh21 = xdh5 + xdh20

                    lvi.SubItems.Add(xdh21)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bm9tb3I="))))


                    esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    esf.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bm9tb3I="))))

                    lvi.SubItems.Add(xdh20)


                End If


            Next
            My.dui.menuutama.lblsaldo.Text = eti.Text


        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as fnfinquiryplnpra, but the joined column uses a different pair of
    ''' element fields, and the fee from fdh.Text is multiplied by a value read from the reply.
    ''' </summary>
    Sub fnfinquiryplnpos()


        Try
            Dim ss As New frmpulsa
            Dim i2 As Integer = 0


            Dim no1, no2, no4, no5a, no6, no7, no9 As String
            Dim jBlck1 As JObject = JObject.Parse(ers.Text)
            Dim aArrae As JArray = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZGF0YQ==")))

            Dim daa = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            esm.Text = daa.rc
            esf.Text = daa.rcm

            For Each rTABLE As JObject In aArrae

                esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))

                If esm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

                    no1 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVyaw==")))
                    no2 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3VidG90YWw=")))
                    no4 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YWRtaW4=")))
                    no5a = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG90YWw=")))
                    no6 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cG9pbnQ=")))
                    no7 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGdsX3RydXg=")))
                    no9 = rTABLE(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aWRfcGVsYW5nZ2FuIA==")))
                    ' no9 is read with the same encoded key that feeds the top-level column below,
                    ' but here it comes from the element.
                    Dim no12 As String = no7 & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) & no9

                    i2 = i2 + 0
                    Dim lvi As ListViewItem
                    lvi = esn.Items.Add(i2.ToString())
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXBvbmQ="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbw=="))))
                    lvi.SubItems.Add(no1)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzE="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aW5mbzI="))))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c2FsZG8="))))
                    lvi.SubItems.Add(no12)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aWRfcGVsYW5nZ2FuIA=="))))

                    Dim xdh3 As Double
                    Dim xdh4 As Double
                    Dim xdh5 As Double
                    Dim no51 As Double
                    Dim no52 As Double

                    xdh3 = no2
                    no51 = no4
                    xdh4 = no6
                    no52 = no5a
                    xdh5 = xdh3 + xdh4

                    lvi.SubItems.Add(xdh5)
                    Dim xdh22 As Double
                    ' This value is read from the top level, so every row uses the same
                    ' multiplier; for example, fdh 2500 times 2 gives 5000, and with an xdh5 of
                    ' 20500 the second total is 25500.
                    xdh22 = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHJnbGlzdHJpaw==")))
                    Dim xdh20 As Double
                    xdh20 = CDbl(fdh.Text) * xdh22

                    Dim xdh21 As Double
                    xdh21 = xdh5 + xdh20

                    lvi.SubItems.Add(xdh21)
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bm9tb3I="))))
                    esm.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    esf.Text = jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM=")))
                    lvi.SubItems.Add(jBlck1.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                    lvi.SubItems.Add(xdh20)

                End If
            Next

            ' As in the other array methods, eti.Text is copied to the label without being updated
            ' here.
            My.dui.menuutama.lblsaldo.Text = eti.Text
        Catch ex As Exception


        End Try
    End Sub

End Class

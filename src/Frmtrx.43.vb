' Builds one new row of the esn list and refreshes the balance display from a JSON reply held in
' ers.Text, in five variants that differ in which columns come from key lookups, which come from
' typed JSON_resulsaldo fields, and how the name column is formed. Each method first selects the
' first item of fco, parses the same text twice, copies rc and rcm into esm and esf, and builds
' the row only when esm equals a decoded literal. Every row ends with denom, the fdg value, their
' sum and jamtrx. saldo then goes to eti and to lblsaldo on My.dui.menuutama, and any exception
' ends a method silently.
Imports System.Text
Imports System.Security.Cryptography
Imports agsXMPP
Imports agsXMPP.protocol
Imports agsXMPP.protocol.client
Imports agsXMPP.Xml
Imports agsXMPP.Xml.Dom
Imports agsXMPP.Collections
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Converters
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Fills one esn row whose name column joins two JSON values with a decoded separator. It reads
    ''' only ers.Text and fdg.Text, and writes esm, esf, esc, esb, eti and the shared balance label.
    ''' </summary>
    Public Sub bgw()
        Try
            ' Selecting fco's first item comes before any parsing, so an empty fco throws here,
            ' and the catch leaves every other control untouched.
            fco.Select()
            fco.Items(0).Selected = True
            ' The JObject serves the string-keyed SelectToken lookups, while the typed object just
            ' below supplies rc, rcm, denom, jamtrx and saldo. Invalid JSON throws on this line,
            ' before esm or esf change.
            Dim lamterh As JObject = JObject.Parse(ers.Text)
            Dim json = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            ' A new ListViewItem already holds one sub-item with empty text, so the values added
            ' below start at sub-item index 1.
            Dim row As New ListViewItem()
            ' esm and esf are written before the check, so they show the reply's codes even when
            ' no row is added.
            esm.Text = json.rc
            esf.Text = json.rcm
            ' Only a reply whose rc matches this decoded literal produces a row and updates the
            ' balance. Any other reply leaves esn, eti and the label unchanged.
            If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The row joins esn before its sub-items are filled. If a later line throws, the
                ' row stays in the list holding only the sub-items added so far.
                esn.Items.Add(row)
                ' Each SelectToken looks up a top-level key, decoded from a Base64 literal, in the
                ' parsed reply, and its value becomes the next column.
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("Y3VzdG9tZXJjb2Rl"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdGNvZGU="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("c3BsaXRjb2Rl"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXBlbGFuZ2dhbg=="))))
                esc.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYXBlbGFuZ2dhbg==")))
                esb.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("YWxhbXRwZWxhbmdnYW4=")))
                esb.Text = esc.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esb.Text
                row.SubItems.Add(esb.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bnVtYmVydGVybWluYWw="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uY29kZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9ubWVzc2FnZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmVybmlwYWt1"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmpqdW1sYWhwYWthaWFyZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("ZG9uYXNp"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTM="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTQ="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTU="))))
                ' The tail of the row is denom, then the fdg value, then their sum, then jamtrx.
                ' All five methods keep this order, so the later columns of esn line up across
                ' variants.
                row.SubItems.Add(json.denom)
                ' fdg.Text is converted to Double implicitly. With fdg "1500" and denom 50000, bb
                ' is 1500 and cc is 51500. An empty or non-numeric fdg throws, which leaves the
                ' row ending at the denom column.
                Dim aa, bb, cc As Double
                aa = json.denom
                bb = fdg.Text
                cc = aa + bb
                row.SubItems.Add(bb)
                row.SubItems.Add(cc)
                row.SubItems.Add(json.jamtrx)
                ' Clearing the local reference does not remove the item from esn. The list keeps
                ' it.
                row = Nothing
                ' saldo is shown both here and on lblsaldo of My.dui.menuutama, so the two
                ' displays match after every accepted reply.
                eti.Text = json.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as bgw, but the name column is a single JSON value. The column before the last
    ''' lookup comes from the typed notoken field.
    ''' </summary>
    Public Sub KHPeO4qWdHELP2EGXUp1UpTJ0IauuB3Qp57H591UKYj9U6cHrhnNdu9VoFOFtv1bdnWjuwaos4RvFkpu52DMNQcuw()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim lamterh As JObject = JObject.Parse(ers.Text)
            Dim json = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            Dim row As New ListViewItem()
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(row)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("Y3VzdG9tZXJjb2Rl"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdGNvZGU="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("c3BsaXRjb2Rl"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXBlbGFuZ2dhbg=="))))
                ' This method adds the token directly, without touching esc or esb, so those boxes
                ' keep whatever an earlier call left in them.
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYXBlbGFuZ2dhbg=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bnVtYmVydGVybWluYWw="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uY29kZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9ubWVzc2FnZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmVybmlwYWt1"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmpqdW1sYWhwYWthaWFyZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("ZG9uYXNp"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTM="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTQ="))))
                ' notoken comes from the typed object rather than a key lookup, so a reply without
                ' that field yields the property's default instead of a lookup result.
                row.SubItems.Add(json.notoken)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTU="))))
                row.SubItems.Add(json.denom)
                Dim aa, bb, cc As Double
                aa = json.denom
                bb = fdg.Text
                cc = aa + bb
                row.SubItems.Add(bb)
                row.SubItems.Add(cc)
                row.SubItems.Add(json.jamtrx)
                row = Nothing
                eti.Text = json.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the method above, but the first column repeats the matched rc from esm instead
    ''' of a JSON lookup. The name column also passes through esc and esb.
    ''' </summary>
    Public Sub MTZUV1OxHv6JtNuGzVIdeQEQTa1sOXXK2nidL36DCyxoTkcOIGOv3QRwPJBlzWij8VhF5Rv5pFbfSPx9xMjIJ2hL5()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim lamterh As JObject = JObject.Parse(ers.Text)
            Dim json = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            Dim row As New ListViewItem()
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(row)
                ' Because the row only exists when esm matched, this first column holds the same
                ' value in every row this method adds.
                row.SubItems.Add(esm.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdGNvZGU="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("c3BsaXRjb2Rl"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXBlbGFuZ2dhbg=="))))
                ' esb is set to esc alone, so after this method both boxes show the same single
                ' value, unlike bgw, where esb holds the joined text.
                esc.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYXBlbGFuZ2dhbg==")))
                esb.Text = esc.Text
                row.SubItems.Add(esb.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bnVtYmVydGVybWluYWw="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uY29kZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9ubWVzc2FnZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmVybmlwYWt1"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmpqdW1sYWhwYWthaWFyZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("ZG9uYXNp"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTM="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTQ="))))
                ' As in the method above, this column comes from the typed notoken field, followed
                ' by one more key lookup before the fixed tail.
                row.SubItems.Add(json.notoken)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTU="))))
                row.SubItems.Add(json.denom)
                Dim aa, bb, cc As Double
                aa = json.denom
                bb = fdg.Text
                cc = aa + bb
                row.SubItems.Add(bb)
                row.SubItems.Add(cc)
                row.SubItems.Add(json.jamtrx)
                row = Nothing
                eti.Text = json.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Like the method above, the first column is esm's rc. The fourth column is the typed nama
    ''' field, and the name column joins two JSON values without storing the result in esb.
    ''' </summary>
    Public Sub mYC2kDgQNQyC6jrLjGYfcdzL2oncaaFe6ajtsDECuZEzy602rwZWS6tIYqAvQEfdKU6wzySgBWlM8ANwYUkdKjVAh()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim lamterh As JObject = JObject.Parse(ers.Text)
            Dim json = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            Dim row As New ListViewItem()
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(row)
                row.SubItems.Add(esm.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdGNvZGU="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("c3BsaXRjb2Rl"))))
                ' nama comes from the typed object, so its value depends on how JSON_resulsaldo
                ' maps that field, not on a SelectToken key.
                row.SubItems.Add(json.nama)
                esc.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYXBlbGFuZ2dhbg==")))
                esb.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("YWxhbXRwZWxhbmdnYW4=")))
                ' The joined text goes straight into the row. esc and esb keep their separate
                ' token values, unlike bgw, which writes the join back into esb.
                row.SubItems.Add(esc.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esb.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bnVtYmVydGVybWluYWw="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uY29kZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9ubWVzc2FnZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmVybmlwYWt1"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmpqdW1sYWhwYWthaWFyZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("ZG9uYXNi"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTM="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTQ="))))
                ' notoken and the key lookup after it keep the same positions as in the other
                ' variants, so the fixed tail still starts at the same column index.
                row.SubItems.Add(json.notoken)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTU="))))
                row.SubItems.Add(json.denom)
                Dim aa, bb, cc As Double
                aa = json.denom
                bb = fdg.Text
                cc = aa + bb
                row.SubItems.Add(bb)
                row.SubItems.Add(cc)
                row.SubItems.Add(json.jamtrx)
                row = Nothing
                eti.Text = json.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Like the method above, the first column is esm's rc and the fourth is nama, but the name
    ''' column is a single value from esc. The column after notoken is the typed info field rather
    ''' than a key lookup.
    ''' </summary>
    Public Sub b4CCJmpj1oez42tdjUwkg9YdE7vTC21y6OY3Qdsav3HL8wtrrz1YYPBBGYybq6hzXf2PEZXF2WpM2MEHdD1CACaRN()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim lamterh As JObject = JObject.Parse(ers.Text)
            Dim json = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            Dim row As New ListViewItem()
            esm.Text = json.rc
            esf.Text = json.rcm
            If esm.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                esn.Items.Add(row)
                row.SubItems.Add(esm.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cHJvZHVjdGNvZGU="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("c3BsaXRjb2Rl"))))
                row.SubItems.Add(json.nama)
                esc.Text = lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYXBlbGFuZ2dhbg==")))
                ' esb is not written here, so it keeps the value from any earlier call of another
                ' variant.
                row.SubItems.Add(esc.Text)
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("bnVtYmVydGVybWluYWw="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9uY29kZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzcG9ubWVzc2FnZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmVybmlwYWt1"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("dmpqdW1sYWhwYWthaWFyZQ=="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("ZG9uYXNp"))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTM="))))
                row.SubItems.Add(lamterh.SelectToken(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("cmVzZXJ2ZWRzdWJzY3JpYmVyaWVtZTQ="))))
                row.SubItems.Add(json.notoken)
                ' info takes the slot that other variants fill with a key lookup, so this column's
                ' content depends on the JSON_resulsaldo mapping.
                row.SubItems.Add(json.info)
                row.SubItems.Add(json.denom)
                ' Same sum as the other variants: the row gets denom, the converted fdg value and
                ' their total, and a failing conversion stops the method before jamtrx and the
                ' balance update.
                Dim aa, bb, cc As Double
                aa = json.denom
                bb = fdg.Text
                cc = aa + bb
                row.SubItems.Add(bb)
                row.SubItems.Add(cc)
                row.SubItems.Add(json.jamtrx)
                row = Nothing
                ' The balance label on My.dui.menuutama is overwritten by whichever variant
                ' accepted the latest reply.
                eti.Text = json.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class

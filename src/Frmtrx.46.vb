' Turns a JSON transaction response held in ers into a row of the ListView esn, for two kinds of
' result. ShowPlnPostpaidResult branches on a type code read from the response, while
' ShowPlnNonTaglisResult handles one fixed nested layout. Both parse the same text twice: once as
' a JObject for path lookups and once as a typed result for rc, rcm, jamtrx and saldo. A row is
' built only when rc equals the success code. Both keep values in form text boxes that persist
' between calls, compute a total from text box values, and push the returned balance to eti and to
' lblsaldo on the form reached through My.dui.menuutama.
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Fills one row of esn with the same 14 sub-items, in the same order, in every branch: status
    ''' code, two response values, a joined billing string, the esc value, two values, a joined
    ''' customer string, two values, total, jamtrx, one value and subtotal. The branches differ only
    ''' in how many fields go into the two joined strings, so the columns line up whatever the type
    ''' code.
    ''' </summary>
    Sub ShowPlnPostpaidResult()
        Try
            ' Focuses fco and selects its first entry before anything is parsed; if fco has no
            ' entries, Items(0) throws and the catch reports it, so no row is added.
            fco.Select()
            fco.Items(0).Selected = True
            Dim multiplier, subtotal, adminFee, total As Double
            ' The JObject serves the SelectToken lookups and the typed object supplies rc, rcm,
            ' jamtrx and saldo. Malformed JSON throws here, before the list is touched.
            Dim jsonData As JObject = JObject.Parse(ers.Text)
            Dim result As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(ers.Text)
            ' A new ListViewItem already owns one sub-item, its own Text, which is never set here.
            ' The first column therefore stays empty, and each SubItems.Add fills the next column
            ' to the right.
            Dim item As New ListViewItem
            ' rc and rcm are shown whatever the outcome, so a failed response still displays its
            ' code and message.
            esm.Text = result.rc
            esf.Text = result.rcm
            ' Any other result code leaves only esm and esf updated; no row is added and the
            ' balance is not touched.
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then 'SUCCESS
                ' The type code read from the response picks one of the four branches below; a
                ' code matching none of them adds no row.
                eyz.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'REQUEST RESPONSE
                If eyz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then 'PLN POSTPAID
                    ' The row is added to esn before its sub-items are appended, so if a later
                    ' line throws, the row stays in the list with only the columns added so far.
                    esn.Items.Add(item)
                    item.SubItems.Add(esm.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eud.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'HARGA TRX
                    eyv.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'TAGIHAN KOMPONEN-1
                    eyu.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'TAGIHAN KOMPONEN-2
                    eyt.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'TAGIHAN KOMPONEN-3
                    ' Four billing values are joined with one fixed separator into a single
                    ' column. The other branches join one, two or three values here, which keeps
                    ' the column count equal.
                    item.SubItems.Add(eud.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyu.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyt.Text)
                    esc.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'UNTUNG
                    ' esc keeps this value after the method ends, as do the other text boxes
                    ' filled here, until the next call overwrites them.
                    item.SubItems.Add(esc.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    euo.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NOPEL
                    eyy.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NAMA
                    eyx.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'PERIODE
                    eyw.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'TAGIHAN KOMPONEN
                    ' Customer values are joined the same way; this branch joins four, and the
                    ' others join one, two or three.
                    item.SubItems.Add(euo.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyy.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyx.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyw.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eub.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'ADMIN
                    ' The value is read from the response and converted to Double; a value that
                    ' cannot be converted throws and the catch reports it.
                    multiplier = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' subtotal is esi times multiplier, and total is subtotal plus the admin fee
                    ' in eub. With esi = 20000, multiplier = 2 and eub = 2500, subtotal is 40000
                    ' and total is 42500. esi is not set in this method, so it must already hold a
                    ' number. CDbl parses with the current culture, and empty or non-numeric text
                    ' throws.
                    subtotal = CDbl(esi.Text) * multiplier
                    adminFee = CDbl(eub.Text)
                    total = subtotal + adminFee
                    ' total goes in before jamtrx, while subtotal is the last column, after one
                    ' more response value.
                    item.SubItems.Add(total)
                    item.SubItems.Add(result.jamtrx)

                    ' Sets esm and esf again from the same result, so they match the values set at
                    ' the start.
                    esm.Text = result.rc
                    esf.Text = result.rcm

                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(subtotal)
                    ' Only drops the local reference; esn still holds the row.
                    item = Nothing

                    ' The balance from the response is shown in eti and copied into lblsaldo on
                    ' the form reached through My.dui.menuutama, so both display the same value.
                    eti.Text = result.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                ElseIf eyz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then 'PLN NON TAGLIS
                    esn.Items.Add(item)
                    item.SubItems.Add(esm.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eud.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    item.SubItems.Add(eud.Text)
                    esc.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'UNTUNG
                    item.SubItems.Add(esc.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    euo.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NOPEL
                    item.SubItems.Add(euo.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eub.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'ADMIN
                    multiplier = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' Same formula as above: esi times multiplier, plus eub.
                    subtotal = CDbl(esi.Text) * multiplier
                    adminFee = CDbl(eub.Text)
                    total = subtotal + adminFee
                    item.SubItems.Add(total)
                    item.SubItems.Add(result.jamtrx)
                    esm.Text = result.rc
                    esf.Text = result.rcm
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(subtotal)
                    item = Nothing

                    eti.Text = result.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text

                ElseIf eyz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mg==")) Then 'PLN NON TAGLIS
                    esn.Items.Add(item)
                    item.SubItems.Add(esm.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eud.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    eyv.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    item.SubItems.Add(eud.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyv.Text)
                    esc.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'UNTUNG
                    item.SubItems.Add(esc.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    euo.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NOPEL
                    eyy.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NAMA
                    item.SubItems.Add(euo.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyy.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eub.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'ADMIN
                    multiplier = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    subtotal = CDbl(esi.Text) * multiplier
                    adminFee = CDbl(eub.Text)
                    total = subtotal + adminFee
                    item.SubItems.Add(total)
                    item.SubItems.Add(result.jamtrx)
                    esm.Text = result.rc
                    esf.Text = result.rcm
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(subtotal)
                    item = Nothing

                    eti.Text = result.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text

                ElseIf eyz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Mw==")) Then 'PLN NON TAGLIS
                    esn.Items.Add(item)
                    item.SubItems.Add(esm.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eud.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    eyv.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    eyu.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    item.SubItems.Add(eud.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyv.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyu.Text)
                    esc.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'UNTUNG
                    item.SubItems.Add(esc.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    euo.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NOPEL
                    eyy.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'NAMA
                    eyx.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'MATA UANG
                    item.SubItems.Add(euo.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyy.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LA==")) + eyx.Text)
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    eub.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))) 'ADMIN
                    multiplier = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    subtotal = CDbl(esi.Text) * multiplier
                    adminFee = CDbl(eub.Text)
                    total = subtotal + adminFee
                    item.SubItems.Add(total)
                    item.SubItems.Add(result.jamtrx)
                    esm.Text = result.rc
                    esf.Text = result.rcm
                    item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    item.SubItems.Add(subtotal)
                    item = Nothing

                    eti.Text = result.saldo
                    My.dui.menuutama.lblsaldo.Text = eti.Text
                End If
            End If
        Catch ex As Exception
            ' Any failure in the method, whether parsing, an empty fco or a numeric conversion,
            ' ends here as a warning box and is not rethrown.
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Builds a 12-column row for a different response layout without branching on a type code.
    ''' Several values come from nested paths, and the date and biller name come from the typed
    ''' result.
    ''' </summary>
    Sub ShowPlnNonTaglisResult()
        Try
            fco.Select()
            fco.Items(0).Selected = True
            Dim multiplier, subtotal, adminFee, total As Double
            Dim jsonData As JObject = JObject.Parse(ers.Text)
            Dim result As JSON_nontaglispln = JsonConvert.DeserializeObject(Of JSON_nontaglispln)(ers.Text)
            Dim item As New ListViewItem
            esm.Text = result.rc
            esf.Text = result.rcm
            ' Only a matching result code adds a row and updates the balance; otherwise esm and
            ' esf alone show the outcome.
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then 'SUCCESS
                esn.Items.Add(item)

                item.SubItems.Add(result.rc)
                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' retacel id 

                ' Each lookup walks four levels by calling SelectToken on the previous result. If
                ' any level is absent, the next call runs on Nothing and throws, which the catch
                ' reports after the row was already added.
                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' nopel
                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' nama

                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' harga
                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' komponen2
                ' Built from the current contents of euo and eun joined by a fixed separator. This
                ' method sets neither, so the column shows whatever they held at call time.
                item.SubItems.Add(euo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & eun.Text)
                item.SubItems.Add(jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' fee
                ' The nested fee value is stored in eub so it can be converted below.
                eub.Text = jsonData.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim price, fee As Double
                ' price comes from ezd, not from the response, so ezd must hold a number before
                ' the call. With ezd = 150000 and eub = 3000, total is 153000; either value
                ' failing CDbl throws.
                price = CDbl(ezd.Text)
                fee = CDbl(eub.Text)
                total = price + fee
                item.SubItems.Add(total) ' total
                item.SubItems.Add(result.jamtrx) ' jam
                ' Unlike ShowPlnPostpaidResult, the last columns are the transaction date and
                ' biller name from the typed result, and no subtotal is added.
                item.SubItems.Add(result.tgl_trx) ' tanggal
                item.SubItems.Add(result.nama_trx) ' nama biller
                esm.Text = result.rc
                esf.Text = result.rcm
                item = Nothing

                ' Updates the shown balance in both places, as ShowPlnPostpaidResult does.
                eti.Text = result.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text

            End If
        Catch ex As Exception
            ' Any exception in this method ends here as a warning box, leaving any row already
            ' added in esn.
            MsgBox(ex.Message, vbExclamation)

        End Try
    End Sub

End Class

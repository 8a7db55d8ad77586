' Six public routines read a JSON reply held in the text box resht and update the form according
' to what the text fields tgrsatu, mTid, tFlag, dTxt and statusproses hold. Each routine first
' parses the reply as a JObject and deserializes it into JSON_resulsaldo, so unparsable text ends
' it in an empty Catch before any control changes. decodetoken1 to decodetoken3 hide the pnltrns,
' pnltoken and pnlpin panels, start Timer1, copy the saldo field into lblSaldo and the main menu's
' lblSaldoUtama, and pass lblInvokeText.Text to LetsInvoke1 through Me.Invoke. decodetoken4 to
' decodetoken6 hide the same panels, append a numbered row to lvTransaksi and update the same two
' balance labels. A caller must fill resht and the flag fields before calling, and a branch that
' clears resht leaves nothing for the next call to parse.
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Applies a balance reply from resht when tgrsatu matches its decoded literal; mTid then
    ''' selects one branch, and a branch acts only while dTxt is not "1".
    ''' </summary>
    Public Sub decodetoken1()
        Try
            ' JObject.Parse throws for empty text, malformed JSON or JSON whose top level is not
            ' an object, and the throw lands in the empty Catch, so such input leaves every panel,
            ' label and the timer as they were.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            ' Only the saldo member of the deserialized reply is read below; it is copied as text
            ' with no numeric check or formatting.
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            ' The comparison value is produced at run time by Base64-decoding a literal and
            ' reading the bytes as UTF-8; nothing in the method runs unless tgrsatu.Text equals
            ' that decoded text exactly.
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    ' On this path the dTxt test has an empty body, so a match here changes
                    ' nothing and resht keeps its text.
                    If dTxt.Text <> "1" Then
                    End If
                Else
                    ' Each further Else level compares mTid with another decoded literal; the
                    ' first level that matches decides what happens, and deeper levels are not
                    ' reached.
                    If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                        If dTxt.Text <> "1" Then
                            ' The three entry panels are hidden before the balance labels change,
                            ' so the new balance appears with the transaction, token and PIN
                            ' panels closed.
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            ' Timer1 starts ticking from here; none of these routines turns it off
                            ' again.
                            Timer1.Enabled = True
                            ' lblSaldo takes the reply's saldo text as received, and the next line
                            ' copies this label rather than result.saldo, so both labels always
                            ' show the same string.
                            lblSaldo.Text = result.saldo
                            ' Writing the main menu object's label directly keeps its balance in
                            ' step with this form without any call back from it.
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                            ' Me.Invoke runs LetsInvoke1 on the thread that owns the form and
                            ' waits for it to return, passing lblInvokeText.Text as its single
                            ' argument; if Invoke throws, the empty Catch also skips the Clear
                            ' that follows.
                            Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                            ' Emptying resht after the update means a repeat call with no new
                            ' reply fails at JObject.Parse and changes nothing.
                            resht.Clear()
                        End If
                    Else
                        If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                            If dTxt.Text <> "1" Then
                                pnltrns.Visible = False
                                pnltoken.Visible = False
                                pnlpin.Visible = False
                                Timer1.Enabled = True
                                lblSaldo.Text = result.saldo
                                menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                ' This branch leaves resht filled, so calling the method again
                                ' with the same text repeats the same update and the same
                                ' LetsInvoke1 call.
                                Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                            End If
                        Else
                            If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                                If dTxt.Text <> "1" Then
                                    pnltrns.Visible = False
                                    pnltoken.Visible = False
                                    pnlpin.Visible = False
                                    Timer1.Enabled = True
                                    lblSaldo.Text = result.saldo
                                    menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                    ' Same update steps as the branch above, reached only when
                                    ' mTid matches this level's decoded literal and dTxt is not
                                    ' "1".
                                    Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                End If
                            Else
                                If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                                    If dTxt.Text <> "1" Then
                                        pnltrns.Visible = False
                                        pnltoken.Visible = False
                                        pnlpin.Visible = False
                                        Timer1.Enabled = True
                                        lblSaldo.Text = result.saldo
                                        menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                        ' Panels, timer, both balance labels and the LetsInvoke1
                                        ' call follow the same order here; resht is again left as
                                        ' it was.
                                        Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                    End If
                                Else
                                    If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                                        If dTxt.Text <> "1" Then
                                            pnltrns.Visible = False
                                            pnltoken.Visible = False
                                            pnlpin.Visible = False
                                            Timer1.Enabled = True
                                            lblSaldo.Text = result.saldo
                                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                            ' The order matters for the same reason as above: both
                                            ' labels are set before Invoke, so LetsInvoke1 runs
                                            ' with the new balance already displayed.
                                            Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                        End If
                                    Else
                                        If mTid.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                                            If dTxt.Text <> "1" Then
                                                pnltrns.Visible = False
                                                pnltoken.Visible = False
                                                pnlpin.Visible = False
                                                Timer1.Enabled = True
                                                lblSaldo.Text = result.saldo
                                                menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                                ' Innermost level; if mTid matches none of the
                                                ' decoded literals in the chain, the method ends
                                                ' without changing the form.
                                                Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as decodetoken1 but keyed on tFlag instead of mTid; the first two branches
    ''' require statusproses not to be "1", the later ones require dTxt to differ from a decoded
    ''' literal, and every branch that acts ends by clearing resht.
    ''' </summary>
    Public Sub decodetoken2()
        Try
            ' Parsing and deserializing come first, so a missing or malformed reply exits through
            ' the empty Catch before any flag is examined.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                ' tFlag is compared with a decoded literal at each Else level; the first match
                ' picks the branch.
                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    ' statusproses holding exactly "1" blocks the update; any other text,
                    ' including an empty box, lets it run.
                    If statusproses.Text <> "1" Then
                        pnltrns.Visible = False
                        pnltoken.Visible = False
                        pnlpin.Visible = False
                        ' As in decodetoken1, Timer1 is started after the panels are hidden and
                        ' before the balance labels change.
                        Timer1.Enabled = True
                        lblSaldo.Text = result.saldo
                        menuutama.lblSaldoUtama.Text = lblSaldo.Text
                        ' LetsInvoke1 receives lblInvokeText.Text on the form's own thread; Invoke
                        ' blocks until it returns, so resht is cleared only after it finishes.
                        Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                        ' Clearing here means the next call fails at parsing unless a new reply
                        ' has been written to resht first.
                        resht.Clear()
                    End If
                Else
                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                        If statusproses.Text <> "1" Then
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            Timer1.Enabled = True
                            lblSaldo.Text = result.saldo
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                            Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                            resht.Clear()
                        End If
                    Else
                        If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                            ' From this level on the gate moves from statusproses to dTxt, and
                            ' dTxt is compared with text decoded from Base64 rather than with a
                            ' plain literal.
                            If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                                pnltrns.Visible = False
                                pnltoken.Visible = False
                                pnlpin.Visible = False
                                Timer1.Enabled = True
                                lblSaldo.Text = result.saldo
                                menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                ' resht is cleared at the end of each acting branch in this
                                ' method, unlike most branches of decodetoken1.
                                resht.Clear()
                            End If
                        Else
                            If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                                    pnltrns.Visible = False
                                    pnltoken.Visible = False
                                    pnlpin.Visible = False
                                    Timer1.Enabled = True
                                    lblSaldo.Text = result.saldo
                                    menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                    Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                    ' Same panel, timer, label, Invoke and Clear sequence as the
                                    ' branches above.
                                    resht.Clear()
                                End If
                            Else
                                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                    If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                                        pnltrns.Visible = False
                                        pnltoken.Visible = False
                                        pnlpin.Visible = False
                                        Timer1.Enabled = True
                                        lblSaldo.Text = result.saldo
                                        menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                        Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                        ' If anything in this sequence throws, the steps after it
                                        ' are skipped and resht keeps the reply.
                                        resht.Clear()
                                    End If
                                Else
                                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                        If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                                            pnltrns.Visible = False
                                            pnltoken.Visible = False
                                            pnlpin.Visible = False
                                            Timer1.Enabled = True
                                            lblSaldo.Text = result.saldo
                                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                                            Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                                            ' Innermost level; a tFlag value that matches no
                                            ' decoded literal leaves the form unchanged and resht
                                            ' filled.
                                            resht.Clear()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' decodetoken3 has three tFlag branches: one with an empty body, one doing the full balance
    ''' update when statusproses differs from a decoded literal, and one that only discards the
    ''' reply.
    ''' </summary>
    Public Sub decodetoken3()
        Try
            ' A reply that cannot be parsed as a JSON object ends the method here with no change.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    ' This branch's body is empty, so a match at the first tFlag level leaves the
                    ' form and resht untouched.
                    If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    End If
                Else
                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                        ' statusproses is compared with text decoded from Base64; any other value
                        ' lets the update below run.
                        If statusproses.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            Timer1.Enabled = True
                            lblSaldo.Text = result.saldo
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                            ' LetsInvoke1 runs after both balance labels hold the new saldo text,
                            ' and resht is cleared only once it returns.
                            Me.Invoke(New MyDelegate1(AddressOf LetsInvoke1), New Object() {lblInvokeText.Text})
                            resht.Clear()
                        End If
                    Else
                        If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                            ' Only resht is emptied here, dropping the reply without touching
                            ' panels, labels or the timer.
                            If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                resht.Clear()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' decodetoken4 has the same branch layout as decodetoken3, but its acting branch records a row
    ''' in lvTransaksi instead of starting Timer1 or calling LetsInvoke1.
    ''' </summary>
    Public Sub decodetoken4()
        Try
            ' Unparsable replies end the method before any row is added.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    End If
                Else
                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                        ' The row is written only while statusproses differs from the decoded
                        ' literal.
                        If statusproses.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            ' A fresh ListViewItem is built for each call, so every qualifying
                            ' reply adds one more row.
                            Dim item As New ListViewItem
                            ' The row number is the current count plus one, so with 3 rows already
                            ' listed the new row shows "4"; the number follows the list's size,
                            ' not a stored counter.
                            item.Text = CStr(lvTransaksi.Items.Count + 1)
                            ' The item goes into the list before its cells are filled; the
                            ' SubItems.Add calls below still reach the displayed row because the
                            ' list holds this same object.
                            lvTransaksi.Items.Add(item)
                            ' Cells after the number are, in order: a decoded literal, the
                            ' txtTujuan text, another decoded literal, eight copies of one decoded
                            ' literal and lblInvokeText.Text twice, fourteen cells counting the
                            ' number.
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            item.SubItems.Add(txtTujuan.Text)
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            ' These eight cells all receive the same decoded text.
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            ' The last two cells both hold lblInvokeText.Text, the same text
                            ' decodetoken1 to decodetoken3 pass to LetsInvoke1.
                            item.SubItems.Add(lblInvokeText.Text)
                            item.SubItems.Add(lblInvokeText.Text)
                            ' SubItems(0) is the item's own first cell, the one holding the row
                            ' number; its ForeColor is set to red only after all cells are added.
                            item.SubItems(0).ForeColor = Color.Red
                            ' The row is built before the balance labels are set, so an exception
                            ' while adding cells leaves a partly filled row and the labels
                            ' unchanged.
                            lblSaldo.Text = result.saldo
                            ' This branch does not clear resht, so repeating the call with the
                            ' same reply adds another row with the next number.
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                        End If
                    Else
                        If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                            If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                ' As in decodetoken3, this branch only empties resht.
                                resht.Clear()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' decodetoken5 repeats decodetoken4 step for step, with the same field tests, the same cell
    ''' layout and the same red number cell.
    ''' </summary>
    Public Sub decodetoken5()
        Try
            ' Parse failure ends the method through the empty Catch before any field test.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    End If
                Else
                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                        ' Rows are added only while statusproses differs from its decoded literal.
                        If statusproses.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            Dim item As New ListViewItem
                            ' With an empty list the first row is numbered "1".
                            item.Text = CStr(lvTransaksi.Items.Count + 1)
                            lvTransaksi.Items.Add(item)
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            ' The destination text is read from txtTujuan at the moment of the
                            ' call, so later edits to that box do not change rows already listed.
                            item.SubItems.Add(txtTujuan.Text)
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(lblInvokeText.Text)
                            item.SubItems.Add(lblInvokeText.Text)
                            ' Only the number cell is recolored; the other cells keep their
                            ' default colors.
                            item.SubItems(0).ForeColor = Color.Red
                            lblSaldo.Text = result.saldo
                            ' The main menu's label copies lblSaldo, so both show the reply's
                            ' saldo text.
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                        End If
                    Else
                        If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                            If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                ' Discards the reply without adding a row or changing the balance.
                                resht.Clear()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' decodetoken6 follows decodetoken4 and decodetoken5 exactly: parse, test tgrsatu and tFlag,
    ''' then either add a red-numbered row and update the balances, or only clear resht.
    ''' </summary>
    Public Sub decodetoken6()
        Try
            ' A reply that cannot be parsed as a JSON object leaves the list and labels untouched.
            Dim dynObj1 As JObject = JObject.Parse(resht.Text)
            Dim result As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(resht.Text)
            If tgrsatu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                    End If
                Else
                    If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                        ' statusproses equal to the decoded literal blocks the row and the balance
                        ' update.
                        If statusproses.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                            pnltrns.Visible = False
                            pnltoken.Visible = False
                            pnlpin.Visible = False
                            Dim item As New ListViewItem
                            ' Numbering comes from lvTransaksi.Items.Count just before the add, so
                            ' the value is taken before the new item is counted.
                            item.Text = CStr(lvTransaksi.Items.Count + 1)
                            lvTransaksi.Items.Add(item)
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            item.SubItems.Add(txtTujuan.Text)
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")))
                            item.SubItems.Add(lblInvokeText.Text)
                            item.SubItems.Add(lblInvokeText.Text)
                            ' The red color is applied to the number cell after the two
                            ' lblInvokeText cells are appended.
                            item.SubItems(0).ForeColor = Color.Red
                            lblSaldo.Text = result.saldo
                            ' Both balance labels change only after the row is complete; resht
                            ' keeps the reply on this path.
                            menuutama.lblSaldoUtama.Text = lblSaldo.Text
                        End If
                    Else
                        If tFlag.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                            If dTxt.Text <> System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                                ' Clearing resht here means the next call exits at parsing unless
                                ' new text is written first.
                                resht.Clear()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

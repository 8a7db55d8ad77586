' Reads a JSON reply held in the text box ers, maps it onto a JSON_resulsaldo object and pushes
' its saldo value into eti and into lblsaldo on My.dui.menuutama. Each method gates that work
' behind nested comparisons of eqc, erz, esm and esd against fixed decoded literals. On their
' acting branch, ProcessBalanceResponse and bhb hide fbe, faq and fbf, enable erq, show the
' balance, pass esf.Text to ShowResultMessage through Invoke and clear ers. On theirs, bhc and
' AddFailedTransactionRow1 to 4 instead append a red row to the ListView fco, built from eqb.Text,
' esf.Text and fixed literals, and then update the balance. Every method begins by parsing ers, so
' it must be filled first, and every failure is swallowed by an empty Catch, leaving in place any
' UI changes made before the failing step.
Imports System.Xml
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Text

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets the balance by deserializing ers.Text. When the controls match the expected literals
    ''' and the flag box holds something other than its literal, it applies the reply to the screen
    ''' and hands esf.Text to ShowResultMessage; otherwise it returns with no visible change.
    ''' </summary>
    Public Sub ProcessBalanceResponse()
        Try
            ' JObject.Parse throws when ers.Text is empty or is not a single JSON object, for
            ' example after ers.Clear() or when the reply is an array. The throw lands in the
            ' empty Catch, so the method ends before touching any control.
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            ' DeserializeObject maps the reply's members onto JSON_resulsaldo by name; a reply
            ' without a saldo member still deserializes, leaving that member at its default.
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            ' Every branch sits under this check, so when eqc.Text differs from the decoded
            ' literal the method does nothing.
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The work is in the Else, so the form is updated only when esm.Text differs
                    ' from this decoded literal; a match leaves the reply in ers untouched.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        ' These three are hidden and erq is enabled before the balance is read, so
                        ' if a later step throws they stay in this state while eti and the balance
                        ' label keep their old text.
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        ' The value is written to eti first and then copied from eti to the label
                        ' on My.dui.menuutama, so both displays show identical text.
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        ' Control.Invoke runs ShowResultMessage on the thread that owns this
                        ' form's handle and waits for it to return. It throws if the handle has
                        ' not been created, which the Catch absorbs and which also skips
                        ' ers.Clear.
                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ' Clearing ers makes a repeated call fail at JObject.Parse and exit
                        ' quietly, so the same reply is not applied twice.
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' This branch repeats the esm test and the update steps of the first branch
                    ' word for word.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        ' The balance is taken from the same obj parsed at the top; nothing is
                        ' re-read from ers here.
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' From here on the flag consulted is esd rather than esm; the update steps are
                    ' otherwise identical.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        ' As above, the message is shown synchronously before ers is cleared.
                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Same esd test and same steps as the branch before it.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Same esd test again; the Then side stays empty, so a matching esd leaves the
                    ' form and ers as they were.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Last branch of the chain; if none of the erz tests match, the method falls
                    ' through with only the parsing done.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same parse and eqc gate, then picks one of three erz branches: one with no effect,
    ''' one that applies the balance and message, and one that only discards the reply.
    ''' </summary>
    Public Sub bhb()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Both outcomes of this esd test are empty, so this erz case ends the method
                    ' having changed nothing.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' When esm.Text differs from the decoded literal, this branch performs the
                    ' same balance update, message and clear as ProcessBalanceResponse.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        erq.Enabled = True
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text

                        ' ShowResultMessage runs to completion before ers is cleared, so it still
                        ' has the reply text available if it reads ers.
                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), esf.Text)
                        ers.Clear()
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Only the Else side acts here: it empties ers without touching the balance or
                    ' any other control.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Records the reply as a red row in fco and refreshes the balance. On that path it neither
    ''' clears ers nor calls ShowResultMessage, so a second call with the same ers adds another row.
    ''' </summary>
    Public Sub bhc()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The row is added only when esm.Text differs from the decoded literal.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        ' The row is created, numbered and attached to fco before its cells are
                        ' filled.
                        Dim Lcd As New ListViewItem
                        ' Count + 1 numbers rows from one: with four rows already present, the new
                        ' row's text is 5, produced by converting the Integer sum to String.
                        Lcd.Text = fco.Items.Count + 1
                        ' The item joins fco before it has sub-items; sub-items added afterwards
                        ' still appear, because the ListView draws them from the item.
                        fco.Items.Add(Lcd)
                        ' After the number, the cells are: a decoded literal, eqb.Text, another
                        ' decoded literal, eight copies of a third literal, then esf.Text twice,
                        ' fourteen cells in all. In Details view, cells beyond fco's column count
                        ' are not shown.
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add(eqb.Text)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        ' These eight identical cells fill the middle columns with one fixed
                        ' decoded value.
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        ' esf.Text fills both of the last two cells.
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems.Add(esf.Text)
                        ' SubItems(0) is the item's own cell, so this sets the item's ForeColor;
                        ' with UseItemStyleForSubItems at its default of True, the whole row is
                        ' drawn red.
                        Lcd.SubItems(0).ForeColor = Color.Red
                        ' The balance is set after the row exists, so an error reading saldo still
                        ' leaves the new row in fco.
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ' Empties ers without adding a row or changing the balance.
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same steps as bhc: on its acting branch it appends a red, numbered fourteen-cell
    ''' row to fco and sets the balance, and leaves ers filled.
    ''' </summary>
    Public Sub AddFailedTransactionRow1()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' Both outcomes of this esd test are empty; matching this erz case ends the
                    ' method.
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The row is built only when esm.Text differs from the decoded literal.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        Dim Lcd As New ListViewItem
                        ' The row number comes from the count before insertion, so an empty fco
                        ' gets row 1.
                        Lcd.Text = fco.Items.Count + 1
                        fco.Items.Add(Lcd)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add(eqb.Text)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        ' The two trailing cells both repeat esf.Text.
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems(0).ForeColor = Color.Red
                        ' The balance follows the row, and it is written to eti before it is
                        ' copied to the menuutama label.
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ' This path only empties ers, so a later call exits at JObject.Parse.
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Identical in behaviour to AddFailedTransactionRow1: same gates, same row layout and same
    ''' balance update.
    ''' </summary>
    Public Sub AddFailedTransactionRow2()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The row branch runs when esm.Text differs from the decoded literal.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        Dim Lcd As New ListViewItem
                        ' Numbering is based on fco's current item count, whatever added those
                        ' items.
                        Lcd.Text = fco.Items.Count + 1
                        fco.Items.Add(Lcd)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add(eqb.Text)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems.Add(esf.Text)
                        ' The row turns red through the item's first cell, as in bhc.
                        Lcd.SubItems(0).ForeColor = Color.Red
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ' Empties ers without adding a row.
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same gates, row layout and balance update as bhc and the other row methods.
    ''' </summary>
    Public Sub AddFailedTransactionRow3()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The row is appended only when esm.Text differs from the decoded literal.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        Dim Lcd As New ListViewItem
                        Lcd.Text = fco.Items.Count + 1
                        ' The item is in fco before its cells are added, so it appears in the list
                        ' immediately with only its number.
                        fco.Items.Add(Lcd)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add(eqb.Text)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems(0).ForeColor = Color.Red
                        ' If saldo cannot be assigned, the Catch ends the method with the row
                        ' already shown in fco.
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ' Empties ers without adding a row.
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as the other row methods: a red row in fco, then the balance in eti and on
    ''' menuutama, with ers left filled on that path.
    ''' </summary>
    Public Sub AddFailedTransactionRow4()
        Try
            Dim externalObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim obj As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If eqc.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                If erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else

                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    ' The row branch is chosen when esm.Text differs from the decoded literal.
                    If esm.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MQ==")) Then
                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        Dim Lcd As New ListViewItem
                        ' With fco holding nine rows, this row is numbered 10.
                        Lcd.Text = fco.Items.Count + 1
                        fco.Items.Add(Lcd)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add(eqb.Text)
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add([System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("MA==")))
                        Lcd.SubItems.Add(esf.Text)
                        Lcd.SubItems.Add(esf.Text)
                        ' With UseItemStyleForSubItems at its default, this colour covers all
                        ' fourteen cells of the row.
                        Lcd.SubItems(0).ForeColor = Color.Red
                        eti.Text = obj.saldo
                        My.dui.menuutama.lblsaldo.Text = eti.Text
                    End If
                ElseIf erz.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    If esd.Text = [System].Text.Encoding.UTF8.GetString([System].Convert.FromBase64String("")) Then
                    Else
                        ' Empties ers so a later call ends at JObject.Parse with no change.
                        ers.Clear()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class

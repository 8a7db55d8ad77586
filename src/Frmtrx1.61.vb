' Processes a balance response held as JSON text in fgq.Text. Each routine parses that text and
' maps it onto JSON_resulsaldo. Depending on which of ffa, fgx, fmw, fhb and fhk are empty or "1",
' a routine then hides fqd, fpp and fqe, writes the saldo value into fig and copies it to
' menuutama.lblsaldo. ProsesSaldo1, ProsesSaldo2 and cfi also append a row to frn, while
' ProsesSaldo6 instead re-enables fgo and passes fhd.Text to ShowResultMessage. The response must
' be in fgq before a call; several branches clear it afterwards, and any exception ends the
' routine silently through its Catch.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO.Ports

Partial Public Class Frmtrx1
    Inherits Form


    ''' <summary>
    ''' When ffa and fgx are both empty, only fhb is checked. The later branches test fgx again and
    ''' either add a transaction row and show the balance, or clear fgq. The Try covers the whole
    ''' body, so no exception from here reaches the caller.
    ''' </summary>
    Public Sub ProsesSaldo1()
        Try
            Dim jsdts As JObject = Nothing
            ' JObject.Parse throws on text that is empty or is not a JSON object, so such input
            ' jumps to the Catch before any control is changed.
            jsdts = JObject.Parse(fgq.Text)

            ' Maps the same text onto JSON_resulsaldo; only its saldo member is read later, when
            ' fig is filled.
            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fgx.Text = ""
                    If fhb.Text = ""
                    End If
                Else If fgx.Text = ""
                    ' An fhk value of exactly "1" takes the empty branch, so the row and the
                    ' balance are updated only for any other fhk text, including empty.
                    If fhk.Text = "1" Then
                    Else
                        ' The three controls are hidden before the row is built, so they stay
                        ' hidden even if a later step throws.
                        fqd.Visible = False
                        fpp.Visible = False
                        fqe.Visible = False
                        Dim objItemTrx As New ListViewItem
                        ' The number is taken before the Add, so it is one past the current count:
                        ' with 3 rows already in frn, the new row shows 4. The Integer sum becomes
                        ' the item text through VB's implicit conversion.
                        objItemTrx.Text = frn.Items.Count + 1
                        ' The item is added to frn first and filled afterwards; the sub-items
                        ' appended below belong to the same item object, so they still appear in
                        ' this row.
                        frn.Items.Add(objItemTrx)

                        ' After the number come a blank cell, fez.Text, another blank, eight "0"
                        ' cells and fhd.Text twice, 13 cells in all. The cells map to frn's
                        ' columns by position, so this order must match them.
                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add(fez.Text)
                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add(fhd.Text)
                        objItemTrx.SubItems.Add(fhd.Text)

                        ' SubItems(0) is the number cell set above, so this colours the row number
                        ' red.
                        objItemTrx.SubItems(0).ForeColor = Color.Red


                        ' The balance is copied only after the row is complete, so a failure while
                        ' building the row leaves fig unchanged.
                        fig.Text = resSaldo.saldo


                        ' Copies fig's text to lblsaldo on menuutama, reached through My.dui, so
                        ' the two labels show the same balance; this read of fig must follow the
                        ' assignment above.
                        My.dui.menuutama.lblsaldo.Text = fig.Text
                    End If
                Else If fgx.Text = ""
                    If fhb.Text = ""
                    Else
                        ' Clearing fgq leaves empty text, so a later call fails at JObject.Parse
                        ' and returns through the Catch without changing anything.
                        fgq.Clear()
                    End If
                Else
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Same steps and branch conditions as ProsesSaldo1, line for line.
    ''' </summary>
    Public Sub ProsesSaldo2()
        Try
            Dim jsdts As JObject = Nothing
            jsdts = JObject.Parse(fgq.Text)

            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fgx.Text = ""
                    If fhb.Text = ""
                    End If
                Else If fgx.Text = ""
                    If fhk.Text = "1" Then
                    Else
                        fqd.Visible = False
                        fpp.Visible = False
                        fqe.Visible = False
                        Dim objItemTrx As New ListViewItem
                        objItemTrx.Text = frn.Items.Count + 1
                        frn.Items.Add(objItemTrx)

                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add(fez.Text)
                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add(fhd.Text)
                        objItemTrx.SubItems.Add(fhd.Text)

                        objItemTrx.SubItems(0).ForeColor = Color.Red


                        fig.Text = resSaldo.saldo


                        My.dui.menuutama.lblsaldo.Text = fig.Text
                    End If
                Else If fgx.Text = ""
                    If fhb.Text = ""
                    Else
                        fgq.Clear()
                    End If
                Else
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Same steps and branch conditions as ProsesSaldo1, line for line.
    ''' </summary>
    Public Sub cfi()
        Try
            Dim jsdts As JObject = Nothing
            jsdts = JObject.Parse(fgq.Text)

            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fgx.Text = ""
                    If fhb.Text = ""
                    End If
                Else If fgx.Text = ""
                    If fhk.Text = "1" Then
                    Else
                        fqd.Visible = False
                        fpp.Visible = False
                        fqe.Visible = False
                        Dim objItemTrx As New ListViewItem
                        objItemTrx.Text = frn.Items.Count + 1
                        frn.Items.Add(objItemTrx)

                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add(fez.Text)
                        objItemTrx.SubItems.Add("")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add("0")
                        objItemTrx.SubItems.Add(fhd.Text)
                        objItemTrx.SubItems.Add(fhd.Text)

                        objItemTrx.SubItems(0).ForeColor = Color.Red


                        fig.Text = resSaldo.saldo


                        My.dui.menuutama.lblsaldo.Text = fig.Text
                    End If
                Else If fgx.Text = ""
                    If fhb.Text = ""
                    Else
                        fgq.Clear()
                    End If
                Else
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Same parse and row-building steps as ProsesSaldo1, but it branches on fmw alone instead of
    ''' on ffa and then fgx.
    ''' </summary>
    Public Sub ProsesSaldo4()
        Try
            Dim jsdts As JObject = Nothing
            jsdts = JObject.Parse(fgq.Text)

            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            ' An empty fmw leads only to the fhb test; the following branches test fmw again.
            If fmw.Text = "" Then
                If fhb.Text = ""
                End If
            Else If fmw.Text = ""
                If fhk.Text = "1" Then
                Else
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    Dim objItemTrx As New ListViewItem
                    objItemTrx.Text = frn.Items.Count + 1
                    frn.Items.Add(objItemTrx)

                    objItemTrx.SubItems.Add("")
                    objItemTrx.SubItems.Add(fez.Text)
                    objItemTrx.SubItems.Add("")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add(fhd.Text)
                    objItemTrx.SubItems.Add(fhd.Text)

                    objItemTrx.SubItems(0).ForeColor = Color.Red


                    fig.Text = resSaldo.saldo


                    My.dui.menuutama.lblsaldo.Text = fig.Text
                End If
            Else If fmw.Text = ""
                If fhb.Text = ""
                Else
                    ' Empties the response text, so a repeated call on the same data ends at the
                    ' parse step.
                    fgq.Clear()
                End If
            Else
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Same body and conditions as ProsesSaldo4.
    ''' </summary>
    Public Sub ProsesSaldo5()
        Try
            Dim jsdts As JObject = Nothing
            jsdts = JObject.Parse(fgq.Text)

            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If fmw.Text = "" Then
                If fhb.Text = ""
                End If
            Else If fmw.Text = ""
                If fhk.Text = "1" Then
                Else
                    fqd.Visible = False
                    fpp.Visible = False
                    fqe.Visible = False
                    Dim objItemTrx As New ListViewItem
                    objItemTrx.Text = frn.Items.Count + 1
                    frn.Items.Add(objItemTrx)

                    objItemTrx.SubItems.Add("")
                    objItemTrx.SubItems.Add(fez.Text)
                    objItemTrx.SubItems.Add("")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add("0")
                    objItemTrx.SubItems.Add(fhd.Text)
                    objItemTrx.SubItems.Add(fhd.Text)

                    objItemTrx.SubItems(0).ForeColor = Color.Red


                    fig.Text = resSaldo.saldo


                    My.dui.menuutama.lblsaldo.Text = fig.Text
                End If
            Else If fmw.Text = ""
                If fhb.Text = ""
                Else
                    fgq.Clear()
                End If
            Else
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Uses the same response text, but instead of adding a row to frn it re-enables fgo, shows
    ''' fhd.Text through ShowResultMessage and clears fgq. All of this requires ffa to be empty.
    ''' </summary>
    Public Sub ProsesSaldo6()
        Try
            Dim jsdts As JObject = Nothing
            jsdts = JObject.Parse(fgq.Text)

            Dim resSaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(fgq.Text)
            If ffa.Text = "" Then
                If fmw.Text = ""
                    If fhb.Text = ""
                    End If
                Else If fmw.Text = ""
                    If fhk.Text = "1" Then
                    Else
                        fqd.Visible = False
                        fpp.Visible = False
                        fqe.Visible = False

                        ' fgo is enabled again at the same point where the balance is applied.
                        fgo.Enabled = True

                        fig.Text = resSaldo.saldo

                        My.dui.menuutama.lblsaldo.Text = fig.Text

                        ' Invoke runs ShowResultMessage on the thread that owns the form and waits
                        ' for it to finish, passing fhd.Text as its argument. Invoke throws if the
                        ' form has no window handle yet; the Catch then absorbs the exception, and
                        ' fgq is left uncleared.
                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                        ' The clear comes after the message, so ShowResultMessage runs while fgq
                        ' still holds the response.
                        fgq.Clear()
                    End If
                Else If fmw.Text = ""
                    ' This branch tests fhb with not-equal: any fhb text other than "1" enters,
                    ' and fhb exactly "1" skips both the update and the clear.
                    If fhb.Text <> "1"
                        If fhk.Text = "1"
                        Else
                            fqd.Visible = False
                            fpp.Visible = False
                            fqe.Visible = False

                            fgo.Enabled = True

                            fig.Text = resSaldo.saldo

                            My.dui.menuutama.lblsaldo.Text = fig.Text


                            Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                            fgq.Clear()
                        End If
                        ' This clear sits after the inner If, so fgq is emptied whether or not fhk
                        ' was "1"; on the update path it is simply cleared again.
                        fgq.Clear()
                    End If
                Else If fmw.Text = ""
                    If fhb.Text <> "1"
                        If fhk.Text = "1"
                        Else
                            fqd.Visible = False
                            fpp.Visible = False
                            fqe.Visible = False

                            fgo.Enabled = True

                            fig.Text = resSaldo.saldo

                            My.dui.menuutama.lblsaldo.Text = fig.Text


                            Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                            fgq.Clear()
                        End If
                        fgq.Clear()
                    End If
                Else If fmw.Text = ""
                    If fhb.Text <> "1"
                        If fhk.Text = "1"
                        Else
                            fqd.Visible = False
                            fpp.Visible = False
                            fqe.Visible = False

                            fgo.Enabled = True

                            fig.Text = resSaldo.saldo

                            My.dui.menuutama.lblsaldo.Text = fig.Text


                            Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                            fgq.Clear()
                        End If
                        fgq.Clear()
                    End If
                Else If fmw.Text = ""
                    If fhb.Text <> "1"
                        If fhk.Text = "1"
                        Else
                            fqd.Visible = False
                            fpp.Visible = False
                            fqe.Visible = False

                            fgo.Enabled = True

                            fig.Text = resSaldo.saldo

                            My.dui.menuutama.lblsaldo.Text = fig.Text


                            ' As above, the message is shown synchronously before fgq is cleared.
                            Invoke(New MyDelegate1(AddressOf ShowResultMessage), fhd.Text)


                            fgq.Clear()
                        End If
                        fgq.Clear()
                    End If
                Else
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub


End Class

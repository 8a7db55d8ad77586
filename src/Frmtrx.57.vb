' Reacts to a new selection in eqe by refilling eqc with a fixed list of entries for that
' selection and switching a fixed set of form controls on or off. The handler compares eqe.Text
' against Base64 literals that are decoded as UTF-8 at run time, with one separate If block per
' value. A matching block clears eqc, sets its prompt, enables it, adds its entries and then
' applies its layout. One block also reads fcz.Text to choose among three smaller lists. All state
' lives in the form's controls: each block that adds entries resets erj and eqa, sets the
' visibility of the same control groups, calls Menuutama.RefreshMenu and finally puts focus on
' eqc, in that order.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Security.Cryptography
Imports System
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every SelectedIndexChanged of eqe and reads eqe.Text afresh in each comparison, so
    ''' the branch taken always reflects the entry just selected. Every statement in the body sits
    ''' inside one of the If blocks. When eqe.Text matches none of the decoded literals, nothing on
    ''' the form changes: eqc keeps its old items, and no control is shown, hidden or reset.
    ''' </summary>
    Private Sub ShowCategoryProducts(sender As Object, e As EventArgs) Handles eqe.SelectedIndexChanged

        ' First category block. Each literal in these comparisons passes through
        ' Convert.FromBase64String and Encoding.UTF8.GetString at the moment the line runs, so the
        ' comparison is made against the decoded text, never against the Base64 form. Editing a
        ' value means editing the Base64 literal, and a literal that is not valid Base64 throws
        ' FormatException when the line is reached.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            ' Clearing first means eqc never mixes entries from two categories. Without this call,
            ' switching from a category with three entries to another with three would leave six
            ' in the list.
            eqc.Items.Clear()
            ' Gives eqc a decoded starting text for this category, so the box does not keep
            ' showing the text of an entry from the category chosen before.
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VHBTb2NrZXQ="))
            ' Enabled is forced to True whatever state eqc was left in. A disabled control cannot
            ' take the focus requested at the end of the block.
            eqc.Enabled = True
            ' Three Add calls in all, so after the Clear above eqc holds exactly these three
            ' entries. Their index follows the order of the calls: the first one added is index 0.
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("RWdhbWVz")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("RnVubW9uZXk=")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("UGxheXR1bg==")))

            ' eqo, equ, eqv, eqt and eqs are made visible by each block that adds entries. They
            ' are the part of the layout shared by all categories, and the groups below are what
            ' vary between them.
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True

            ' ewu, ewt, ezb and eza are hidden for this category. Blocks that reveal the ex group
            ' later in the handler show ewt again, so its state depends on which category was
            ' chosen last.
            ewu.Visible = False
            ewt.Visible = False
            ezb.Visible = False
            eza.Visible = False

            ' Focus is requested twice in this block: here, and again after RefreshMenu. The
            ' second call is the one that decides where focus finally lands.
            eqc.Focus()
            ' erj and eqa are set to the same decoded value in this block, so whatever they held
            ' from an earlier selection is replaced as soon as a new category is picked.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

            ' The ex group (exb, exe, exd, exf) stays hidden here. Only three blocks in the
            ' handler make it visible, and each of them also shows ewt.
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False

            ' fdl and fdm are hidden by every block except the last one in the handler, which is
            ' the only place they are made visible.
            fdl.Visible = False
            fdm.Visible = False
            ' RefreshMenu is called after eqc has been refilled and every visibility change has
            ' been applied. Whatever it does therefore runs against the finished state of this
            ' category rather than a half-updated form.
            Menuutama.RefreshMenu()
            ' The final Focus puts the caret on eqc, so the user can pick from the new list
            ' without clicking it.
            eqc.Focus()
        End If

        ' The list for this category depends on a second control, fcz. eqc is cleared, given its
        ' prompt and enabled before fcz is tested, so if fcz.Text matches none of the three values
        ' below, eqc is left empty but enabled and no other control changes. Example: with fcz
        ' equal to the second value, eqc ends up with one entry and the same layout as the other
        ' two branches.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FCQSBHQU1FIFBPTE9T")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UGlsaWgga29kZSB5YW5nIGFuZGEgbWF1...."))
            eqc.Enabled = True

            ' First fcz value: two entries are offered, added in the order written.
            If fcz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9ybmFkbw==")) Then
                eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("S1FBV0FU")))
                eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("TU9WSUU=")))

                ' The three fcz branches set the same controls to the same final states. They
                ' differ only in the entries added to eqc, so a change to this layout has to be
                ' repeated in all three branches to keep them alike.
                eqo.Visible = True
                equ.Visible = True
                eqv.Visible = True
                eqt.Visible = True
                eqs.Visible = True

                ewu.Visible = False
                ewt.Visible = False
                ezb.Visible = False
                eza.Visible = False

                ' erj and eqa are reset inside each fcz branch, not before the fcz test, so an
                ' unmatched fcz value leaves them holding their previous contents.
                erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

                exb.Visible = False
                exe.Visible = False
                exd.Visible = False
                exf.Visible = False

                fdl.Visible = False
                fdm.Visible = False
                ' RefreshMenu and Focus sit inside each fcz branch rather than after the inner If.
                ' An fcz value that matches no branch skips both calls, even though eqc has
                ' already been cleared.
                Menuutama.RefreshMenu()
                eqc.Focus()

            ElseIf fcz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QU5HUEFV")) Then
                eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("R1VORQ==")))
                eqo.Visible = True
                equ.Visible = True
                eqv.Visible = True
                eqt.Visible = True
                eqs.Visible = True

                ewu.Visible = False
                ewt.Visible = False
                ezb.Visible = False
                eza.Visible = False
                ' Same reset of erj and eqa as in the first branch, written without the blank-line
                ' grouping. The values and final states are identical.
                erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                exb.Visible = False
                exe.Visible = False
                exd.Visible = False
                exf.Visible = False

                fdl.Visible = False
                fdm.Visible = False
                Menuutama.RefreshMenu()
                eqc.Focus()

            ElseIf fcz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEVSQ0lLTEFO")) Then
                eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U0xPVF9HQU1F")))
                eqo.Visible = True
                equ.Visible = True
                eqv.Visible = True
                eqt.Visible = True
                eqs.Visible = True

                ewu.Visible = False
                ewt.Visible = False
                ezb.Visible = False
                eza.Visible = False
                fdl.Visible = False
                fdm.Visible = False
                erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                exb.Visible = False
                exe.Visible = False
                exd.Visible = False
                exf.Visible = False
                Menuutama.RefreshMenu()
                eqc.Focus()

            End If
        End If

        ' The blocks use separate If statements, not ElseIf, so every one of them is tested even
        ' after an earlier block has matched. A later block that matches clears eqc and overwrites
        ' the controls an earlier one set. Example: if eqe.Text satisfied this test and a later
        ' one, eqc would first receive six entries, then be cleared and refilled by the later
        ' block, whose layout is what remains.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            ' Six entries, added in the order shown. Their index in eqc follows this order.
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' This block gives the same layout as the first category: the common five shown, and
            ' ewu, ewt, ezb, eza, fdl, fdm and the ex group hidden.
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            ' erj and eqa get this block's own decoded literal rather than the one used by the
            ' first two blocks, so their reset value depends on the category.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' One entry only. Unlike the blocks before it, this one never assigns ewu.Visible, so ewu
        ' keeps whatever state the previous selection left it in.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' ezb and eza are hidden first, and ewt is hidden further down with the ex group. The
            ' order of these assignments does not change the final state, because each control is
            ' set only once in this block.
            ezb.Visible = False
            eza.Visible = False
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            ewt.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            ' As in every block, RefreshMenu comes after all visibility changes and Focus comes
            ' last. Moving Focus above RefreshMenu would change which of the two calls runs
            ' against the final layout.
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Forty-nine entries, each decoded from its own literal at the moment its Add line runs.
        ' Nothing is cached between selections, so the decoding is repeated each time this
        ' category is chosen. As in the one-entry block above, ewu is not assigned here.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            ' The common five controls are shown. The layout ends with ewt, the ex group, ezb,
            ' eza, fdl and fdm hidden, and ewu left as it was.
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' erj and eqa are reset only after the list is complete, so at no point does eqc hold
            ' the new list while they still show values from the old category.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            ewt.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Two entries. The layout is the same as in the forty-nine-entry block, including leaving
        ' ewu unassigned.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' Same reset of erj and eqa, taken from this block's own literal.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            ewt.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Another two-entry category, laid out exactly like the previous one. The two blocks
        ' differ only in their literals, so changing one does not affect the other.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' This block follows the same sequence as the ones before it: reset erj and eqa, hide
            ' the ex group, ewt, ezb, eza, fdl and fdm, then RefreshMenu and Focus.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            ewt.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Three entries. Like the last few blocks, it leaves ewu at its previous state.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' The erj and eqa reset is placed after the common five are shown and before the
            ' groups are hidden. Since these are independent controls, the result is the same as
            ' in blocks that order these lines differently.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            ewt.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Four entries, and the first of the three categories that reveal the ex group. ewt is
        ' hidden here and shown again a few lines below, so its final state in this block is
        ' visible, with the text assigned there.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ' erj and eqa are reset between the two ewt assignments. Their value does not depend
            ' on ewt.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))

            ' ewt was set to False earlier in this block. A property keeps the last value
            ' assigned, so this line decides that ewt ends up visible, and the earlier False has
            ' no lasting effect.
            ewt.Visible = True
            ' ewt.Text is set only in the blocks that show it. When another category later hides
            ' ewt, it keeps this text while hidden.
            ewt.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' exb, exe, exd and exf are all shown for this category, while ezb, eza, fdl and fdm
            ' remain hidden.
            exb.Visible = True
            exe.Visible = True
            exd.Visible = True
            exf.Visible = True
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            ' exb.Text is assigned only in the three blocks that reveal the ex group, so it always
            ' holds the text of the last such category chosen, even after exb is hidden again.
            exb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Seven entries in fixed order. This block hides ewu and ewt together near the top, and
        ' leaves the ex group hidden as well.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WEw=")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ' ewu is explicitly hidden here, so leaving a category that does not touch ewu and
            ' selecting this one always ends with ewu hidden.
            ewu.Visible = False
            ewt.Visible = False
            ' erj and eqa are reset from this block's literal after the ewu and ewt lines, with
            ' the remaining groups hidden below.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Six entries, laid out exactly like the seven-entry block just before it.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ' Same reset as in the neighbouring blocks. Each block carries its own copy, so
            ' editing one leaves the others unchanged.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' The only block that opens a dialog. MsgBox with MsgBoxStyle.Information is modal, so the
        ' handler stops at this line until the user closes the message. During that time eqc still
        ' shows the previous category's items, because the Clear below has not run yet.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.Information, Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            ' Three entries, added once the message box is closed.
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ezb.Visible = False
            eza.Visible = False
            ' erj and eqa are reset after the message and the list, so they keep their old values
            ' while the dialog is open.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' One hundred and three entries, each added with its own Add call. After the list is
        ' built, this category reveals ewt and the ex group, in the same way as the four-entry
        ' category.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False

            ' erj and eqa are reset between hiding ewt and showing it again. As before, the last
            ' assignment to ewt.Visible below is the one that counts.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))

            ' This is the second category that reveals ewt and the ex group. ewt.Text and exb.Text
            ' receive this block's own decoded strings, replacing any left by the four-entry
            ' category.
            ewt.Visible = True
            ewt.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = True
            exe.Visible = True
            exd.Visible = True
            exf.Visible = True
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            exb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            Menuutama.RefreshMenu()
            eqc.Focus()

        End If

        ' Seven entries, with the same reveal of ewt and the ex group. This is the third and last
        ' category that shows them. Any later matching block hides them again.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))

            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False

            ' The same two-step handling of ewt applies here: hidden above, then made visible with
            ' new text below.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))

            ewt.Visible = True
            ewt.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = True
            exe.Visible = True
            exd.Visible = True
            exf.Visible = True
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            ' exb.Text gets this block's literal, so after this category exb shows a text
            ' different from the one set by the other two revealing blocks.
            exb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            Menuutama.RefreshMenu()
            eqc.Focus()

        End If

        ' One hundred and sixty-three entries, the longest list in the handler. All of them are
        ' added before any visibility change, so eqc is already full when RefreshMenu runs at the
        ' end of the block.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The layout returns to the plain form: the common five shown; ewu, ewt, the ex group,
            ' ezb, eza, fdl and fdm hidden.
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ' Same reset of erj and eqa, using this block's literal.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Twenty-four entries. ezb and eza are hidden before the erj and eqa reset, with the ex
        ' group hidden afterwards.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ezb.Visible = False
            eza.Visible = False
            ' erj and eqa are reset after all of ewu, ewt, ezb and eza have been hidden. The final
            ' state matches the first category's layout.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            fdl.Visible = False
            fdm.Visible = False
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

        ' Thirty-one entries, and the only category that shows fdl and fdm. Every other block
        ' hides them, so switching from this category to any other that adds entries hides them
        ' again.
        If eqe.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
            eqc.Items.Clear()
            eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqc.Enabled = True
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqc.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            eqo.Visible = True
            equ.Visible = True
            eqv.Visible = True
            eqt.Visible = True
            eqs.Visible = True
            ewu.Visible = False
            ewt.Visible = False
            ' erj and eqa are reset here, as in every block, before the group visibility is
            ' applied.
            erj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            eqa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            exb.Visible = False
            exe.Visible = False
            exd.Visible = False
            exf.Visible = False
            ezb.Visible = False
            eza.Visible = False
            ' fdl and fdm are made visible only here. Because this is the last If in the handler,
            ' no later block can hide them again within the same selection change.
            fdl.Visible = True
            fdm.Visible = True
            ' RefreshMenu runs after fdl and fdm are shown, so the call is made with them visible.
            ' Focus then returns to eqc as in all other blocks.
            Menuutama.RefreshMenu()
            eqc.Focus()
        End If

    End Sub
End Class

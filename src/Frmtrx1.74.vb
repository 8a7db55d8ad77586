' Reconfigures the form each time a different entry is chosen in ffc. The handler compares
' ffc.Text with a series of Base64-encoded UTF-8 literals. For each literal that matches, it
' rebuilds the ffa list, resets fgh and fey, switches a fixed set of controls on or off, calls
' menuutama.RefreshMenu and moves focus to ffa. The checks are seventeen independent If blocks
' rather than an ElseIf chain, so every condition is decoded and tested on each change, and every
' block whose literal matches runs in source order, with the last one deciding the final state.
' One block also branches on TextBox64.Text, and any control a block does not assign keeps the
' visibility an earlier selection gave it, so the result can depend on the order of selections.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Text
Imports Newtonsoft.Json
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports agsXMPP.Xml.Dom
Imports agsXMPP.protocol.iq.disco
Imports agsXMPP.collections
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO.Compression

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever ffc's selected index changes, whether the user picks an entry or code assigns
    ''' SelectedIndex or SelectedItem, so setting ffc from elsewhere also rebuilds ffa. The handler
    ''' ignores sender and e and reads only ffc.Text and, in one block, TextBox64.Text. Every
    ''' comparison uses the string = operator, so it follows the project's Option Compare setting.
    ''' Convert.FromBase64String throws FormatException on a malformed literal, and nothing here
    ''' catches it, so a bad literal in any condition would stop the handler before the blocks below
    ''' it are tested.
    ''' </summary>
    Private Sub ffc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ffc.SelectedIndexChanged
        ' First block. The literal it assigns to ffa.Text is the one almost every block uses, and
        ' here the same literal is also added as the first entry. Because the tests are not
        ' chained, each change decodes all seventeen condition literals even after this one
        ' matches. For example, with ffc on this block's value, sixteen further conditions are
        ' still decoded and compared after this block finishes, and each fails.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UGVtYXRlcmFhbiBJbmtvIEUtS1RQ")) Then
            ' Clearing first keeps the list from accumulating: without it, each change of ffc
            ' would append this block's entries to whatever the previous block loaded. Clearing
            ' the items also drops ffa's current selection, so a choice made in ffa under the
            ' previous ffc value does not survive.
            ffa.Items.Clear()
            ' Assigned while the list is empty, before any entry below is added. Every block
            ' except the eighth and tenth, which share one condition literal, assigns this same
            ' literal here.
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ' Every block that matches re-enables ffa, so code that disabled it is undone when ffc
            ' changes to a recognised value. A value of ffc that matches none of the seventeen
            ' literals leaves ffa's items, text and enabled state exactly as they were, and none
            ' of the controls below change.
            ffa.Enabled = True
            ' Entries appear in the order they are added, giving indexes 0, 1 and 2 here. The
            ' literals at index 1 and 2 are added again by the sixth block, but there the index 2
            ' literal comes first. So the same text sits at different indexes depending on the ffc
            ' value, which matters to anything that reads ffa.SelectedIndex rather than its text.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U29uaXE=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("a2FudG9y")))
            ' These five controls are made visible by every block that runs to completion, so
            ' after any recognised ffc value they are shown. The only path that leaves them
            ' untouched is the second block when TextBox64 matches none of its three literals.
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' This block hides fls, flr, fnz and fny. Several later blocks do not assign fls at
            ' all, so under those selections fls keeps whatever state the previous selection left.
            fls.Visible = False
            flr.Visible = False
            fnz.Visible = False
            fny.Visible = False
            ' Only this block focuses ffa here as well as at its end. The final call after
            ' RefreshMenu is the same one every other block makes, so ffa holds focus when the
            ' handler returns.
            ffa.Focus()

            ' fgh and fey are reassigned from a decoded literal in every block that completes, so
            ' their previous contents are discarded whenever a recognised ffc value is chosen.
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' The group flz, fmc, fmb and fmd is shown only by the ninth, thirteenth and
            ' fourteenth blocks. Hiding it here is what removes it when the user moves from one of
            ' those selections to this one.
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            ' fsp and fsq are shown only by the last block and hidden by every block except the
            ' fifth. This reset therefore hides them after the user has been on the last block's
            ' value.
            fsp.Visible = False
            fsq.Visible = False
            ' Called once per matching block and only after every property change in that block,
            ' so whatever it reads sees the new visibility and item list. When the eighth and
            ' tenth blocks both match, it runs twice.
            menuutama.RefreshMenu()
            ffa.Focus()
        End If


        ' Second block. Its entries depend also on TextBox64.Text, which is compared against three
        ' literals. TextBox64 must already hold its value when ffc changes, because this handler
        ' runs only on ffc's selection change. Editing TextBox64 afterwards does not rebuild ffa
        ' until ffc changes again.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UGVtYmF5YXJhbiBVYW5nIE1hc3Vr")) Then

            ' This reset runs before TextBox64 is examined. If TextBox64 matches none of the three
            ' literals, ffa is left empty but enabled with the common text. The visibility
            ' changes, the fgh and fey reset, RefreshMenu and the focus call are then all skipped,
            ' because each branch carries its own copy of them.
            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True

            ' Traced by case: with TextBox64 on this first literal, ffa gets two entries; on the
            ' second or third literal, one entry each; on anything else, none.
            If TextBox64.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QV9HT1BBWQ==")) Then
                ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbw==")))
                ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SFA=")))
                ' Each branch repeats the first block's control settings line for line. A layout
                ' change for this ffc value has to be made in all three branches to stay
                ' consistent.
                ffm.Visible = True
                ffs.Visible = True
                fft.Visible = True
                ffr.Visible = True
                ffq.Visible = True
                fls.Visible = False
                flr.Visible = False
                fnz.Visible = False
                fny.Visible = False

                fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                flz.Visible = False
                fmc.Visible = False
                fmb.Visible = False
                fmd.Visible = False
                fsp.Visible = False
                fsq.Visible = False
                ' RefreshMenu and the focus call sit inside each branch rather than after the If,
                ' which is why the non-matching case skips them.
                menuutama.RefreshMenu()
                ffa.Focus()

            ElseIf TextBox64.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QV9FQSQ=")) Then
                ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U293aXE=")))
                ffm.Visible = True
                ffs.Visible = True
                fft.Visible = True
                ffr.Visible = True
                ffq.Visible = True
                fls.Visible = False
                flr.Visible = False
                fnz.Visible = False
                fny.Visible = False

                fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                flz.Visible = False
                fmc.Visible = False
                fmb.Visible = False
                fmd.Visible = False
                fsp.Visible = False
                fsq.Visible = False
                menuutama.RefreshMenu()
                ffa.Focus()

            ElseIf TextBox64.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QV9HUEVB")) Then
                ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("TGVwYXMgLSBQQVNDQSBCQVlBUg==")))
                ffm.Visible = True
                ffs.Visible = True
                fft.Visible = True
                ffr.Visible = True
                ffq.Visible = True
                fls.Visible = False
                flr.Visible = False
                fnz.Visible = False
                fny.Visible = False

                fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                flz.Visible = False
                fmc.Visible = False
                fmb.Visible = False
                fmd.Visible = False
                fsp.Visible = False
                fsq.Visible = False
                menuutama.RefreshMenu()
                ffa.Focus()

            End If


        End If

        ' Third block: twelve entries in all. The first two come from distinct literals, and the
        ' second of them is also added by the thirteenth block.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SW51eC9VYW5nIEluYXA=")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U291YXE=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("R2FydWRh")))
            ' This call and the nine after it pass one identical literal. An Items collection
            ' keeps duplicates rather than merging them, so ffa.Items.Count is 12 for this
            ' selection, with indexes 2 through 11 holding equal entries.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Control settings here are the same as the first block's, including hiding fls, fsp
            ' and fsq.
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fls.Visible = False
            flr.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Fourth block: one entry. Unlike the first three blocks it never assigns fls, so fls
        ' stays as the previous selection left it. It also hides flr further down, among the other
        ' controls, instead of next to fls.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9wdXAgQ0xVQiAvIFBhc2NhIEJheWFy")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U29raW4=")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fnz.Visible = False
            fny.Visible = False
            ' fgh and fey are reset as in every completed block. Their reset here falls between
            ' the visibility changes, but the order has no effect because each assignment is
            ' independent.
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            flr.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Fifth block: thirteen entries from distinct literals followed by thirty-six calls that
        ' share one literal, giving 49 items. Its third entry's literal is also added by the tenth
        ' block.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SW50ZXJuZXQ=")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("V0wy")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("V0w1")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WEw=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WEw1")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WEwg")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("Qml6Tm93")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("TGlnaHRoZWFydGVkIFN0j+3+Gm9yeQ==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("VGVsa29tc2VsIElGUA==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WC0gQ2FzaA==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WC0g9eL/")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("RGVtdWx5YSBPbmxpbmU=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U21hcnRmcmVu")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("REtBTkRSQQ==")))
            ' From here thirty-six calls repeat one literal, so indexes 13 to 48 hold identical
            ' entries.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' This block assigns neither fls nor fsp and fsq. Coming here straight after the last
            ' block therefore leaves fsp and fsq visible, and fls keeps its earlier state.
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' Hides the flr group and fnz and fny, matching what most other blocks do.
            flz.Visible = False
            flr.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Sixth block: two entries. The first is the first block's index 2 literal and the second
        ' its index 1 literal. For example, the text at index 2 under the first block's value is
        ' at index 0 under this one.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkVHVUxBUg==")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("a2FudG9y")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U29uaXE=")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' No fls assignment here either; the flr group, fnz, fny, fsp and fsq are all hidden.
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            flr.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()


        End If


        ' Seventh block: two entries from distinct literals. Its control settings are the same as
        ' the sixth block's, again leaving fls untouched.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UFBPRA==")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U0FVREk=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U1Q=")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            flr.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Eighth block. Its condition literal is character for character the same as the tenth
        ' block's, so whenever this block matches, the tenth matches too and runs after it. The
        ' ninth block's distinct literal cannot match the same ffc.Text. The tenth block then
        ' replaces everything set here, and RefreshMenu runs twice, so a change meant for this ffc
        ' value must go in the tenth block or it is overwritten.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

            ffa.Items.Clear()
            ' The text and the three entries use the same literal as this block's condition, so
            ' the list holds three identical items until the tenth block clears it.
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' These settings match the tenth block's, except that this block does not assign fls.
            ' The tenth block hides fls and runs later for the same ffc value, so fls ends hidden.
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            flr.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Ninth block: four entries from four distinct literals. The eleventh block's list opens
        ' with the same four literals in the same order.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QXBscyBTdG9yZQ==")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SXR1bmVz")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SVRVTVM=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("R29vZ2xl")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("QW1hem9u")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' flr is hidden here and shown again a few statements below. The later assignment
            ' decides, so flr is visible once this block finishes.
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ' flr, flz, fmc, fmb and fmd are shown only by this block, the thirteenth and the
            ' fourteenth. flr.Text and flz.Text are reset from decoded literals as the group
            ' appears, so no text from an earlier visit to these selections remains.
            flr.Visible = True
            flr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = True
            fmc.Visible = True
            fmb.Visible = True
            fmd.Visible = True
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            flz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Tenth block. It shares its condition literal with the eighth and so always runs after it
        ' for the same ffc value. It adds seven entries: the sixth uses a literal the fifth block
        ' also adds, and the other six repeat one literal.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("WEw=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' Unlike the eighth block, this one hides fls. Because it runs last for this ffc
            ' value, these are the settings that remain.
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If

        ' Eleventh block: six entries. The first four are identical to the ninth block's list, so
        ' indexes 0 to 3 give the same text under both selections, and two more literals are
        ' appended at indexes 4 and 5.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U3RvcmUgUGF5bWVudA==")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SXR1bmVz")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SVRVTVM=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("R29vZ2xl")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("QW1hem9u")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("QW1ibGU=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("T3JpZmxhbWU=")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' The flr group is hidden here, so moving from the ninth block's value to this one
            ' removes the extra controls the ninth showed.
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Twelfth block. MsgBox shows a modal information dialog with a decoded message and title
        ' before anything else in the block runs. ffa and the other controls are therefore not
        ' updated until the user closes it, and the dialog appears again each time ffc changes to
        ' this value.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VHYgQ2FibGU=")) Then

            MsgBox(Encoding.UTF8.GetString(Convert.FromBase64String("UGVyaGF0aWtlIGRyaS1tcyB1bnR1ayBkYXBhdGthbiB0ZXJtUyBBbmRhIGthcmVuYSBrZWtlYTBwYW4gcHJvc2VkdXIgcGVtYXNhbmdhbiBwZW1iYXlhcmFuIHRlbGFoIG1lbmNhcGFpIHRlcm0gc2VzdWFpIHNweWVjaWZpY2F0aW9uIG1BTlVGQUtUVVIgcGVydGFydXNhbio=")), MsgBoxStyle.Information, Encoding.UTF8.GetString(Convert.FromBase64String("UGVyaGF0aWtl")))
            ' After the dialog closes, ffa gets four entries from distinct literals, and the
            ' remaining settings mirror the first block's.
            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U3VtcGF5b2w=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("Tk9WQQ==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("UHJ5bWVkaw==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SUZTVA==")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fls.Visible = False
            flr.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()


        End If


        ' Thirteenth block: six entries from distinct literals, then ninety-six calls that share
        ' one literal, for 102 items. The fifth entry reuses the literal the third block adds
        ' second.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UGVsYW5nZ2FuIFBpY2t1cCA=")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("Vmlla25haw==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SW5vdmFzaQ==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("RGF1bGF0")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("S3JldGFzYWt0")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("R2FydWRh")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U2VjdXJhIEluZG9uZXNpYQ==")))
            ' From here ninety-six Add calls repeat one literal, and each call adds its own
            ' separate item at indexes 6 to 101.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' As in the ninth block, flr is hidden and then shown again. It ends visible together
            ' with flz, fmc, fmb and fmd, and flr.Text and flz.Text are reset.
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flr.Visible = True
            flr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = True
            fmc.Visible = True
            fmb.Visible = True
            fmd.Visible = True
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            flz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            menuutama.RefreshMenu()
            ffa.Focus()


        End If


        ' Fourteenth block: two distinct entries plus five that repeat one literal, seven items in
        ' all. It shows the same extra control group as the ninth and thirteenth blocks.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFYgS2FiZWwgLyBUViBCcm9hZGJhbmQ=")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SW5kaWhvbWU=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("T3Jic2F0IChIb21lKQ==")))
            ' These five calls share one literal, filling indexes 2 to 6 with equal entries.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flr.Visible = True
            flr.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = True
            fmc.Visible = True
            fmb.Visible = True
            fmd.Visible = True
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            flz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Fifteenth block and the longest list: four distinct entries followed by 164 Add calls
        ' with one shared literal, for 168 items. Each call adds one entry to ffa.Items, so this
        ' selection does the most list work of any block.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("R2FtZSBWb3VjaGVy")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("Qm5ldEdhcmVuYQ==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("SVBHQy5DT00=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("QUJZU1NPRlQtR0FNRVM=")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("U3RlYW0=")))
            ' Start of the 164 repeated calls, which fill indexes 4 to 167.
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            ' Control settings match the eleventh block's, with the flr group, fnz, fny, fsp and
            ' fsq all hidden.
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            fsp.Visible = False
            fsq.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Sixteenth block: two distinct entries and thirty-two calls that repeat one literal, 34
        ' items in all.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TW1U")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("VmlydHVhbCBBY2NvdW50")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("Q2hhdCBUU0VMIFhMIChSaW5nKQ==")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fls.Visible = False
            flr.Visible = False
            fnz.Visible = False
            fny.Visible = False
            ' fsp and fsq are hidden earlier in the sequence than in most blocks. The assignments
            ' are independent, so where they sit within the block does not change the result.
            fsp.Visible = False
            fsq.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            menuutama.RefreshMenu()
            ffa.Focus()

        End If


        ' Last block: one distinct entry and thirty calls that repeat one literal, 31 items in
        ' all.
        If ffc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TXVsdGkgUGF5bWVudA==")) Then

            ffa.Items.Clear()
            ffa.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VG9rbyAvIFBBUlQgLyBDTFVC"))
            ffa.Enabled = True
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("T1ZP")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffa.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ffm.Visible = True
            ffs.Visible = True
            fft.Visible = True
            ffr.Visible = True
            ffq.Visible = True
            fls.Visible = False
            flr.Visible = False
            fgh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fey.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flz.Visible = False
            fmc.Visible = False
            fmb.Visible = False
            fmd.Visible = False
            fnz.Visible = False
            fny.Visible = False
            ' fsp and fsq are made visible only here. Moving from this value to the fifth block's
            ' leaves them visible, because that block does not assign them. Every other block
            ' hides them again.
            fsp.Visible = True
            fsq.Visible = True
            menuutama.RefreshMenu()
            ffa.Focus()

        End If

    End Sub
End Class

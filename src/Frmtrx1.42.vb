' Prints single-page slips from two list controls. Each PrintPage handler selects row 0 of its
' list, draws a fixed layout of labels, that row's column values and some form text fields
' downward from the page's top-left margin, and then removes the printed row so that the next
' print job picks up the following row. Both handlers share one layout scheme: line spacing comes
' from the font bzf, a second column sits 100 page units right of the margin, and form fields fjc,
' fgt and fgu appear on each slip. A block of dispatch and toggle methods follows under a False
' compile condition, so it is not built. In that block fqo.Text works as a state value that picks
' which print routine runs and is rewritten after the call, and cac is set to bwz.PrinterName
' before every print call.
Imports System.Drawing.Printing

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' Runs once per page of fta. Since e.HasMorePages is never set, each print job yields one page
    ''' from one row of fhl. Any exception is caught and ignored, leaving whatever was drawn so far
    ''' on the page and skipping the row removal. Examples are indexing row 0 of an empty fhl,
    ''' reading a subitem index the row lacks, or giving FormatCurrency text it cannot convert.
    ''' </summary>
    Private Sub fta_PrintPage(sender As Object, e As PrintPageEventArgs) Handles fta.PrintPage
        Try

            fhl.Select()
            ' Selecting row 0 makes SelectedItems non-empty whenever fhl has any row, so the If
            ' below holds for every non-empty list.
            fhl.Items(0).Selected = True

            If fhl.SelectedItems.Count > 0 Then
                Dim smallFont As New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 9)
                ' Every row advance uses this single line height of bzf, even after the larger
                ' bold headings, so changing a heading's font size does not move the rows beneath
                ' it.
                Dim height As Single = bzf.GetHeight(e.Graphics)

                ' Drawing starts at the top-left of the printable margin area, and yPos only
                ' grows: one bzf line per step, or two where a blank gap is wanted.
                Dim xPos As Single = e.MarginBounds.Left
                Dim yPos As Single = e.MarginBounds.Top

                ' The header joins a label literal, fjc.Text, a separator literal and column 10 of
                ' the selected row.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QTcg")) + fjc.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LyA=")) + fhl.SelectedItems(0).SubItems(10).Text, bzf, Brushes.Black, xPos, yPos)
                ' Worked spacing: with a top margin of 100 and a line height of 15, the header is
                ' at y 100, the two headings at 130 and 145, and the first paired rows at 160 and
                ' 175.
                yPos += height * 2

                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U1VSQVQgSlVBTA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UkVQUklOVA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                ' Two labelled values share this row: column 6 at the margin and column 4 at 100
                ' units to the right, so both print at the same yPos.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VEdMOiA=")) + fhl.SelectedItems(0).SubItems(6).Text, bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Rk9STTog")) + fhl.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8uIFBBS0VUOiA=")) + fhl.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8uIFNFUklFUzog")) + fhl.SelectedItems(0).SubItems(3).Text, bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UFJJTlRFUjog")) + fhl.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, xPos, yPos)
                yPos += height
                ' This amount comes from the form field fng rather than the row. FormatCurrency
                ' renders it in the current culture's currency format, so 1500 becomes $1,500.00
                ' under en-US. Non-numeric text throws here, and the Catch absorbs it before the
                ' row is removed.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QU1PVU5UOiA=")) + FormatCurrency(fng.Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bzf, Brushes.Black, xPos, yPos)
                yPos += height * 2
                ' Column 9 goes through the same culture-dependent currency formatting, so it must
                ' also hold numeric text.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0hBRk4gQU1PVU5UOiA=")) + FormatCurrency(fhl.SelectedItems(0).SubItems(9).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bzf, Brushes.Black, xPos, yPos)
                yPos += height * 2
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk9URVM=")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 10, FontStyle.Bold), Brushes.Black, xPos, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGhhbmsgWW91")), bzf, Brushes.Black, xPos, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U29mdHdhcmUgY3JlYXRlZCBieSBXU1AgVEVDSA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                ' The footer joins fgu.Text, fgt.Text and column 5 with separator literals and
                ' ends with a suffix literal. A second literal is drawn on the same row in the
                ' right-hand column.
                e.Graphics.DrawString(fgu.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fgt.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fhl.SelectedItems(0).SubItems(5).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IC0gVHhuIDEg")), bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ly8=")), bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
            End If

            ' Removing the printed row moves the next row into position 0, so the next print job
            ' prints that one. This line is reached only when drawing finished without an
            ' exception, so a failed page leaves its row in place and it is printed again next
            ' time.
            fhl.Items.Remove(fhl.SelectedItems.Item(0))


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same single-page scheme as fta_PrintPage, but for fte and the list fjv, with a
    ''' longer header and more labelled fields. The same exception handling applies, so an error
    ''' leaves the row in fjv.
    ''' </summary>
    Private Sub fte_PrintPage(sender As Object, e As PrintPageEventArgs) Handles fte.PrintPage

        Try

            fjv.Select()
            fjv.Items(0).Selected = True

            If fjv.SelectedItems.Count > 0 Then
                Dim smallFont As New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 9)
                Dim height As Single = bzf.GetHeight(e.Graphics)

                Dim xPos As Single = e.MarginBounds.Left
                Dim yPos As Single = e.MarginBounds.Top

                ' The header combines fjc.Text, fgt.Text and columns 1 and 2 of the row, joined by
                ' literals.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QTcg")) + fjc.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fgt.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fjv.SelectedItems(0).SubItems(1).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) + fjv.SelectedItems(0).SubItems(2).Text, bzf, Brushes.Black, xPos, yPos)
                yPos += height * 2
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U1VSQVQgSlVBTA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UkVQUklOVA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 12, FontStyle.Bold), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                ' Columns 10 and 5 share this row, columns 4 and 8 share the next, and columns 6
                ' and 11 the one after. Column 10 is printed again in the footer.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q1VTVE9NRVI6IA==")) + fjv.SelectedItems(0).SubItems(10).Text, bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VEFSSUZBOiA=")) + fjv.SelectedItems(0).SubItems(5).Text, bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VEdMOiA=")) + fjv.SelectedItems(0).SubItems(4).Text, bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q1VTVE9NRVIgTi8gUDog")) + fjv.SelectedItems(0).SubItems(8).Text, bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                ' Columns 6, 13 and 17 pass through FormatCurrency, so each must hold numeric
                ' text, or drawing stops at that point and the row is kept.
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QU1PVU5UOiA=")) + FormatCurrency(fjv.SelectedItems(0).SubItems(6).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGVzY3JpcHRpb246IA==")) + fjv.SelectedItems(0).SubItems(11).Text, bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VE9UQUwg")) + FormatCurrency(fjv.SelectedItems(0).SubItems(13).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bzf, Brushes.Black, xPos, yPos)
                yPos += height * 2
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q0hBRk4gQU1PVU5UOiA=")) + FormatCurrency(fjv.SelectedItems(0).SubItems(17).Text, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault), bzf, Brushes.Black, xPos, yPos)
                yPos += height * 2
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk9URVM=")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 10, FontStyle.Bold), Brushes.Black, xPos, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGhhbmsgWW91")), bzf, Brushes.Black, xPos, yPos)
                yPos += height
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U29mdHdhcmUgY3JlYXRlZCBieSBXU1AgVEVDSA==")), New Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q291cmllciBOZXc=")), 8, FontStyle.Italic), Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
                ' This footer matches the one in fta_PrintPage except that it takes column 10 of
                ' the fjv row and ends with a different suffix literal.
                e.Graphics.DrawString(fgu.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fgt.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Lw==")) + fjv.SelectedItems(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IC0gVHhuIDIg")), bzf, Brushes.Black, xPos, yPos)
                e.Graphics.DrawString(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ly8=")), bzf, Brushes.Black, xPos + 100, yPos)
                yPos += height * 1
            End If


            ' As in the other handler, the row is removed only after a complete draw, so fjv's
            ' next row becomes row 0 for the next job.
            fjv.Items.Remove(fjv.SelectedItems.Item(0))


        Catch ex As Exception

        End Try
    End Sub

#If False Then
    ''' <summary>
    ''' The False condition excludes everything up to #End If from compilation, so these methods are
    ''' not part of the built class and nothing can call them. In cdq the chain runs only when
    ''' column 1 of fhl row 0 equals the tested literal, which requires at least one row. It then
    ''' picks a routine by comparing fik.Text, and only the first matching branch runs.
    ''' </summary>
    Public Sub cdq()
        If fhl.Items(0).SubItems(1).Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

            If fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVybWlzc2lvbiBEZW5pZWQ=")) Then
                Qb9pGCjzbBfouQTX2VH4mGaUkyLbTdmIUaNZwypJf0uxntafOMDZ0WXKAPFIrHfxO63TDt046xpWLd6qX5WHaWiyM()
                ' Each early-exit branch resets fhk.Text to the same literal that column 1 was
                ' compared against, then leaves the method.
                fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
                Exit Sub
            ElseIf fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHVyY2hhc2U=")) Then
                CYhsgS7kxiR0QcUm8s26BzXiPkVk8Xro5HA4ibpfScNuP0GtCVB4P1KDBzdvwmLaq2vJbpDxDmOZl32oe2iNVX9Dw()
                fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
                Exit Sub
            ElseIf fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UmVjaGFyZ2U=")) Then
                E2BnCNZAXYjfbr64C1QyXiC5ZqJXih295IB5R2F86l5DuvFK5FoQccdW06XMDBRfwJJ2qANaWi2cNya4kysdtLxt5()
                fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
                Exit Sub
            ElseIf fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHVyY2hhc2U=")) Then
                fFkEs443pHllcU4sNtuKBJ1vt2EJemlMQxKv264NxIXrpiHeXlgRCi46epK00UpDV95fJ9ZgZhMsl9GKU0ltF3J72()
                fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
                Exit Sub
            ElseIf fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhbmRpbmcgT3JkZXI=")) Then
                E2BnCNZAXYjfbr64C1QyXiC5ZqJXih295IB5R2F86l5DuvFK5FoQccdW06XMDBRfwJJ2qANaWi2cNya4kysdtLxt5()
                fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
                Exit Sub
            ElseIf fik.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3VjY2Vzcw==")) Then
                ' This last branch calls its routine but leaves fhk.Text unchanged and falls
                ' through to the end.
                eRdWDndTU5QN15oVzsV5bkEjzFA9vxsZxN4SmUVu990Eqxtuw8FaoCqtMuWynDXWcqQOA68f60wCUzsCMFcXrSavW()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Loops once per row of fhl without reading the rows. While fqo.Text holds the tested literal,
    ''' each pass asks a Yes/No question, and a Yes prints and stores a different literal so that
    ''' later passes go straight to the Else branch. With three rows and Yes at the first prompt,
    ''' the result is one prompt and three prints; with No every time, it is three prompts and no
    ''' prints.
    ''' </summary>
    Public Sub cdr()

        For i As Integer = 0 To fhl.Items.Count() - 1
            If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NA==")) Then
                Dim printDialogue1 As New PrintDialog()
                If MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UmVwcmludCBMYXN0IFJlY2VpcHQ/")), MsgBoxStyle.YesNo, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJpbnQgUmVjZWlwdA=="))) = MsgBoxResult.Yes Then

                    ' cac receives bwz's printer name just before each print call, so it holds
                    ' that printer at the moment of the call. The argument passed is fjn.Checked.
                    cac = bwz.PrinterName
                    btEhYOmtCZOZZ3iLNwXdXc6K3JeZ120tZiRyCKyh9k8DvlHQWti7NwMzWtNPaX2azUAgMjICxgDdE2PiBYC7jsg36(fjn.Checked)

                    fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
                End If
            Else
                cac = bwz.PrinterName
                btEhYOmtCZOZZ3iLNwXdXc6K3JeZ120tZiRyCKyh9k8DvlHQWti7NwMzWtNPaX2azUAgMjICxgDdE2PiBYC7jsg36(fjn.Checked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' fqo.Text toggles between the two tested values, and each pass over fhl's rows flips it. A
    ''' pass that matches the first value calls cdu and stores the second; a pass that matches the
    ''' second calls the other routine and stores the first. With three rows starting at the first
    ''' value, the calls run cdu, other, cdu, and fqo ends at the second value. Any other value
    ''' makes every pass do nothing.
    ''' </summary>
    Public Sub E2BnCNZAXYjfbr64C1QyXiC5ZqJXih295IB5R2F86l5DuvFK5FoQccdW06XMDBRfwJJ2qANaWi2cNya4kysdtLxt5()

        For i As Integer = 0 To fhl.Items.Count() - 1
            If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                Dim printDialogue1 As New PrintDialog()


                cac = bwz.PrinterName
                cdu(fjn.Checked)
                fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))

            ElseIf fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then

                cac = bwz.PrinterName
                btEhYOmtCZOZZ3iLNwXdXc6K3JeZ120tZiRyCKyh9k8DvlHQWti7NwMzWtNPaX2azUAgMjICxgDdE2PiBYC7jsg36(fjn.Checked)
                fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same per-row alternation as the method above, except that the first value routes to
    ''' cdt and the second to a different routine.
    ''' </summary>
    Public Sub fFkEs443pHllcU4sNtuKBJ1vt2EJemlMQxKv264NxIXrpiHeXlgRCi46epK00UpDV95fJ9ZgZhMsl9GKU0ltF3J72()

        For i As Integer = 0 To fhl.Items.Count() - 1
            If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
                Dim printDialogue1 As New PrintDialog()


                cac = bwz.PrinterName
                cdt(fjn.Checked)
                fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))

            ElseIf fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then

                cac = bwz.PrinterName
                ScIxjHMSxEak1Eckf97s9ute4OLUurGe7KuHAFO8rVGYfx9UZmDSJaxXi424vrXGxwNQJ5kaVyANo5y6eruIoo5wN(fjn.Checked)
                fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes a single unconditional print call with fjn.Checked; there is no loop and fqo is not
    ''' changed.
    ''' </summary>
    Public Sub eRdWDndTU5QN15oVzsV5bkEjzFA9vxsZxN4SmUVu990Eqxtuw8FaoCqtMuWynDXWcqQOA68f60wCUzsCMFcXrSavW()

        cac = bwz.PrinterName
        evOQilv7FoxSEKNTo54kBMDl6XNIalyL8hsr9PcEfvgTRr0LipIncK72r2kV7nwUqmkXRVj9s0FF6j3ewC0kcK9XJ(fjn.Checked)

    End Sub

    ''' <summary>
    ''' Single-call form of cdr. While fqo.Text holds the tested literal, it asks once and prints
    ''' only on Yes, then stores the other literal. Any other value prints without asking.
    ''' </summary>
    Public Sub bFsyXH5LD1zhet0z0DYFo9MBUlh1A5UPVrZ0ghJT0qQ8tU7LLY1OMp8BsrdbZEL8GjWn4zSjuEfxTeIzO6PbEGD5T()
        If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NA==")) Then
            Dim printDialogue1 As New PrintDialog()
            If MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UmVwcmludCBMYXN0IFJlcG9ydD8=")), MsgBoxStyle.YesNo, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UmVwcmludCBSZXBvcnQ="))) = MsgBoxResult.Yes Then

                cac = bwz.PrinterName
                zRS8lxWC3f9ZjhzfqvagrXMPVzFiCg7L1rH8eyWFyikBR9KFvF1t9pCcECMmreAnIXxsa0Bs94iIcKymoAnxOdcbo(fjn.Checked)

                fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
            End If
        Else
            cac = bwz.PrinterName
            zRS8lxWC3f9ZjhzfqvagrXMPVzFiCg7L1rH8eyWFyikBR9KFvF1t9pCcECMmreAnIXxsa0Bs94iIcKymoAnxOdcbo(fjn.Checked)
        End If

    End Sub

    ''' <summary>
    ''' Runs the toggle once. The first tested value prints via cdz and stores the second, the
    ''' second prints via the other routine and stores the first, and any other value does nothing.
    ''' </summary>
    Public Sub X8pD8tWfh1JykgLFhUHKbiOjeWtoa4Agq3G13fVKSSbMyA4pD5WlvVhfUGYLA7EN12IQakcBywrTGBkesElEHOl4m()
        If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printDialogue1 As New PrintDialog()
            cac = bwz.PrinterName
            cdz(fjn.Checked)

            fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            zRS8lxWC3f9ZjhzfqvagrXMPVzFiCg7L1rH8eyWFyikBR9KFvF1t9pCcECMmreAnIXxsa0Bs94iIcKymoAnxOdcbo(fjn.Checked)

            fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If

    End Sub

    ''' <summary>
    ''' Runs the same one-shot toggle, with cdx for the first value and cdw for the second, so two
    ''' consecutive calls starting at the first value print once through each.
    ''' </summary>
    Public Sub cds()
        If fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printDialogue1 As New PrintDialog()
            cac = bwz.PrinterName
            cdx(fjn.Checked)

            fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            cac = bwz.PrinterName
            cdw(fjn.Checked)

            fqo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If


    End Sub

    ''' <summary>
    ''' Makes one unconditional call to cdy after setting cac; fqo is neither read nor changed.
    ''' </summary>
    Public Sub QnONv7HtZhY9vjk7N1acECnt9PIeXAnuacptZVEeQZ1TjYhX9SETTACNAUegZ36Yu4yStrHrXwWeb3JK7kEEw4a9a()

        cac = bwz.PrinterName
        cdy(fjn.Checked)

    End Sub
#End If

End Class

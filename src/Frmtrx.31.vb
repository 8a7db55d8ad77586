' Writes the head row of one of two list views into a caller-supplied StreamWriter, and routes
' print and export requests through a small state machine kept in lbll.Text. PAS, PAD and CAS each
' select row 0 of their list and emit text built from Base64-decoded UTF-8 literals, that row's
' subitem texts and form fields. They then remove the row, so repeated calls walk the list from
' top to bottom. P3P4, PCP, CTA and PT copy the printer name out of pDocCover into strPrinterName
' before handing chk_pay_detail.Checked to an export or print routine. P3P4, PCP and CTA also read
' and rewrite lbll.Text to decide which routine runs on the next call.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Data
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Mail
Imports System.Drawing.Printing
Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Printer settings whose PrinterName is copied into strPrinterName by P3P4, PCP, CTA and PT.
    ''' It must be assigned before any of them runs, because each reads PrinterName from it
    ''' directly.
    ''' </summary>
    Dim pDocCover As System.Drawing.Printing.PrinterSettings
    ''' <summary>
    ''' Holds the printer name most recently copied from pDocCover; each routing method refreshes it
    ''' just before calling its export or print routine.
    ''' </summary>
    Dim strPrinterName As String
    ''' <summary>
    ''' Writes one record for the first row of ListlbPASL to xFileWriter and then removes that row.
    ''' The list must hold at least one row with at least 11 subitems, since index 10 is read.
    ''' Calling it once per row, for example three times on a three-row list, writes rows 0, 1 and 2
    ''' in that order and leaves the list empty.
    ''' </summary>
    Protected Sub PAS(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ' Activates the list view before its selection is changed.
        ListlbPASL.Select()
        ' Selecting item 0 makes it the entry at SelectedItems(0), since selected items are
        ' reported in list order. Items(0) throws ArgumentOutOfRangeException on an empty list, so
        ' callers must stop once the list is drained.
        ListlbPASL.Items(0).Selected = True
        ' This test only wraps the writes; the Remove after End If runs either way.
        If ListlbPASL.SelectedItems.Count > 0 Then
            ' Each two-argument Write uses the TextWriter composite-format overload, with the
            ' first decoded string as the format and the second as its only argument. The argument
            ' text shows up only where the format contains a {0} placeholder, and a lone brace in
            ' the format raises FormatException. Write adds no line break of its own.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IApjZWNrIG5vIDoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IApjZWNrIG5vIDoi")) & txt_Chq_no.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & txt_Chq_no.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & ListlbPASL.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ImNoZWNrIG5vIDoi")) & txt_Chq_no.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & ListlbPASL.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ig==")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IkludCBBY3QiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IkludCBBY3QiIg==")) & ListlbPASL.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")) & ListlbPASL.SelectedItems(0).SubItems(2).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("InBheWVlIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("InBheWVlIjoi")) & ListlbPASL.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ImRlYml0IjoiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ImRlYml0IjoiIg==")) & ListlbPASL.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & ListlbPASL.SelectedItems(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ImNyZWRpdDoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ImNyZWRpdDoi")) & ListlbPASL.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & ListlbPASL.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixuYXJyYXRpb24iOiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixuYXJyYXRpb24iOiI=")) & ListlbPASL.SelectedItems(0).SubItems(6).Text)
            ' FormatCurrency parses the subitem text as a number and formats it with the current
            ' culture's currency settings; under en-US "1234.5" becomes "$1,234.50". Text that is
            ' not numeric raises InvalidCastException, which stops the record part-way and leaves
            ' the row in the list.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(8).Text) & (System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo="))))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(8).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwtIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwtIjoi")))
            ' txtcred.Text comes from the form rather than the row, so the same value is formatted
            ' into every record written in a run.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")) & FormatCurrency(Me.txtcred.Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & FormatCurrency(Me.txtcred.Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(9).Text) & (System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo="))))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(9).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("InJlY2VpdmVkIGZyb20 iIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("InJlY2VpdmVkIGZyb20 iIg==")) & ListlbPASL.SelectedItems(0).SubItems(10).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixhcyA i")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixhcyA i")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & ListlbPASL.SelectedItems(0).SubItems(6).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            ' The single-argument overload writes the decoded string as-is, without composite
            ' formatting.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' Removing the written row shifts the next row to index 0, which is what lets the next
        ' call pick it up. It relies on item 0 still being selected from the start of the method.
        ListlbPASL.Items.Remove(ListlbPASL.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Follows the same row-consuming pattern as PAS over ListlbPASL, with the same need for at
    ''' least one row holding at least 11 subitems. Every write after the first goes through
    ''' WriteLine, so each of those appends a line terminator after its formatted text.
    ''' </summary>
    Protected Sub PAD(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ListlbPASL.Select()
        ListlbPASL.Items(0).Selected = True
        If ListlbPASL.SelectedItems.Count > 0 Then
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iiwic3Vic0FwcCI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iiwic3Vic0FwcCI=")))
            ' WriteLine(format, arg) applies the same composite-format rule as Write and then ends
            ' the line. Here the argument is built from txt_Chq_no.Text and subitem 5, separate
            ' from the format string.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixjaGVjayBubyA6ICI=")), txt_Chq_no.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & ListlbPASL.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ig==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiIi")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiSW50IEFjdCAiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiSW50IEFjdCAiIg==")) & ListlbPASL.SelectedItems(0).SubItems(2).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixwYXllZSI6Ig==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixwYXllZSI6Ig==")) & ListlbPASL.SelectedItems(0).SubItems(10).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiZGVidCI6Ig==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiZGVidCI6Ig==")) & ListlbPASL.SelectedItems(0).SubItems(3).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")) & ListlbPASL.SelectedItems(0).SubItems(4).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixuYXJyYXRpb24iOiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixuYXJyYXRpb24iOiI=")) & ListlbPASL.SelectedItems(0).SubItems(6).Text)
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IixiYWxhbmNlIjoi")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(8).Text))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwtIjoi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwtIjoi")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY3JlZGl0IjoiIg==")) & FormatCurrency(Me.txtcred.Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")) & FormatCurrency(ListlbPASL.SelectedItems(0).SubItems(9).Text))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
        End If
        ' Consumes the written row exactly as PAS does, so PAS and PAD calls interleaved on the
        ' same list each take the next remaining row.
        ListlbPASL.Items.Remove(ListlbPASL.SelectedItems(0))
    End Sub
    ''' <summary>
    ''' Runs Export_PASL either after a Yes/No confirmation or directly, depending on lbll.Text.
    ''' </summary>
    Public Sub P3P4()
        ' The confirmation path is taken only while lbll.Text equals this decoded literal.
        If lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NA==")) Then
            Dim printdi As New PrintDialog()
            ' Answering No leaves lbll.Text and strPrinterName untouched, so the same prompt
            ' appears again on the next call.
            If MsgBox(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RG8geW91IHdhbnQgdG8gZXhwb3J0IHRvIGluaSBmb3JtYXQgdG8gdGFibGV0Pw==")), MsgBoxStyle.YesNo, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UFJJTlQgUkVDRUlQVA=="))) = MsgBoxResult.Yes Then
                strPrinterName = pDocCover.PrinterName
                Export_PASL(chk_pay_detail.Checked)
                ' The reset value is encoded differently from the tested one, and distinct
                ' canonical Base64 strings decode to distinct text, so later calls skip the
                ' prompt. It is also the value PCP and CTA test in their ElseIf branches, so after
                ' a confirmed export here the next PCP call runs Export_PASL.
                lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
            End If
        Else
            ' With no prompt, the export runs on every call while lbll.Text holds anything other
            ' than the tested literal.
            strPrinterName = pDocCover.PrinterName
            Export_PASL(chk_pay_detail.Checked)
        End If
    End Sub
    ''' <summary>
    ''' Alternates between PCash_bank and Export_PASL on successive calls by flipping lbll.Text
    ''' between two decoded literals.
    ''' </summary>
    Public Sub PCP()
        ' Example: starting from this first value, three calls run PCash_bank, Export_PASL,
        ' PCash_bank and leave lbll.Text on the second value. If lbll.Text holds neither value, as
        ' after a No in P3P4 where it keeps P3P4's tested value, nothing runs and nothing changes.
        If lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printdi As New PrintDialog()
            strPrinterName = pDocCover.PrinterName
            PCash_bank(chk_pay_detail.Checked)
            ' Only one branch of the If runs per call, so this flip does not also trigger the
            ' ElseIf in the same call; it hands the next call to that branch.
            lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            strPrinterName = pDocCover.PrinterName
            Export_PASL(chk_pay_detail.Checked)
            ' Flips back, so the following call returns to PCash_bank.
            lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' Uses the same two-value toggle on lbll.Text as PCP, alternating between printCash_Transfe
    ''' and PBank_Transfer. Because PCP and CTA share lbll.Text, a PCP call in between changes which
    ''' routine CTA runs next.
    ''' </summary>
    Public Sub CTA()
        If lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            Dim printdi As New PrintDialog()
            strPrinterName = pDocCover.PrinterName
            printCash_Transfe(chk_pay_detail.Checked)
            lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        ElseIf lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then
            strPrinterName = pDocCover.PrinterName
            PBank_Transfer(chk_pay_detail.Checked)
            lbll.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        End If
    End Sub
    ''' <summary>
    ''' Unconditionally refreshes strPrinterName and runs Transfer_export_ini, leaving lbll.Text
    ''' alone, so it neither depends on nor affects the toggle used by the other routing methods.
    ''' </summary>
    Public Sub PT()
        strPrinterName = pDocCover.PrinterName
        Transfer_export_ini(chk_pay_detail.Checked)
    End Sub
    ''' <summary>
    ''' Writes one record for the first row of ListlbCASHp and then removes it, following the PAS
    ''' pattern. Rows here must carry at least 17 subitems because index 16 is read, and
    ''' txt_Chq_no.Text is the only form field used.
    ''' </summary>
    Protected Sub CAS(ByRef xFileWriter As System.IO.StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)
        ListlbCASHp.Select()
        ' As in PAS, indexing item 0 requires a non-empty list and makes that item
        ' SelectedItems(0).
        ListlbCASHp.Items(0).Selected = True
        If ListlbCASHp.SelectedItems.Count > 0 Then
            ' The first two writes end their lines; the rest use Write, so any line breaks after
            ' them come only from the decoded text.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY2hlY2sgbm8gOiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwiY2hlY2sgbm8gOiI=")) & txt_Chq_no.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")) & ListlbCASHp.SelectedItems(0).SubItems(10).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ig==")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiI=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & ListlbCASHp.SelectedItems(0).SubItems(4).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & ListlbCASHp.SelectedItems(0).SubItems(1).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & ListlbCASHp.SelectedItems(0).SubItems(8).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwnIg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwnIg==")) & ListlbCASHp.SelectedItems(0).SubItems(5).Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Jywi")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & ListlbCASHp.SelectedItems(0).SubItems(11).Text)
            ' Subitems 6, 13 and 16 go through FormatCurrency, so each must hold numeric text. A
            ' failure here leaves the earlier parts of the record already written and the row
            ' still in the list.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & FormatCurrency(ListlbCASHp.SelectedItems(0).SubItems(6).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & FormatCurrency(ListlbCASHp.SelectedItems(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")) & FormatCurrency(ListlbCASHp.SelectedItems(0).SubItems(16).Text) & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwvLw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IiwvLw==")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IidhcyAi")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IidhcyAi")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Iic=")))
        End If
        ' Drops the written row so the next call reads the following one. An exception in any
        ' write above skips this step, so the same row is read again on the next call.
        ListlbCASHp.Items.Remove(ListlbCASHp.SelectedItems(0))
    End Sub
End Class

' Drives receipt printing from the rows of the esn list. Each PrtNow variant copies
' xprinters.PrinterName into cppset and then calls PrintReceipt with the eup check state, so every
' PrintReceipt call here runs with a freshly set cppset. The variants differ in how many times
' they print and in how they test and change the flag string held in fbp.Text: some ask for Yes/No
' confirmation when it holds one encoded value, others swap it between two encoded values after
' each print. The PrintThermalBarangCepat3 pair writes a receipt for the first esn row into a
' supplied StreamWriter and then removes that row, so repeated calls walk the list from the top.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits Form

    ''' <summary>
    ''' Read on every print path, but not assigned in this class part; it must hold settings before
    ''' any PrtNow method runs, or reading PrinterName on Nothing throws a NullReferenceException.
    ''' </summary>
    Private xprinters As PrinterSettings
    ''' <summary>
    ''' Printer name for the next PrintReceipt call, copied from xprinters.PrinterName immediately
    ''' before each call.
    ''' </summary>
    Private cppset As String

    ''' <summary>
    ''' Repeats once per row esn held when the loop began, because a VB For evaluates its upper
    ''' bound once; rows removed while printing do not shorten it, and an empty list prints nothing.
    ''' Example with three rows and fbp.Text on the prompting value: the first pass asks, a Yes
    ''' prints and moves the flag off that value, so passes two and three print without asking,
    ''' giving three prints.
    ''' </summary>
    Public Sub PrtNow()
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then

                Dim pd As New PrintDialog()

                ' A No answer leaves fbp.Text unchanged, so the next pass asks again; three rows
                ' answered No three times print nothing.
                If MsgBox(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.YesNo, System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))) = MsgBoxResult.Yes Then
                    cppset = xprinters.PrinterName
                    PrintReceipt(eup.Checked)
                    fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

                End If
            Else
                ' Any flag value other than the prompting one prints without a prompt and leaves
                ' fbp.Text as it is.
                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints once per starting row only while fbp.Text holds one of two encoded values, call them
    ''' X (tested first) and Y, and each print swaps it to the other. Starting on X with three rows,
    ''' the flag reads Y, X, Y after prints one to three and ends on Y. A flag holding neither value
    ''' matches no branch, so nothing prints.
    ''' </summary>
    Public Sub PrtNowA()
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                Dim pd As New PrintDialog()

                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)
                ' Because the If/ElseIf is re-evaluated on each pass, setting the flag here sends
                ' the next pass into the ElseIf branch.
                fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Behaves exactly like PrtNowA; a change to one is not picked up by the other.
    ''' </summary>
    Public Sub PrtNowD()
        For i As Integer = 0 To esn.Items.Count - 1
            If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                Dim pd As New PrintDialog()

                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
            ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then

                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints once per row present at loop start without reading or changing fbp.Text.
    ''' </summary>
    Public Sub PrtNowB()
        For i As Integer = 0 To esn.Items.Count - 1
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
        Next
    End Sub


    ''' <summary>
    ''' Single-print form of PrtNow: when fbp.Text holds the prompting value, a No prints nothing
    ''' and keeps the flag, while a Yes prints and moves the flag off it, so a later call prints
    ''' without asking.
    ''' </summary>
    Public Sub PrtNowC()
        If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("NA==")) Then

            Dim pd As New PrintDialog()

            If MsgBox(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), MsgBoxStyle.YesNo, System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(""))) = MsgBoxResult.Yes Then
                cppset = xprinters.PrinterName
                PrintReceipt(eup.Checked)
                fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

            End If
        Else
            ' Any other flag value prints at once and leaves fbp.Text untouched.
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
        End If
    End Sub


    ''' <summary>
    ''' Single-print form of the two-value toggle in PrtNowA; successive calls alternate fbp.Text
    ''' between X and Y, and a flag holding neither makes the call do nothing.
    ''' </summary>
    Public Sub PrtNowCC()
        If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            Dim pd As New PrintDialog()
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

        ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))

        End If
    End Sub


    ''' <summary>
    ''' Behaves exactly like PrtNowCC.
    ''' </summary>
    Public Sub PrtNowCA()
        If fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

            Dim pd As New PrintDialog()
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))

        ElseIf fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MA==")) Then
            cppset = xprinters.PrinterName
            PrintReceipt(eup.Checked)
            fbp.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("MQ=="))

        End If
    End Sub

    ''' <summary>
    ''' Prints once unconditionally and leaves fbp.Text untouched.
    ''' </summary>
    Public Sub PrtNowE()
        cppset = xprinters.PrinterName
        PrintReceipt(eup.Checked)
    End Sub

    ''' <summary>
    ''' Writes a receipt for the first esn row and then deletes that row. esn must hold at least one
    ''' row, or Items(0) throws, and that row needs at least sixteen subitems because index 15 is
    ''' read. Every field comes from SelectedItems.Item(0), which the code relies on to be the row
    ''' it has just selected. Example: three calls on rows R1, R2, R3 write R1, then R2, then R3,
    ''' and leave the list empty.
    ''' </summary>
    Protected Sub PrintThermalBarangCepat3(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        esn.Items(0).Selected = True
        If (esn.SelectedItems.Count > 0) Then

            ' The two-argument WriteLine and Write overloads treat the first string as a composite
            ' format and the second as its argument, so what reaches the writer depends on that
            ' format's placeholders.
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esn.SelectedItems.Item(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + fda.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Subitems 2 and 15 are joined with nothing between them.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(2).Text + esn.SelectedItems.Item(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(14).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(6).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))


            ' FormatCurrency converts subitems 8, 13 and 9 to numbers and formats them in the
            ' current culture's currency style. A non-numeric cell throws an InvalidCastException,
            ' leaving earlier parts already written and the row still in the list.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(8).Text) + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(9).Text) + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))


        End If

        ' Removal comes after writing and outside the If, so the next call finds the following row
        ' at index 0.
        esn.Items.Remove(esn.SelectedItems.Item(0))

    End Sub
    ''' <summary>
    ''' Produces the same receipt layout as PrintThermalBarangCepat3, with the same precondition on
    ''' the first row and its subitems and the same removal of that row at the end.
    ''' </summary>
    Protected Sub PrintThermalBarangCepat3A(ByRef xFileWriter As StreamWriter, ByVal FirstIndex As Integer, ByVal LastIndex As Integer)

        esn.Select()
        esn.Items(0).Selected = True
        If (esn.SelectedItems.Count > 0) Then

            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + eue.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + esn.SelectedItems.Item(0).SubItems(10).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.WriteLine(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + fda.Text + fda.Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(2).Text + esn.SelectedItems.Item(0).SubItems(15).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(14).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(3).Text)
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + esn.SelectedItems.Item(0).SubItems(6).Text + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))


            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(8).Text) + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(13).Text))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")) + FormatCurrency(esn.SelectedItems.Item(0).SubItems(9).Text) + System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))

            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' The one-argument Write emits its string directly, without composite format
            ' processing.
            xFileWriter.Write(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String("DQo=")))


        End If

        ' The removal shifts the remaining rows up, so the next call reads what was the second
        ' row.
        esn.Items.Remove(esn.SelectedItems.Item(0))

    End Sub


End Class

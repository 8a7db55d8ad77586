' Chooses and runs receipt printing for the Frmtrx form. The dispatcher methods read the second
' cell of the first row in esn and the text of etm, call one of the print helpers, and then write
' a marker into esm. Each helper stores azn.PrinterName in bcp and calls PrintReceipt with
' eup.Checked, either once or once per row of esn. The text of fbp is state shared by the helpers:
' "4" makes some of them ask the user before printing, "0" and "1" are flipped after each print,
' and any other value makes the toggling helpers print nothing.
Imports System.Drawing.Printing
Imports renrebex.ClsSystem
Imports renrebex.ClsSystem.Class1
Imports renrebex.ClsSystem.class2
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports System.Web


Imports vb = Microsoft.VisualBasic
Imports System


Imports System.Text.Encoding
Imports System.Text.ASCIIEncoding
Imports System.Text.UTF8Encoding
Imports System.Security.Cryptography


Partial Public Class Frmtrx
    Inherits Form

    Public Sub Unifi100Print()

        ' Reads row 0 of esn, so at least one row must exist, or Items(0) throws. The print path
        ' is taken only when that cell is empty. Then etm's exact text, case and spacing included,
        ' selects the helper, and text that matches no branch prints nothing.
        If esn.Items(0).SubItems(1).Text = "" Then
            If etm.Text = "Wendi 10.50" Then

                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "Wendi 21" Then
                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "Wendi 42" Then
                Posprn_104none()
                esm.Text = "00"

            ElseIf etm.Text = "" Then

                posprn_wos_104()
                esm.Text = "00"

            ElseIf etm.Text = "SalvaVida 87.30" Then

                Posprn_104none()
                esm.Text = "00"
            ElseIf etm.Text = "a4 90.1" Then

                vnPD()

            End If
        End If

    End Sub
    Public Sub Unifi40010()

        ' Same routing as Unifi100Print, but it runs only when the first row's second cell holds
        ' "00". Every branch except the a4 90.1 one then sets esm to "00".
        If esn.Items(0).SubItems(1).Text = "00" Then
            If etm.Text = "Wendi 10.50" Then

                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "Wendi 21" Then
                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "Wendi 42" Then
                Posprn_104none()
                esm.Text = "00"

            ElseIf etm.Text = "" Then

                posprn_wos_104()
                esm.Text = "00"

            ElseIf etm.Text = "SalvaVida 87.30" Then

                Posprn_104none()
                esm.Text = "00"
            ElseIf etm.Text = "a4 90.1" Then

                vnPD()

            End If
        End If

    End Sub

    Public Sub Unifi300()

        ' Uses the same conditions as Unifi100Print, but the branches set esm to an empty string
        ' instead of "00". The a4 90.1 branch does not touch esm.
        If esn.Items(0).SubItems(1).Text = "" Then
            If etm.Text = "Wendi 10.50" Then

                Unifi100Print()
                esm.Text = ""
            ElseIf etm.Text = "Wendi 21" Then
                Unifi100Print()
                esm.Text = ""
            ElseIf etm.Text = "Wendi 42" Then
                Posprn_104none()
                esm.Text = ""

            ElseIf etm.Text = "" Then

                posprn_wos_104()
                esm.Text = ""

            ElseIf etm.Text = "SalvaVida 87.30" Then

                Posprn_104none()
                esm.Text = ""
            ElseIf etm.Text = "a4 90.1" Then

                vnPD()

            End If
        End If

    End Sub

    Public Sub Unifi40010_wos()

        ' Acts only when the first row's second cell is "00". Every condition here compares etm
        ' with an empty string, so when etm is empty the first branch runs and esm becomes "00";
        ' otherwise nothing happens.
        If esn.Items(0).SubItems(1).Text = "00" Then
            If etm.Text = "" Then

                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                Unifi100Print()
                esm.Text = "00"
            ElseIf etm.Text = "" Then
                Posprnone()
                esm.Text = "00"

            ElseIf etm.Text = "" Then

                Posprn_wos()
                esm.Text = "00"

            ElseIf etm.Text = "" Then

                Posprnone()
                esm.Text = "00"
            ElseIf etm.Text = "" Then

                Posprn_process_no_printer()

            End If
        End If

    End Sub
    Public Sub Posprn()

        For i = 0 To esn.Items.Count - 1

            ' With fbp at "4" the user is asked before printing. Example with three rows:
            ' answering Yes on the first pass prints and sets fbp to "0", so the next two passes
            ' take the Else branch and print without asking. Answering No leaves "4", and the
            ' question repeats for each row.
            If fbp.Text = "4" Then
                Dim pd As New PrintDialog()
                If MsgBox("Printa Recibo?", MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then

                    bcp = azn.PrinterName
                    Call PrintReceipt(eup.Checked)
                    fbp.Text = "0"
                End If
            Else
                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
            End If

        Next


    End Sub
    Public Sub Posprnone()

        For i = 0 To esn.Items.Count - 1

            ' fbp flips on each print, so each row prints once whether the flag starts at "0" or
            ' "1". Example with three rows starting at "0": the flag goes 1, 0, 1, and ends
            ' opposite to its start because the count is odd. Any other value prints nothing.
            If fbp.Text = "1" Then
                Dim pd As New PrintDialog()

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "0"

            ElseIf fbp.Text = "0" Then

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "1"
            End If


        Next


    End Sub
    Public Sub Posprn_wos()

        For i = 0 To esn.Items.Count - 1

            ' Same toggling loop as Posprnone: one print per row of esn while fbp is "0" or "1".
            If fbp.Text = "1" Then
                Dim pd As New PrintDialog()

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "0"

            ElseIf fbp.Text = "0" Then

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "1"
            End If


        Next


    End Sub
    Public Sub Posprn_104()

        Dim i As Integer
        For i = 0 To esn.Items.Count - 1
            ' Same prompt logic as Posprn: after a Yes, fbp is "0" and later rows print without a
            ' prompt.
            If fbp.Text = "4" Then
                Dim pd As New PrintDialog()
                If MsgBox("Printa Recibo?", MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then
                    bcp = azn.PrinterName
                    Call PrintReceipt(eup.Checked)
                    fbp.Text = "0"
                End If
            Else
                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
            End If


        Next


    End Sub

    Public Sub posprn_wos_104()

        Dim i As Integer
        For i = 0 To esn.Items.Count - 1
            ' Toggling loop that prints once per row of esn, flipping fbp between "0" and "1"
            ' after each print.
            If fbp.Text = "1" Then
                Dim pd As New PrintDialog()

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "0"

            ElseIf fbp.Text = "0" Then
                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "1"
            End If
        Next


    End Sub
    Public Sub Posprn_104none()

        Dim i As Integer
        For i = 0 To esn.Items.Count - 1
            ' Reached from the Wendi 42 and SalvaVida 87.30 branches. It prints once per row,
            ' toggling fbp each time.
            If fbp.Text = "1" Then
                Dim pd As New PrintDialog()

                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "0"

            ElseIf fbp.Text = "0" Then
                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "1"
            End If

        Next


    End Sub

    Public Sub Posprn_process_no_printer()

        Dim i As Integer
        ' Prints once per row of esn without checking fbp, so it never prompts and never changes
        ' the flag. With no rows it prints nothing.
        For i = 0 To esn.Items.Count - 1
            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
        Next
    End Sub
    Public Sub Pdprn()

        ' Single-print form of Posprn: one PrintReceipt call, with a prompt first only when fbp is
        ' "4". A No answer leaves fbp unchanged.
        If fbp.Text = "4" Then
            Dim pd As New PrintDialog()
            If MsgBox("Printa Recibo?", MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then
                bcp = azn.PrinterName
                Call PrintReceipt(eup.Checked)
                fbp.Text = "0"
            End If
        Else
            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
        End If


    End Sub

    Public Sub pdprn_wos()

        ' Prints once and flips fbp, but only when it holds "0" or "1". A later call sees the
        ' flipped value and still prints, so repeated calls each print once.
        If fbp.Text = "1" Then
            Dim pd As New PrintDialog()

            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
            fbp.Text = "0"

        ElseIf fbp.Text = "0" Then
            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
            fbp.Text = "1"
        End If


    End Sub
    Public Sub Posprn_direct()

        ' Prints once in every case and leaves fbp untouched.
        bcp = azn.PrinterName
        Call PrintReceipt(eup.Checked)


    End Sub
    Public Sub Vdpdrop()

        ' Same single print with an fbp toggle as pdprn_wos.
        If fbp.Text = "1" Then
            Dim pd As New PrintDialog()

            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
            fbp.Text = "0"

        ElseIf fbp.Text = "0" Then
            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
            fbp.Text = "1"
        End If


    End Sub
    Public Sub vnPD()

        Dim i As Integer
        ' Reached from the a4 90.1 branches. It prints once per row of esn regardless of fbp, and
        ' its callers leave esm as it was.
        For i = 0 To esn.Items.Count - 1
            bcp = azn.PrinterName
            Call PrintReceipt(eup.Checked)
        Next


    End Sub
End Class

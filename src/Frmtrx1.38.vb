' Drives receipt printing for the transaction form: the printfullbill_* entry points check the
' first row of listpayannoharga and dispatch on combotrxtype to wrapper routines, which call the
' cetak* print helpers. Most wrappers loop once per row of listpayannoharga, refreshing
' printername from PrinterSettings before each call and passing CheckBox1.Checked. The qty_foc
' text box is shared state: "1" and "0" make wrappers alternate between two print variants and
' flip the value, while "4" asks for a Yes/No confirmation before the first print and then drops
' to "0". web_refno is set to "00" after most dispatched prints.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its PrinterName is read, never assigned, in these methods, and is copied into printername
    ''' ahead of each print call.
    ''' </summary>
    Private PrinterSettings As System.Drawing.Printing.PrinterSettings
    ''' <summary>
    ''' Refreshed from PrinterSettings immediately before every print call below, so the value is
    ''' current when each cetak* helper runs.
    ''' </summary>
    Private printername As String

    Public Sub printfullbill_nohargapromoqty()

        ' Items(0) requires at least one row with a second column; an empty list throws
        ' ArgumentOutOfRangeException. When the text does not match, nothing is printed and
        ' web_refno keeps its value.
        If listpayannoharga.Items(0).SubItems(1).Text = "" Then

            ' The first branch whose combotrxtype test matches wins; the chosen routine prints
            ' once per row, and web_refno is then set to "00".
            If combotrxtype.Text = "" Then
                outputText()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputText_tanpaheader()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                printgrabfood()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                ' This branch leaves web_refno untouched, unlike the others.
                outputext_pk()
            End If
        End If

    End Sub

    Public Sub printfullbill_hargapromo_qty()

        ' Same dispatch as printfullbill_nohargapromoqty, but gated on the first row's second
        ' column reading "00".
        If listpayannoharga.Items(0).SubItems(1).Text = "00" Then

            If combotrxtype.Text = "" Then
                outputText()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputText_tanpaheader()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                printgrabfood()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputext_pk()
            End If
        End If

    End Sub

    Public Sub printfullbill_nohargapromo_qty()

        If listpayannoharga.Items(0).SubItems(1).Text = "" Then

            If combotrxtype.Text = "" Then
                outputText()
                web_refno.Text = "00"

            ElseIf combotrxtype.Text = "" Then
                outputText_tanpaheader()
                web_refno.Text = "00"

            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"

            ElseIf combotrxtype.Text = "" Then
                printgrabfood()
                web_refno.Text = "00"

            ElseIf combotrxtype.Text = "" Then
                outputtextkedaiMakan()
                web_refno.Text = "00"

            ElseIf combotrxtype.Text = "" Then
                outputext_pk()
            End If
        End If

    End Sub

    Public Sub printfullbill_hargapromo_kedai()

        ' Gated like printfullbill_hargapromo_qty, but dispatches to the kedai wrappers, which
        ' alternate between two print variants via qty_foc.
        If listpayannoharga.Items(0).SubItems(1).Text = "00" Then

            If combotrxtype.Text = "" Then
                outputText()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                outputText_tanpaheader()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                cetakkedai_staff()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                cetakkedai_customer()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                cetakkedai_staff()
                web_refno.Text = "00"
            ElseIf combotrxtype.Text = "" Then
                ' Prints one cetakpk copy per row without touching qty_foc or web_refno.
                cetakpk_semua()
            End If
        End If

    End Sub

    Public Sub cetakkedaimakan_semua()

        For i = 0 To listpayannoharga.Items.Count - 1
            ' With qty_foc at "4", the row asks for confirmation; Yes prints and sets "0", so
            ' later rows take the Else path and print without asking. No skips that row and keeps
            ' "4", so the next row asks again.
            If qty_foc.Text = "4" Then
                Dim PrintDialog As New PrintDialog
                If MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then


                    printername = PrinterSettings.PrinterName

                    cetakkedaimakan(CheckBox1.Checked)

                    qty_foc.Text = "0"
                End If
            Else

                printername = PrinterSettings.PrinterName

                cetakkedaimakan(CheckBox1.Checked)
            End If
        Next
    End Sub

    Public Sub cetakkedai_staff()

        For i = 0 To listpayannoharga.Items.Count - 1
            ' qty_foc flips each row: starting at "0" with three rows prints cetakkedaimakan,
            ' cetakkedaistaff, cetakkedaimakan and leaves "1". Any other value prints nothing for
            ' every row.
            If qty_foc.Text = "1" Then
                Dim PrintDialog As New PrintDialog
                printername = PrinterSettings.PrinterName

                cetakkedaistaff(CheckBox1.Checked)

                qty_foc.Text = "0"
            ElseIf qty_foc.Text = "0" Then
                printername = PrinterSettings.PrinterName

                cetakkedaimakan(CheckBox1.Checked)

                qty_foc.Text = "1"

            End If
        Next

    End Sub

    Public Sub cetakkedai_customer()

        For i = 0 To listpayannoharga.Items.Count - 1
            ' Alternates like cetakkedai_staff: "1" prints cetakcustomerkedai then sets "0", "0"
            ' prints cetakcustomerkedaiulang then sets "1".
            If qty_foc.Text = "1" Then
                Dim PrintDialog As New PrintDialog
                printername = PrinterSettings.PrinterName

                cetakcustomerkedai(CheckBox1.Checked)

                qty_foc.Text = "0"
            ElseIf qty_foc.Text = "0" Then
                printername = PrinterSettings.PrinterName

                cetakcustomerkedaiulang(CheckBox1.Checked)

                qty_foc.Text = "1"

            End If
        Next

    End Sub

    Public Sub cetakpk_semua()
        For i = 0 To listpayannoharga.Items.Count - 1
            printername = PrinterSettings.PrinterName

            cetakpk(CheckBox1.Checked)
        Next
    End Sub

    Public Sub cetakmakeup_semua()
        For i = 0 To listpayannoharga.Items.Count - 1
            ' Same confirmation rule as cetakkedaimakan_semua, applied to cetakmakeup.
            If qty_foc.Text = "4" Then
                Dim PrintDialog As New PrintDialog
                If MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then


                    printername = PrinterSettings.PrinterName

                    cetakmakeup(CheckBox1.Checked)

                    qty_foc.Text = "0"
                End If
            Else

                printername = PrinterSettings.PrinterName

                cetakmakeup(CheckBox1.Checked)
            End If
        Next
    End Sub

    Public Sub outputtextkedaiMakan()
        For i = 0 To listpayannoharga.Items.Count - 1
            ' Starting at "1" with two rows prints cetakmakanfoc, then cetakkedaimakan, ending at
            ' "1"; values other than "0" or "1" print nothing.
            If qty_foc.Text = "1" Then
                Dim PrintDialog As New PrintDialog

                printername = PrinterSettings.PrinterName

                cetakmakanfoc(CheckBox1.Checked)

                qty_foc.Text = "0"
            ElseIf qty_foc.Text = "0" Then

                printername = PrinterSettings.PrinterName

                cetakkedaimakan(CheckBox1.Checked)

                qty_foc.Text = "1"
            End If
        Next
    End Sub

    Public Sub printgrabfood()
        For i = 0 To listpayannoharga.Items.Count - 1
            ' Alternates cetakgrabfood (at "1") and cetakgrabfoodulang (at "0") per row, flipping
            ' qty_foc each time.
            If qty_foc.Text = "1" Then
                Dim PrintDialog As New PrintDialog

                printername = PrinterSettings.PrinterName

                cetakgrabfood(CheckBox1.Checked)

                qty_foc.Text = "0"
            ElseIf qty_foc.Text = "0" Then

                printername = PrinterSettings.PrinterName

                cetakgrabfoodulang(CheckBox1.Checked)

                qty_foc.Text = "1"
            End If
        Next
    End Sub

    Public Sub outputext_pk()
        ' Prints one cetakresit per row; qty_foc plays no part.
        For i = 0 To listpayannoharga.Items.Count - 1
            printername = PrinterSettings.PrinterName

            cetakresit(CheckBox1.Checked)
        Next
    End Sub

    Public Sub cetakshopping_semua()
        ' Not looped: a single print per call. At "4" a No answer prints nothing and leaves
        ' qty_foc at "4".
        If qty_foc.Text = "4" Then
            Dim PrintDialog As New PrintDialog
            If MsgBox("", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                printername = PrinterSettings.PrinterName

                cetakshopping(CheckBox1.Checked)

                qty_foc.Text = "0"
            End If
        Else

            printername = PrinterSettings.PrinterName

            cetakshopping(CheckBox1.Checked)
        End If
    End Sub

    Public Sub cetakshopping_giliran()
        ' Toggles across calls rather than rows: two successive calls starting at "0" print
        ' cetakshopping then cetakshoppingfoc, ending back at "0".
        If qty_foc.Text = "1" Then
            Dim PrintDialog As New PrintDialog

            printername = PrinterSettings.PrinterName

            cetakshoppingfoc(CheckBox1.Checked)

            qty_foc.Text = "0"
        ElseIf qty_foc.Text = "0" Then

            printername = PrinterSettings.PrinterName

            cetakshopping(CheckBox1.Checked)

            qty_foc.Text = "1"
        End If
    End Sub

    Public Sub cetakcustomer_giliran()
        ' Same per-call toggle, pairing cetakcustomerfoc (at "1") with cetakcustomer (at "0");
        ' values other than "0" or "1" print nothing.
        If qty_foc.Text = "1" Then
            Dim PrintDialog As New PrintDialog

            printername = PrinterSettings.PrinterName

            cetakcustomerfoc(CheckBox1.Checked)

            qty_foc.Text = "0"
        ElseIf qty_foc.Text = "0" Then

            printername = PrinterSettings.PrinterName

            cetakcustomer(CheckBox1.Checked)

            qty_foc.Text = "1"
        End If
    End Sub

    Public Sub cetakslip()

        ' Single unconditional slip print, with the same printer refresh as the other wrappers.
        printername = PrinterSettings.PrinterName

        cetakslipbayaran(CheckBox1.Checked)

    End Sub
End Class

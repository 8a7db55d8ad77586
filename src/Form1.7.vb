' Drives a service-selection form and its balance display. A choice in the first selector refills
' the dyi list and shows or hides groups of controls. A choice in dyi then toggles more controls
' and sets the ebc caption. The balance helpers parse numeric text fields, keep a running total in
' eau, and push the remaining balance to the menuutama form. The handlers share no fields: all
' state lives in control properties such as dyk.Text and eau.Text, so the order in which handlers
' run decides what they see.
Imports agsXMPP.protocol.client
Imports agsXMPP
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each recognised choice clears eew and dyi, rebuilds the dyi items and clears dyh. It also
    ''' stores a caption in dyk. Later choices therefore never see items or input left over from an
    ''' earlier one. Text matching no branch changes nothing.
    ''' </summary>
    Private Sub ShowServiceOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dyl.SelectedIndexChanged
        If dyl.Text = "PPOB" Then
            ' The list is emptied before new items are added, so switching back to PPOB never
            ' duplicates TELKOMSEL or XL/AXIS.
            dyi.Items.Clear()
            dyi.Text = ""

            dyi.Items.Add("TELKOMSEL")
            dyi.Items.Add("XL/AXIS")

            ecc.Visible = False
            eex.Visible = False
            eaf.Visible = False
            ejj.Visible = False
            eae.Visible = False
            eew.Items.Clear()
            dyi.Focus()
            ' dyh is cleared here and in every other branch, so input typed for one service is
            ' never carried into another.
            dyh.Clear()
            ekx.Visible = False

            eel.Visible = True
            eer.Visible = True
            ees.Visible = True
            eeq.Visible = True
            eep.Visible = True

            dyk.Text = "PPOB"
        ElseIf dyl.Text = "TUTUP REKENING" Then
            eew.Items.Clear()

            dyi.Items.Clear()
            ejj.Visible = True
            dyi.Text = ""
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("XL")
            dyi.Items.Add("")
            dyi.Items.Add("")

            ' Hides the five controls that the PPOB branch shows and makes eew visible in their
            ' place.
            eer.Visible = False
            ' Calling Hide on a control has the same effect as setting Visible to False.
            edp.Hide()
            ees.Visible = False
            eeq.Visible = False
            eep.Visible = False
            eel.Visible = False

            eew.Visible = True

            eap.Visible = False
            efa.Visible = False
            eex.Visible = True

            ekx.Visible = True
            dyi.Focus()
            eaf.Visible = False
            dzb.Visible = False
            eev.Visible = False
            eae.Visible = False

            eej.Visible = True
            eei.Visible = True

            eev.Visible = False
            eek.Visible = False
            edz.Visible = False
            edy.Visible = False
            eem.Visible = False
            een.Visible = False
            egs.Visible = False
            dyh.Clear()

            dyk.Text = "PPOB"

        ElseIf dyl.Text = "BAYAR" Then
            eew.Items.Clear()
            dyi.Items.Clear()
            dyi.Text = ""
            dyi.Items.Add("")
            eaf.Visible = True
            eae.Visible = True
            dyh.Clear()
            ' This branch only enables eei; it does not change its visibility, so eei keeps
            ' whatever visibility an earlier choice gave it.
            eei.Enabled = True
            eex.Visible = True
            dyi.Focus()

            dyk.Text = ""

        ElseIf dyl.Text = "IURAN" Then
            eew.Items.Clear()
            dyi.Items.Clear()
            dyi.Text = ""
            dyi.Items.Add("TELKOMSEL")
            eaf.Visible = False
            eae.Visible = False
            dyh.Clear()
            eex.Visible = True
            dyi.Focus()

            ' Unlike PPOB, this branch and the two that follow put the TELKOMSEL caption into dyk.
            dyk.Text = "TELKOMSEL"

        ElseIf dyl.Text = "ISI ULANG PULSA" Then
            eew.Items.Clear()
            dyi.Items.Clear()
            dyi.Text = ""
            dyi.Items.Add("TELKOMSEL")

            eex.Visible = True
            dyi.Focus()
            eaf.Visible = False
            eae.Visible = False

            eej.Visible = True
            eei.Visible = True

            eev.Visible = False
            eek.Visible = False
            eem.Visible = False
            een.Visible = False
            dyh.Clear()

            dyk.Text = "TELKOMSEL"
        ElseIf dyl.Text = "HALOTI" Then

            eew.Items.Clear()
            dyi.Items.Clear()
            dyi.Text = ""
            dyi.Items.Add("HALOTI")
            dyi.Items.Add("PINDAHBUKU")
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("")
            dyi.Items.Add("")

            eex.Visible = True
            dyi.Focus()
            eaf.Visible = False
            eae.Visible = False

            eev.Visible = False
            eek.Visible = False
            edz.Visible = False
            edy.Visible = False
            eem.Visible = False
            een.Visible = False
            dyh.Clear()

            dyk.Text = "TELKOMSEL"
        ElseIf dyl.Text = "" Then
            eew.Items.Clear()
            dyi.Items.Clear()
            dyi.Text = ""

            dyi.Items.Add("TELKOMSEL")
            dyi.Items.Add("XL/AXIS")

            eex.Visible = True
            dyi.Focus()
            eaf.Visible = False
            eae.Visible = False

            eej.Visible = True
            eei.Visible = True

            eev.Visible = False
            eek.Visible = False
            edz.Visible = False
            edy.Visible = False
            eem.Visible = False
            een.Visible = False
            dyh.Clear()

            dyk.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs after a dyi selection and toggles controls by the chosen text. It does not reset
    ''' controls that a previous choice changed, so the layout depends on the order of choices. Text
    ''' matching no branch leaves the form as it is.
    ''' </summary>
    Private Sub adm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dyi.SelectedIndexChanged
        If dyi.Text = "TELKOMSEL" Then

            ebh.Enabled = True
            ecc.Visible = True
            eex.Visible = False
            ' For TELKOMSEL, ebc is given the caption PLN Prepaid, while ecc is shown and eex is
            ' hidden.
            ebc.Text = "PLN Prepaid"
            dyh.Focus()

        ElseIf dyi.Text = "PLN Postpaid" Then

            ecc.Visible = False
            eex.Visible = True
            dyh.Focus()

            eej.Visible = False
            eei.Visible = False

            ' Shows eev, eek, edz, edy, eem and een together with eei and eej hidden; the
            ' PINDAHBUKU branch repeats this layout.
            eev.Visible = True
            eek.Visible = True
            edz.Visible = True
            edy.Visible = True
            eem.Visible = True
            een.Visible = True

            ebc.Text = "PLN Postpaid"
        ElseIf dyi.Text = "TAGIHAN LISTRIK" Then
            ' Sets the three captions eaz, eax and eay without touching ebc; the TOKEN LISTRIK
            ' branch sets the same three.
            eaz.Text = "HALOTI"
            eax.Text = "PINDAHBUKU"
            eay.Text = "TAGIHAN LISTRIK"
            ebh.Enabled = True
            ecc.Visible = False
            eex.Visible = True
            dyh.Focus()

        ElseIf dyi.Text = "PINDAHBUKU" Then
            ecc.Visible = False
            eex.Visible = True
            dyh.Focus()

            eej.Visible = False
            eei.Visible = False

            eev.Visible = True
            eek.Visible = True
            edz.Visible = True
            edy.Visible = True
            eem.Visible = True
            een.Visible = True

            ebc.Text = "PINDAHBUKU"
            ebc.Text = "HALOTI"
            eif.Visible = True

        ElseIf dyi.Text = "TOKEN LISTRIK" Then
            eaz.Text = "HALOTI"
            eax.Text = "PINDAHBUKU"
            eay.Text = "TAGIHAN LISTRIK"
            ebh.Enabled = True

            ecc.Visible = False
            eex.Visible = True
            ebc.Text = "TOKEN LISTRIK"
            eei.Enabled = True
            eei.Enabled = True
            dyh.Focus()

        End If
    End Sub

    Private Sub ebj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ebj.Click
        ' adg runs before Close, so its work happens while the form's controls still exist.
        adg()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds ebi to the running total in eau. For example, eau "1500" plus ebi "250" writes "1750".
    ''' CDbl uses the current culture, and text it cannot convert throws, which the empty Catch
    ''' swallows, leaving eau unchanged.
    ''' </summary>
    Public Sub AddToTotal()
        Try
            Dim e As Double = CDbl(eau.Text)
            Dim o As Double = CDbl(ebi.Text)
            Dim s As Double = e + o
            eau.Text = CStr(s)
        Catch x As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the total in eau from the balance in ebn. Calling AddToTotal first makes the
    ''' newest amount count. Example: 10000 minus 1750 gives 8250. Label5 gets the plain number, and
    ''' lblsaldo gets it formatted with FormatCurrency under regional settings. A negative result is
    ''' written as is.
    ''' </summary>
    Public Sub UpdateBalance()
        Try
            Dim e As Double = CDbl(eau.Text)
            Dim o As Double = CDbl(ebn.Text)
            Dim s As Double = o - e
            ' My.Forms returns the project's default instance of menuutama and creates it if it
            ' does not exist yet.
            My.Forms.menuutama.Label5.Text = CStr(s)
            My.Forms.menuutama.lblsaldo.Text = FormatCurrency(s)
        Catch x As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like UpdateBalance but subtracts efv instead of the running total. For example, ebn
    ''' 5000 and efv 1200 give 3800. A parse failure is swallowed, and neither label on menuutama is
    ''' updated.
    ''' </summary>
    Public Sub UpdateBalanceByAmount()
        Try
            Dim e As Double = CDbl(efv.Text)
            Dim o As Double = CDbl(ebn.Text)
            Dim s As Double = o - e
            My.Forms.menuutama.Label5.Text = CStr(s)
            My.Forms.menuutama.lblsaldo.Text = FormatCurrency(s)
        Catch x As Exception
        End Try
    End Sub

End Class

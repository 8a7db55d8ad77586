Imports System.Text
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports agsXMPP.Xml.Dom
Imports agsXMPP
Imports agsXMPP.net
Imports agsXMPP.Collections

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Private Sub bil(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles eqb.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If eqb.Text = "" Or eqc.Text = "" Or eqe.Text = "" Then
                MsgBox("", vbCritical + vbOKOnly, "")
                Exit Sub
            End If

            If eqc.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.TextLength > 12 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.TextLength < 9 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.TextLength > 12 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.TextLength < 12 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If ewu.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If ewu.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("WEw=")) Or _
                eqc.Text = "" Then
                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Then
                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Or _
                eqc.Text = "" Then
                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exb.Text = "" Or _
                    eqb.Text = "" Or _
                    exa.Text = "" Or _
                    exd.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    exb.Focus()
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If

            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exb.Text = "" Or _
                    eqb.Text = "" Or _
                    exa.Text = "" Or _
                    exd.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    exb.Focus()
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If
                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If

            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If

            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" And fcz.Text = "" Then
                Call PrepareInputNumber()
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(exi.Text & exj.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exi.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf (eqc.Text = "" Or fcz.Text = "" Or fcz.Text = "") Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" And fcz.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqc.Text = "" And fcz.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If fdl.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If eqb.TextLength > 18 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.TextLength < 18 Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If
                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If eqb.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            ElseIf eqe.Text = "" Then
                Dim itm As ListViewItem
                itm = fco.FindItemWithText(eqb.Text)
                If Not (itm Is Nothing) Then
                    MessageBox.Show("" & (itm.Index + 1).ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If exa.Text = "" Or exd.Text = "" Then
                    MsgBox("", vbCritical + vbOKOnly, "")
                    Exit Sub
                End If

                If esa.IsBusy <> True Then
                    erq.Enabled = False
                    fbe.Visible = True
                    faq.Visible = True
                    fbf.Visible = True
                    esa.RunWorkerAsync()
                    ern.Enabled = True
                    eqe.Items.Add("")
                    eqk.Enabled = True
                End If
            End If
        End If
    End Sub
End Class

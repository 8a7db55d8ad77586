' Handles JSON replies that arrive as text in the ers box and reflects them on this form and on
' the menuutama form. J2 and J2X parse a bill-check reply, store its result code in esm and its
' message in esf, and on a matching code append a priced row to the fco list and show the returned
' balance. N02 and its variants parse a balance reply and, depending on the states held in eqc,
' erz, exy, esd and esm, hide the fbe, faq and fbf controls, append a placeholder row or show a
' result message, and copy the balance. These methods share state only through the form's
' controls, so esm, esf and ers must hold the reply being handled when a method runs.
Imports System.Drawing.Text
Imports agsXMPP
Imports agsXMPP.Xml.Dom
Imports agsXMPP.protocol.client
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses ers.Text as a balance reply and, when the state boxes select the matching branch and
    ''' esm does not hold the success constant, records a zero-filled row in fco and shows the new
    ''' balance. Any exception inside the Try, including a parse failure, ends the method with no
    ''' message and leaves the form as it was.
    ''' </summary>
    Public Sub N02()
        Try
            ' JObject.Parse throws unless ers.Text is a JSON object, so a plain or array reply
            ' stops the method here and lands in the empty Catch.
            Dim rataa As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            ' Only the saldo field of this typed result is read below.
            Dim rtt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' Nesting order matters: eqc is checked first, then erz, and only then esd or esm, so
            ' a change to eqc alone can silence every branch.
            If eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If erz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                    End If
                ElseIf erz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    ' The success constant leaves the row list untouched; any other code is
                    ' treated as a failed transaction and recorded below.
                    If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                    Else
                        ' Hiding these three controls happens before the row is built, so they are
                        ' hidden even if a later line throws.
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        ' The row is added to fco before its subitems are filled; the list holds
                        ' the same object, so the later SubItems.Add calls still show in the grid.
                        Dim xitem As New ListViewItem
                        ' Row number is one past the current count, for example 3 existing rows
                        ' give the text 4; the Integer is converted to a string implicitly.
                        xitem.Text = fco.Items.Count + 1
                        fco.Items.Add(xitem)
                        ' Column layout after the number: a constant, the eqb text, another
                        ' constant, eight copies of the same constant for the amount columns, then
                        ' esf.Text twice.
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                        xitem.SubItems.Add(eqb.Text)
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                        ' esf holds the message text, which J2 and J2X fill from the reply's rcm
                        ' field.
                        xitem.SubItems.Add(esf.Text)
                        xitem.SubItems.Add(esf.Text)
                        ' Red text on the number cell marks this row apart from the rows J2 and
                        ' J2X add.
                        xitem.SubItems(0).ForeColor = Color.Red
                        ' The balance goes to eti first and is then copied, so both labels always
                        ' show the same value from this reply.
                        eti.Text = rtt.saldo
                        menuutama.lblsaldo.Text = eti.Text
                    End If
                Else
                    ' In this branch ers is cleared only when esd fails its comparison, so the
                    ' next reply starts with an empty box.
                    If erz.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                    Else
                        ers.Clear()
                    End If
                    End If
                End If
            End If
       
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as N02 but keyed on exy instead of the eqc and erz pair, so only exy, esd and esm
    ''' decide the branch.
    ''' </summary>
    Public Sub N02x()
        Try
            Dim rataa As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim rtt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            ' The first branch takes no action whatever esd holds; only the ElseIf branch adds a
            ' row.
            If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                End If
            ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' As in N02, a non-success code in esm produces the red zero-filled row and the
                ' balance update.
                If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Else
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    Dim xitem As New ListViewItem
                    xitem.Text = fco.Items.Count + 1
                    fco.Items.Add(xitem)
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    xitem.SubItems.Add(eqb.Text)
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(esf.Text)
                    xitem.SubItems.Add(esf.Text)
                    xitem.SubItems(0).ForeColor = Color.Red
                    eti.Text = rtt.saldo
                    menuutama.lblsaldo.Text = eti.Text
                End If
            Else
                ' Clearing ers here lets a later call see an empty box; JObject.Parse would then
                ' throw and the method would end in the Catch.
                If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                    Else
                        ers.Clear()
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Repeats N02x step for step, reading the same controls and producing the same row and balance
    ''' updates.
    ''' </summary>
    Public Sub N02xx()
        Try
            Dim rataa As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim rtt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                End If
            ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Else
                    fbe.Visible = False
                    faq.Visible = False
                    fbf.Visible = False
                    Dim xitem As New ListViewItem
                    xitem.Text = fco.Items.Count + 1
                    fco.Items.Add(xitem)
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    xitem.SubItems.Add(eqb.Text)
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    xitem.SubItems.Add(esf.Text)
                    xitem.SubItems.Add(esf.Text)
                    xitem.SubItems(0).ForeColor = Color.Red
                    eti.Text = rtt.saldo
                    menuutama.lblsaldo.Text = eti.Text
                End If
            Else
                If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then


                    Else
                        ers.Clear()
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handles a balance reply for a flow that ends with a message instead of a new row: on a
    ''' non-success code it hides the three controls, re-enables erq, shows the balance, displays
    ''' esf.Text and clears ers.
    ''' </summary>
    Public Sub N02x3()
        Try
            Dim rataa As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim rtt = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            ' Only when eqc passes does any later test run; every other path does nothing apart
            ' from the parse.
            If eqc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then

                    End If
                ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                    Else
                        fbe.Visible = False
                        faq.Visible = False
                        fbf.Visible = False
                        ' erq is turned back on in every branch that shows a result, so it can be
                        ' used again once this reply is handled.
                        erq.Enabled = True
                        eti.Text = rtt.saldo
                        menuutama.lblsaldo.Text = eti.Text
                        ' Invoke runs ShowResultMessage on the thread that owns the form and waits
                        ' for it to return, passing the message text as the single argument.
                        Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                        ' Clearing after the message keeps this reply from being handled twice by
                        ' a later call.
                        ers.Clear()
                    End If
                Else
                    If exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                        ' Here esd is compared with the success constant; when it matches, the
                        ' branch does nothing and ers keeps its text.
                        If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                        Else
                            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                            Else
                                fbe.Visible = False
                                faq.Visible = False
                                fbf.Visible = False
                                erq.Enabled = True
                                eti.Text = rtt.saldo
                                menuutama.lblsaldo.Text = eti.Text
                                Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                                ers.Clear()
                            End If
                            ' ers is cleared whether or not esm matched, so a reply that reaches
                            ' this point is always consumed.
                            ers.Clear()
                        End If
                    ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                        If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                        Else
                            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                            Else
                                fbe.Visible = False
                                faq.Visible = False
                                fbf.Visible = False
                                erq.Enabled = True
                                eti.Text = rtt.saldo
                                menuutama.lblsaldo.Text = eti.Text
                                Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                                ers.Clear()
                            End If
                            ers.Clear()
                        End If
                    ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                        If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                        Else
                            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                            Else
                                fbe.Visible = False
                                faq.Visible = False
                                fbf.Visible = False
                                erq.Enabled = True
                                eti.Text = rtt.saldo
                                menuutama.lblsaldo.Text = eti.Text
                                Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                                ers.Clear()
                            End If
                            ers.Clear()
                        End If
                    ElseIf exy.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                        If esd.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then

                        Else
                            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                            Else
                                fbe.Visible = False
                                faq.Visible = False
                                fbf.Visible = False
                                erq.Enabled = True
                                eti.Text = rtt.saldo
                                menuutama.lblsaldo.Text = eti.Text
                                Invoke(New MyDelegate1(AddressOf ShowResultMessage), New Object() {esf.Text})
                                ers.Clear()
                            End If
                            ers.Clear()
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Parses a bill-check reply from ers.Text and, when its result code matches the success
    ''' constant, appends a row with the bill amount, admin fee and their total to fco. There is no
    ''' Try, so a bad reply or a non-numeric amount raises the exception to the caller.
    ''' </summary>
    Public Sub J2()
        ' The untyped JObject feeds the SelectToken lookups, while rtt gives typed access to the
        ' result code, message, admin fee, balance and server date.
        Dim ratacekin As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
            Dim rtt = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
            Dim ritem As New ListViewItem
            Dim nilaii As Double
            Dim nilaiii As Double
            Dim total As Double

            ' esm and esf are written before the success check, so they hold this reply's code and
            ' message even on failure and are what N02 and its variants read later.
            esm.Text = rtt.rcx
            esf.Text = rtt.rcm

            ' Only the success code leads to any row or label change; any other code leaves fco
            ' and the balance labels untouched.
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                ezd.Text = rtt.admin
                menuutama.lblsaldo.Text = rtt.saldo
                menuutama.tooltglserver2.Text = rtt.tanggalserver
            ' Numbering follows the same rule as in N02, one past the current row count.
            ritem.Text = fco.Items.Count + 1
                fco.Items.Add(ritem)
                ritem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            eub.Text = ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' FormatCurrency formats the bill amount with the current culture's currency symbol
            ' and separators.
            ritem.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Assigning Text to a Double relies on implicit conversion, which throws
            ' InvalidCastException when the text is empty or not numeric.
            nilaii = ezd.Text
            nilaiii = eub.Text
            ' Total is the admin fee plus the bill amount, for example 2500 and 150000 give
            ' 152500.
            total = nilaii + nilaiii

            ' The admin fee and total appear twice: formatted as currency here and as raw numbers
            ' a few columns later.
            ritem.SubItems.Add(FormatCurrency(nilaii))
            ritem.SubItems.Add(FormatCurrency(total))
            ritem.SubItems.Add(eub.Text)
            ritem.SubItems.Add(nilaii)
            ritem.SubItems.Add(total)
            ' euf keeps the raw total so other code on the form can read it without parsing the
            ' formatted column.
            euf.Text = total
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ritem.SubItems.Add(euc.Text)
            ' Only the local reference is released; the row stays in fco.
            ritem = Nothing
            ' The balance shown comes from the same reply, overwriting the value set at the start
            ' of this branch with the same saldo.
            eti.Text = rtt.saldo
            menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub

    ''' <summary>
    ''' Works like J2, and the rows differ in one column: J2X fills the third column from the end
    ''' with another SelectToken lookup where J2 uses a decoded constant.
    ''' </summary>
    Public Sub J2X()
        Dim ratacekin As JObject = Newtonsoft.Json.Linq.JObject.Parse(ers.Text)
        Dim rtt = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        Dim ritem As New ListViewItem
        Dim nilaii As Double
        Dim nilaiii As Double
        Dim total As Double

        esm.Text = rtt.rcx
        esf.Text = rtt.rcm

        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            ezd.Text = rtt.admin
            menuutama.lblsaldo.Text = rtt.saldo
            menuutama.tooltglserver2.Text = rtt.tanggalserver
            ritem.Text = fco.Items.Count + 1
            fco.Items.Add(ritem)
            ritem.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            eub.Text = ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ritem.SubItems.Add(FormatCurrency(eub.Text))
            eud.Text = ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            nilaii = ezd.Text
            nilaiii = eub.Text
            total = nilaii + nilaiii

            ritem.SubItems.Add(FormatCurrency(nilaii))
            ritem.SubItems.Add(FormatCurrency(total))
            ritem.SubItems.Add(eub.Text)
            ritem.SubItems.Add(nilaii)
            ritem.SubItems.Add(total)
            euf.Text = total
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' This SelectToken lookup is the one column where the row differs from the one J2
            ' builds.
            ritem.SubItems.Add(ratacekin.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ritem.SubItems.Add(euc.Text)
            ritem = Nothing
            eti.Text = rtt.saldo
            menuutama.lblsaldo.Text = eti.Text
        End If

    End Sub
End Class

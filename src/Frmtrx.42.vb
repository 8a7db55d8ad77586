' Turns a JSON reply held in ers.Text into result rows in list views, parsing it twice, once as a
' JObject for path lookups and once as a typed object for named fields. The first five methods
' copy the reply's code and message into esm and esf, and only when esm matches a decoded constant
' do they add a numbered row to fbg: the count from euc times the per-unit cost typed into fdh,
' plus an admin amount that each method takes from a different source. bgv and the R4rW0… method
' add a placeholder row when esm does not match, so they depend on esm having been set by one of
' the earlier methods first. The TUbk… method reads another reply shape, adds its row to esn
' instead, adds fdg to the reply's denom, and pushes the reply's balance to the main menu's
' balance label.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports renrebex.server

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Public Sub eqJVTk3P7UCGBpq6tp5YWToLYeifiWMKZbj0unXHgz3vge3FvoyWvCbUCywfBn7LIrh0GZbG1YhWqt4kKdkuYpPXA()

        Dim stemper0 As Double
        Dim stemper1 As Double
        Dim stemper2 As Double
        Dim stemper3 As Double
        Dim stemper99 As Double

        ' JObject.Parse throws on text that is not valid JSON; this method has no Try, so the
        ' exception reaches the caller before any control is changed.
        Dim jober As JObject = JObject.Parse(ers.Text)

        Dim jsEamountplnpostpaid As JSON_cekplnposrpi = JsonConvert.DeserializeObject(Of JSON_cekplnposrpi)(ers.Text)
        ' esm is the value the If below compares against, and later methods such as bgv read it
        ' too, so it must be set even when no row is added.
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm

        ' The item is created before the check, so it is only discarded when the reply code does
        ' not match and fbg is left unchanged.
        Dim plurslv As New ListViewItem
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm
        ' The comparison is an ordinal string match against the decoded constant, so padding or a
        ' numeric-looking variant of the code will not match.
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsEamountplnpostpaid.admin

            ' The row number is one past the current count, computed before the add; with three
            ' rows already in fbg the new item gets the text "4".
            plurslv.Text = fbg.Items.Count + 1
            ' The item is added first and filled afterwards; the ListView holds the same item
            ' object, so sub-items added later still appear in this row.
            fbg.Items.Add(plurslv)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA="))))
            plurslv.SubItems.Add(jsEamountplnpostpaid.nama)

            ' eub keeps the admin amount as text so that CDbl below can read it back; the same
            ' path value is also shown as a currency column using the current culture's format.
            eub.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA=")))
            plurslv.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = Encoding.UTF8.GetString(Convert.FromBase64String("fDE="))
            esb.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkU="))

            eud.Text = jsEamountplnpostpaid.bulantagihan
            ' esc and esb are overwritten just above, so esb always ends up as the two literal
            ' pieces joined by the decoded separator, not as values from the reply.
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = jsEamountplnpostpaid.jumlahbulan

            'jper
            stemper0 = CDbl(euc.Text)
            ' CDbl throws on empty or non-numeric text, so a blank fdh stops the method after the
            ' row has already been added with only some of its columns.
            stemper1 = CDbl(fdh.Text) 'hpp 
            stemper2 = CDbl(eub.Text) 'biaya admin
            ' Worked example: euc "2" and fdh "2500" give stemper3 5000; with eub "3000",
            ' stemper99 is 8000, and both are appended as currency columns.
            stemper3 = stemper0 * stemper1 'hasil = hpp perbulan
            stemper99 = stemper3 + stemper2

            plurslv.SubItems.Add(FormatCurrency(stemper3))
            plurslv.SubItems.Add(FormatCurrency(stemper99))
            'hasil

            plurslv = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same row-building flow as the method above, but read through JSON_cekplnpospsy, with the
    ''' second and third text columns and eud, esc, esb and euc taken from JObject paths instead of
    ''' typed fields.
    ''' </summary>
    Public Sub YYwqiFt1SnowDy5Msu6UO4I4M4YCdnScUZiBfPjTov8GfnGePh5ujCluQ2eNgqo54McdQ46cLM6TvCoZYjnvRXtRe()
        Dim stemper0 As Double
        Dim stemper1 As Double
        Dim stemper2 As Double
        Dim stemper3 As Double
        Dim stemper99 As Double

        Dim jober As JObject = JObject.Parse(ers.Text)
        ' This typed parse runs after JObject.Parse, so invalid JSON has already thrown at the
        ' line before.
        Dim jsEamountplnpostpaid As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        Dim plurslv As New ListViewItem
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsEamountplnpostpaid.admin

            plurslv.Text = fbg.Items.Count + 1
            fbg.Items.Add(plurslv)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NA=="))))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTM="))))

            eub.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA=")))
            plurslv.SubItems.Add(FormatCurrency(eub.Text))
            esc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzg=")))
            esb.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzM=")))
            eud.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MjQ=")))
            ' esb is rebuilt from the esc and esb values just read from the reply, joined by the
            ' decoded separator.
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTk=")))

            'jper
            stemper0 = CDbl(euc.Text)
            stemper1 = CDbl(fdh.Text) 'hpp 
            stemper2 = CDbl(eub.Text) 'biaya admin
            ' Worked example: euc "3" times fdh "1000" gives 3000; with an admin amount of 2500
            ' the total column shows 5500 in currency format.
            stemper3 = stemper0 * stemper1 'hasil = hpp perbulan
            stemper99 = stemper3 + stemper2

            plurslv.SubItems.Add(FormatCurrency(stemper3))
            plurslv.SubItems.Add(FormatCurrency(stemper99))

            plurslv = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Like the previous method, but the admin amount comes from the typed nominal field and is not
    ''' shown as its own early column; the trailing columns are eud, then admin and total formatted
    ''' with a decoded format string.
    ''' </summary>
    Public Sub olNb5cxGDb3K2YlLsj651yNeOpxCtNGSUz2jTBfa8Ns0UPwVCkYeXmMp78WgfvMp5Kp2wCrqDwwOFnTztcAJp2v8m()
        Dim stemper0 As Double
        Dim stemper1 As Double
        Dim stemper2 As Double
        Dim stemper3 As Double
        Dim stemper99 As Double

        Dim jober As JObject = JObject.Parse(ers.Text)
        Dim jsEamountplnpostpaid As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)

        Dim plurslv As New ListViewItem
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsEamountplnpostpaid.admin

            plurslv.Text = fbg.Items.Count + 1
            fbg.Items.Add(plurslv)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NA=="))))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTM="))))

            ' nominal is assigned into eub as text; if it cannot be read as a number, CDbl on eub
            ' fails further down.
            eub.Text = jsEamountplnpostpaid.nominal
            esc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzg=")))
            esb.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzM=")))
            eud.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MjQ=")))
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTk=")))

            'jper
            stemper0 = CDbl(euc.Text)
            stemper1 = CDbl(fdh.Text) 'hpp 
            stemper2 = CDbl(eub.Text) 'biaya admin
            stemper3 = stemper0 * stemper1 'hasil = hpp perbulan
            stemper99 = stemper3 + stemper2

            ' eud goes into the row ahead of the amounts, so this method's column order differs
            ' from the two above.
            plurslv.SubItems.Add(eud.Text)
            plurslv.SubItems.Add(Format(stemper2, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            ' Format with a decoded pattern replaces FormatCurrency here, so how the number looks
            ' depends on that pattern rather than the culture's currency settings.
            plurslv.SubItems.Add(Format(stemper99, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            'hasil

            plurslv = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds the row like the method above, but the admin amount is the difference of two numbers
    ''' read from the reply, and the column after eud is left as a decoded constant instead of the
    ''' admin amount.
    ''' </summary>
    Public Sub cLkfzudACvJZ3YAs7a1pxjkPWnDuDACPQgTqGLEBTODrJ90NAQRr4jps15TMqjwBsuImFJmW6Z6igsFmXqumjKl7q()
        Dim stemper0 As Double
        Dim stemper1 As Double
        Dim stemper2 As Double
        Dim stemper3 As Double
        Dim stemper99 As Double

        Dim db1 As Double
        Dim db2 As Double
        Dim hutuhuy As Double

        Dim jober As JObject = JObject.Parse(ers.Text)
        Dim jsEamountplnpostpaid As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        Dim plurslv As New ListViewItem
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsEamountplnpostpaid.admin

            plurslv.Text = fbg.Items.Count + 1
            fbg.Items.Add(plurslv)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NA=="))))
            plurslv.SubItems.Add(jsEamountplnpostpaid.nama)
            ' Assigning a JToken to a Double relies on late-bound conversion; a missing or
            ' non-numeric token throws here, with the row already added to fbg.
            db1 = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA=")))
            db2 = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA=")))
            hutuhuy = db2 - db1

            esc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzg=")))
            esb.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzM=")))
            ' eud comes from the typed bulan field here, while euc still comes from a JObject
            ' path.
            eud.Text = jsEamountplnpostpaid.bulan
            esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
            euc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTk=")))


            'jper
            stemper0 = CDbl(euc.Text)
            stemper1 = CDbl(fdh.Text) 'hpp 
            stemper2 = CDbl(hutuhuy) 'biaya admin

            stemper3 = stemper0 * stemper1 'hasil = hpp perbulan
            stemper99 = stemper3 + stemper2

            plurslv.SubItems.Add(eud.Text)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Only the total is formatted; the column before it holds a fixed decoded value.
            plurslv.SubItems.Add(Format(stemper99, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            'hasil
            plurslv = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Variant whose admin amount is the typed nominal field, with esb set to esc alone and no
    ''' separator join.
    ''' </summary>
    Public Sub bgu()

        Dim stemper0 As Double
        Dim stemper1 As Double
        Dim stemper2 As Double
        Dim stemper3 As Double
        Dim stemper99 As Double

        Dim db1 As Double
        Dim db2 As Double
        Dim hutuhuy As Double

        Dim jober As JObject = JObject.Parse(ers.Text)
        Dim jsEamountplnpostpaid As JSON_cekplnpospsy = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(ers.Text)
        Dim plurslv As New ListViewItem
        esm.Text = jsEamountplnpostpaid.rcx
        esf.Text = jsEamountplnpostpaid.rcm
        If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            esi.Text = jsEamountplnpostpaid.admin
            plurslv.Text = fbg.Items.Count + 1
            fbg.Items.Add(plurslv)
            plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NA=="))))
            plurslv.SubItems.Add(jsEamountplnpostpaid.nama)
            db1 = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzA=")))
            db2 = jsEamountplnpostpaid.nominal
            ' hutuhuy takes nominal directly; stemper2 and the admin column below both come from
            ' this value.
            hutuhuy = db2
            esc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzg=")))
            eud.Text = jsEamountplnpostpaid.bulan
            esb.Text = esc.Text
            euc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTk=")))

            stemper0 = CDbl(euc.Text)
            stemper1 = CDbl(fdh.Text) 'hpp 
            stemper2 = CDbl(hutuhuy) 'biaya admin

            stemper3 = stemper0 * stemper1 'hasil = hpp perbulan
            ' Worked example: euc "1", fdh "2000" and nominal 1500 give stemper3 2000 and
            ' stemper99 3500.
            stemper99 = stemper3 + stemper2

            plurslv.SubItems.Add(eud.Text)
            plurslv.SubItems.Add(Format(stemper2, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            plurslv.SubItems.Add(Format(stemper99, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            plurslv = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Adds a placeholder row to fbg when esm does not match the decoded constant, so it must run
    ''' after a method that set esm from the same reply.
    ''' </summary>
    Public Sub bgv()

        ' Any exception, including invalid JSON in ers.Text, is caught and dropped, so the method
        ' then adds no row and reports nothing.
        Try
            Dim jober As JObject = JObject.Parse(ers.Text)
            Dim jsEamountplnpostpaid As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)
            If esm.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim plurslv As New ListViewItem
                ' Numbering follows the same count-plus-one rule as the rows above, so placeholder
                ' rows and result rows share one running sequence.
                plurslv.Text = fbg.Items.Count + 1
                fbg.Items.Add(plurslv)
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' exi and exj are cleared only on this branch; when esm matches, both keep their
                ' previous text.
                exi.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                exj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                plurslv.SubItems.Add(eqb.Text)
                ' esf holds the message copied from the reply by an earlier method, and it goes in
                ' the third column here.
                plurslv.SubItems.Add(esf.Text)
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ' The two amount columns get decoded constant text instead of computed values.
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same as bgv except that esf moves one column to the right and a decoded constant takes its
    ''' place, so the message lines up with a different header.
    ''' </summary>
    Public Sub R4rW0bvVrnii5lBFEg6PZd7b0kRzad9C9JxRsgc2CWOWFnZGKVAx6HydwQwgTwkOOfIVokMXEDMDYL5cULoOcb51L()

        Try
            Dim jober As JObject = JObject.Parse(ers.Text)
            Dim jsEamountplnpostpaid As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            If esm.Text <> Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
                Dim plurslv As New ListViewItem
                plurslv.Text = fbg.Items.Count + 1
                fbg.Items.Add(plurslv)
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                exi.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                exj.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                plurslv.SubItems.Add(eqb.Text)
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                plurslv.SubItems.Add(esf.Text)
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                plurslv.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Handles a reply whose code is in rc rather than rcx, compares it to a different decoded
    ''' constant, and on a match adds a detail row to esn and refreshes the balance shown on the
    ''' main menu.
    ''' </summary>
    Public Sub TUbkwIGbAHZeDS0Ict3vuPlkTVIH6bdKgK4ZbdHuG2YDGxRsYGzhC6QE8q0aAzFY4PysnA7zm8o1qieWDPiZbwHKt()

        Try
            fco.Select()
            ' If fco has no items, Items(0) throws; the Catch below then ends the method before
            ' ers.Text is parsed.
            fco.Items(0).Selected = True
            Dim stemper0 As Double
            Dim stemper1 As Double
            Dim stemper2 As Double
            Dim jober As JObject = JObject.Parse(ers.Text)
            Dim jsEamountplnpostpaid As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(ers.Text)

            Dim plurslv As New ListViewItem
            esm.Text = jsEamountplnpostpaid.rc
            esf.Text = jsEamountplnpostpaid.rcm

            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' Unlike the fbg rows, this item gets no row-number text, so its first column
                ' stays empty.
                esn.Items.Add(plurslv)
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mg=="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTM="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzM="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzQ="))))

                esc.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzg=")))
                esb.Text = jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MzM=")))
                ' esb is the esc value and the esb value read just above, joined by the decoded
                ' separator, and becomes its own column.
                esb.Text = esc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) & esb.Text & Encoding.UTF8.GetString(Convert.FromBase64String(""))
                plurslv.SubItems.Add(esb.Text)

                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Mzc=")))) 'tagihan
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NDQ="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NDU="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MTk="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("NTA="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("MjU="))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                plurslv.SubItems.Add(jober.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                plurslv.SubItems.Add(jsEamountplnpostpaid.denom)
                stemper0 = CDbl(jsEamountplnpostpaid.denom)
                ' fdg is read as a fee added on top of denom; a blank or non-numeric fdg throws,
                ' the Catch drops it, and the row stays in esn without its last columns and the
                ' balance is not updated.
                stemper1 = CDbl(fdg.Text)
                ' Worked example: denom 20000 and fdg "1500" give stemper2 21500; the fee and the
                ' sum go in as unformatted numbers.
                stemper2 = stemper0 + stemper1

                plurslv.SubItems.Add(stemper1)
                plurslv.SubItems.Add(stemper2)
                plurslv.SubItems.Add(jsEamountplnpostpaid.jamtrx)
                'hasil
                plurslv = Nothing
                ' The balance is set only on this matching branch, first in eti and then copied to
                ' the main menu form's lblsaldo, so both show the same text.
                eti.Text = jsEamountplnpostpaid.saldo
                My.dui.menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class

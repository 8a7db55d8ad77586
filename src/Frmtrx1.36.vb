' Turns a JSON response held in fgq's text into rows of the fhl list view. Each of the four
' single-row routines parses that text twice: once as a JObject for path lookups and once into
' JSON_pdamvsi for typed fields. Each copies rc and rcm into fhk and fhd, and adds a row only when
' fhk matches a fixed code. Fee figures are computed as Double from form text boxes and written
' back as subitems, and three routines also push saldo to fig and to the menuutama balance label.
' The remaining routine walks a JArray and adds one row per element, and every routine swallows
' any exception.
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing.Graphics
Imports System.Media.SoundPlayer
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one fhl row from the response in fgq. The subitem order must follow fhl's column
    ''' order, because subitems are only ever appended.
    ''' </summary>
    Public Sub cdd()
        Try
            ' Selecting the first item of frn throws if frn has no items; the empty Catch then
            ' ends the routine before anything is parsed.
            Me.frn.Select()
            Me.frn.Items(0).Selected = True
            ' The text is parsed twice, once as a JObject and once into JSON_pdamvsi, so malformed
            ' JSON fails here and the routine exits silently.
            Dim obj As JObject = JObject.Parse(fgq.Text)
            Dim result As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(fgq.Text)
            Dim l As New ListViewItem()

            ' fhk and fhd are filled before the status check, so the response code and its message
            ' still show when no row is added.
            Me.fhk.Text = result.rc
            Me.fhd.Text = result.rcm

            ' A plain string comparison of rc against the decoded code: any other rc, including a
            ' missing one, adds nothing.
            If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The item is added to fhl before its subitems are filled. An exception further
                ' down therefore leaves a partly filled row in the list.
                Me.fhl.Items.Add(l)

                ' SelectToken returns Nothing when the path does not match, so a missing field
                ' yields an empty or failing cell rather than stopping the match.
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(Me.fjm.Text)
                l.SubItems.Add(result.totalnominal)

                ' fiz, TextBox24, fnl and fmi act as staging fields. The values are written as
                ' text and read back through CDbl, which parses with the current culture's number
                ' format.
                Me.fiz.Text = result.nominal            'Harga


                Me.TextBox24.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))                         'Admin Bank
                Me.fnl.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                Me.fmi.Text = result.nominaladmin        'Curr 

                Dim harga, curr, cpa1, bul, feju, fed, fem, fmi As Double

                ' A non-numeric text in fiz, fmi, fnh, TextBox24 or fnl makes CDbl throw, and the
                ' row stays with only the subitems added so far.
                harga = CDbl(Me.fiz.Text)    'Harga
                curr = CDbl(Me.fmi.Text)    'Curr
                cpa1 = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))         'cpa1
                ' bul scales fnh by the ratio curr / cpa1. Because this is Double division, a zero
                ' cpa1 gives Infinity or NaN instead of an exception.
                bul = curr / cpa1
                fed = CDbl(Me.fnh.Text) * bul    'Fe Distri
                fem = harga                      'Fe Mitra
                feju = CDbl(Me.TextBox24.Text)         'Fe ju
                fmi = CDbl(Me.fnl.Text)      'Fe mi

                ' The total is fed + fem + feju + fmi, where fem is simply harga. The result is
                ' stored as text in the culture's default number format.
                l.SubItems.Add(CStr(fed + fem + feju + fmi))   'Total Harga
                l.SubItems.Add(result.jamtrx)                'Jam
                l.SubItems.Add(result.tgl_trx)            'Tanggal
                l.SubItems.Add(result.standawal)           'Stand Awal
                l.SubItems.Add(CStr(fed))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(result.pemakaian)
                l.SubItems.Add(result.alamat)         'Alamat
                l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                l.SubItems.Add(CStr(harga))                 'Selling Price
                l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))

                Me.fhk.Text = result.rc
                Me.fhd.Text = result.rcm


                ' Clearing l drops only the local reference; the row remains owned by fhl.
                l = Nothing
                Me.fig.Text = result.saldo
                ' The balance shown on the main menu comes from this response, so it changes only
                ' when rc matched.
                My.dui.menuutama.lblsaldo.Text = Me.fig.Text

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one fhl row for every element of an array token in the response, checking the top-level
    ''' rc before each row.
    ''' </summary>
    Public Sub bWqJfyeOHpTxrUY2rvW4Lg38tJz9q0K6FPYR71lL4NjAjTMwgvfxGFeusSP5yFXgensbvHvZJKAyx3o9xCsvlN0za()
        Try
            Dim f As New frmpulsa
            Dim retr As Integer = 0
            Dim object1 As JObject = JObject.Parse(Me.fgq.Text)
            ' If the path is missing, babu is Nothing and the For Each throws; if the token is not
            ' an array, the conversion to JArray throws. Either way the empty Catch ends the
            ' routine.
            Dim babu As JArray = object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            ' Each element must be a JObject. A non-object element ends the loop, and rows added
            ' before it stay in fhl.
            For Each objeke As JObject In babu
                ' rc is read from the root object, not the element, so the check gives the same
                ' result on every pass.
                Me.fhk.Text = object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))

                If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then

                    Dim tblckramahdpakon, pesan, rekening, tokenpln, tagihan As String

                    ' The element indexer returns a JToken that is converted to String. A missing
                    ' key leaves the variable Nothing, and the later CDbl of it then fails.
                    tokenpln = objeke(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    tagihan = objeke(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    tblckramahdpakon = objeke(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    pesan = objeke(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    rekening = objeke(Encoding.UTF8.GetString(Convert.FromBase64String("")))

                    Dim harga, curr, cpa1, fmi, total As Double

                    retr = retr + 0
                    ' Items.Add with text creates the row and returns it, so the subitems below
                    ' attach to that new row.
                    Dim l As ListViewItem = Me.fhl.Items.Add(retr.ToString)

                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))) 'Status Trx
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    Me.fnl.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                    ' total = fnh + tagihan + tblckramahdpakon + fnl. For example, fnh 2500,
                    ' tagihan 100000 and tblckramahdpakon 3000 give 105500 plus whatever fnl
                    ' holds.
                    harga = CDbl(Me.fnh.Text)
                    curr = CDbl(tagihan)
                    cpa1 = CDbl(tblckramahdpakon)
                    fmi = CDbl(Me.fnl.Text)
                    total = harga + curr + cpa1 + fmi
                    ' The same total fills two adjacent columns, and the Double is converted to
                    ' text as it is added.
                    l.SubItems.Add(total)                                 'Total Fee Reseller
                    l.SubItems.Add(total)
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                    l.SubItems.Add(pesan)
                    l.SubItems.Add(harga)
                    l.SubItems.Add(tokenpln)
                    l.SubItems.Add(rekening)
                    l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")))
                    l.SubItems.Add(tblckramahdpakon)
                    l.SubItems.Add(tagihan)
                    l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                    Me.fhk.Text = object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                    Me.fhd.Text = object1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))

                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one fhl row like cdd, but the leading columns come from typed JSON_pdamvsi fields,
    ''' and the month count comes from the response. This routine does not update saldo or the main
    ''' menu label.
    ''' </summary>
    Public Sub cde()
        Try
            Me.frn.Select()
            Me.frn.Items(0).Selected = True
            Dim obj As JObject = JObject.Parse(fgq.Text)
            Dim result As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(fgq.Text)
            Dim l As New ListViewItem()

            Me.fhk.Text = result.rc
            Me.fhd.Text = result.rcm

            If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                Me.fhl.Items.Add(l)

                ' These subitems come from properties of the deserialized object, so a property
                ' missing from the JSON arrives as its default value rather than failing a path
                ' lookup.
                l.SubItems.Add(result.rc1)        'Status Trx
                l.SubItems.Add(result.idpel)
                l.SubItems.Add(result.namapel)
                l.SubItems.Add(result.produk)
                l.SubItems.Add(result.refnumber)

                l.SubItems.Add(result.refnumber1)
                l.SubItems.Add(result.nominal)
                l.SubItems.Add(result.totalnominal)

                Me.fiz.Text = result.nominal            'Harga


                Me.TextBox24.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))                         'Admin Bank
                Me.fnl.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
                Me.fmi.Text = result.nominaladmin        'Curr 

                Dim harga, curr, cpa1, bul, feju, fed, fem, fmi As Double

                harga = CDbl(Me.fiz.Text)    'Harga
                curr = CDbl(Me.fmi.Text)    'Curr
                cpa1 = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))         'cpa1
                ' bul is taken from jumlahbulan instead of a ratio. For example, jumlahbulan 3
                ' with fnh 2500 gives fed 7500, and with harga 50000 the total is 57500 plus feju
                ' and fmi.
                bul = CDbl(result.jumlahbulan)
                fed = CDbl(Me.fnh.Text) * bul    'Fe Distri
                fem = harga                      'Fe Mitra
                feju = CDbl(Me.TextBox24.Text)         'Fe ju
                fmi = CDbl(Me.fnl.Text)      'Fe mi

                ' This total shares its formula with cdd. Only the source of bul differs.
                l.SubItems.Add(CStr(fed + fem + feju + fmi))   'Total Harga
                l.SubItems.Add(result.jamtrx)
                l.SubItems.Add(result.tgl_trx)
                l.SubItems.Add(result.standawal)
                l.SubItems.Add(CStr(fed))
                l.SubItems.Add(result.periode)
                l.SubItems.Add(result.pemakaian)
                l.SubItems.Add(result.alamat)
                l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))
                l.SubItems.Add(CStr(harga))      'Harga
                l.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("MA==")))

                Me.fhk.Text = result.rc
                Me.fhd.Text = result.rcm
                l = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds one fhl row where price, admin and fee inputs all come from JSON tokens, so the
    ''' totals depend entirely on the response.
    ''' </summary>
    Public Sub uhvgKh0mmPR8m01b2370X4kJy6VSohqja3fJYVkPDlQATyY42ww9S8iZxlhdWIxEY8yTlRMHiSWcOjqzHqprlR0Bk()
        Try
            Me.frn.Select()
            Me.frn.Items(0).Selected = True
            Dim obj As JObject = JObject.Parse(fgq.Text)
            Dim result As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(fgq.Text)
            Dim l As New ListViewItem()

            Me.fhk.Text = result.rc
            Me.fhd.Text = result.rcm
            ' produk is shown in TextBox26 before the rc check, and when the check passes
            ' TextBox26 also supplies the fourth subitem.
            Me.TextBox26.Text = result.produk

            If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                Me.fhl.Items.Add(l)

                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(Me.TextBox26.Text)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                ' fjm and fjl are joined with a fixed separator into one column.
                l.SubItems.Add(Me.fjm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & Me.fjl.Text)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                ' Unlike cdd and cde, the staging fields are loaded from response tokens. A token
                ' that is missing or not numeric makes the CDbl reads below throw.
                Me.fiz.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))            'Harga


                Me.TextBox24.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))                        'Admin Bank
                Me.fnl.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Me.fmi.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))        'Curr 

                Dim harga, curr, cpa1, bul, feju, fed, fem, fmi As Double

                harga = CDbl(Me.fiz.Text)    'Harga
                curr = CDbl(Me.fmi.Text)    'Curr
                cpa1 = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))         'cpa1
                bul = curr / cpa1
                fed = CDbl(Me.fnh.Text) * bul    'Fe Distri
                fem = harga                      'Fe Mitra
                feju = CDbl(Me.TextBox24.Text)         'Fe ju
                fmi = CDbl(Me.fnl.Text)      'Fe mi

                l.SubItems.Add(CStr(fed + fem + feju + fmi))   'Total Harga
                l.SubItems.Add(result.jamtrx)
                l.SubItems.Add(result.tgl_trx)
                ' The start and end stand readings share one column, joined with the same
                ' separator used for fjm and fjl.
                l.SubItems.Add(result.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & result.standakhir)
                l.SubItems.Add(fed.ToString)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(result.pemakaian)
                l.SubItems.Add(result.alamat)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(CStr(harga))      'Harga
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Me.fhk.Text = result.rc
                Me.fhd.Text = result.rcm
                l = Nothing
                ' This routine also refreshes the balance display from saldo.
                Me.fig.Text = result.saldo
                My.dui.menuutama.lblsaldo.Text = Me.fig.Text

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same row layout as the preceding routine, except that feju is fixed instead of being read
    ''' from TextBox24.
    ''' </summary>
    Public Sub PLddHtvnLclAFjKkpqALFLOvh56SFTHIx85G83bY1pCHEzCGfHv0ZpeExivbXchs4dC6OELVPbkQIHqh2ZdyXgiHu()
        Try
            Me.frn.Select()
            Me.frn.Items(0).Selected = True
            Dim obj As JObject = JObject.Parse(fgq.Text)
            Dim result As JSON_pdamvsi = JsonConvert.DeserializeObject(Of JSON_pdamvsi)(fgq.Text)
            Dim l As New ListViewItem()

            Me.fhk.Text = result.rc
            Me.fhd.Text = result.rcm
            Me.TextBox26.Text = result.produk

            If Me.fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                Me.fhl.Items.Add(l)

                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(Me.TextBox26.Text)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(Me.fjm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & Me.fjl.Text)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Me.fiz.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))            'Harga


                ' TextBox24 is still filled from the response here, but the total below does not
                ' read it.
                Me.TextBox24.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))                        'Admin Bank
                Me.fnl.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Me.fmi.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))        'Curr 

                Dim harga, curr, cpa1, bul, feju, fed, fem, fmi As Double

                harga = CDbl(Me.fiz.Text)    'Harga
                curr = CDbl(Me.fmi.Text)    'Curr
                cpa1 = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String("")))         'cpa1
                bul = curr / cpa1
                fed = CDbl(Me.fnh.Text) * bul    'Fe Distri
                fem = harga                      'Fe Mitra
                ' With feju set to the literal 0, the total reduces to fed + harga + fnl's value.
                feju = 0         'Fe ju
                fmi = CDbl(Me.fnl.Text)      'Fe mi

                l.SubItems.Add(CStr(fed + fem + feju + fmi))   'Total Harga
                l.SubItems.Add(result.jamtrx)
                l.SubItems.Add(result.tgl_trx)
                l.SubItems.Add(result.standawal & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & result.standakhir)
                l.SubItems.Add(fed.ToString)
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                l.SubItems.Add(result.pemakaian)
                l.SubItems.Add(result.alamat)
                ' The column that other routines fill from a token or a fixed string receives feju
                ' here, which is always 0 in this routine.
                l.SubItems.Add(CStr(feju))
                l.SubItems.Add(CStr(harga))      'Harga
                l.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))

                Me.fhk.Text = result.rc
                Me.fhd.Text = result.rcm
                l = Nothing
                Me.fig.Text = result.saldo
                ' As in cdd, the main menu balance label mirrors fig only after a matched rc.
                My.dui.menuutama.lblsaldo.Text = Me.fig.Text

            End If
        Catch ex As Exception

        End Try

    End Sub

End Class

' Turns a JSON response held in the text box result into screen updates. Each method parses
' result.Text twice: once as a loose JObject for path lookups and once into a typed class for
' named fields. It then compares a response code with a decoded constant. On a match, the row
' builders append one row to listVi in a shared column order, fill label35 and label58, compute a
' sale amount and a total from a ratio, and copy the balance into label18 and menuutama.lblsaldo.
' The first method instead hides panels, enables tr, hands label7.Text to HP and clears result,
' reading label6, label7 and label35, which the row builders write. Every method swallows all
' exceptions, so a failure stops it midway and leaves whatever it already changed in place.
Imports agsXMPP
Imports agsXMPP.Sasl
Imports agsXMPP.Xml.Dom
Imports agsXMPP.protocol
Imports agsXMPP.protocol.iq
Imports agsXMPP.protocol.client
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System
Imports System.Text
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Updates panels and the balance after a response. Its two checks are independent, so both can
    ''' run on one call, and each one passes label7.Text to HP and clears result.
    ''' </summary>
    Public Sub TctOG5VQfaH3CS6uYNXudZeu9lLgIZYlM2osLio8ceN9NW3Ybppr366txzfVUeIPLWQa3difZoSzLFgNRnESa7Sfw()
        Try

            ' Parsing first means malformed or empty text throws here, so the method leaves
            ' through the Catch before touching any control.
            Dim kk As JObject = JObject.Parse(result.Text)
            Dim cek As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(result.Text)
            ' The inner test runs only when the product-code label equals the decoded constant;
            ' otherwise this whole block is skipped.
            If lblkodeprod3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then
                ' The Then branch is empty, so the updates below run only when label6 does not
                ' equal this constant.
                If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then

                Else
                    groupPanel7.Visible = False
                    groupPanel8.Visible = False
                    groupPanel10.Visible = False
                    tr.Enabled = True
                    label18.Text = cek.saldo
                    menuutama.lblsaldo.Text = label18.Text

                    ' Me.Invoke runs HP on the thread that owns the form's handle and waits for
                    ' it, so result is cleared only after HP has returned.
                    Me.Invoke(New MyDelegate1(AddressOf HP), label7.Text)
                    result.Clear()


                End If
            End If
            ' result.Text is read again here. When the first block has just cleared it, cek is
            ' built from the cleared text, and reading saldo below can then fail into the Catch.
            cek = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(result.Text)
            If lblkodeprod1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) Then

                ' Unlike the first block, the updates here run when label35 equals the constant;
                ' label35 is a value the row builders write.
                If label35.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA==")) Then

                    groupPanel7.Visible = False
                    groupPanel8.Visible = False
                    groupPanel10.Visible = False
                    tr.Enabled = True
                    label18.Text = cek.saldo
                    menuutama.lblsaldo.Text = label18.Text

                    Me.Invoke(New MyDelegate1(AddressOf HP), label7.Text)
                    result.Clear()
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub uvMD3Oy6yXrFtvxHK1eO7hsT1D79peeDbd8i5cw9U2NioHXrGKZFd0ZMDtbZhYgTio3QWPb85FuE4K4Ugf3eP8ZLO()

        ' Builds one row from top-level JSON tokens. The row is added to listVi before its cells
        ' are filled, so an exception partway through leaves a partly filled row in the list.
        Try
            listView1.Select()

            ' Selecting Items(0) throws when listView1 is empty, which ends the method in the
            ' Catch before anything is parsed or written.
            listView1.Items(0).Selected = True


            Dim adm As Double
            Dim jumlah As Double
            Dim penjualan As Double
            Dim basic As Double
            Dim modal As Double
            Dim rata As Double


            Dim kk As JObject = JObject.Parse(result.Text)
            ' kk serves path lookups through SelectToken, while cek supplies the named fields such
            ' as rc, rcm, jamtrx, tgl_trx, the stand pair and saldo.
            Dim cek As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(result.Text)
            Dim itmx As New ListViewItem
            ' rc and rcm go to label6 and label7 before the check, so they show the response even
            ' when no row is added.
            label6.Text = cek.rc
            label7.Text = cek.rcm
            ' Only a response code equal to the decoded constant produces a row; any other code
            ' leaves listVi and the balance untouched.
            If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then

                listVi.Items.Add(itmx)

                ' A new ListViewItem already holds one subitem for its own Text, so these cells
                ' start at column index 1. The order of the Add calls fixes the column layout that
                ' the other row builders repeat.
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ' Joins label100 and label99 with a decoded separator into a single cell.
                itmx.SubItems.Add(label100.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + label99.Text)
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                label35.Text = kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                label58.Text = kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

                '---------------------------------------------------------------------------------------
                basic = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                ' basic and modal are strings converted implicitly to Double. A non-numeric value
                ' throws, while a zero modal gives infinity or NaN rather than an exception.
                modal = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                ' rata scales the sale amount. For example, basic 3 and modal 2 give 1.5, so a
                ' label69 of 1000 yields a penjualan of 1500.
                rata = basic / modal
                '---------------------------------------------------------------------------------------
                penjualan = CDbl(label69.Text) * rata
                '---------------------------------------------------------------------------------------

                adm = CDbl(label35.Text)
                ' The total adds the value written to label35 from the response; continuing the
                ' example, a label35 of 2500 makes jumlah 4000.
                jumlah = penjualan + adm
                ' CStr and ToString format with the current culture, so decimal separators in
                ' these cells follow the machine's settings.
                itmx.SubItems.Add(CStr(jumlah))

                '--------------------------------------------------------------------------------------
                itmx.SubItems.Add(cek.jamtrx)
                '--------------------------------------------------------------------------------------
                itmx.SubItems.Add(cek.tgl_trx)
                '--------------------------------------------------------------------------------------
                itmx.SubItems.Add(cek.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + cek.standakhir)
                '---------------------------------------------------------------------------------------
                itmx.SubItems.Add(penjualan.ToString)
                '---------------------------------------------------------------------------------------
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))


                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                '---------------------------------------------------------------------------------------


                label6.Text = cek.rc
                label7.Text = cek.rcm
                ' Setting itmx to Nothing drops only the local reference; the item stays in listVi
                ' with all its cells.
                itmx = Nothing

                '---------------------------------------------------------------------------------------
                label18.Text = cek.saldo
                ' The balance is mirrored into the label on menuutama, so both forms show the same
                ' saldo after each successful row.
                menuutama.lblsaldo.Text = label18.Text
            End If

        Catch df As Exception

        End Try
    End Sub
    Public Sub WfcA6rwmtzAeH5r8ra85VisZRiCuBEKYSBzaz7yNyRaL4f8JbFXxqftemNjnpBkpobVF5R9TbV7DHhubKtSwgM7dI()

        Try
            ' Same row layout as the previous method, but the cells come from named fields of
            ' JSON_pdam. listView1 must hold at least one item, or the method exits at once.
            listView1.Select()

            listView1.Items(0).Selected = True


            Dim adm As Double
            Dim jumlah As Double
            Dim penjualan As Double
            Dim basic As Double
            Dim modal As Double
            Dim rata As Double


            Dim kk As JObject = JObject.Parse(result.Text)
            Dim cek As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(result.Text)
            Dim itmx As New ListViewItem

            label6.Text = cek.rc
            label7.Text = cek.rcm
            If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then
                listVi.Items.Add(itmx)

                itmx.SubItems.Add(cek.rc)
                itmx.SubItems.Add(cek.idpel)
                itmx.SubItems.Add(cek.nama)
                itmx.SubItems.Add(cek.nama_trx)
                itmx.SubItems.Add(cek.ref)
                ' The ref field fills two consecutive cells, which keeps six response cells before
                ' the joined label pair, as in the other builders.
                itmx.SubItems.Add(cek.ref)
                ''--------------------------------------------------------
                itmx.SubItems.Add(label100.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + label99.Text)

                itmx.SubItems.Add(cek.nominal)
                ' label35 takes the nominal, which becomes adm below, so the total is built on the
                ' nominal.
                label35.Text = cek.nominal
                '--------------------------------------------------------
                label58.Text = cek.admin
                '''-----------------------------------------------------------
                basic = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                modal = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                rata = basic / modal
                '---------------------------------------------------------------
                penjualan = cek.admin * rata
                ' The sale amount here scales cek.admin instead of a label. With admin 2500, rata
                ' 1 and nominal 50000, penjualan is 2500 and jumlah is 52500.
                adm = CDbl(label35.Text)
                jumlah = penjualan + adm
                itmx.SubItems.Add(CStr(jumlah))
                itmx.SubItems.Add(cek.jamtrx)
                '---------------------------------------------------------------
                itmx.SubItems.Add(cek.tgl_trx)
                itmx.SubItems.Add(cek.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + cek.standakhir)
                itmx.SubItems.Add(penjualan.ToString)
                ' cek.bulan fills the cell that the token-based builders fill from a path lookup.
                itmx.SubItems.Add(cek.bulan)
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

                '------------------------------------------------------------
                label6.Text = cek.rc
                label7.Text = cek.rcm
                itmx = Nothing
                label18.Text = cek.saldo
                menuutama.lblsaldo.Text = label18.Text

            End If

        Catch ex As Exception
        End Try
    End Sub
    Public Sub VnmoKYx7kWsU3dU6EV5Iq6ESHdvioJbDixK3m51x95WVCRhQyZcqC4Spj4g62Pjbkob53rk9u88UJjPqwfkY7lBNe()

        Try
            ' Same layout, but every response cell is read through a chain of SelectToken calls
            ' into nested objects.
            listView1.Select()

            listView1.Items(0).Selected = True


            Dim adm As Double
            Dim jumlah As Double
            Dim penjualan As Double
            Dim basic As Double
            Dim modal As Double
            Dim rata As Double


            Dim kk As JObject = JObject.Parse(result.Text)
            Dim cek As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(result.Text)
            Dim itmx As New ListViewItem
            label6.Text = cek.rc
            label7.Text = cek.rcm
            If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then
                listVi.Items.Add(itmx)
                ' If an intermediate key is missing, SelectToken yields Nothing and the next
                ' chained call throws, so the method stops with a partial row already in listVi.
                ' The last key in this chain is a decoded constant.
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cmM="))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ''--------------------------------------------------------
                itmx.SubItems.Add(label100.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + label99.Text)

                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                label35.Text = kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

                '--------------------------------------------------------
                label58.Text = kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                '''-----------------------------------------------------------
                basic = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                modal = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                rata = basic / modal
                '---------------------------------------------------------------
                penjualan = CDbl(label34.Text) * rata
                ' penjualan uses label34 here instead of label69. A label34 of 1000 with rata 1
                ' gives penjualan 1000, and a label35 of 2500 then gives jumlah 3500.
                adm = CDbl(label35.Text)
                jumlah = penjualan + adm
                itmx.SubItems.Add(CStr(jumlah))
                itmx.SubItems.Add(cek.jamtrx)
                '---------------------------------------------------------------
                itmx.SubItems.Add(cek.tgl_trx)
                itmx.SubItems.Add(cek.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + cek.standakhir)
                itmx.SubItems.Add(penjualan.ToString)
                '------------------------------------------------------------
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))).SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

                '------------------------------------------------------------
                label6.Text = cek.rc
                label7.Text = cek.rcm
                itmx = Nothing
                label18.Text = cek.saldo
                menuutama.lblsaldo.Text = label18.Text
            End If

        Catch ex As Exception
        End Try
    End Sub
    Public Sub UkSou4UllaOfLmHfDw4wxfzOqan4VEzmXrIG1kAEN8YIBLlscj4p7RgfkDxTgp0ga1RUeANSv0iZQqNfpurbaKPGK()

        ' Same layout from top-level tokens, but label58 copies label69 instead of a response
        ' value, and the last cell is a constant.
        Try
            listView1.Select()

            listView1.Items(0).Selected = True


            Dim adm As Double
            Dim jumlah As Double
            Dim penjualan As Double
            Dim basic As Double
            Dim modal As Double
            Dim rata As Double


            Dim kk As JObject = JObject.Parse(result.Text)
            Dim cek As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(result.Text)
            Dim itmx As New ListViewItem
            label6.Text = cek.rc
            label7.Text = cek.rcm
            If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then
                listVi.Items.Add(itmx)


                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))

                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(label100.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + label99.Text)
                itmx.SubItems.Add(cek.nominal)

                label35.Text = cek.nominal

                '------------------------------------------------------
                label58.Text = label69.Text
                '-----------------------------------------------------
                basic = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                modal = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                rata = basic / modal
                '---------------------------------------------------------------
                penjualan = CDbl(label69.Text) * rata
                ' adm is the nominal written to label35 above, so jumlah is the nominal plus
                ' label69 scaled by rata. A label69 of 2000, rata 0.5 and nominal 10000 give
                ' penjualan 1000 and jumlah 11000.
                adm = CDbl(label35.Text)
                jumlah = penjualan + adm
                itmx.SubItems.Add(CStr(jumlah))

                itmx.SubItems.Add(cek.jamtrx)
                '----------------------------------------------------------------
                itmx.SubItems.Add(cek.tgl_trx)
                itmx.SubItems.Add(cek.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + cek.standakhir)
                itmx.SubItems.Add(penjualan.ToString)
                '---------------------------------------------------------------------
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ' The last cell is a decoded constant rather than a response value, so the row
                ' still has the same number of columns as the other builders.
                itmx.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
                '-------------------------------------------------------------
                label6.Text = cek.rc
                label7.Text = cek.rcm
                itmx = Nothing
                label18.Text = cek.saldo
                menuutama.lblsaldo.Text = label18.Text
            End If

        Catch ex As Exception
        End Try
    End Sub
    Public Sub ccb()

        ' Same layout again, but basic and modal both come from cek.admin. That makes rata 1 for
        ' any nonzero finite admin, so penjualan equals admin.
        Try
            listView1.Select()

            listView1.Items(0).Selected = True


            Dim adm As Double
            Dim jumlah As Double
            Dim penjualan As Double
            Dim basic As Double
            Dim modal As Double
            Dim rata As Double


            Dim kk As JObject = JObject.Parse(result.Text)
            Dim cek As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(result.Text)
            Dim itmx As New ListViewItem
            label6.Text = cek.rc
            label7.Text = cek.rcm
            If label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA=")) Then
                listVi.Items.Add(itmx)

                ' The first cell repeats rc, which label6 also holds.
                itmx.SubItems.Add(cek.rc)
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                itmx.SubItems.Add(label100.Text + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + label99.Text)
                itmx.SubItems.Add(cek.nominal)
                label35.Text = cek.nominal
                '--------------------------------------------------------
                label58.Text = label69.Text
                '-------------------------------------------------------
                basic = CDbl(cek.admin)
                modal = CDbl(cek.admin)
                ' With admin 0 the division is 0/0, giving NaN, which carries into penjualan and
                ' jumlah and is written out as text. Otherwise, admin 2500 gives rata 1, penjualan
                ' 2500 and, with a nominal of 50000, jumlah 52500.
                rata = basic / modal
                '----------------------------------------------------
                penjualan = basic * rata
                adm = CDbl(label35.Text)
                jumlah = penjualan + adm
                itmx.SubItems.Add(CStr(jumlah))
                itmx.SubItems.Add(cek.jamtrx)
                itmx.SubItems.Add(cek.tgl_trx)
                itmx.SubItems.Add(cek.standawal + System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ==")) + cek.standakhir)
                itmx.SubItems.Add(penjualan.ToString)
                itmx.SubItems.Add(kk.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
                ' A decoded constant closes the row, matching the previous builder's column count.
                itmx.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))

                '---------------------------------------------------------------------
                label6.Text = cek.rc
                label7.Text = cek.rcm
                itmx = Nothing
                ' As in the other builders, the balance from this response goes to label18 and
                ' then to menuutama.
                label18.Text = cek.saldo
                menuutama.lblsaldo.Text = label18.Text
            End If

        Catch ex As Exception
        End Try
    End Sub

End Class

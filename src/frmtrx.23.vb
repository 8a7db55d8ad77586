' Reads a JSON response from the ers text box and parses it twice: once as a JObject for key
' lookups and once into a typed JSON_pdam object. The response code and message always go to esm
' and esf. Only when the code matches an encoded constant does bfj add a row of transaction fields
' to the esn list. On that path it also fills the amount text boxes and copies the balance to
' menuutama. Any exception ends the method with a message box.
Imports System.Windows.Forms
Imports System.Text
Imports agsXMPP
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    Sub bfj()
        Try
            fco.Select() 'focus dulu baru di select.. ini bisa diurutkan klo sudah focus
            ' Throws if fco has no items; the Catch then reports it.
            fco.Items(0).Selected = True

            Dim vRaw As String = ers.Text
            ' Invalid JSON in ers throws here, before any text box is changed.
            Dim obj = JObject.Parse(vRaw)
            Dim VJSON As JSON_pdam = JsonConvert.DeserializeObject(Of JSON_pdam)(vRaw)
            Dim listVw As New ListViewItem
            esm.Text = VJSON.rc
            esf.Text = VJSON.rcm

            ' Any other code leaves only esm and esf updated, with no row added.
            If esm.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' item ok
                ' add to listview
                esn.Items.Add(listVw) 'item listView
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("c3RhbmRhcg=="))))
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGJw"))))
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("VG9rZW4="))))
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dHJhbnNhY3Rpb25JRA=="))))
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYQ=="))))
                listVw.SubItems.Add(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("VG90YWxIYXJnYQ=="))))
                listVw.SubItems.Add(euo.Text + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + eun.Text)
                listVw.SubItems.Add(VJSON.nominal)
                eub.Text = VJSON.nominal
                exk.Text = eyj.Text
                fck.Text = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim harga, nominal, admin, admintrx, admint, total, totalharga As Double
                ' CDbl throws on non-numeric text and stops the rest of the row.
                admintrx = CDbl(exk.Text)
                harga = obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2E=")))
                nominal = CDbl(VJSON.admin)
                admint = CDbl(eub.Text)
                ' The admin field plus nominal, e.g. 2500 + 50000 gives 52500.
                totalharga = nominal + admint
                listVw.SubItems.Add(totalharga)

                listVw.SubItems.Add(VJSON.jamtrx)
                listVw.SubItems.Add(VJSON.tgl_trx)

                listVw.SubItems.Add(VJSON.standawal + Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) + VJSON.standakhir)
                listVw.SubItems.Add(nominal.ToString)
                listVw.SubItems.Add(VJSON.bulan)

                esm.Text = VJSON.rc
                esf.Text = VJSON.rcm

                ' This drops only the local reference; the row stays in esn.
                listVw = Nothing
                eti.Text = VJSON.saldo
                menuutama.lblsaldo.Text = eti.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

End Class

' Turns a JSON reply held in the fgq text box into a numbered row of the frn list view and a set
' of filled-in form fields. Each of the three public subs parses the same text twice: once as a
' JObject for path lookups and once into JSON_cekplnpospsy for typed fields. Each then copies rc
' and rcm into fhk and fhd, and builds a row only when fhk equals a fixed decoded code. The subs
' share no state except the form's controls, so fgq, fly and ffa must be filled before a call. The
' subs differ mainly in where the fnh multiplier and the per-unit admin figure come from.
Imports System.Data.SqlClient
Imports renrebex.ModFungsi
Imports System.Net.Sockets
Imports System.Text
Imports System.Drawing.Printing
Imports System.Media
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the row with fnh taken from adminca and the per-unit admin read by path from the
    ''' JSON. Nothing is undone if a later step throws, so a failure part way through leaves a row
    ''' with fewer columns in the list.
    ''' </summary>
    Public Sub ccz()
        Dim pembelians As Double
        Dim total_administrasi As Double
        Dim sisapembayaran As Double
        Dim total_hpp_price_round_tambahan As Double
        Dim total_price As Double
        Dim total_admin As Double
        Dim total_hpp_price_round_admin As Double
        '===============Data JSON=============================
        Dim json_obj As Newtonsoft.Json.Linq.JObject
        Dim json_str As String
        json_str = fgq.Text
        ' JObject.Parse throws on text that is not a JSON object, so an empty or malformed fgq
        ' aborts the sub before any control is changed.
        json_obj = Newtonsoft.Json.Linq.JObject.Parse(json_str)
        Dim jsondata As JSON_cekplnpospsy
        ' The second parse over the same text gives typed properties such as rc, rcm, adminca,
        ' admin and nominal, used alongside the path lookups on json_obj.
        jsondata = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = jsondata.rc
        fhd.Text = jsondata.rcm
        '================end data json=======================
        Dim listitem As New ListViewItem
        ' Only a reply whose rc equals this decoded code produces a row. Any other code leaves the
        ' list and the amount fields untouched, and only fhk and fhd are updated.
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fnh.Text = jsondata.adminca
            ' Row numbers count from the current list size, so with three rows present the new one
            ' is numbered 4. Each call appends, so running it twice on the same reply gives two
            ' rows.
            listitem.Text = frn.Items.Count + 1
            ' The item is added before its subitems. The later SubItems.Add calls still appear in
            ' the list because frn holds this same item object.
            frn.Items.Add(listitem)
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            listitem.SubItems.Add(jsondata.idpel)
            TextBox11.Text = jsondata.idpel
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            fiz.Text = jsondata.nominal
            fmi.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The text is converted to Double implicitly, so a non-numeric nominal throws
            ' InvalidCastException after the row has already been added.
            total_hpp_price_round_tambahan = fiz.Text
            listitem.SubItems.Add(FormatCurrency(total_hpp_price_round_tambahan))
            fjb.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            total_price = jsondata.admin
            total_admin = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            total_hpp_price_round_admin = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' The admin total is the fnh multiplier times the per-unit admin: with fnh 2 and a
            ' per-unit admin of 2500 this gives 5000.
            total_administrasi = fnh.Text * total_hpp_price_round_admin
            pembelians = total_hpp_price_round_tambahan
            ' The amount to pay is the admin total plus the nominal; with a nominal of 100000 and
            ' the 5000 above it is 105000.
            sisapembayaran = total_administrasi + pembelians
            listitem.SubItems.Add(FormatCurrency(total_administrasi))
            listitem.SubItems.Add(FormatCurrency(sisapembayaran))
            ' Unformatted copies of the nominal, admin total and amount follow the
            ' currency-formatted columns, so the row keeps these values in both forms.
            listitem.SubItems.Add(fiz.Text)
            listitem.SubItems.Add(total_administrasi)
            listitem.SubItems.Add(sisapembayaran)
            ' fjd receives the amount to pay as plain number text, not in currency format.
            fjd.Text = sisapembayaran
            fmx.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            fmo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fmz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fna.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fne.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            flv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ' Select Case runs only the first Case whose decoded value equals fly. If none
            ' matches, TextBox56 keeps its earlier value.
            Select Case fly.Text
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            End Select
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            ' This column joins decoded fixed text with ffa and fjb, so ffa must be set before the
            ' call; fjb was filled from the JSON a few steps earlier.
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fjb.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            listitem.SubItems.Add(ffa.Text)
            listitem.SubItems.Add(fly.Text)
            listitem.SubItems.Add(total_hpp_price_round_admin.ToString)
            ' Clearing the local reference does not remove the row, because frn still holds the
            ' item.
            listitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Follows the same flow as ccz, but fnh comes from admin instead of adminca, and the nominal
    ''' is read by path rather than from the typed field.
    ''' </summary>
    Public Sub GB7uCndvU1u7cEUCmEFYNCdWQ9xrnGac57dS1Q07BfVJOrFesyn3ASXEXKe2pmINqSBE1Ba6e8W7g3HY3TypTHcNK()
        Dim pembelians As Double
        Dim total_administrasi As Double
        Dim sisapembayaran As Double
        Dim total_hpp_price_round_tambahan As Double
        Dim total_price As Double
        Dim total_admin As Double
        Dim total_hpp_price_round_admin As Double
        '===============Data JSON=============================
        Dim json_obj As Newtonsoft.Json.Linq.JObject
        Dim json_str As String
        json_str = fgq.Text
        json_obj = Newtonsoft.Json.Linq.JObject.Parse(json_str)
        Dim jsondata As JSON_cekplnpospsy
        jsondata = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = jsondata.rc
        fhd.Text = jsondata.rcm
        '================end data json=======================
        Dim listitem As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fnh.Text = jsondata.admin
            listitem.Text = frn.Items.Count + 1
            frn.Items.Add(listitem)
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            fiz.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            fmi.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            total_hpp_price_round_tambahan = fiz.Text
            listitem.SubItems.Add(FormatCurrency(total_hpp_price_round_tambahan))
            fjb.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' fnh was just filled from admin, so this converts that text back to Double and throws
            ' if it is not numeric.
            total_price = fnh.Text
            total_admin = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            total_hpp_price_round_admin = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            ' This is the same product as in ccz, but the multiplier here is the admin value:
            ' admin 3 with a per-unit figure of 2500 gives 7500.
            total_administrasi = fnh.Text * total_hpp_price_round_admin
            pembelians = total_hpp_price_round_tambahan
            sisapembayaran = total_administrasi + pembelians
            listitem.SubItems.Add(FormatCurrency(total_administrasi))
            listitem.SubItems.Add(FormatCurrency(sisapembayaran))
            listitem.SubItems.Add(fiz.Text)
            listitem.SubItems.Add(total_administrasi)
            listitem.SubItems.Add(sisapembayaran)
            fjd.Text = sisapembayaran
            fmx.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            fmo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fmz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fna.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fne.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            flv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ' Only two cases are tested here, so any other fly value leaves TextBox56 as it was.
            Select Case fly.Text
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            End Select
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            ' Unlike ccz, this description uses fmx, filled from the JSON above, in place of fjb.
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & ffa.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            listitem.SubItems.Add(ffa.Text)
            listitem.SubItems.Add(fly.Text)
            listitem.SubItems.Add(total_hpp_price_round_admin.ToString)
            ' This extra trailing column repeats fmx, so rows from this sub have one more column
            ' than rows from ccz or cda.
            listitem.SubItems.Add(fmx.Text)
            listitem = Nothing
        End If
    End Sub
    ''' <summary>
    ''' As in ccz, fnh comes from adminca and the nominal from the typed field. Here, though, the
    ''' per-unit admin is computed from admin instead of being read from the JSON.
    ''' </summary>
    Public Sub cda()
        Dim pembelians As Double
        Dim total_administrasi As Double
        Dim sisapembayaran As Double
        Dim total_hpp_price_round_tambahan As Double
        Dim total_price As Double
        Dim total_admin As Double
        Dim total_hpp_price_round_admin As Double
        '===============Data JSON=============================
        Dim json_obj As Newtonsoft.Json.Linq.JObject
        Dim json_str As String
        json_str = fgq.Text
        json_obj = Newtonsoft.Json.Linq.JObject.Parse(json_str)
        Dim jsondata As JSON_cekplnpospsy
        jsondata = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = jsondata.rc
        fhd.Text = jsondata.rcm
        '================end data json=======================
        Dim listitem As New ListViewItem
        If fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")) Then
            fnh.Text = jsondata.adminca
            listitem.Text = frn.Items.Count + 1
            frn.Items.Add(listitem)
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            fiz.Text = jsondata.nominal
            fmi.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            total_hpp_price_round_tambahan = fiz.Text
            listitem.SubItems.Add(FormatCurrency(total_hpp_price_round_tambahan))
            fjb.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            total_price = jsondata.admin
            total_admin = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ' The per-unit admin is admin divided by a decoded constant; for example, admin 5000
            ' over a divisor of 4 gives 1250. Double division does not throw, so a divisor that
            ' converts to zero yields Infinity or NaN, which then flows into every amount below.
            total_hpp_price_round_admin = total_price / total_admin
            ' The multiplier here is adminca, so with adminca 2 and the 1250 above, the admin
            ' total is 2500.
            total_administrasi = fnh.Text * total_hpp_price_round_admin
            pembelians = total_hpp_price_round_tambahan
            sisapembayaran = total_administrasi + pembelians
            listitem.SubItems.Add(FormatCurrency(total_administrasi))
            listitem.SubItems.Add(FormatCurrency(sisapembayaran))
            listitem.SubItems.Add(fiz.Text)
            listitem.SubItems.Add(total_administrasi)
            listitem.SubItems.Add(sisapembayaran)
            fjd.Text = sisapembayaran
            fmx.Text = json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")))
            fmo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fmz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fna.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fnd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            fne.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            flv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            ' This sub tests a single case. When fly does not match, TextBox56 keeps whatever an
            ' earlier call or the user left in it, and that value goes into the description column
            ' below.
            Select Case fly.Text
                Case System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
                    TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
            End Select
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            listitem.SubItems.Add(json_obj.SelectToken(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))))
            ' Here the description uses TextBox56 rather than ffa, so its content depends on
            ' whether the Select Case above matched or on a value left from before.
            listitem.SubItems.Add(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & TextBox56.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & fmx.Text & System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA==")))
            listitem.SubItems.Add(ffa.Text)
            listitem.SubItems.Add(fly.Text)
            listitem.SubItems.Add(total_hpp_price_round_admin.ToString)
            ' Only the local reference is cleared; the finished row stays in frn.
            listitem = Nothing
        End If
    End Sub
End Class

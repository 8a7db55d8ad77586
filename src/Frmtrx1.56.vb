' Turns a JSON reply held in Lhtml.Text into rows of the frt ListView and copies a balance text
' into ghp and menuutama.lblsaldo, with one method per reply layout. Each method parses the same
' text into a JObject for key lookups, and most also parse it into a typed class for named fields.
' Each method fills lh from the reply and adds rows only when that value equals one fixed decoded
' constant. The caller must put the reply in Lhtml.Text first, and every method but
' parsingsaldomodelmultisaldo also needs at least one item in lvproduk, because it selects the
' first item before parsing. Any exception is caught and discarded, so a failure simply stops the
' method at that point.
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one row from a reply read with JSON_resulsaldo: the leading columns come from JObject
    ''' key lookups and most trailing ones from the typed fields notoken, denom, admin, jumlah and
    ''' jamtrx.
    ''' </summary>
    Sub parsingsaldomodelmodern()
        Try
            lvproduk.Select()
            ' Throws when lvproduk is empty; the catch then ends the method before Lhtml.Text is
            ' read, so nothing is parsed or shown.
            lvproduk.Items(0).Selected = True
            ' obj1 serves key lookups and objresulsaldo the fields mapped by JSON_resulsaldo.
            ' Malformed JSON throws here and leaves lh, lam and frt untouched.
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            Dim objresulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Lhtml.Text)
            Dim item As New ListViewItem
            ' lh and lam are set before the check below, so a rejected reply still leaves its rc
            ' and rcm visible in them.
            lh.Text = objresulsaldo.rc
            lam.Text = objresulsaldo.rcm
            ' Only a reply whose rc equals this decoded constant gets a row and updates the
            ' balance labels; any other rc leaves frt, ghp and menuutama.lblsaldo unchanged.
            If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                ' The empty item joins frt before its subitems are added. Later additions still
                ' show because frt holds the same object, but an exception part way through leaves
                ' a partly filled row behind.
                frt.Items.Add(item)
                ' The row's own text stays empty, so this first Add fills the second column. Each
                ' later Add takes the next column, so reordering these calls shifts every value
                ' after it.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aGFyZ2FiZWxp"))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWthZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmMxNA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bm90b2tlbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                item.SubItems.Add(objresulsaldo.notoken)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aW5mbw=="))))
                item.SubItems.Add(objresulsaldo.denom)
                item.SubItems.Add(objresulsaldo.admin)
                item.SubItems.Add(objresulsaldo.jumlah)
                item.SubItems.Add(objresulsaldo.jamtrx)
                ' Only the local reference is dropped; the row stays in frt.
                item = Nothing
                ' The balance goes to ghp and is then copied to menuutama.lblsaldo, so both show
                ' the same text.
                ghp.Text = objresulsaldo.saldo
                menuutama.lblsaldo.Text = ghp.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as parsingsaldomodelmodern, but the first column repeats lh.Text and several
    ''' JObject keys are read twice, so their values fill two columns each.
    ''' </summary>
    Sub parsingsaldomodelrefisi()
        Try
            lvproduk.Select()
            lvproduk.Items(0).Selected = True
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            Dim objresulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Lhtml.Text)
            Dim item As New ListViewItem
            lh.Text = objresulsaldo.rc
            lam.Text = objresulsaldo.rcm
            If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                frt.Items.Add(item)
                item.SubItems.Add(lh.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bmFuaw=="))))
                ' lfe takes the token and larg copies it. The row gets larg.Text, so both labels
                ' end up holding this value.
                lfe.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg==")))
                larg.Text = lfe.Text
                item.SubItems.Add(larg.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmMxNA=="))))
                ' This Add and the next reuse the key literals of the two Adds right after
                ' larg.Text, so those two values appear again here.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y3BVc2ly"))))
                ' The same key is added twice, filling two adjacent columns with one value.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGtodA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGtodA=="))))
                item.SubItems.Add(objresulsaldo.notoken)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("aW5mbw=="))))
                item.SubItems.Add(objresulsaldo.denom)
                item.SubItems.Add(objresulsaldo.admin)
                item.SubItems.Add(objresulsaldo.jumlah)
                item.SubItems.Add(objresulsaldo.jamtrx)
                item = Nothing
                ghp.Text = objresulsaldo.saldo
                menuutama.lblsaldo.Text = ghp.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same flow again. Here the fourth column comes from the typed nama field, and one column
    ''' joins two tokens.
    ''' </summary>
    Sub parsingsaldomodelpra()
        Try
            lvproduk.Select()
            lvproduk.Items(0).Selected = True
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            Dim objresulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Lhtml.Text)
            Dim item As New ListViewItem
            lh.Text = objresulsaldo.rc
            lam.Text = objresulsaldo.rcm
            If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                frt.Items.Add(item)
                item.SubItems.Add(lh.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(objresulsaldo.nama)
                lfe.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg==")))
                larg.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("b3ZlcnJpZGU=")))
                ' Joins lfe and larg with a fixed decoded separator into one column, while each
                ' label keeps its own separate value.
                item.SubItems.Add(lfe.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")) + larg.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmMxNA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("Y3BVc2ly"))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGtodA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGtodA=="))))
                item.SubItems.Add(objresulsaldo.notoken)
                ' At this position parsingsaldomodelmodern and parsingsaldomodelrefisi use a
                ' different key literal, so this column holds a different value in this layout.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cnFuYW1h"))))
                item.SubItems.Add(objresulsaldo.denom)
                item.SubItems.Add(objresulsaldo.admin)
                item.SubItems.Add(objresulsaldo.jumlah)
                item.SubItems.Add(objresulsaldo.jamtrx)
                item = Nothing
                ghp.Text = objresulsaldo.saldo
                menuutama.lblsaldo.Text = ghp.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds one row from a reply read with JSON_resulplnpospaidrpi. It also fills lblbulan and
    ''' lblnominal and computes two amounts from lbllembar, the admin token and the nominal.
    ''' </summary>
    Sub parsingsaldomodelplnpasca()
        Dim lcp, lqu As Double
        Try
            lvproduk.Select()
            lvproduk.Items(0).Selected = True
            Dim lop, laa As Double
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            Dim objresulsaldo As JSON_resulplnpospaidrpi = JsonConvert.DeserializeObject(Of JSON_resulplnpospaidrpi)(Lhtml.Text)
            Dim item As New ListViewItem
            lh.Text = objresulsaldo.rc
            lam.Text = objresulsaldo.rcm
            If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                frt.Items.Add(item)
                item.SubItems.Add(objresulsaldo.rc)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(objresulsaldo.bulannya)
                lblbulan.Text = objresulsaldo.bulannya
                ' Appends a fixed decoded suffix to tarifdaya. The & operator turns tarifdaya into
                ' text whatever its type.
                larg.Text = objresulsaldo.tarifdaya & Encoding.UTF8.GetString(Convert.FromBase64String("L0FDL2s="))
                item.SubItems.Add(larg.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                item.SubItems.Add(objresulsaldo.stanmeter)
                item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                item.SubItems.Add(objresulsaldo.nominal)
                lblnominal.Text = objresulsaldo.nominal
                ' The assignment converts the token to Double. A missing or non-numeric value
                ' throws, which ends the method and leaves the row partly filled in frt.
                laa = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4=")))
                ' lbllembar's text is converted to Double and multiplied by the admin value. lop
                ' below then adds the nominal: lbllembar 2, admin 2500 and nominal 100000 give lcp
                ' 5000 and lop 105000.
                lcp = lbllembar.Text * laa
                ' lblnominal was just set from objresulsaldo.nominal, so lqu is that nominal
                ' converted to Double and throws if it is not numeric.
                lqu = lblnominal.Text
                lop = lcp + lqu
                ' The computed total becomes a column. lcp alone is added later as the row's last
                ' column.
                item.SubItems.Add(lop)
                item.SubItems.Add(objresulsaldo.jamtrx)
                lh.Text = objresulsaldo.rc
                lam.Text = objresulsaldo.rcm
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                item.SubItems.Add(lcp)
                item = Nothing
                ghp.Text = objresulsaldo.saldo
                menuutama.lblsaldo.Text = ghp.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same single-row flow for a layout where most columns are JObject lookups and several keys
    ''' repeat. info is taken from the typed field rather than by key.
    ''' </summary>
    Sub parsingsaldomodeltopup()
        Try
            lvproduk.Select()
            lvproduk.Items(0).Selected = True
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            Dim objresulsaldo As JSON_resulsaldo = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(Lhtml.Text)
            Dim item As New ListViewItem

            lh.Text = objresulsaldo.rc
            lam.Text = objresulsaldo.rcm

            If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                frt.Items.Add(item)

                item.SubItems.Add(lh.Text)
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(objresulsaldo.nama)
                lfe.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg==")))

                item.SubItems.Add(lfe.Text)
                ' This key literal appears three times in this row, so one value fills three
                ' columns.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bm90b2tlbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWthZA=="))))
                ' Repeats a key already used earlier in this row. The next Add repeats the key
                ' that filled lfe, so both values appear twice.
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cXVhbnRpdHk="))))

                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bm90b2tlbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bm90b2tlbg=="))))
                item.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
                item.SubItems.Add(objresulsaldo.notoken)
                item.SubItems.Add(objresulsaldo.info)
                item.SubItems.Add(objresulsaldo.denom)
                item.SubItems.Add(objresulsaldo.admin)
                item.SubItems.Add(objresulsaldo.jumlah)
                item.SubItems.Add(objresulsaldo.jamtrx)

                item = Nothing
                ghp.Text = objresulsaldo.saldo
                menuutama.lblsaldo.Text = ghp.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds one row per element of an array in the reply and combines each element's fields with
    ''' top-level keys and lbllembar. It uses no typed class and does not select lvproduk or write
    ''' ghp.
    ''' </summary>
    Sub parsingsaldomodelmultisaldo()
        Dim x As frmpulsa

        Dim loglastrcc2 As Integer
        Dim lsaldoawal, lhargabeli, lAdmin, lsetorfisik, lbarunominal As Double
        Try

            x = New frmpulsa

            loglastrcc2 = 0
            Dim obj1 As JObject = JObject.Parse(Lhtml.Text)
            ' The array is taken from a top-level key. If that key is missing, For Each over
            ' Nothing throws and no row is added. An element that is not a JSON object also throws
            ' once the loop reaches it.
            Dim P As JArray = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGlzdF9saXN0")))

            For Each objst As JObject In P
                ' rc is read from the top level, not from the element, so every pass gets the same
                ' value and either every element becomes a row or none does.
                lh.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                If lh.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MDA=")) Then
                    Dim nama As String = objst(Encoding.UTF8.GetString(Convert.FromBase64String("bmFtYQ==")))
                    Dim lsaldo As String = objst(Encoding.UTF8.GetString(Convert.FromBase64String("c2FsZG8=")))
                    Dim lopti As String = objst(Encoding.UTF8.GetString(Convert.FromBase64String("b3B0aQ==")))
                    Dim lop As String = objst(Encoding.UTF8.GetString(Convert.FromBase64String("bG9w")))
                    Dim lo As String = lop
                    ' Adding 0 keeps loglastrcc2 at 0, so each row's text is "0".
                    loglastrcc2 = loglastrcc2 + 0

                    ' Unlike the other methods, the row starts with text. Items.Add returns the
                    ' item, so the subitems below go into the row already in frt.
                    Dim item1 As ListViewItem = frt.Items.Add(loglastrcc2.ToString)

                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM="))))
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("YWRtaW4="))))
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBy"))))
                    item1.SubItems.Add(nama)
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bnBw"))))
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("dGFudWdhbg=="))))
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("a29kZXR1ZA=="))))
                    item1.SubItems.Add(lo)
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGF5YW5hbg=="))))
                    ' The element's string values are converted to Double. With saldo "10000",
                    ' opti "500" and lbllembar "250", lsetorfisik is 10500 and lbarunominal is
                    ' 10750. A non-numeric value throws, which leaves earlier rows and this
                    ' partial row in frt.
                    lsaldoawal = lsaldo
                    lhargabeli = lopti
                    lsetorfisik = lsaldoawal + lhargabeli
                    item1.SubItems.Add(lsetorfisik)
                    lAdmin = lbllembar.Text
                    lbarunominal = lsetorfisik + lAdmin
                    item1.SubItems.Add(lbarunominal)
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("bGtodA=="))))
                    ' lh and lam are both set from the same key literal read at the top of the
                    ' loop, so lam shows the same text as lh.
                    lh.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                    lam.Text = obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cmM=")))
                    item1.SubItems.Add(obj1.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("cXI="))))
                    ' lAdmin holds lbllembar's text converted to Double, so this column shows the
                    ' number in Double form.
                    item1.SubItems.Add(lAdmin)
                End If
            Next
            ' This method does not set ghp, so the label receives whatever ghp already held. It
            ' runs after the loop, also when the array is empty, but not after an exception.
            menuutama.lblsaldo.Text = ghp.Text
        Catch ex As Exception

        End Try
    End Sub

End Class

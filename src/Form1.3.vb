' Sends a chain of request strings through SendRequest from a Windows form and writes each reply
' back into form controls. Each request is built by joining fixed strings with control text, some
' including the des.dub result of dyx. The methods share state only through controls: a first
' reply goes into dyw, ReadResponseStatus is called, and then dyv or dyi decides whether a second
' request is sent, with its reply landing in dye. The deserial methods read JSON from dye into
' other controls, which later requests reuse, so they must run after dye is filled. Most methods
' catch and ignore every exception, so a failing step leaves later controls unchanged.
Imports System.Management
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Xml
Imports System.Net.Dns
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the first request from ecd and the des.dub result, then sends a second request only if
    ''' dyi matches a fixed string. The second reply goes into both dye and dyw, so the JSON readers
    ''' see it. Any exception ends the method silently, and dye then keeps its earlier content.
    ''' </summary>
    Public Sub cekstatuspulsapsypay()
        Try
            Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim datas As String = SendRequest(If(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & des.dub(dyx.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            dyw.Text = datas
            ' dyw is written before ReadResponseStatus runs, and dyi is tested only after it, so
            ' this order must be kept.
            ReadResponseStatus()
            If dyi.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ' Field layout is positional: each control's text follows its own fixed prefix, so
                ' reordering or inserting controls changes the request format.
                Dim sdata As String = SendRequest(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ejy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ejk.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebf.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eau.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                dye.Text = sdata
                ' This overwrites the first reply that ReadResponseStatus saw.
                dyw.Text = sdata
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends the same first request and status read as cekstatuspulsapsypay, but gates the second
    ''' request on dyv and adds the dzo to dzs controls. Its reply goes only to dye, so dyw keeps
    ''' the first reply. There is no Try block, so a failure in SendRequest, TripleDES or
    ''' ReadResponseStatus propagates to the caller.
    ''' </summary>
    Public Sub inqtokenpulsapsypay()

        Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("")))
        Dim datas As String = SendRequest(If(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & des.dub(dyx.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))))
        dyw.Text = datas
        ReadResponseStatus()
        If dyv.Text = Encoding.UTF8.GetString(Convert.FromBase64String("T04=")) Then
            ' dzd, dzq and dzs are filled by deserialjsonpulsapsypayinquiry, so that method must
            ' have parsed a reply first for these fields to carry data.
            Dim sdata As String = SendRequest(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ean.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eaq.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebf.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eau.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzm.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzp.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzk.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzd.Text.ToString & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzh.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzq.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzs.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
            dye.Text = sdata
        End If


    End Sub
    ''' <summary>
    ''' Sends a single request and stores its reply in dyw with no status check. Several inputs
    ''' (edh, edi, ejl, ejk) are filled by deserialjsonpulsapsypayparsing. After that method runs,
    ''' ejk, which appears twice here, holds the grouped form with separators, not the raw REF3.
    ''' </summary>
    Public Sub pulsapsypay_modif()
        Try
            Dim datas As String = SendRequest(If(Encoding.UTF8.GetString(Convert.FromBase64String("")) & edh.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ejk.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebf.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eau.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ejl.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzp.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edj.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ege.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ejk.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzq.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzs.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dzj.Text, Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            dyw.Text = datas
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when dyi already matches a fixed string. It does no status read of its own, so dyi
    ''' must have been set by an earlier step. The reply goes to dye.
    ''' </summary>
    Public Sub ceksaldobcapulsapsypay()
        Try

            If dyi.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                Dim s As String = SendRequest(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ekz.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyh.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & des.dub(dyx.Text) & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edo.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & elb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                dye.Text = s
                ' The text is reset and nine fixed entries are appended. Items is not cleared
                ' here, so calling the method twice leaves eighteen entries.
                ebh.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
                ebh.Items.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads six top-level paths from dye into edk, edi, edh, edm, edt and edu. A missing path
    ''' gives Nothing, which leaves that control empty. Invalid JSON throws in Parse before any
    ''' control changes. An object or array token makes the cast throw at that control, and earlier
    ''' assignments stay.
    ''' </summary>
    Public Sub deserialjsonpulsapsypayold()
        Try
            Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(dye.Text)
            edk.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edi.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edh.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edm.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edt.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edu.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps the same six paths into the same six controls, with the same failure behaviour.
    ''' Assignments happen in order, so a throw partway keeps the ones already made.
    ''' </summary>
    Public Sub deserialjsonpulsapsypay()
        Try
            Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(dye.Text)
            edk.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edi.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edh.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edm.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edt.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
            edu.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends the first request, reads its status, then branches on dyv. The first match checks the
    ''' amount and may send a second request. The second match resets controls and calls
    ''' cekstatuspulsapsypay. Any other value only resets controls and writes edm.
    ''' </summary>
    Public Sub inquiripulsapsypay()

        Try

            Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            Dim datas As String = SendRequest(If(Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & des.dub(dyx.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            dyw.Text = datas

            ReadResponseStatus()
            If dyv.Text = Encoding.UTF8.GetString(Convert.FromBase64String("T04=")) Then
                ' Both texts go through Format with the same style and then Val, which reads the
                ' leading number and gives 0 when there is none. If the formatted eau reads 15000
                ' and Label5 reads 10000, then 15000 > 10000 and this branch is taken.
                If Val(Format(eau.Text, Encoding.UTF8.GetString(Convert.FromBase64String("")))) > Val(Format(My.Forms.menuutama.Label5.Text, Encoding.UTF8.GetString(Convert.FromBase64String("")))) Then
                    eku.Visible = False
                    ekg.Visible = False
                    ekt.Visible = False
                    dxz.Enabled = True
                    edk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                    ' cekstatuspulsapsypay sends its own requests and may overwrite dye and dyw
                    ' before the message is posted.
                    cekstatuspulsapsypay()
                    'makað saldoð yetersiz ise yetersiz bakiye olsun 
                    Invoke(New MyDelegate1(AddressOf WriteText2), Encoding.UTF8.GetString(Convert.FromBase64String("")))
                    ' Leaving here skips the dyi check below, so no second request goes out when
                    ' the amount is too high.
                    Exit Sub
                End If

                ' The second request is sent only when dyi also matches; its reply fills both dye
                ' and dyw.
                If dyi.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    Dim sdata As String = SendRequest(Encoding.UTF8.GetString(Convert.FromBase64String("")) & edh.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyr.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edu.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & dyy.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & edi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebg.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebf.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & eau.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebc.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebb.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ebi.Text & Encoding.UTF8.GetString(Convert.FromBase64String("")) & ecd.Text & Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))
                    dye.Text = sdata
                    dyw.Text = sdata
                End If
            ElseIf dyv.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                edk.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
                ' This repeats the first request inside cekstatuspulsapsypay before edm is
                ' overwritten on the next line.
                cekstatuspulsapsypay()
                edm.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            Else
                ' Here only ekg and ekt are hidden; eku keeps its state, unlike the branch where
                ' the amount exceeds Label5.
                ekg.Visible = False
                ekt.Visible = False
                dxz.Enabled = True
                edm.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deserializes dye into JSON_resultpsypay and copies its properties into controls. KET goes to
    ''' both dyv and edm, so this also sets the value that inquiripulsapsypay branches on. Invalid
    ''' JSON throws before any control changes. A JSON null yields Nothing, so de.STATUS throws
    ''' after eke is set, and the exception is ignored.
    ''' </summary>
    Public Sub deserialjsonpulsapsypayparsing()
        Try
            Dim de As JSON_resultpsypay = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JSON_resultpsypay)(dye.Text)

            eke.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            edk.Text = de.STATUS
            edi.Text = de.NAMA_PELANGGAN
            edh.Text = de.IDPEL1
            ejl.Text = de.IDPEL2
            dyv.Text = de.KET
            edm.Text = de.KET
            edt.Text = de.REF1
            edu.Text = de.REF2
            ejk.Text = de.REF3
            dzd.Text = de.SUBSCRIBERSEGMENTATION
            ' REF3 is split into four-character groups and rejoined with a fixed separator. A
            ' 20-character value 12345678901234567890 gives 1234, 5678, 9012, 3456, 7890. Left and
            ' Mid tolerate short input, but Right always takes the last four. So ABCDEFGHIJ gives
            ' ABCD, EFGH, IJ, an empty D and GHIJ, repeating characters. An empty REF3 leaves only
            ' separators.
            Dim A As String = Strings.Left(ejk.Text, 4)
            Dim B As String = Mid(ejk.Text, 5, 4)
            Dim C As String = Mid(ejk.Text, 9, 4)
            Dim D As String = Mid(ejk.Text, 13, 4)
            Dim E As String = Strings.Right(ejk.Text, 4)
            ejk.Text = A & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & B & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & C & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & D & Encoding.UTF8.GetString(Convert.FromBase64String("LQ==")) & E

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads four values, each two SelectToken steps deep, from dye into dzd, ejn, dzq and dzs;
    ''' dzd, dzq and dzs feed later requests. There is no Try block, so invalid JSON raises an
    ''' exception to the caller. So does a missing outer path, which makes the second SelectToken
    ''' run on Nothing, and controls already written keep their new values.
    ''' </summary>
    Public Sub deserialjsonpulsapsypayinquiry()


        Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(dye.Text)
        dzd.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

        ejn.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)

        dzq.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)
        dzs.Text = CType(json.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))).SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))), String)


    End Sub
End Class 'form

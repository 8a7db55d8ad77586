' Stand-in for the payment counter's HTTP server: sign-in, balance, inquiry, payment, report, OTP.
' A plain billing/sign-in service for running the program on this machine; no real tariffs.
'   mono server.exe PORT [DATAFILE]
' listens on http://127.0.0.1:PORT/. DATAFILE (default: data.json beside server.exe) holds the
' TripleDES keys the program uses, the accounts and the customers; balances, changed passwords and
' payments are written back to it. Every request line is logged to stdout and to server.log beside
' DATAFILE. Answers are computed from the request and the data; every JSON value is a string.
'
' Requests ({base} = http://127.0.0.1:PORT/; "sealed" = TripleDES-encrypted with one of the data
' file's keys as the program does, e.g. New TripleDES("9"); plain is accepted too):
'   GET {base}login?user=U&pass=P          sign-in (P sealed). Answer {rc, rcm, message, pesan, user,
'       nama, idreseller, saldo, tanggalserver, tanggal, jam, runningtext, token, admin, tls, sw,
'       swtrf, swbpjs, swtelkom, swnona, swtoken, pilihadmin}
'   GET {base}password?user=U&old=P&new=N   change password (P, N sealed or plain). Answer {rc, rcm, ...}
'   GET {base}saldo?user=U&pass=P           balance. Answer {rc, rcm, saldo, admin, sw, tanggalserver}
'   GET {base}laporan?user=U&pass=P[&kind=K] report: a JSON array of the user's payments {tanggal,
'       jam, user, idpel, kind, produk, nama, nominal, admin, total, ref, token, saldo, status}; the
'       array is sealed with the key the password came under (plain if it came plain).
'   GET {host}/indosat/gw_forward.php?user=U&pass=P&request=R   OTP (frmotpweb): plain text, six
'       digits derived from user and time (a new code every "otpseconds"); "GAGAL ..." when refused.
'   Transactions: GET {base} followed by values run together (the forms' request code; separators
'   that are hidden literals arrive as nothing) or with named values (&member=..&trx=..&pin=..
'   &idpel=..&nomor=..&harga=..), with or without a Basic auth header. The server takes
'     user:     the Basic auth user, else user=/key=, else the longest account user id in the URL;
'     customer: nomor=/idpel= if it names one, else the longest customer number (idpel) in the URL;
'     report:   no customer, and the user's password sealed with "reportkey" in the URL (laporan):
'               the payments between the dd-MM-yyyy dates in the URL (all when none), each as its
'               total alone, sealed: laporan's lists read every column with a hidden (empty) key,
'               which selects the element itself;
'     payment:  the path word pay/bayar, or trx=/harga=, or a ref an inquiry gave, or the bill or
'               bill + admin fee in the URL (the forms' pay loops send them; not for a prepaid customer
'               when the account's token comes without a PIN: Form1's prepaid inquiry); otherwise inquiry.
'   A payment needs the password/PIN: pin=/pass=, the Basic auth password, or (run together) the
'   password plain or sealed in the URL. {base}inquiry?user=U&idpel=C and {base}pay?user=U&pin=P&idpel=C
'   are the same requests with names, except that the named inquiry answers a found bill with rc, rcx
'   and rc1 "1" (Frmtrx1's inquiry readers test for "1"; its payment readers, like the others, for "00").
'   Run together with no customer, a M/d/yyyy date and the sealed password (Frmtrx1's history request) is
'   answered with the user's payments, plain, as laporan?user= is.
'   Run together, the user id and its password (plain, sealed with a data key or with the empty key)
'   and nothing else are a sign-in check (Form1 makes one before each request): answer {rc, rcm, pesan,
'   aktive "ON", namareseller, saldo, admin, sw, tanggal2, jam}; the user's next request within a minute
'   then needs no PIN (Form1's requests after the check carry none).
'   An inquiry that also holds a period (yyyyMM, six digits) is answered as the list readers parse it
'   (Form1.LoadTransactions): [{TransactionId (the ref), ProductCode, CustNo, CustName, NominalValue}].
'   Inquiry/payment answer (the JSON_* classes' members): {rc, rcx, rc1, rcm, pesan, message, saldo,
'   tanggalserver, sw, idpel, nama, namapel, namatv, alamat, produk, namaproduk, kodeproduk, nominal,
'   denom, admin, adminca, nominaladmin, jumlah (1, the count the readers
'   multiply the admin fee by), totalnominal, bulan, periode, bulannya, bulantagihan,
'   jumlahbulan, daya, tarifdaya, tarif, standawal, standakhir, stanmeter, pemakaian, ref, ref1, ref2,
'   ref3, ref_id, ref_id2, refnumber, refnumber1, refca, refnum, trxid, jamtrx, tgl_trx, nama_trx,
'   token, notoken, rptoken, info, reserve1, reserve6, status, ket, msn, idpel1, idpel2,
'   nama_pelanggan, success}. Postpaid bills (kinds not in "prepaid") are paid once; prepaid kinds
'   get a fresh 20-digit token with each payment. An inquiry (without a period) is answered with this one object, not
'   with the JSON array some list readers parse (their keys are hidden literals).
' rc: 00 done; 05 unknown user or request; 14 unknown customer; 51 balance too low; 55 wrong
' password/PIN; 88 bill already paid. Every refusal carries its message in rcm/pesan/message.
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json

Module Server
    Private data As JObject
    Private dataPath, logPath As String
    Private ReadOnly pending As New Dictionary(Of String, String) ' ref from an inquiry -> idpel
    Private ReadOnly checkedIn As New Dictionary(Of String, DateTime) ' user -> time of its sign-in check
    Private counter As Integer
    Private ReadOnly inv As CultureInfo = CultureInfo.InvariantCulture

    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "8123")
        dataPath = Path.GetFullPath(If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.json")))
        logPath = Path.Combine(Path.GetDirectoryName(dataPath), "server.log")
        data = JObject.Parse(File.ReadAllText(dataPath))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Log("listening on http://127.0.0.1:" & port & "/, data " & dataPath)
        Do
            Dim ctx = listener.GetContext()
            Dim body As String
            Try
                body = Answer(ctx.Request)
            Catch ex As Exception
                body = Fail("05", "Kesalahan server: " & ex.Message).ToString(Formatting.None)
            End Try
            Log("  -> " & body)
            Dim bytes = Encoding.UTF8.GetBytes(body)
            ctx.Response.ContentType = If(body.StartsWith("{") OrElse body.StartsWith("["), "application/json", "text/plain") & "; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Sub Log(line As String)
        line = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", inv) & " " & line
        Console.WriteLine(line)
        File.AppendAllText(logPath, line & Environment.NewLine)
    End Sub

    Function Answer(req As HttpListenerRequest) As String
        Dim raw = req.RawUrl
        Dim text = Uri.UnescapeDataString(raw)
        Dim basicUser = "", basicPass = ""
        Dim auth = req.Headers("Authorization")
        If auth IsNot Nothing AndAlso auth.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
            Try
                Dim pair = Encoding.ASCII.GetString(Convert.FromBase64String(auth.Substring(6).Trim()))
                Dim colon = pair.IndexOf(":"c)
                basicUser = If(colon < 0, pair, pair.Substring(0, colon))
                basicPass = If(colon < 0, "", pair.Substring(colon + 1))
            Catch ex As FormatException
            End Try
        End If
        Log(req.HttpMethod & " " & raw & If(auth Is Nothing, "", " [Authorization user '" & basicUser & "']"))

        Dim p As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(raw, "[?&]([A-Za-z_]+)=([^&]*)")
            p(m.Groups(1).Value) = Uri.UnescapeDataString(m.Groups(2).Value).Trim()
        Next
        Dim word = Regex.Match(raw, "^/*([^/?&]*)").Groups(1).Value.ToLowerInvariant()
        If raw.Contains("gw_forward") Then Return Otp(p)

        Dim acc = Account(basicUser)
        If acc Is Nothing Then acc = Account(Param(p, "user"))
        If acc Is Nothing Then acc = Account(Param(p, "key"))
        If acc Is Nothing AndAlso word <> "login" Then
            Dim up = text.ToUpperInvariant()
            acc = Longest(data("accounts"), "user", Function(id) up.Contains(id.ToUpperInvariant()))
        End If
        If acc Is Nothing Then Return Fail("05", "User tidak dikenal").ToString(Formatting.None)
        Dim given = If(basicPass <> "", basicPass, If(p.ContainsKey("pin"), p("pin"), Param(p, "pass")))
        Dim checkedAt As DateTime
        Dim justChecked = checkedIn.TryGetValue(S(acc("user")), checkedAt) AndAlso checkedIn.Remove(S(acc("user"))) AndAlso (DateTime.Now - checkedAt).TotalSeconds < 60

        Select Case word
            Case "login" : Return Login(acc, given).ToString(Formatting.None)
            Case "password" : Return ChangePassword(acc, Param(p, "old"), Param(p, "new")).ToString(Formatting.None)
            Case "saldo"
                If SecretKey(acc, given) Is Nothing Then Return Fail("55", "Password salah").ToString(Formatting.None)
                Return J(acc, "rc", "00", "rcx", "00", "rcm", "Saldo", "pesan", "Saldo", "saldo", S(acc("saldo")), "admin", S(acc("admin")), "sw", S(acc("sw"))).ToString(Formatting.None)
            Case "laporan", "report"
                Return Report(acc, If(given <> "", SecretKey(acc, given), SecretIn(acc, text)), Param(p, "kind"))
        End Select

        Dim cust = Customer(Param(p, "nomor"))
        If cust Is Nothing Then cust = Customer(Param(p, "idpel"))
        If cust Is Nothing Then cust = Longest(data("customers"), "idpel", Function(id) text.Contains(id))
        If cust Is Nothing Then
            Dim reportKey = S(data("reportkey"))
            If reportKey <> "" AndAlso text.Contains(Seal(reportKey, S(acc("password")))) Then Return Report(acc, reportKey, "", text)
            If SignInCheck(acc, text) Then
                checkedIn(S(acc("user"))) = DateTime.Now
                Return J(acc, "rc", "00", "rcx", "00", "rcm", "Login berhasil", "pesan", "Login berhasil", "aktive", "ON", "namareseller", S(acc("nama")),
                         "admin", S(acc("admin")), "sw", S(acc("sw")), "tanggal2", DateTime.Now.ToString("dd-MM-yyyy", inv), "jam", DateTime.Now.ToString("HH:mm:ss", inv)).ToString(Formatting.None)
            End If
            ' Frmtrx1's history request: the picker's short date (M/d/yyyy) and the sealed password, run together.
            If Regex.IsMatch(text, "(?<!\d)\d{1,2}/\d{1,2}/\d{4}(?!\d)") AndAlso SecretIn(acc, text) IsNot Nothing Then Return Report(acc, "", "")
            Return Fail("14", "Nomor pelanggan tidak dikenal", acc).ToString(Formatting.None)
        End If

        Dim idpel = S(cust("idpel"))
        Dim rest = Regex.Replace(text.Replace(idpel, " "), Regex.Escape(S(acc("user"))), " ", RegexOptions.IgnoreCase)
        Dim ref = pending.Keys.FirstOrDefault(Function(r) pending(r) = idpel AndAlso rest.Contains(r))
        ' Form1's prepaid inquiry names the nominal it asks about with the session token and no PIN (its payment names the ref).
        Dim asks = Prepaid(cust) AndAlso S(acc("token")) <> "" AndAlso text.Contains(S(acc("token"))) AndAlso given = "" AndAlso SecretIn(acc, text) Is Nothing
        Dim isPay = word = "pay" OrElse word = "bayar" OrElse p.ContainsKey("trx") OrElse p.ContainsKey("harga") OrElse ref IsNot Nothing OrElse
            (Not asks AndAlso (rest.Contains(S(cust("tagihan"))) OrElse rest.Contains(Total(cust).ToString(inv))))
        If Not isPay AndAlso Regex.IsMatch(rest, "(?<!\d)20\d\d(0[1-9]|1[0-2])(?!\d)") Then Return Bills(acc, cust)
        If Not isPay AndAlso word = "inquiry" Then
            ' The named inquiry (Frmtrx1's worker): its readers take rc "1" for a found bill.
            Dim found = Inquiry(acc, cust)
            If S(found("rc")) = "00" Then found("rc") = "1" : found("rcx") = "1" : found("rc1") = "1"
            Return found.ToString(Formatting.None)
        End If
        If Not isPay Then Return Inquiry(acc, cust).ToString(Formatting.None)

        Dim pinOk = If(given <> "", SecretKey(acc, given) IsNot Nothing, SecretIn(acc, text) IsNot Nothing OrElse justChecked)
        If Not pinOk Then Return Fail("55", "PIN salah").ToString(Formatting.None)
        Return Pay(acc, cust, ref).ToString(Formatting.None)
    End Function

    Function Login(acc As JObject, pass As String) As JObject
        If SecretKey(acc, pass) Is Nothing Then Return Fail("55", "Password salah")
        Dim now = DateTime.Now
        Dim o = J(acc, "rc", "00", "rcx", "00", "rcm", "Login berhasil", "message", "Login berhasil", "pesan", "Login berhasil",
                  "tanggal", now.ToString("dd-MM-yyyy", inv), "jam", now.ToString("HH:mm:ss", inv))
        For Each key In {"user", "nama", "idreseller", "saldo", "runningtext", "token", "admin", "tls", "sw", "swtrf", "swbpjs", "swtelkom", "swnona", "swtoken", "pilihadmin"}
            o(key) = S(acc(key))
        Next
        Return o
    End Function

    Function ChangePassword(acc As JObject, old As String, pw As String) As JObject
        Dim key = SecretKey(acc, old)
        If key Is Nothing Then Return Fail("55", "Password lama salah")
        If key <> "" Then pw = If(Open(key, pw), pw)
        If pw = "" Then Return Fail("05", "Password baru kosong", acc)
        acc("password") = pw
        Save()
        Return J(acc, "rc", "00", "rcx", "00", "rcm", "Password berhasil diganti", "message", "Password berhasil diganti", "pesan", "Password berhasil diganti")
    End Function

    Function Inquiry(acc As JObject, cust As JObject) As JObject
        If Paid(cust) Then Return Fail("88", "Tagihan sudah terbayar", acc)
        counter += 1
        Dim ref = "RF" & DateTime.Now.ToString("yyMMddHHmmss", inv) & counter.ToString("D4", inv)
        pending(ref) = S(cust("idpel"))
        Return Result(acc, cust, ref, "", "Inquiry berhasil")
    End Function

    Function Pay(acc As JObject, cust As JObject, ref As String) As JObject
        If Paid(cust) Then Return Fail("88", "Tagihan sudah terbayar", acc)
        Dim saldo = Decimal.Parse(S(acc("saldo")), inv)
        If saldo < Total(cust) Then Return Fail("51", "Saldo tidak cukup", acc)
        If ref Is Nothing Then ref = pending.Keys.FirstOrDefault(Function(r) pending(r) = S(cust("idpel")))
        If ref Is Nothing Then
            counter += 1
            ref = "RF" & DateTime.Now.ToString("yyMMddHHmmss", inv) & counter.ToString("D4", inv)
        End If
        pending.Remove(ref)
        acc("saldo") = (saldo - Total(cust)).ToString(inv)
        Dim token = ""
        If Prepaid(cust) Then
            Dim h = SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes(S(cust("idpel")) & ref))
            token = String.Join("-", Enumerable.Range(0, 5).Select(Function(i) (BitConverter.ToUInt32(h, i * 4) Mod 10000UI).ToString("D4", inv)))
        End If
        Dim now = DateTime.Now
        CType(data("payments"), JArray).Add(New JObject From {
            {"tanggal", now.ToString("dd-MM-yyyy", inv)}, {"jam", now.ToString("HH:mm:ss", inv)}, {"user", S(acc("user"))},
            {"idpel", S(cust("idpel"))}, {"kind", S(cust("kind"))}, {"produk", S(cust("produk"))}, {"nama", S(cust("nama"))},
            {"nominal", S(cust("tagihan"))}, {"admin", S(cust("admin"))}, {"total", Total(cust).ToString(inv)}, {"ref", ref},
            {"token", token}, {"saldo", S(acc("saldo"))}, {"status", "SUKSES"}})
        Save()
        Return Result(acc, cust, ref, token, "Pembayaran berhasil")
    End Function

    ' The customer's open bill as the list readers parse it: an array of {TransactionId (the inquiry's ref),
    ' ProductCode, CustNo, CustName, NominalValue (bill and admin fee)}; a refusal stays one object.
    Function Bills(acc As JObject, cust As JObject) As String
        Dim o = Inquiry(acc, cust)
        If S(o("rc")) <> "00" Then Return o.ToString(Formatting.None)
        Return New JArray(New JObject From {{"TransactionId", o("ref")}, {"ProductCode", o("kodeproduk")}, {"CustNo", o("idpel")},
                                            {"CustName", o("nama")}, {"NominalValue", o("totalnominal")}}).ToString(Formatting.None)
    End Function

    ' A sign-in check: the URL holds the user id and its password (plain, or sealed with a data key or the
    ' empty key) and nothing else.
    Function SignInCheck(acc As JObject, text As String) As Boolean
        Dim pw = S(acc("password"))
        Dim left = text
        For Each key In data("keys").Select(Function(k) S(k)).Concat({""})
            left = left.Replace(Seal(key, pw), "")
        Next
        If left = text AndAlso Not text.Contains(pw) Then Return False
        left = Regex.Replace(left.Replace(pw, ""), Regex.Escape(S(acc("user"))), "", RegexOptions.IgnoreCase)
        Return left.Trim("/"c, " "c) = ""
    End Function

    ' The user's payments (of one kind when kind= names it).
    Function Report(acc As JObject, key As String, kind As String, Optional runTogether As String = Nothing) As String
        If key Is Nothing Then Return Fail("55", "Password salah").ToString(Formatting.None)
        Dim rows As New JArray(data("payments").Where(Function(x) S(x("user")) = S(acc("user")) AndAlso (kind = "" OrElse S(x("kind")) = kind)))
        If runTogether IsNot Nothing Then
            Dim day = Function(d As String) DateTime.ParseExact(d, "dd-MM-yyyy", inv)
            Dim days = Regex.Matches(runTogether, "\d{2}-\d{2}-\d{4}").Cast(Of Match)().Select(Function(m) day(m.Value)).ToList()
            rows = New JArray(rows.Where(Function(x) days.Count = 0 OrElse (day(S(x("tanggal"))) >= days.Min() AndAlso day(S(x("tanggal"))) <= days.Max())).Select(Function(x) x("total")))
        End If
        Dim body = rows.ToString(Formatting.None)
        Return If(key = "", body, Seal(key, body))
    End Function

    Function Otp(p As Dictionary(Of String, String)) As String
        Dim acc = Account(Param(p, "user"))
        If acc Is Nothing Then Return "GAGAL User tidak dikenal"
        If SecretKey(acc, Param(p, "pass")) Is Nothing Then Return "GAGAL Password salah"
        Dim slot = CLng(Math.Floor((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds / CDbl(S(data("otpseconds")))))
        Dim h = New HMACSHA1(Encoding.UTF8.GetBytes(S(acc("password")))).ComputeHash(Encoding.UTF8.GetBytes(S(acc("user")) & ":" & slot.ToString(inv)))
        Return (BitConverter.ToUInt32(h, 0) Mod 1000000UI).ToString("D6", inv)
    End Function

    Function Result(acc As JObject, cust As JObject, ref As String, token As String, msg As String) As JObject
        Dim now = DateTime.Now
        Dim nominal = S(cust("tagihan")), admin = S(cust("admin")), sum = Total(cust).ToString(inv)
        Dim awal = S(cust("standawal")), akhir = S(cust("standakhir"))
        Dim pakai = If(awal <> "" AndAlso akhir <> "", (Decimal.Parse(akhir, inv) - Decimal.Parse(awal, inv)).ToString(inv), "")
        Return J(acc, "rc", "00", "rcx", "00", "rc1", "00", "rcm", msg, "pesan", msg, "message", msg, "msn", msg, "ket", msg, "info", msg,
                 "status", "SUKSES", "success", "true", "sw", S(acc("sw")),
                 "idpel", S(cust("idpel")), "idpel1", S(cust("idpel")), "idpel2", S(cust("idpel")), "nama", S(cust("nama")),
                 "namapel", S(cust("nama")), "namatv", S(cust("nama")), "nama_pelanggan", S(cust("nama")), "alamat", S(cust("alamat")),
                 "produk", S(cust("produk")), "namaproduk", S(cust("produk")), "nama_trx", S(cust("produk")), "kodeproduk", S(cust("kind")),
                 "nominal", nominal, "denom", nominal, "rptoken", nominal, "admin", admin, "adminca", admin, "nominaladmin", admin,
                 "jumlah", "1", "totalnominal", sum, "bulan", S(cust("bulan")), "periode", S(cust("bulan")),
                 "bulannya", S(cust("bulan")), "bulantagihan", S(cust("bulan")), "jumlahbulan", "1",
                 "daya", S(cust("daya")), "tarifdaya", S(cust("daya")), "tarif", S(cust("daya")),
                 "standawal", awal, "standakhir", akhir, "stanmeter", If(awal <> "", awal & "-" & akhir, ""), "pemakaian", pakai,
                 "ref", ref, "ref1", ref, "ref2", ref, "ref3", ref, "ref_id", ref, "ref_id2", ref, "refnumber", ref, "refnumber1", ref,
                 "refca", ref, "refnum", ref, "trxid", ref, "reserve1", ref, "reserve6", "",
                 "jamtrx", now.ToString("HH:mm:ss", inv), "tgl_trx", now.ToString("dd-MM-yyyy", inv), "token", token, "notoken", token)
    End Function

    Function Fail(rc As String, msg As String, Optional acc As JObject = Nothing) As JObject
        Return J(acc, "rc", rc, "rcx", rc, "rc1", rc, "rcm", msg, "pesan", msg, "message", msg, "status", "GAGAL")
    End Function

    ' A JSON answer from name/value pairs, with the account's balance and the server's time.
    Function J(acc As JObject, ParamArray pairs() As String) As JObject
        Dim o As New JObject()
        For i = 0 To pairs.Length - 2 Step 2
            o(pairs(i)) = pairs(i + 1)
        Next
        If acc IsNot Nothing Then o("saldo") = S(acc("saldo"))
        o("tanggalserver") = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", inv)
        Return o
    End Function

    Function S(t As JToken) As String
        Return If(t Is Nothing, "", CStr(t))
    End Function

    Function Param(p As Dictionary(Of String, String), name As String) As String
        Return If(p.ContainsKey(name), p(name), "")
    End Function

    Function Account(id As String) As JObject
        If id = "" Then Return Nothing
        Return data("accounts").FirstOrDefault(Function(a) String.Equals(S(a("user")), id, StringComparison.OrdinalIgnoreCase))
    End Function

    Function Customer(idpel As String) As JObject
        If idpel = "" Then Return Nothing
        Return data("customers").FirstOrDefault(Function(c) S(c("idpel")) = idpel)
    End Function

    Function Longest(items As JToken, key As String, found As Func(Of String, Boolean)) As JObject
        Return items.Where(Function(x) S(x(key)) <> "" AndAlso found(S(x(key)))).OrderByDescending(Function(x) S(x(key)).Length).FirstOrDefault()
    End Function

    Function Total(cust As JObject) As Decimal
        Return Decimal.Parse(S(cust("tagihan")), inv) + Decimal.Parse(S(cust("admin")), inv)
    End Function

    Function Prepaid(cust As JObject) As Boolean
        Return data("prepaid").Any(Function(k) S(k) = S(cust("kind")))
    End Function

    Function Paid(cust As JObject) As Boolean
        Return Not Prepaid(cust) AndAlso data("payments").Any(Function(x) S(x("idpel")) = S(cust("idpel")))
    End Function

    ' The key the given password/PIN came under: "" plain, a key when sealed, Nothing when it is not the account's.
    Function SecretKey(acc As JObject, given As String) As String
        Dim pw = S(acc("password"))
        If given = "" Then Return Nothing
        If given = pw Then Return ""
        Return data("keys").Select(Function(k) S(k)).FirstOrDefault(Function(k) given = Seal(k, pw) OrElse Open(k, given) = pw)
    End Function

    ' The same for values run together: is the password in the text, sealed or plain?
    Function SecretIn(acc As JObject, text As String) As String
        Dim pw = S(acc("password"))
        Dim key = data("keys").Select(Function(k) S(k)).FirstOrDefault(Function(k) text.Contains(Seal(k, pw)))
        If key Is Nothing AndAlso text.Contains(pw) Then Return ""
        Return key
    End Function

    Function Seal(key As String, text As String) As String
        Return New TripleDES(key).Encrypt(text)
    End Function

    Function Open(key As String, text As String) As String
        Try
            Return New TripleDES(key).Decrypt(text)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Sub Save()
        File.WriteAllText(dataPath, data.ToString(Formatting.Indented))
    End Sub
End Module

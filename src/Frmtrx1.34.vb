Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text
Partial Public Class Frmtrx1
    Inherits Form

    Public Sub TampilkanTransaksiPlnToken()
        Dim hargaDasar As Double
        Dim biaya As Double
        Dim hargaBeli As Double
        Dim selisih As Double
        Dim rasio As Double
        Dim potongan As Double
        Dim Apr_JSON As JSON_cekplnpospsy
        '1 jSON1 
        Dim obj As JObject = JObject.Parse(fgq.Text)
        Apr_JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = Apr_JSON.rc
        fhd.Text = Apr_JSON.rcm

        '1. tampilkan data transaksi
        Dim item As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fnh.Text = Apr_JSON.admin
            My.Forms.menuutama.lblsaldo.Text = Apr_JSON.saldo
            My.Forms.menuutama.tooltglserver2.Text = Apr_JSON.tanggalserver

            item.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(item)
            'menampilkan jumlah baris pada listview
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))) 'msisdn
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nomor meter/tujuan
            fiz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'harga biaya admin PLN
            fmi.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'harga dasar pra-bayar
            selisih = CDbl(fiz.Text) - CDbl(fmi.Text)
            item.SubItems.Add(FormatCurrency(selisih))

            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' biaya admin agen PLN
            hargaDasar = CDbl(fmi.Text)
            hargaBeli = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String(""))) ' harga beli item produk
            rasio = hargaDasar / hargaBeli
            potongan = CDbl(fnh.Text) * rasio
            biaya = selisih
            item.SubItems.Add(FormatCurrency(potongan)) ' dalam Rupiah
            item.SubItems.Add(FormatCurrency(potongan + biaya)) 'dalam Rupiah
            item.SubItems.Add(CStr(fiz.Text)) '7. harga jual biaya admin PLN
            item.SubItems.Add(CStr(potongan)) ' 8. potong harga ke agen
            item.SubItems.Add(CStr(potongan + biaya)) ' 9. sisa saldo
            fjd.Text = CStr(potongan + biaya)  ' digunakan untuk cek sisa deposit
            fmx.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'tanggal transaksi
            fmo.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   'nama pelanggan
            fmz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  '4300 bulan bayar
            fna.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   'tarif dan daya listrik
            fnb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'stand meter
            fnc.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))    'nominal token listrik
            fnd.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   'nomor token listrik
            fne.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))   'nomor referensi jual-harga nominal token
            flv.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))    'rcserial transaksi
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))) 'nomor referensi claim PLN SMS
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fmx.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Format(Val(fnb.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) + Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) + fmo.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Format(Val(fnc.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) + Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) + fmz.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Format(Val(fnd.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) + Encoding.UTF8.GetString(Convert.FromBase64String("Iw==")) + fna.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + Format(Val(fne.Text), Encoding.UTF8.GetString(Convert.FromBase64String(""))) + Encoding.UTF8.GetString(Convert.FromBase64String("")) + rasio.ToString() + Encoding.UTF8.GetString(Convert.FromBase64String("")))     '14. detail tagihan berupa admin-pokok-denda
            item.SubItems.Add(ffa.Text) 'No.referensi beli dengan produk 210027-origin jam server
            item.SubItems.Add(fly.Text)                      'rcserial 210027
            item.SubItems.Add(rasio.ToString()) ' menambahkan harga modal!!! tinyint agent

            item = Nothing
            'tampilkan jumlah transaksi 
            fig.Text = Apr_JSON.saldo
            My.Forms.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
    Public Sub TampilkanTransaksiPlnAdminCa()
        Dim hargaDasar As Double
        Dim biaya As Double
        Dim hargaBeli As Double
        Dim selisih As Double
        Dim rasio As Double
        Dim potongan As Double
        Dim Apr_JSON As JSON_cekplnpospsy
        '1 jSON1 
        Dim obj As JObject = JObject.Parse(fgq.Text)
        Apr_JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = Apr_JSON.rc
        fhd.Text = Apr_JSON.rcm

        '1. tampilkan data transaksi
        Dim item As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fnh.Text = Apr_JSON.adminca
            My.Forms.menuutama.lblsaldo.Text = Apr_JSON.saldo
            My.Forms.menuutama.tooltglserver2.Text = Apr_JSON.tanggalserver

            item.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(item)
            'menampilkan jumlah baris pada listview
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))) 'msisdn
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nomor meter/tujuan
            fiz.Text = Apr_JSON.nominal 'harga biaya admin PLN
            fmi.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'harga-nominal-token-listrik / rupiah
            selisih = CDbl(fiz.Text)
            item.SubItems.Add(FormatCurrency(selisih))
            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' biaya admin agen PLN
            hargaDasar = CDbl(Apr_JSON.admin)
            hargaBeli = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String(""))) ' harga beli item produk
            rasio = hargaDasar / hargaBeli
            potongan = CDbl(fnh.Text) * rasio
            biaya = selisih
            item.SubItems.Add(FormatCurrency(potongan)) ' dalam Rupiah
            item.SubItems.Add(FormatCurrency(potongan + biaya)) 'dalam Rupiah
            item.SubItems.Add(CStr(fiz.Text)) '7. harga jual biaya admin PLN
            item.SubItems.Add(CStr(potongan)) ' 8. potong harga ke agen
            item.SubItems.Add(CStr(potongan + biaya)) ' 9. sisa saldo
            fjd.Text = CStr(potongan + biaya)  ' digunakan untuk cek sisa deposit
            fmx.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))  'tanggal transaksi
            fmo.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'nama pelanggan
            fmz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  '4300 bulan bayar
            fna.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'tarif dan daya listrik
            fnb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'stand meter
            fnc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'nominal token listrik
            fnd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'nomor token listrik
            fne.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'nomor referensi jual-harga nominal token
            flv.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))     'rcserial transaksi
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))) 'nomor referensi claim PLN SMS
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fmx.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA=="))) '14. detail tagihan berupa admin-pokok-denda
            item.SubItems.Add(ffa.Text)                      'No.referensi beli dengan produk 210027-origin jam server
            item.SubItems.Add(fly.Text)                      'rcserial 210027
            item.SubItems.Add(rasio.ToString()) ' menambahkan harga modal!!! tinyint agent

            item = Nothing
            'tampilkan jumlah transaksi 
            fig.Text = Apr_JSON.saldo
            My.Forms.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
    Public Sub TampilkanTransaksiPlnIdPel()
        Dim hargaDasar As Double
        Dim biaya As Double
        Dim hargaBeli As Double
        Dim selisih As Double
        Dim rasio As Double
        Dim potongan As Double
        Dim Apr_JSON As JSON_cekplnpospsy
        '1 jSON1 
        Dim obj As JObject = JObject.Parse(fgq.Text)
        Apr_JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = Apr_JSON.rc
        fhd.Text = Apr_JSON.rcm

        '1. tampilkan data transaksi
        Dim item As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fnh.Text = Apr_JSON.adminca
            My.Forms.menuutama.lblsaldo.Text = Apr_JSON.saldo
            My.Forms.menuutama.tooltglserver2.Text = Apr_JSON.tanggalserver

            item.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(item)
            'menampilkan jumlah baris pada listview
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(Apr_JSON.idpel) 'msisdn
            TextBox11.Text = Apr_JSON.idpel 'nomor meter/tujuan
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nominal listrik
            fiz.Text = Apr_JSON.nominal 'harga biaya admin PLN
            fmi.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'harga-nominal-token-listrik / rupiah
            selisih = CDbl(fiz.Text)
            item.SubItems.Add(FormatCurrency(selisih))

            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' biaya admin agen PLN
            hargaDasar = CDbl(Apr_JSON.admin)
            hargaBeli = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String(""))) ' harga beli item produk
            rasio = CDbl(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            potongan = CDbl(fnh.Text) * rasio
            biaya = selisih
            item.SubItems.Add(FormatCurrency(potongan)) ' dalam Rupiah
            item.SubItems.Add(FormatCurrency(potongan + biaya)) 'dalam Rupiah
            item.SubItems.Add(CStr(fiz.Text)) '7. harga jual biaya admin PLN
            item.SubItems.Add(CStr(potongan)) ' 8. potong harga ke agen
            item.SubItems.Add(CStr(potongan + biaya)) ' 9. sisa saldo
            fjd.Text = CStr(potongan + biaya)  ' digunakan untuk cek sisa deposit
            fmx.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'tanggal transaksi
            fmo.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'nama pelanggan
            fmz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  '4300 bulan bayar
            fna.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'tarif dan daya listrik
            fnb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))  'stand meter
            fnc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))    'nominal token listrik
            fnd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))   'nomor token listrik
            fne.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) 'nomor referensi jual-harga nominal token
            flv.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))     'rcserial transaksi
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nomor referensi claim PLN SMS
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fjb.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))   '14. detail tagihan berupa admin-pokok-denda
            item.SubItems.Add(ffa.Text)                      'No.referensi beli dengan produk 210027-origin jam server
            item.SubItems.Add(fly.Text)                      'rcserial 210027
            item.SubItems.Add(rasio.ToString()) ' menambahkan harga modal!!! tinyint agent

            item = Nothing
            'tampilkan jumlah transaksi 
            fig.Text = Apr_JSON.saldo
            My.Forms.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
    Public Sub TampilkanTransaksiPlnNominal()
        Dim hargaDasar As Double
        Dim biaya As Double
        Dim hargaBeli As Double
        Dim selisih As Double
        Dim rasio As Double
        Dim potongan As Double
        Dim Apr_JSON As JSON_cekplnpospsy
        '1 jSON1 
        Dim obj As JObject = JObject.Parse(fgq.Text)
        Apr_JSON = JsonConvert.DeserializeObject(Of JSON_cekplnpospsy)(fgq.Text)
        fhk.Text = Apr_JSON.rc
        fhd.Text = Apr_JSON.rcm

        '1. tampilkan data transaksi
        Dim item As New ListViewItem
        If fhk.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MQ==")) Then
            fnh.Text = Apr_JSON.admin
            My.Forms.menuutama.lblsaldo.Text = Apr_JSON.saldo
            My.Forms.menuutama.tooltglserver2.Text = Apr_JSON.tanggalserver

            item.Text = CStr(frn.Items.Count + 1)
            frn.Items.Add(item)
            'menampilkan jumlah baris pada listview
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))) 'msisdn
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nomor meter/tujuan
            fiz.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'harga biaya admin PLN
            fmi.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'harga-nominal-token-listrik / rupiah
            selisih = CDbl(fiz.Text)
            item.SubItems.Add(FormatCurrency(selisih))

            fjb.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) ' biaya admin agen PLN
            hargaDasar = CDbl(fnh.Text)
            hargaBeli = CDbl(Encoding.UTF8.GetString(Convert.FromBase64String(""))) ' harga beli item produk
            rasio = CDbl(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String(""))))
            potongan = CDbl(fnh.Text) * rasio
            biaya = selisih
            item.SubItems.Add(FormatCurrency(potongan)) ' dalam Rupiah
            item.SubItems.Add(FormatCurrency(potongan + biaya)) 'dalam Rupiah
            item.SubItems.Add(CStr(fiz.Text)) '7. harga jual biaya admin PLN
            item.SubItems.Add(CStr(potongan)) ' 8. potong harga ke agen
            item.SubItems.Add(CStr(potongan + biaya)) ' 9. sisa saldo
            fjd.Text = CStr(potongan + biaya)  ' digunakan untuk cek sisa deposit
            fmx.Text = CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))) 'tanggal transaksi
            fmo.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fmz.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fna.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fnb.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fnc.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fnd.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            fne.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            flv.Text = Encoding.UTF8.GetString(Convert.FromBase64String(""))
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))     'rcserial transaksi
            item.SubItems.Add(CStr(obj.SelectToken(Encoding.UTF8.GetString(Convert.FromBase64String("")))))  'nomor referensi claim PLN SMS
            item.SubItems.Add(Encoding.UTF8.GetString(Convert.FromBase64String("")) + ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("")) + fmx.Text + Encoding.UTF8.GetString(Convert.FromBase64String("IA==")))   '14. detail tagihan berupa admin-pokok-denda
            item.SubItems.Add(ffa.Text)                      'No.referensi beli dengan produk 210027-origin jam server
            item.SubItems.Add(fly.Text)                      'rcserial 210027
            item.SubItems.Add(rasio.ToString()) ' menambahkan harga modal!!! tinyint agent
            item.SubItems.Add(fmx.Text)

            item = Nothing
            'tampilkan jumlah transaksi 
            fig.Text = Apr_JSON.saldo
            My.Forms.menuutama.lblsaldo.Text = fig.Text
        End If
    End Sub
End Class

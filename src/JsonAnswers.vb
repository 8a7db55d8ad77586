' The server's JSON answers, as the transaction forms read them with
' JsonConvert.DeserializeObject(Of JSON_...): each holds the members those forms read, every
' one a String (used as text or converted where it is read).

Public Class JSON_cekplnpospsy
    Public Property admin As String
    Public Property adminca As String
    Public Property bulan As String
    Public Property idpel As String
    Public Property jamtrx As String
    Public Property jumlah As String
    Public Property kodeproduk As String
    Public Property nama As String
    Public Property namaproduk As String
    Public Property nominal As String
    Public Property pesan As String
    Public Property rc As String
    Public Property rcm As String
    Public Property rcx As String
    Public Property ref_id As String
    Public Property ref_id2 As String
    Public Property reserve1 As String
    Public Property reserve6 As String
    Public Property saldo As String
    Public Property tanggalserver As String
End Class

Public Class JSON_cekplnposrpi
    Public Property admin As String
    Public Property bulantagihan As String
    Public Property daya As String
    Public Property jumlahbulan As String
    Public Property nama As String
    Public Property rcm As String
    Public Property rcx As String
    Public Property saldo As String
    Public Property tanggalserver As String
End Class

Public Class JSON_resulsaldo
    Public Property admin As String
    Public Property denom As String
    Public Property info As String
    Public Property jamtrx As String
    Public Property jumlah As String
    Public Property nama As String
    Public Property notoken As String
    Public Property rc As String
    Public Property rcm As String
    Public Property rcx As String
    Public Property saldo As String
    Public Property sw As String
    Public Property tanggalserver As String
End Class

Public Class JSON_pdam
    Public Property admin As String
    Public Property bulan As String
    Public Property idpel As String
    Public Property jamtrx As String
    Public Property jumlah As String
    Public Property kodeproduk As String
    Public Property nama As String
    Public Property nama_trx As String
    Public Property nominal As String
    Public Property rc As String
    Public Property rcm As String
    Public Property ref As String
    Public Property ref1 As String
    Public Property saldo As String
    Public Property standakhir As String
    Public Property standawal As String
    Public Property tgl_trx As String
End Class

Public Class JSON_pdamvsi
    Public Property alamat As String
    Public Property idpel As String
    Public Property jamtrx As String
    Public Property jumlahbulan As String
    Public Property namapel As String
    Public Property nominal As String
    Public Property nominaladmin As String
    Public Property pemakaian As String
    Public Property periode As String
    Public Property produk As String
    Public Property rc As String
    Public Property rc1 As String
    Public Property rcm As String
    Public Property refnumber As String
    Public Property refnumber1 As String
    Public Property saldo As String
    Public Property standakhir As String
    Public Property standawal As String
    Public Property tgl_trx As String
    Public Property totalnominal As String
End Class

Public Class JSON_nontaglispln
    Public Property idpel As String
    Public Property jamtrx As String
    Public Property nama As String
    Public Property nama_trx As String
    Public Property nominal As String
    Public Property rc As String
    Public Property rcm As String
    Public Property saldo As String
    Public Property tgl_trx As String
End Class

Public Class JSON_resulplnpospaidrpi
    Public Property bulannya As String
    Public Property jamtrx As String
    Public Property jumlahbulan As String
    Public Property nama As String
    Public Property nominal As String
    Public Property rc As String
    Public Property rcm As String
    Public Property refca As String
    Public Property refnumber As String
    Public Property saldo As String
    Public Property stanmeter As String
    Public Property tarifdaya As String
End Class

Public Class JSON_tv
    Public Property admin As String
    Public Property bulan As String
    Public Property idpel As String
    Public Property jamtrx As String
    Public Property nama As String
    Public Property nama_trx As String
    Public Property namatv As String
    Public Property nominal As String
    Public Property pemakaian As String
    Public Property rc As String
    Public Property rcm As String
    Public Property saldo As String
    Public Property standakhir As String
    Public Property standawal As String
    Public Property tgl_trx As String
End Class

Public Class JSON_statusee
    Public Property rc As String
    Public Property rcm As String
End Class

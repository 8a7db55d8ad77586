' Declares this form's control fields and a set of plain classes whose public String fields mirror
' the keys of JSON replies, so that Newtonsoft.Json can deserialize a reply into them by field
' name. None of these classes has logic of its own; they only carry values between a parsed reply
' and whatever code reads them. The Imports lines apply to this whole file. Two delegate types
' with a single string parameter are declared for passing messages to methods that match that
' shape.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.Media
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because of WithEvents, any method with a Handles clause naming one of these fields receives
    ''' that control's events. A field stays Nothing until a control is assigned to it, and calling
    ''' a member on it before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents btnbelipul As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents txtnamaserver As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents txttokensecu As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This field is Protected rather than Friend, so classes derived from this form can reach it
    ''' while other classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Every field is a String, so numeric values such as NOMINAL or ADMIN arrive as text and must
    ''' be parsed before any arithmetic. A key missing from the JSON leaves its field as Nothing.
    ''' </summary>
    Public Class JSON_result123
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public PERIODE As String
        Public NOMINAL As String
        Public ADMIN As String
        Public KODE_PRODUK As String
        Public REF1 As String
        Public REF2 As String
        Public STATUS As String
    End Class

    ''' <summary>
    ''' Has the same fields as JSON_result123, but it is a separate type, so an instance of one
    ''' cannot be assigned to a variable of the other.
    ''' </summary>
    Public Class JSON_result789
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public PERIODE As String
        Public NOMINAL As String
        Public ADMIN As String
        Public KODE_PRODUK As String
        Public REF1 As String
        Public REF2 As String
        Public STATUS As String
    End Class

    ''' <summary>
    ''' Keeps only the first five fields of JSON_result123, so any other keys in the reply are
    ''' ignored during deserialization.
    ''' </summary>
    Public Class JSON_result1234
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public PERIODE As String
        Public NOMINAL As String
        Public ADMIN As String
    End Class

    Public Class JSON_result12
        Public kode As String
        Public idproduk As String
        Public provider As String
        Public nama As String
        Public harga As String
    End Class

    Public Class JSON_result12333
        Public NOREKENING As String
        Public idproduk As String
        Public provider As String
        Public nama As String
        Public harga As String
    End Class

    ''' <summary>
    ''' Reads just the message key, which is enough when only a reply's text matters.
    ''' </summary>
    Public Class JSON_resultxxx
        Public message As String
    End Class

    Public Class JSON_result12333a
        Public NOREKENING As String
        Public idproduk As String
        Public provider As String
        Public nama As String
        Public harga As String
    End Class

    Public Class JSON_resultvsi
        Public msn As String
        Public nama As String
        Public idpel As String
        Public tarif As String
        Public tarifdaya As String
        Public rc As String
        Public rcm As String
        Public refnum As String
        Public rptoken As String
        Public ppn As String
        Public ppj As String
        Public angsuran As String
        Public materai As String
        Public jmlkwh As String
        Public token As String
        Public trxid As String
        Public REF3 As String
        Public SUBSCRIBERSEGMENTATION As String
    End Class

    Public Class JSON_resultpsy
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public IDPEL2 As String
        Public STATUS As String
        Public KET As String
        Public REF1 As String
        Public REF2 As String
    End Class

    Public Class JSON_resultpsypay
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public IDPEL2 As String
        Public STATUS As String
        Public KET As String
        Public REF1 As String
        Public REF2 As String
        Public REF3 As String
        Public SUBSCRIBERSEGMENTATION As String
    End Class

    Public Class JSON_resultcepoydetail
        Public DETAIL As String
    End Class

    ''' <summary>
    ''' Values such as SALDO, PERSEN and the date and time fields stay as raw strings, and the code
    ''' that reads them must parse them itself.
    ''' </summary>
    Public Class JSON_result
        Public NAMARESELLER As String
        Public AKTIVE As String
        Public PESAN As String
        Public SALDO As String
        Public ADMIN As String
        Public TANGGAL2 As String
        Public SW As String
        Public JAM As String
        Public DENDA As String
        Public TGLDENDA As String
        Public PERSEN As String
        Public JAMLOG As String
    End Class

    ''' <summary>
    ''' Because data is typed as String, any structured content in it has to be sent as an encoded
    ''' string to be read into this field.
    ''' </summary>
    Public Class JSON_resultcepoy
        Public rc As String
        Public data As String
        Public aa As String
    End Class

    Public Class JSON_resultpsypaya
        Public rcm As String
        Public rcx As String
        Public IDPEL1 As String
        Public NAMA_PELANGGAN As String
        Public IDPEL2 As String
        Public STATUS As String
        Public KET As String
        Public REF1 As String
        Public REF2 As String
    End Class

    ''' <summary>
    ''' The two delegates have the same signature but are distinct types, so a MyDelegate value
    ''' cannot be assigned directly to a MyDelegate1 variable.
    ''' </summary>
    Public Delegate Sub MyDelegate(msg As String)
    Public Delegate Sub MyDelegate1(msg1 As String)

End Class

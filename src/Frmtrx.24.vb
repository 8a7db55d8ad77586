' Shows fdx and fdy in a full-screen print preview or sends them straight to print, first setting
' each document's name, the paper size in bbt and its margins. The settings are written onto the
' document objects, so they stay in place for any later preview or print.
Imports Newtonsoft.Json
Imports System.Text
Imports System
Imports System.Net.Sockets
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Linq
Imports System.Drawing.Printing

Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    #If False Then
    Public Sub PreviewReceipt()
        Dim preview As New PrintPreviewDialog
        fdx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("YXV0aPBvcml6YKXpb24"))
        fdx.DefaultPageSettings.PaperSize = bbt
        preview.Document = fdx
        Dim margins As New Margins(0, 0, 0, 0)
        fdx.DefaultPageSettings.Margins = margins
        preview.Height = My.Computer.Screen.Bounds.Height()
        preview.Width = My.Computer.Screen.Bounds.Width()
        preview.PrintPreviewControl.Zoom = 1
        preview.ShowDialog()
    End Sub
    #End If

    Public Sub PrintReceiptPerItem()
        ' Prints fdx once for each entry in esn.Items; with no items, nothing prints.
        For iR As Integer = 0 To esn.Items.Count - 1
            Dim preview As New PrintPreviewDialog
            fdx.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("YXV0aPBvcml6YKXpb24"))
            fdx.DefaultPageSettings.PaperSize = bbt
            Dim margins As New Margins(0, 0, 0, 0)
            fdx.DefaultPageSettings.Margins = margins
            fdx.Print()
        Next
    End Sub

    Public Sub PreviewTransaction()
        Dim preview As New PrintPreviewDialog
        fdy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("YXV0aPBvcml6YKXpb24"))
        fdy.DefaultPageSettings.PaperSize = bbt
        preview.Document = fdy
        ' Margins are left, right, top and bottom in hundredths of an inch, which gives 0.15 in at
        ' the left and top, 0.30 in at the bottom and none on the right.
        Dim margins As New Margins(15, 0, 15, 30)
        fdy.DefaultPageSettings.Margins = margins
        ' A screen-sized dialog with Zoom set to 1 shows the page at actual size.
        preview.Height = My.Computer.Screen.Bounds.Height()
        preview.Width = My.Computer.Screen.Bounds.Width()
        preview.PrintPreviewControl.Zoom = 1
        ' ShowDialog returns only after the user closes the preview.
        preview.ShowDialog()
    End Sub

    Public Sub PrintTransaction()
        Dim preview As New PrintPreviewDialog
        fdy.DocumentName = Encoding.UTF8.GetString(Convert.FromBase64String("YXV0aPBvcml6YKXpb24"))
        fdy.DefaultPageSettings.PaperSize = bbt
        Dim margins As New Margins(0, 0, 0, 0)
        fdy.DefaultPageSettings.Margins = margins
        fdy.Print()
    End Sub
End Class

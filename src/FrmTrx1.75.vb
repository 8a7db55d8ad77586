' Appends transaction records to a dated log file and prepares the form when it loads. One method
' writes a single record from the form's fields. The other writes one record for each row of frn.
' Both open the file in append mode and write a header line only when the file did not exist
' beforehand. On load, the form takes its date, masking and background colour from fields on
' menuutama.
Imports System.IO
Imports System.Text

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Public Sub c1VdnLUIqTSTrcF6TnmsP7sS34yQsDnGrGDyQ7uDlZy7sDJJYAa2F4EF9DJSMEPn6L1k8HPmsiGq8U00Vpsr2VAXB()
        Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("5pW46K255bix5pWk5pWm576O5pW4552A")))
        ' The file name is a format string filled with today's date, so every call on the same day
        ' appends to one file. The path is relative, so it resolves against the current working
        ' directory.
        Dim logPath As String = String.Format(Encoding.UTF8.GetString(Convert.FromBase64String("Q1JNe3swfX0xb3JhbmcucGN3")), DateTime.Today.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("eXl5eU1NZGQ="))))
        ' Existence must be checked before the StreamWriter opens the file, because opening it
        ' creates the file and a later check would always find it.
        Dim fileExists As Boolean = File.Exists(logPath)
        Using writer As New StreamWriter(logPath, True)
            If Not fileExists Then writer.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("5pWw55uK6YKm5pah5p2i572g5pGw552A")))
            ' The fgt text and the balance label pass through des.dub, while the ffa text and the
            ' timestamp are written unchanged. The fields are joined by one repeated separator
            ' string.
            writer.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("6Lax44K46byy5oiv5omm6b6i5biu54i+")) + des.dub(fgt.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + ffa.Text + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + Format(Now, Encoding.UTF8.GetString(Convert.FromBase64String("eXl5eU1NZGRISG1zcw=="))) + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + des.dub(My.dui.menuutama.lblsaldo.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("fQ==")))

        End Using
    End Sub

    Public Sub yZNXcrhJLBgbYaRkn9XXO6PdjwXLXUKKEjaiCYQqZgXTjpxPaHelczm1J9ef45lqq66fz9hZT7y8JvutzIaQfY7Fw()
        Dim des As New TripleDES(Encoding.UTF8.GetString(Convert.FromBase64String("5pW46K255bix5pWk5pWm576O5pW4552A")))
        ' This format string differs from the one in the single-record method, so the two methods
        ' write to different files.
        Dim logPath As String = String.Format(Encoding.UTF8.GetString(Convert.FromBase64String("W1JNe3swfX0xb3JhbmddLnBjdw==")), DateTime.Today.ToString(Encoding.UTF8.GetString(Convert.FromBase64String("eXl5eU1NZGQ="))))
        Dim fileExists As Boolean = File.Exists(logPath)
        Using writer As New StreamWriter(logPath, True)
            ' When frn has no rows, no line is written, but the StreamWriter has still created an
            ' empty file.
            For n As Integer = 0 To frn.Items.Count - 1
                If Not fileExists Then
                    writer.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("5pWw55uK6YKm5pah5p2i572g5pGw552A")))
                    ' Setting the flag keeps the header to one per file rather than one per row.
                    fileExists = True
                End If
                ' Reads sub-items 1, 2 and 10, so each row needs at least eleven sub-items.
                ' Otherwise an exception stops the loop, leaving earlier rows already written.
                writer.WriteLine(Encoding.UTF8.GetString(Convert.FromBase64String("6Lax44K46byy5oiv5omm6b6i5biu54i+")) + des.dub(fgt.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + frn.Items(n).SubItems(1).Text + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + frn.Items(n).SubItems(2).Text + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + Format(Now, Encoding.UTF8.GetString(Convert.FromBase64String("eXl5eU1NZGRISG1zcw=="))) + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + des.dub(My.dui.menuutama.lblsaldo.Text) + Encoding.UTF8.GetString(Convert.FromBase64String("fg==")) + frn.Items(n).SubItems(10).Text + Encoding.UTF8.GetString(Convert.FromBase64String("fQ==")))
            Next
        End Using
    End Sub

    Private Sub Frmtrx1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' CDate throws if the server-date label text cannot be read as a date.
        fgd.Value = CDate(My.dui.menuutama.tooltglserver2.Text)
        Label3.Text = Encoding.UTF8.GetString(Convert.FromBase64String("MA=="))
        fmb.UseSystemPasswordChar = True
        CheckForIllegalCrossThreadCalls = False
        ' Any txtsw value other than the two compared here leaves the default background colour.
        If My.dui.menuutama.txtsw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("5bCP5bGA")) Then
            BackColor = Color.DarkGoldenrod
        End If
        If My.dui.menuutama.txtsw.Text = Encoding.UTF8.GetString(Convert.FromBase64String("5aSn5bGA")) Then
            BackColor = Color.DarkGreen
        End If
    End Sub
End Class

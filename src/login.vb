' Reads the server URL and the saved user id and password from setting.ini, then logs in
' automatically as soon as the form loads. Load builds the login URL and hands it to
' BackgroundWorker1. DoWork runs the HTTP request off the UI thread and parses the reply as JSON.
' RunWorkerCompleted runs back on the UI thread and checks rc; on "00" it copies the reply fields
' into this form's boxes, from there onto the menuutama form, shows that form and hides this one.
' Option Strict Off is what lets JSON tokens be assigned straight to Text properties below.
Option Strict Off
Option Explicit On
Imports System.IO.IsolatedStorage
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class login
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtuser As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtnamareseller As System.Windows.Forms.TextBox
    Friend WithEvents txtsaldo As System.Windows.Forms.TextBox
    Friend WithEvents txtsatus As System.Windows.Forms.TextBox
    Friend WithEvents txtpesan As System.Windows.Forms.TextBox
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents tangaglkolot As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txthardisk As System.Windows.Forms.TextBox
    Friend WithEvents txthas1 As System.Windows.Forms.TextBox
    Friend WithEvents txthas2 As System.Windows.Forms.TextBox
    Friend WithEvents toolkey As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtaktive As System.Windows.Forms.TextBox
    Friend WithEvents TXTAKTIVE1 As System.Windows.Forms.TextBox
    Friend WithEvents txtkey As System.Windows.Forms.TextBox
    Friend WithEvents txtruningtex As System.Windows.Forms.TextBox
    Friend WithEvents txtadmin As System.Windows.Forms.TextBox
    Friend WithEvents txttglserver1 As System.Windows.Forms.TextBox
    Friend WithEvents txtidreseller As System.Windows.Forms.TextBox
    Friend WithEvents txtsw As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtjamserver As System.Windows.Forms.TextBox
    Friend WithEvents txtbatasjam As System.Windows.Forms.TextBox
    Friend WithEvents txtjamlog As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents txttlp As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtref As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtnamaserver As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents txtnamaserverbayangan As System.Windows.Forms.TextBox
    Friend WithEvents txtrc As System.Windows.Forms.TextBox
    Friend WithEvents txttoken As System.Windows.Forms.TextBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txttls As System.Windows.Forms.TextBox
    Friend WithEvents txttlsbayangan As System.Windows.Forms.TextBox
    Friend WithEvents txthttps As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbshowpassword As System.Windows.Forms.CheckBox
    Friend WithEvents Panelloading As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lstMain As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents loading As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txttglserver2 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtswnona As System.Windows.Forms.TextBox
    Friend WithEvents tztswtoken As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents txtswtrf As System.Windows.Forms.TextBox
    Friend WithEvents txtkontakmd As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtswbpjs As System.Windows.Forms.TextBox
    Friend WithEvents txtswtelkom As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtpilihadmin As System.Windows.Forms.TextBox
    Friend WithEvents txtos As System.Windows.Forms.TextBox
    Friend WithEvents txtserial As System.Windows.Forms.TextBox
    Friend WithEvents txtcepoy As System.Windows.Forms.TextBox
    Friend WithEvents txtaes01 As System.Windows.Forms.TextBox
    Friend WithEvents txtcounter As System.Windows.Forms.TextBox

    Dim dt As DateTime

    Private flag1 As Boolean
    Private flag2 As Boolean
    Private stateByte As Byte
    Private Const Digits As String = "0123456789"
    Private Const Letters As String = "ABCDEFGHIJKLMNOPQRSTUVWZ"
    Private Shared ReadOnly randomLock As Object = New Object()
    Private Shared ReadOnly randomGenerator As Object = New Random()

    ''' <summary>
    ''' InitializeComponent must run before Load fires, because login_Load reads and writes the
    ''' controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even if disposing the designer
        ' components throws.
        Try
            ' components stays Nothing when the designer added no container-held components, so it
            ' is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is built from the application's own folder, so setting.ini is found next to the
        ' executable whatever the current working directory is.
        Dim ini As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "setting.ini")
        txtnamaserver.Text = ReadIniValue(ini, "server", "url")
        txtuser.Text = ReadIniValue(ini, "user", "id")
        ' The password is kept as read from the ini; it is only passed through chiper.dub when it
        ' goes into the URL.
        txtpassword.Text = ReadIniValue(ini, "user", "password")
        ' Day and month are zero-padded, so the fifth of March shows as 05/03 followed by the
        ' four-digit year.
        tangaglkolot.Text = Format(Now, "dd/MM/yyyy")
        status.Text = ""
        ' The loading panel stays up until BackgroundWorker1_RunWorkerCompleted hides it, on both
        ' success and failure.
        Panelloading.Visible = True
        Dim chiper As New TripleDES("9")
        ' "login?" is appended directly to the ini url, so that value must already end with the
        ' path separator; for example, a url ending in "/api/" gives ".../api/login?user=...".
        ' RunWorkerAsync throws if the worker is already busy, and this is its only call here.
        BackgroundWorker1.RunWorkerAsync(txtnamaserver.Text & "login?user=" & txtuser.Text & "&pass=" & chiper.dub(txtpassword.Text))
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs on a thread-pool thread, so it must not touch any controls. A network failure
        ' or error HTTP status makes GetResponse throw, and BackgroundWorker hands that exception
        ' to RunWorkerCompleted as e.Error.
        Dim request As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(CStr(e.Argument)), System.Net.HttpWebRequest)
        Using response As System.Net.HttpWebResponse = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)
            ' The whole body is read as one string. If the body is not valid JSON, JObject.Parse
            ' throws, and that also surfaces as e.Error.
            Dim reader As New System.IO.StreamReader(response.GetResponseStream())
            ' e.Result is how the parsed object reaches RunWorkerCompleted on the UI thread.
            e.Result = JObject.Parse(reader.ReadToEnd())
        End Using
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The panel is hidden before any check, so it disappears whatever the outcome.
        Panelloading.Visible = False
        ' Reading e.Result while e.Error is set would throw, so this check has to come before the
        ' cast below.
        If e.Error IsNot Nothing Then
            status.Text = e.Error.Message
            Exit Sub
        End If
        ' With Option Strict Off, the Object in e.Result converts to JObject implicitly.
        Dim jawab As JObject = e.Result
        ' SelectToken with a plain name reads a top-level property and returns Nothing when the
        ' property is missing.
        txtrc.Text = jawab.SelectToken("rc")
        txtpesan.Text = jawab.SelectToken("message")
        ' "00" is the only code that continues. Any other rc, including an empty one from a
        ' missing property, puts the server message in the status bar and leaves the login form
        ' showing.
        If txtrc.Text <> "00" Then
            status.Text = txtpesan.Text
            Exit Sub
        End If
        ' These text boxes act as staging: each value is written here first and then copied from
        ' here onto menuutama below.
        txtnamareseller.Text = jawab.SelectToken("nama")
        txtidreseller.Text = jawab.SelectToken("idreseller")
        txtsaldo.Text = jawab.SelectToken("saldo")
        txttglserver1.Text = jawab.SelectToken("tanggal")
        txttglserver2.Text = jawab.SelectToken("tanggalserver")
        txtjamserver.Text = jawab.SelectToken("jam")
        txtruningtex.Text = jawab.SelectToken("runningtext")
        txttoken.Text = jawab.SelectToken("token")
        txtadmin.Text = jawab.SelectToken("admin")
        txttls.Text = jawab.SelectToken("tls")
        txtsw.Text = jawab.SelectToken("sw")
        txtswtrf.Text = jawab.SelectToken("swtrf")
        txtswbpjs.Text = jawab.SelectToken("swbpjs")
        ' txtswtelkom is a Label, not a TextBox, but it is filled through the same Text property.
        txtswtelkom.Text = jawab.SelectToken("swtelkom")
        txtswnona.Text = jawab.SelectToken("swnona")
        tztswtoken.Text = jawab.SelectToken("swtoken")
        txtpilihadmin.Text = jawab.SelectToken("pilihadmin")
        status.Text = txtpesan.Text
        ' menuutama is used through the form's default instance, so the Show() call below displays
        ' the same instance that has just received these values.
        menuutama.txtnamaserver.Text = txtnamaserver.Text
        menuutama.lbluserid.Text = txtuser.Text
        menuutama.txtpassword.Text = txtpassword.Text
        menuutama.txttoken.Text = txttoken.Text
        menuutama.txtadmin.Text = txtadmin.Text
        menuutama.txttls.Text = txttls.Text
        menuutama.txtsw.Text = txtsw.Text
        menuutama.txtswtrf.Text = txtswtrf.Text
        menuutama.txtswbpjs.Text = txtswbpjs.Text
        menuutama.txtswtelkom.Text = txtswtelkom.Text
        menuutama.txtsw_nona.Text = txtswnona.Text
        menuutama.txtswtoken.Text = tztswtoken.Text
        menuutama.txtpilihadmin.Text = txtpilihadmin.Text
        menuutama.lblrc.Text = txtrc.Text
        menuutama.lblsaldo.Text = txtsaldo.Text
        menuutama.tooltglserver.Text = txttglserver1.Text
        menuutama.tooltglserver2.Text = txttglserver2.Text
        menuutama.labelruningtext.Text = txtruningtex.Text
        menuutama.Label2.Text = txtnamareseller.Text
        menuutama.Label6.Text = txtuser.Text
        menuutama.Label4.Text = txtidreseller.Text
        menuutama.status.Text = txtpesan.Text
        ' menuutama is shown only after every field is set, so it never appears half-filled.
        menuutama.Show()
        ' Hide keeps this form and its fields alive instead of closing and disposing it.
        Me.Hide()
    End Sub

    Private Sub cbshowpassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbshowpassword.CheckedChanged
        ' When the box is checked the password is shown as typed; when unchecked it is masked with
        ' the system password character.
        txtpassword.UseSystemPasswordChar = Not cbshowpassword.Checked
    End Sub

End Class

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports agsXMPP
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Mime.MediaTypeNames

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class menuutama
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its handle when disposing the
        ' component list throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GantiPasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents utility As ToolStripMenuItem
    Friend WithEvents Label9 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents UtilityToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents panelinfo As Panel
    Friend WithEvents btntrx As Button
    Friend WithEvents btnlaporan As Button
    Friend WithEvents btnprinter As Button
    Friend WithEvents btngantipassword As Button
    Friend WithEvents btnkolektif As Button
    Friend WithEvents btnkeluaraplikasi As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents tangaglkolot As ToolStripStatusLabel
    Friend WithEvents status As ToolStripStatusLabel
    Friend WithEvents tooltglserver2 As ToolStripStatusLabel
    Friend WithEvents tooltglserver As ToolStripStatusLabel
    Friend WithEvents txtpassword As TextBox
    Friend WithEvents labelruningtext As Label
    ''' <summary>
    ''' Written out in full because System.Threading is also imported and has its own Timer. This
    ''' one raises Tick on the UI thread, so its handler may touch controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents lblsaldo As Label
    Friend WithEvents btnkool As Button
    Friend WithEvents btnsetprinter As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents SetingPrinterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tooljenisprinter As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents lbluserid As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents txtsw As TextBox
    Friend WithEvents UpdateAplikasiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents txtnamaserver As TextBox
    Friend WithEvents txttoken As TextBox
    Friend WithEvents Button11 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents txtadmin As TextBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    ''' <summary>
    ''' DoWork runs off the UI thread. Controls should only be updated from ProgressChanged or
    ''' RunWorkerCompleted, or through Invoke.
    ''' </summary>
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtrefressaldo As TextBox
    Friend WithEvents lblrc As Label
    Friend WithEvents txttls As TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtstatuspulsa As TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Button14 As Button
    Friend WithEvents txtdelay As TextBox
    Friend WithEvents txtsw_nona As TextBox
    Friend WithEvents txtswtoken As TextBox
    Friend WithEvents DepositToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TopUPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtswtrf As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents txtswbpjs As TextBox
    Friend WithEvents txtswtelkom As TextBox
    Friend WithEvents AdminJualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtpilihadmin As TextBox
    Friend WithEvents OTPWEBMONToolStripMenuItem As ToolStripMenuItem

    Private currentTime As DateTime
    Private busyFlag As Boolean
    Private closingFlag As Boolean
    Private Const Digits As String = "0123456789"
    ''' <summary>
    ''' Holds 24 characters, so an index into it must fall between 0 and 23; Digits allows 0 to 9.
    ''' </summary>
    Private Const Letters As String = "ABCDEFGHIJKLMNOPQRSTUVWZ"
    Private mouseOffset As Point
    ''' <summary>
    ''' Shared by every instance of the form. Random is not safe for concurrent calls, so any code
    ''' on a worker thread should hold randomLock while drawing from randomGenerator.
    ''' </summary>
    Private Shared ReadOnly randomLock As Object = New Object()
    Private Shared ReadOnly randomGenerator As Object = New Random()

    ''' <summary>
    ''' InitializeComponent must run before any code reads a control, or the controls are still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TopUPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopUPToolStripMenuItem.Click
        Dim f As New Form1
        f.MdiParent = Me
        f.txtnamaserver.Text = txtnamaserver.Text
        f.ecd.Text = lbluserid.Text
        f.dyr.Text = lbluserid.Text
        f.txtKodeLoket.Text = lbluserid.Text
        f.dyx.Text = txtpassword.Text
        f.txttokensecu.Text = txttoken.Text
        HideMenu()
        f.Show()
    End Sub

    'What a child form's close routine shows again: the top row of buttons, panelinfo, utility and ToolStripMenuItem2.
    Private Sub HideMenu()
        btntrx.Visible = False
        btnlaporan.Visible = False
        btnprinter.Visible = False
        btngantipassword.Visible = False
        btnkolektif.Visible = False
        btnkeluaraplikasi.Visible = False
        panelinfo.Visible = False
        utility.Enabled = False
        ToolStripMenuItem2.Enabled = False
    End Sub

    Public Sub RefreshMenu()
        Me.Refresh()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim f As New Frmtrx
        f.MdiParent = Me
        f.ert.Text = txtnamaserver.Text
        f.erv.Text = lbluserid.Text
        f.erw.Text = txttoken.Text
        f.erx.Text = txtpassword.Text
        f.ery.Text = txttls.Text
        f.ewy.Text = txtsw.Text
        HideMenu()
        Button12.Visible = False
        Button13.Visible = False
        f.Show()
    End Sub

    Private Sub btnlaporan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlaporan.Click
        Dim f As New laporan
        f.server.Text = txtnamaserver.Text
        f.pin.Text = lbluserid.Text
        f.pass.Text = txtpassword.Text
        f.metode.Text = txttls.Text
        HideMenu()
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub menuutama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If txtsw.Text = "colllang3" Then
            Me.BackColor = Color.DarkGoldenrod
        End If
        If txtsw.Text = "emeraldlang3" Then
            Me.BackColor = Color.DarkGreen
        End If
        tangaglkolot.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
        panelinfo.Visible = True
        labelruningtext.Visible = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tangaglkolot.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
        labelruningtext.Text = Mid(labelruningtext.Text, 2) & Mid(labelruningtext.Text, 1, 1)
    End Sub

    Private Sub labelruningtext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labelruningtext.Click
        MsgBox(login.txtruningtex.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub btntrx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntrx.Click
        btntrx.Visible = False
        btnlaporan.Visible = False
        btnprinter.Visible = False
        btngantipassword.Visible = False
        btnkolektif.Visible = False
        btnkeluaraplikasi.Visible = False
        panelinfo.Visible = False
        Button12.Visible = True
        Button13.Visible = True
    End Sub

    Private Sub btnprinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprinter.Click, SetingPrinterToolStripMenuItem.Click
        Dim pilih As New PrintDialog()
        If pilih.ShowDialog() = DialogResult.OK Then
            Tooljenisprinter.Text = pilih.PrinterSettings.PrinterName
        End If
    End Sub

    Private Sub btngantipassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngantipassword.Click, GantiPasswordToolStripMenuItem.Click
        Dim baru As String = InputBox("Password baru", "Ganti Password")
        If baru = "" Then Exit Sub
        Try
            Dim chiper As New TripleDES("9")
            Dim jawab As JObject = JObject.Parse(New System.Net.WebClient().DownloadString(txtnamaserver.Text & "password?user=" & lbluserid.Text & "&old=" & chiper.dub(txtpassword.Text) & "&new=" & chiper.dub(baru)))
            If jawab.SelectToken("rc") = "00" Then
                txtpassword.Text = baru
                WriteIniValue(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "setting.ini"), "user", "password", baru)
            End If
            status.Text = jawab.SelectToken("message")
        Catch ex As Exception
            status.Text = ex.Message
        End Try
        MsgBox(status.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim chiper As New TripleDES("9")
            Dim squ = JsonConvert.DeserializeObject(Of JSON_resulsaldo)(New System.Net.WebClient().DownloadString(txtnamaserver.Text & "saldo?user=" & lbluserid.Text & "&pass=" & chiper.dub(txtpassword.Text)))
            lblrc.Text = squ.rc
            If squ.rc = "00" Then
                lblsaldo.Text = squ.saldo
                tooltglserver2.Text = squ.tanggalserver
            End If
            status.Text = squ.rcm
        Catch ex As Exception
            status.Text = ex.Message
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GantiPasswordToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub btnkeluaraplikasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeluaraplikasi.Click, Button4.Click
        Me.Close()
    End Sub

    Private Sub menuutama_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        login.Close()
    End Sub

    Private Sub btnkolektif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkolektif.Click
        HideMenu()
        frnkolektif.MdiParent = Me
        frnkolektif.Show()
    End Sub

    Private Sub OTPWEBMONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTPWEBMONToolStripMenuItem.Click
        frmotpweb.txtuserid.Text = lbluserid.Text
        frmotpweb.txtpassword.Text = txtpassword.Text
        frmotpweb.txtidreseller.Text = Label4.Text
        frmotpweb.txttls.Text = txttls.Text
        frmotpweb.Show(Me)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim f As New Frmtrx1
        f.MdiParent = Me
        f.fgr.Text = txtnamaserver.Text
        f.fgt.Text = lbluserid.Text
        f.fgu.Text = txttoken.Text
        f.fgv.Text = txtpassword.Text
        f.fgw.Text = txttls.Text
        f.fgx.Text = txtsw.Text
        f.flw.Text = txtsw.Text
        HideMenu()
        Button12.Visible = False
        Button13.Visible = False
        f.Show()
    End Sub
End Class

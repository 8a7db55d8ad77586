' Builds a borderless report window, placed manually at (0, 96), whose top row holds an "until"
' date picker, a STATUS button, a read-only response box and a TUTUP button. Below that sit three
' bands, PASCABAYAR, PRABAYAR and BPJS. Each band is a "from" date picker and a TAMPILKAN button
' over its own Details-view ListView with grid lines and full-row selection. InitializeComponent
' creates each control and sets its place and size, then adds every control to the form between
' SuspendLayout and ResumeLayout, so layout runs once at the end.
Option Strict Off

Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class laporan
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.idt2 = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.resp = New System.Windows.Forms.TextBox()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.idt1 = New System.Windows.Forms.DateTimePicker()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.lvlaporan = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.idt3 = New System.Windows.Forms.DateTimePicker()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.prepaid = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.idt4 = New System.Windows.Forms.DateTimePicker()
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.bpjs = New System.Windows.Forms.ListView()
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader48 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.server = New System.Windows.Forms.TextBox()
        Me.pin = New System.Windows.Forms.TextBox()
        Me.pass = New System.Windows.Forms.TextBox()
        Me.metode = New System.Windows.Forms.TextBox()
        Me.auth = New System.Windows.Forms.TextBox()
        Me.kodeparam = New System.Windows.Forms.TextBox()
        Me.harga = New System.Windows.Forms.TextBox()
        Me.komisi = New System.Windows.Forms.TextBox()
        Me.lputrx = New System.Windows.Forms.TextBox()
        Me.noacc = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Sampai Tanggal"
        '
        'idt2
        '
        Me.idt2.CustomFormat = "dd-MM-yyyy"
        Me.idt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.idt2.Location = New System.Drawing.Point(130, 12)
        Me.idt2.Name = "idt2"
        Me.idt2.Size = New System.Drawing.Size(110, 20)
        Me.idt2.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(260, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 25)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "STATUS"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'resp
        '
        Me.resp.Location = New System.Drawing.Point(380, 12)
        Me.resp.Name = "resp"
        Me.resp.ReadOnly = True
        Me.resp.Size = New System.Drawing.Size(620, 20)
        Me.resp.TabIndex = 3
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(1020, 10)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(120, 25)
        Me.btnclose.TabIndex = 4
        Me.btnclose.Text = "TUTUP"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "PASCABAYAR Dari"
        '
        'idt1
        '
        Me.idt1.CustomFormat = "dd-MM-yyyy"
        Me.idt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.idt1.Location = New System.Drawing.Point(130, 47)
        Me.idt1.Name = "idt1"
        Me.idt1.Size = New System.Drawing.Size(110, 20)
        Me.idt1.TabIndex = 6
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(260, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(110, 25)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "TAMPILKAN"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'lvlaporan
        '
        Me.lvlaporan.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader31, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader21, Me.ColumnHeader35, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader3, Me.ColumnHeader46, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.lvlaporan.FullRowSelect = True
        Me.lvlaporan.GridLines = True
        Me.lvlaporan.Location = New System.Drawing.Point(12, 76)
        Me.lvlaporan.Name = "lvlaporan"
        Me.lvlaporan.Size = New System.Drawing.Size(1128, 110)
        Me.lvlaporan.TabIndex = 8
        Me.lvlaporan.UseCompatibleStateImageBehavior = False
        Me.lvlaporan.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "No"
        Me.ColumnHeader20.Width = 40
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = ""
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = ""
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = ""
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = ""
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = ""
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = ""
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Harga"
        Me.ColumnHeader19.Width = 90
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Komisi"
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = ""
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Harga"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = ""
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = ""
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "PRABAYAR Dari"
        '
        'idt3
        '
        Me.idt3.CustomFormat = "dd-MM-yyyy"
        Me.idt3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.idt3.Location = New System.Drawing.Point(130, 197)
        Me.idt3.Name = "idt3"
        Me.idt3.Size = New System.Drawing.Size(110, 20)
        Me.idt3.TabIndex = 10
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(260, 195)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 25)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "TAMPILKAN"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'prepaid
        '
        Me.prepaid.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28})
        Me.prepaid.FullRowSelect = True
        Me.prepaid.GridLines = True
        Me.prepaid.Location = New System.Drawing.Point(12, 226)
        Me.prepaid.Name = "prepaid"
        Me.prepaid.Size = New System.Drawing.Size(1128, 110)
        Me.prepaid.TabIndex = 12
        Me.prepaid.UseCompatibleStateImageBehavior = False
        Me.prepaid.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "No"
        Me.ColumnHeader22.Width = 40
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = ""
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = ""
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = ""
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Harga"
        Me.ColumnHeader26.Width = 90
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Komisi"
        Me.ColumnHeader27.Width = 200
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Harga"
        Me.ColumnHeader28.Width = 90
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 351)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "BPJS Dari"
        '
        'idt4
        '
        Me.idt4.CustomFormat = "dd-MM-yyyy"
        Me.idt4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.idt4.Location = New System.Drawing.Point(130, 347)
        Me.idt4.Name = "idt4"
        Me.idt4.Size = New System.Drawing.Size(110, 20)
        Me.idt4.TabIndex = 14
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(260, 345)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(110, 25)
        Me.cmdSend.TabIndex = 15
        Me.cmdSend.Text = "TAMPILKAN"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'bpjs
        '
        Me.bpjs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader45, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52})
        Me.bpjs.FullRowSelect = True
        Me.bpjs.GridLines = True
        Me.bpjs.Location = New System.Drawing.Point(12, 376)
        Me.bpjs.Name = "bpjs"
        Me.bpjs.Size = New System.Drawing.Size(1128, 110)
        Me.bpjs.TabIndex = 16
        Me.bpjs.UseCompatibleStateImageBehavior = False
        Me.bpjs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "No"
        Me.ColumnHeader45.Width = 40
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = ""
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = ""
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = ""
        Me.ColumnHeader49.Width = 90
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Harga"
        Me.ColumnHeader50.Width = 90
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Komisi"
        Me.ColumnHeader51.Width = 90
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Harga"
        '
        'server
        '
        Me.server.Location = New System.Drawing.Point(12, 500)
        Me.server.Name = "server"
        Me.server.Size = New System.Drawing.Size(20, 20)
        Me.server.TabIndex = 17
        Me.server.Visible = False
        '
        'pin
        '
        Me.pin.Location = New System.Drawing.Point(12, 500)
        Me.pin.Name = "pin"
        Me.pin.Size = New System.Drawing.Size(20, 20)
        Me.pin.TabIndex = 18
        Me.pin.Visible = False
        '
        'pass
        '
        Me.pass.Location = New System.Drawing.Point(12, 500)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(20, 20)
        Me.pass.TabIndex = 19
        Me.pass.Visible = False
        '
        'metode
        '
        Me.metode.Location = New System.Drawing.Point(12, 500)
        Me.metode.Name = "metode"
        Me.metode.Size = New System.Drawing.Size(20, 20)
        Me.metode.TabIndex = 20
        Me.metode.Visible = False
        '
        'auth
        '
        Me.auth.Location = New System.Drawing.Point(12, 500)
        Me.auth.Name = "auth"
        Me.auth.Size = New System.Drawing.Size(20, 20)
        Me.auth.TabIndex = 21
        Me.auth.Visible = False
        '
        'kodeparam
        '
        Me.kodeparam.Location = New System.Drawing.Point(12, 500)
        Me.kodeparam.Name = "kodeparam"
        Me.kodeparam.Size = New System.Drawing.Size(20, 20)
        Me.kodeparam.TabIndex = 22
        Me.kodeparam.Visible = False
        '
        'harga
        '
        Me.harga.Location = New System.Drawing.Point(12, 500)
        Me.harga.Name = "harga"
        Me.harga.Size = New System.Drawing.Size(20, 20)
        Me.harga.TabIndex = 23
        Me.harga.Visible = False
        '
        'komisi
        '
        Me.komisi.Location = New System.Drawing.Point(12, 500)
        Me.komisi.Name = "komisi"
        Me.komisi.Size = New System.Drawing.Size(20, 20)
        Me.komisi.TabIndex = 24
        Me.komisi.Visible = False
        '
        'lputrx
        '
        Me.lputrx.Location = New System.Drawing.Point(12, 500)
        Me.lputrx.Name = "lputrx"
        Me.lputrx.Size = New System.Drawing.Size(20, 20)
        Me.lputrx.TabIndex = 25
        Me.lputrx.Visible = False
        '
        'noacc
        '
        Me.noacc.Location = New System.Drawing.Point(12, 500)
        Me.noacc.Name = "noacc"
        Me.noacc.Size = New System.Drawing.Size(20, 20)
        Me.noacc.TabIndex = 26
        Me.noacc.Visible = False
        '
        'laporan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1152, 496)
        Me.Controls.Add(Me.noacc)
        Me.Controls.Add(Me.lputrx)
        Me.Controls.Add(Me.komisi)
        Me.Controls.Add(Me.harga)
        Me.Controls.Add(Me.kodeparam)
        Me.Controls.Add(Me.auth)
        Me.Controls.Add(Me.metode)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.pin)
        Me.Controls.Add(Me.server)
        Me.Controls.Add(Me.bpjs)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.idt4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.prepaid)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.idt3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lvlaporan)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.idt1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.resp)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.idt2)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 96)
        Me.MaximizeBox = False
        Me.Name = "laporan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "LAPORAN"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Friend makes these controls reachable from the rest of the assembly, and WithEvents lets
    ''' Handles clauses in this class bind to their events.
    ''' </summary>
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents paneltotal As Panel
    Friend WithEvents chkPaging As CheckBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' idt1 is the PASCABAYAR "from" date, and its "until" date is idt2, the single picker in the
    ''' top row; all four pickers show dates as dd-MM-yyyy.
    ''' </summary>
    Friend WithEvents Label10 As Label
    Friend WithEvents idt1 As DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    ''' <summary>
    ''' Button7 is the PASCABAYAR TAMPILKAN button, placed beside idt1 above lvlaporan.
    ''' </summary>
    Friend WithEvents Button7 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents idt2 As DateTimePicker
    Friend WithEvents Button6 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents pin As TextBox
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' idt4 and cmdSend make up the BPJS band; cmdSend is captioned TAMPILKAN like Button7 and
    ''' Button5.
    ''' </summary>
    Friend WithEvents idt4 As DateTimePicker
    Friend WithEvents btnclose As Button
    Friend WithEvents cmdSend As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents txtjumlah As TextBox
    Friend WithEvents txtproduk As TextBox
    Friend WithEvents txttglasli As TextBox
    Friend WithEvents txttgl As TextBox
    Friend WithEvents txtref As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents txtidrese As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents btnresi As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents pictureBox1 As PictureBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtpesan As TextBox
    ''' <summary>
    ''' ColumnHeader3 is lvlaporan's eleventh column and its second "Harga" header, while
    ''' ColumnHeader16 and ColumnHeader17 are its ninth and tenth.
    ''' </summary>
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents txtrptag As TextBox
    Friend WithEvents txtadmin As TextBox
    Friend WithEvents txttotal As TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtaktive As TextBox
    Friend WithEvents txtusrid As TextBox
    Friend WithEvents pass As TextBox
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents Button1 As Button
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents txtname As TextBox
    ''' <summary>
    ''' prepaid has seven columns: No at 40 pixels, three untitled, then Harga at 90, Komisi at 200
    ''' and Harga at 90.
    ''' </summary>
    Friend WithEvents prepaid As ListView
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents txtsw As TextBox
    ''' <summary>
    ''' bpjs also has seven columns, but its untitled fourth column is widened to 90 pixels while
    ''' its last Harga keeps the default width.
    ''' </summary>
    Friend WithEvents bpjs As ListView
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader47 As ColumnHeader
    Friend WithEvents ColumnHeader48 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents ColumnHeader50 As ColumnHeader
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader52 As ColumnHeader
    ''' <summary>
    ''' server and the nine other hidden boxes (pin through noacc) are each 20 by 20 pixels,
    ''' invisible and stacked at (12, 500), below the 496-pixel client height, so they never draw
    ''' and are read or set only from code.
    ''' </summary>
    Friend WithEvents server As TextBox
    Friend WithEvents txtidrese1 As TextBox
    Friend WithEvents idt3 As DateTimePicker
    Friend WithEvents Panelloading As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents lstMain As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents loading As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents txttoken As TextBox
    Friend WithEvents ColumnHeader46 As ColumnHeader
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents metode As TextBox
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    ''' <summary>
    ''' lvlaporan has fourteen columns: No, six untitled, Harga, Komisi, one untitled, Harga, then
    ''' three untitled, and its untitled headers keep the default width.
    ''' </summary>
    Friend WithEvents lvlaporan As ListView
    Friend WithEvents auth As TextBox
    Friend WithEvents kodeparam As TextBox
    ''' <summary>
    ''' resp is read-only and 620 pixels wide, so its text can be viewed but not edited.
    ''' </summary>
    Friend WithEvents resp As TextBox
    Friend WithEvents harga As TextBox
    Friend WithEvents komisi As TextBox
    Friend WithEvents lputrx As TextBox
    Friend WithEvents noacc As TextBox
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader

    ''' <summary>
    ''' Because these fields are declared with Dim at class level, they are Private to laporan and
    ''' start as zero or Nothing until code assigns them.
    ''' </summary>
    Dim totalValue As Double
    Dim printFont As Font
    Dim selectedPaperSize As PaperSize
    Dim fileReader As StreamReader
    Dim lineIndex As Integer
    Dim lineText As String
    Dim lineHeight As Single

End Class

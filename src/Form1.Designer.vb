<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dyl = New System.Windows.Forms.ComboBox()
        Me.dyi = New System.Windows.Forms.ComboBox()
        Me.dyh = New System.Windows.Forms.TextBox()
        Me.ebh = New System.Windows.Forms.ComboBox()
        Me.dxz = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.ebj = New System.Windows.Forms.Button()
        Me.ekg = New System.Windows.Forms.PictureBox()
        Me.ekt = New System.Windows.Forms.Label()
        Me.eku = New System.Windows.Forms.PictureBox()
        Me.eaf = New System.Windows.Forms.TextBox()
        Me.edz = New System.Windows.Forms.TextBox()
        Me.eei = New System.Windows.Forms.Button()
        Me.eem = New System.Windows.Forms.Button()
        Me.ebp = New System.Windows.Forms.Button()
        Me.ebq = New System.Windows.Forms.Button()
        Me.edh = New System.Windows.Forms.TextBox()
        Me.edi = New System.Windows.Forms.TextBox()
        Me.edk = New System.Windows.Forms.TextBox()
        Me.edm = New System.Windows.Forms.TextBox()
        Me.edu = New System.Windows.Forms.TextBox()
        Me.ejk = New System.Windows.Forms.TextBox()
        Me.eau = New System.Windows.Forms.TextBox()
        Me.dye = New System.Windows.Forms.TextBox()
        Me.listview_datapln2 = New System.Windows.Forms.ListView()
        Me.btnBayar = New System.Windows.Forms.Button()
        Me.btnbelipul = New System.Windows.Forms.Button()
        Me.txtstatusplnprepost1 = New System.Windows.Forms.TextBox()
        Me.txtHP = New System.Windows.Forms.TextBox()
        Me.txtKodeProduk = New System.Windows.Forms.TextBox()
        Me.txtNominal = New System.Windows.Forms.TextBox()
        Me.txtPeriode = New System.Windows.Forms.TextBox()
        Me.efa = New System.Windows.Forms.ListView()
        Me.eew = New System.Windows.Forms.ListView()
        Me.ehr = New System.Windows.Forms.TextBox()
        Me.ehs = New System.Windows.Forms.TextBox()
        Me.eht = New System.Windows.Forms.TextBox()
        Me.dzb = New System.Windows.Forms.Label()
        Me.eae = New System.Windows.Forms.Label()
        Me.eap = New System.Windows.Forms.Label()
        Me.eat = New System.Windows.Forms.Label()
        Me.ecc = New System.Windows.Forms.Label()
        Me.edp = New System.Windows.Forms.Label()
        Me.edy = New System.Windows.Forms.Label()
        Me.eej = New System.Windows.Forms.Label()
        Me.eek = New System.Windows.Forms.Label()
        Me.eel = New System.Windows.Forms.Label()
        Me.een = New System.Windows.Forms.Label()
        Me.eep = New System.Windows.Forms.Label()
        Me.eeq = New System.Windows.Forms.Label()
        Me.eer = New System.Windows.Forms.Label()
        Me.ees = New System.Windows.Forms.Label()
        Me.eev = New System.Windows.Forms.Label()
        Me.eex = New System.Windows.Forms.Label()
        Me.egs = New System.Windows.Forms.Label()
        Me.eif = New System.Windows.Forms.Label()
        Me.ejj = New System.Windows.Forms.Label()
        Me.eki = New System.Windows.Forms.Label()
        Me.ekx = New System.Windows.Forms.Label()
        Me.chatq = New System.Windows.Forms.ListView()
        Me.dya = New System.Windows.Forms.TextBox()
        Me.dyb = New System.Windows.Forms.TextBox()
        Me.dyd = New System.Windows.Forms.TextBox()
        Me.dyk = New System.Windows.Forms.TextBox()
        Me.dyr = New System.Windows.Forms.TextBox()
        Me.dyv = New System.Windows.Forms.TextBox()
        Me.dyw = New System.Windows.Forms.TextBox()
        Me.dyx = New System.Windows.Forms.TextBox()
        Me.dyy = New System.Windows.Forms.TextBox()
        Me.dzd = New System.Windows.Forms.TextBox()
        Me.dzg = New System.Windows.Forms.TextBox()
        Me.dzh = New System.Windows.Forms.TextBox()
        Me.dzj = New System.Windows.Forms.TextBox()
        Me.dzk = New System.Windows.Forms.TextBox()
        Me.dzl = New System.Windows.Forms.TextBox()
        Me.dzm = New System.Windows.Forms.TextBox()
        Me.dzn = New System.Windows.Forms.TextBox()
        Me.dzo = New System.Windows.Forms.TextBox()
        Me.dzp = New System.Windows.Forms.TextBox()
        Me.dzq = New System.Windows.Forms.TextBox()
        Me.dzr = New System.Windows.Forms.TextBox()
        Me.dzs = New System.Windows.Forms.TextBox()
        Me.eaa = New System.Windows.Forms.TextBox()
        Me.ean = New System.Windows.Forms.TextBox()
        Me.eaq = New System.Windows.Forms.TextBox()
        Me.eax = New System.Windows.Forms.TextBox()
        Me.eay = New System.Windows.Forms.TextBox()
        Me.eaz = New System.Windows.Forms.TextBox()
        Me.ebb = New System.Windows.Forms.TextBox()
        Me.ebc = New System.Windows.Forms.TextBox()
        Me.ebf = New System.Windows.Forms.TextBox()
        Me.ebg = New System.Windows.Forms.TextBox()
        Me.ebi = New System.Windows.Forms.TextBox()
        Me.ebn = New System.Windows.Forms.TextBox()
        Me.ebr = New System.Windows.Forms.TextBox()
        Me.ecd = New System.Windows.Forms.TextBox()
        Me.ecz = New System.Windows.Forms.TextBox()
        Me.edf = New System.Windows.Forms.TextBox()
        Me.edj = New System.Windows.Forms.TextBox()
        Me.edo = New System.Windows.Forms.TextBox()
        Me.eds = New System.Windows.Forms.TextBox()
        Me.edt = New System.Windows.Forms.TextBox()
        Me.eea = New System.Windows.Forms.TextBox()
        Me.eed = New System.Windows.Forms.TextBox()
        Me.eee = New System.Windows.Forms.TextBox()
        Me.efv = New System.Windows.Forms.TextBox()
        Me.ege = New System.Windows.Forms.TextBox()
        Me.egr = New System.Windows.Forms.TextBox()
        Me.egt = New System.Windows.Forms.TextBox()
        Me.ehq = New System.Windows.Forms.TextBox()
        Me.ejl = New System.Windows.Forms.TextBox()
        Me.ejn = New System.Windows.Forms.TextBox()
        Me.ejr = New System.Windows.Forms.TextBox()
        Me.ejs = New System.Windows.Forms.TextBox()
        Me.eju = New System.Windows.Forms.TextBox()
        Me.ejy = New System.Windows.Forms.TextBox()
        Me.eke = New System.Windows.Forms.TextBox()
        Me.ekf = New System.Windows.Forms.TextBox()
        Me.ekz = New System.Windows.Forms.TextBox()
        Me.elb = New System.Windows.Forms.TextBox()
        Me.bankxx2 = New System.Windows.Forms.TextBox()
        Me.cabangxx2 = New System.Windows.Forms.TextBox()
        Me.creditdb2 = New System.Windows.Forms.TextBox()
        Me.creditmp2 = New System.Windows.Forms.TextBox()
        Me.creditxx2 = New System.Windows.Forms.TextBox()
        Me.debited2 = New System.Windows.Forms.TextBox()
        Me.debitxx2 = New System.Windows.Forms.TextBox()
        Me.debitxy2 = New System.Windows.Forms.TextBox()
        Me.kodeagenxx2 = New System.Windows.Forms.TextBox()
        Me.momoxx2 = New System.Windows.Forms.TextBox()
        Me.namabankxx2 = New System.Windows.Forms.TextBox()
        Me.namalengkap2 = New System.Windows.Forms.TextBox()
        Me.namauser2 = New System.Windows.Forms.TextBox()
        Me.nomeruser2 = New System.Windows.Forms.TextBox()
        Me.nomohonxx2 = New System.Windows.Forms.TextBox()
        Me.nomorkartu2 = New System.Windows.Forms.TextBox()
        Me.totalaset2 = New System.Windows.Forms.TextBox()
        Me.ketpln1 = New System.Windows.Forms.TextBox()
        Me.txtBiayaAdmin = New System.Windows.Forms.TextBox()
        Me.txtHarga = New System.Windows.Forms.TextBox()
        Me.txtIdPelanggan = New System.Windows.Forms.TextBox()
        Me.txtKodeLoket = New System.Windows.Forms.TextBox()
        Me.txtNoReferensi = New System.Windows.Forms.TextBox()
        Me.txtTotalBayar = New System.Windows.Forms.TextBox()
        Me.txtsaldomate1 = New System.Windows.Forms.TextBox()
        Me.txtsaldomate2 = New System.Windows.Forms.TextBox()
        Me.productname = New System.Windows.Forms.TextBox()
        Me.txtnamaserver = New System.Windows.Forms.TextBox()
        Me.txttokensecu = New System.Windows.Forms.TextBox()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.dyu = New System.ComponentModel.BackgroundWorker()
        Me.ecv = New System.ComponentModel.BackgroundWorker()
        Me.eac = New System.ComponentModel.BackgroundWorker()
        Me.efb = New System.ComponentModel.BackgroundWorker()
        Me.eag = New System.ComponentModel.BackgroundWorker()
        Me.ecw = New System.ComponentModel.BackgroundWorker()
        Me.dyp = New System.ComponentModel.BackgroundWorker()
        Me.doc = New System.Drawing.Printing.PrintDocument()
        Me.doc2 = New System.Drawing.Printing.PrintDocument()
        Me.Doc3 = New System.Drawing.Printing.PrintDocument()
        Me.xy = New System.Drawing.Printing.PrintDocument()
        Me.yas = New System.Drawing.Printing.PrintDocument()
        CType(Me.ekg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dyl
        '
        Me.dyl.Items.AddRange(New Object() {"PPOB", "TUTUP REKENING", "BAYAR", "IURAN", "ISI ULANG PULSA", "HALOTI", "DEPOSIT"})
        Me.dyl.Location = New System.Drawing.Point(12, 12)
        Me.dyl.Name = "dyl"
        Me.dyl.Size = New System.Drawing.Size(160, 21)
        Me.dyl.TabIndex = 0
        '
        'dyi
        '
        Me.dyi.Location = New System.Drawing.Point(180, 12)
        Me.dyi.Name = "dyi"
        Me.dyi.Size = New System.Drawing.Size(160, 21)
        Me.dyi.TabIndex = 1
        '
        'dyh
        '
        Me.dyh.Location = New System.Drawing.Point(348, 12)
        Me.dyh.Name = "dyh"
        Me.dyh.Size = New System.Drawing.Size(160, 20)
        Me.dyh.TabIndex = 2
        '
        'ebh
        '
        Me.ebh.Location = New System.Drawing.Point(516, 12)
        Me.ebh.Name = "ebh"
        Me.ebh.Size = New System.Drawing.Size(120, 21)
        Me.ebh.TabIndex = 3
        '
        'dxz
        '
        Me.dxz.Location = New System.Drawing.Point(644, 10)
        Me.dxz.Name = "dxz"
        Me.dxz.Size = New System.Drawing.Size(90, 25)
        Me.dxz.TabIndex = 4
        Me.dxz.Text = "Proses"
        Me.dxz.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(740, 10)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(90, 25)
        Me.Button26.TabIndex = 5
        Me.Button26.Text = "Clear"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'ebj
        '
        Me.ebj.Location = New System.Drawing.Point(836, 10)
        Me.ebj.Name = "ebj"
        Me.ebj.Size = New System.Drawing.Size(90, 25)
        Me.ebj.TabIndex = 6
        Me.ebj.Text = "Tutup"
        Me.ebj.UseVisualStyleBackColor = True
        '
        'ekg
        '
        Me.ekg.BackColor = System.Drawing.Color.ForestGreen
        Me.ekg.Location = New System.Drawing.Point(940, 10)
        Me.ekg.Name = "ekg"
        Me.ekg.Size = New System.Drawing.Size(24, 24)
        Me.ekg.TabStop = False
        Me.ekg.Visible = False
        '
        'ekt
        '
        Me.ekt.AutoSize = True
        Me.ekt.Location = New System.Drawing.Point(970, 16)
        Me.ekt.Name = "ekt"
        Me.ekt.TabIndex = 7
        Me.ekt.Visible = False
        '
        'eku
        '
        Me.eku.BackColor = System.Drawing.Color.ForestGreen
        Me.eku.Location = New System.Drawing.Point(1000, 10)
        Me.eku.Name = "eku"
        Me.eku.Size = New System.Drawing.Size(24, 24)
        Me.eku.TabStop = False
        Me.eku.Visible = False
        '
        'eaf
        '
        Me.eaf.Location = New System.Drawing.Point(12, 44)
        Me.eaf.Name = "eaf"
        Me.eaf.Size = New System.Drawing.Size(160, 20)
        Me.eaf.TabIndex = 8
        Me.eaf.Visible = False
        '
        'edz
        '
        Me.edz.Location = New System.Drawing.Point(348, 44)
        Me.edz.Name = "edz"
        Me.edz.Size = New System.Drawing.Size(160, 20)
        Me.edz.TabIndex = 9
        Me.edz.Visible = False
        '
        'eei
        '
        Me.eei.Location = New System.Drawing.Point(516, 42)
        Me.eei.Name = "eei"
        Me.eei.Size = New System.Drawing.Size(90, 25)
        Me.eei.TabIndex = 10
        Me.eei.UseVisualStyleBackColor = True
        Me.eei.Visible = False
        '
        'eem
        '
        Me.eem.Location = New System.Drawing.Point(612, 42)
        Me.eem.Name = "eem"
        Me.eem.Size = New System.Drawing.Size(90, 25)
        Me.eem.TabIndex = 11
        Me.eem.UseVisualStyleBackColor = True
        Me.eem.Visible = False
        '
        'ebp
        '
        Me.ebp.Location = New System.Drawing.Point(708, 42)
        Me.ebp.Name = "ebp"
        Me.ebp.Size = New System.Drawing.Size(90, 25)
        Me.ebp.TabIndex = 12
        Me.ebp.UseVisualStyleBackColor = True
        Me.ebp.Visible = False
        '
        'ebq
        '
        Me.ebq.Location = New System.Drawing.Point(804, 42)
        Me.ebq.Name = "ebq"
        Me.ebq.Size = New System.Drawing.Size(90, 25)
        Me.ebq.TabIndex = 13
        Me.ebq.UseVisualStyleBackColor = True
        Me.ebq.Visible = False
        '
        'edh
        '
        Me.edh.Location = New System.Drawing.Point(12, 76)
        Me.edh.Name = "edh"
        Me.edh.Size = New System.Drawing.Size(160, 20)
        Me.edh.TabIndex = 14
        '
        'edi
        '
        Me.edi.Location = New System.Drawing.Point(180, 76)
        Me.edi.Name = "edi"
        Me.edi.Size = New System.Drawing.Size(160, 20)
        Me.edi.TabIndex = 15
        '
        'edk
        '
        Me.edk.Location = New System.Drawing.Point(348, 76)
        Me.edk.Name = "edk"
        Me.edk.Size = New System.Drawing.Size(160, 20)
        Me.edk.TabIndex = 16
        '
        'edm
        '
        Me.edm.Location = New System.Drawing.Point(516, 76)
        Me.edm.Name = "edm"
        Me.edm.Size = New System.Drawing.Size(300, 20)
        Me.edm.TabIndex = 17
        '
        'edu
        '
        Me.edu.Location = New System.Drawing.Point(824, 76)
        Me.edu.Name = "edu"
        Me.edu.Size = New System.Drawing.Size(160, 20)
        Me.edu.TabIndex = 18
        '
        'ejk
        '
        Me.ejk.Location = New System.Drawing.Point(992, 76)
        Me.ejk.Name = "ejk"
        Me.ejk.Size = New System.Drawing.Size(200, 20)
        Me.ejk.TabIndex = 19
        '
        'eau
        '
        Me.eau.Location = New System.Drawing.Point(12, 104)
        Me.eau.Name = "eau"
        Me.eau.Size = New System.Drawing.Size(160, 20)
        Me.eau.TabIndex = 20
        '
        'dye
        '
        Me.dye.Location = New System.Drawing.Point(180, 104)
        Me.dye.Multiline = True
        Me.dye.Name = "dye"
        Me.dye.Size = New System.Drawing.Size(636, 60)
        Me.dye.TabIndex = 21
        '
        'listview_datapln2
        '
        Me.listview_datapln2.CheckBoxes = True
        Me.listview_datapln2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.listview_datapln2.FullRowSelect = True
        Me.listview_datapln2.Location = New System.Drawing.Point(12, 172)
        Me.listview_datapln2.Name = "listview_datapln2"
        Me.listview_datapln2.Size = New System.Drawing.Size(804, 150)
        Me.listview_datapln2.TabIndex = 22
        Me.listview_datapln2.UseCompatibleStateImageBehavior = False
        Me.listview_datapln2.View = System.Windows.Forms.View.Details
        '
        'btnBayar
        '
        Me.btnBayar.Enabled = False
        Me.btnBayar.Location = New System.Drawing.Point(824, 172)
        Me.btnBayar.Name = "btnBayar"
        Me.btnBayar.Size = New System.Drawing.Size(90, 25)
        Me.btnBayar.TabIndex = 23
        Me.btnBayar.Text = "Bayar"
        Me.btnBayar.UseVisualStyleBackColor = True
        '
        'btnbelipul
        '
        Me.btnbelipul.Location = New System.Drawing.Point(824, 204)
        Me.btnbelipul.Name = "btnbelipul"
        Me.btnbelipul.Size = New System.Drawing.Size(90, 25)
        Me.btnbelipul.TabIndex = 23
        Me.btnbelipul.Text = "Beli Pulsa"
        Me.btnbelipul.UseVisualStyleBackColor = True
        '
        'txtstatusplnprepost1
        '
        Me.txtstatusplnprepost1.Location = New System.Drawing.Point(12, 330)
        Me.txtstatusplnprepost1.Name = "txtstatusplnprepost1"
        Me.txtstatusplnprepost1.Size = New System.Drawing.Size(160, 20)
        Me.txtstatusplnprepost1.TabIndex = 24
        '
        'txtHP
        '
        Me.txtHP.Location = New System.Drawing.Point(180, 330)
        Me.txtHP.Name = "txtHP"
        Me.txtHP.Size = New System.Drawing.Size(160, 20)
        Me.txtHP.TabIndex = 25
        '
        'txtKodeProduk
        '
        Me.txtKodeProduk.Location = New System.Drawing.Point(348, 330)
        Me.txtKodeProduk.Name = "txtKodeProduk"
        Me.txtKodeProduk.Size = New System.Drawing.Size(160, 20)
        Me.txtKodeProduk.TabIndex = 26
        '
        'txtNominal
        '
        Me.txtNominal.Location = New System.Drawing.Point(516, 330)
        Me.txtNominal.Name = "txtNominal"
        Me.txtNominal.Size = New System.Drawing.Size(160, 20)
        Me.txtNominal.TabIndex = 27
        '
        'txtPeriode
        '
        Me.txtPeriode.Location = New System.Drawing.Point(684, 330)
        Me.txtPeriode.Name = "txtPeriode"
        Me.txtPeriode.Size = New System.Drawing.Size(160, 20)
        Me.txtPeriode.TabIndex = 28
        '
        'efa
        '
        Me.efa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26})
        Me.efa.FullRowSelect = True
        Me.efa.Location = New System.Drawing.Point(12, 362)
        Me.efa.Name = "efa"
        Me.efa.Size = New System.Drawing.Size(1180, 160)
        Me.efa.TabIndex = 29
        Me.efa.UseCompatibleStateImageBehavior = False
        Me.efa.View = System.Windows.Forms.View.Details
        '
        'eew
        '
        Me.eew.Location = New System.Drawing.Point(12, 362)
        Me.eew.Name = "eew"
        Me.eew.Size = New System.Drawing.Size(1180, 160)
        Me.eew.TabIndex = 30
        Me.eew.UseCompatibleStateImageBehavior = False
        Me.eew.View = System.Windows.Forms.View.Details
        Me.eew.Visible = False
        '
        'ehr
        '
        Me.ehr.Location = New System.Drawing.Point(12, 530)
        Me.ehr.Name = "ehr"
        Me.ehr.Size = New System.Drawing.Size(160, 20)
        Me.ehr.TabIndex = 31
        '
        'ehs
        '
        Me.ehs.Location = New System.Drawing.Point(180, 530)
        Me.ehs.Name = "ehs"
        Me.ehs.Size = New System.Drawing.Size(160, 20)
        Me.ehs.TabIndex = 32
        '
        'eht
        '
        Me.eht.Location = New System.Drawing.Point(348, 530)
        Me.eht.Name = "eht"
        Me.eht.Size = New System.Drawing.Size(160, 20)
        Me.eht.TabIndex = 33
        '
        'dzb
        '
        Me.dzb.AutoSize = True
        Me.dzb.Location = New System.Drawing.Point(12, 562)
        Me.dzb.Name = "dzb"
        Me.dzb.TabIndex = 34
        '
        'eae
        '
        Me.eae.AutoSize = True
        Me.eae.Location = New System.Drawing.Point(52, 562)
        Me.eae.Name = "eae"
        Me.eae.TabIndex = 35
        '
        'eap
        '
        Me.eap.AutoSize = True
        Me.eap.Location = New System.Drawing.Point(92, 562)
        Me.eap.Name = "eap"
        Me.eap.TabIndex = 36
        '
        'eat
        '
        Me.eat.AutoSize = True
        Me.eat.Location = New System.Drawing.Point(132, 562)
        Me.eat.Name = "eat"
        Me.eat.TabIndex = 37
        '
        'ecc
        '
        Me.ecc.AutoSize = True
        Me.ecc.Location = New System.Drawing.Point(172, 562)
        Me.ecc.Name = "ecc"
        Me.ecc.TabIndex = 38
        '
        'edp
        '
        Me.edp.AutoSize = True
        Me.edp.Location = New System.Drawing.Point(212, 562)
        Me.edp.Name = "edp"
        Me.edp.TabIndex = 39
        '
        'edy
        '
        Me.edy.AutoSize = True
        Me.edy.Location = New System.Drawing.Point(252, 562)
        Me.edy.Name = "edy"
        Me.edy.TabIndex = 40
        '
        'eej
        '
        Me.eej.AutoSize = True
        Me.eej.Location = New System.Drawing.Point(292, 562)
        Me.eej.Name = "eej"
        Me.eej.TabIndex = 41
        '
        'eek
        '
        Me.eek.AutoSize = True
        Me.eek.Location = New System.Drawing.Point(332, 562)
        Me.eek.Name = "eek"
        Me.eek.TabIndex = 42
        '
        'eel
        '
        Me.eel.AutoSize = True
        Me.eel.Location = New System.Drawing.Point(372, 562)
        Me.eel.Name = "eel"
        Me.eel.TabIndex = 43
        '
        'een
        '
        Me.een.AutoSize = True
        Me.een.Location = New System.Drawing.Point(412, 562)
        Me.een.Name = "een"
        Me.een.TabIndex = 44
        '
        'eep
        '
        Me.eep.AutoSize = True
        Me.eep.Location = New System.Drawing.Point(452, 562)
        Me.eep.Name = "eep"
        Me.eep.TabIndex = 45
        '
        'eeq
        '
        Me.eeq.AutoSize = True
        Me.eeq.Location = New System.Drawing.Point(492, 562)
        Me.eeq.Name = "eeq"
        Me.eeq.TabIndex = 46
        '
        'eer
        '
        Me.eer.AutoSize = True
        Me.eer.Location = New System.Drawing.Point(532, 562)
        Me.eer.Name = "eer"
        Me.eer.TabIndex = 47
        '
        'ees
        '
        Me.ees.AutoSize = True
        Me.ees.Location = New System.Drawing.Point(572, 562)
        Me.ees.Name = "ees"
        Me.ees.TabIndex = 48
        '
        'eev
        '
        Me.eev.AutoSize = True
        Me.eev.Location = New System.Drawing.Point(612, 562)
        Me.eev.Name = "eev"
        Me.eev.TabIndex = 49
        '
        'eex
        '
        Me.eex.AutoSize = True
        Me.eex.Location = New System.Drawing.Point(652, 562)
        Me.eex.Name = "eex"
        Me.eex.TabIndex = 50
        '
        'egs
        '
        Me.egs.AutoSize = True
        Me.egs.Location = New System.Drawing.Point(692, 562)
        Me.egs.Name = "egs"
        Me.egs.TabIndex = 51
        '
        'eif
        '
        Me.eif.AutoSize = True
        Me.eif.Location = New System.Drawing.Point(732, 562)
        Me.eif.Name = "eif"
        Me.eif.TabIndex = 52
        '
        'ejj
        '
        Me.ejj.AutoSize = True
        Me.ejj.Location = New System.Drawing.Point(772, 562)
        Me.ejj.Name = "ejj"
        Me.ejj.TabIndex = 53
        '
        'eki
        '
        Me.eki.AutoSize = True
        Me.eki.Location = New System.Drawing.Point(812, 562)
        Me.eki.Name = "eki"
        Me.eki.TabIndex = 54
        '
        'ekx
        '
        Me.ekx.AutoSize = True
        Me.ekx.Location = New System.Drawing.Point(852, 562)
        Me.ekx.Name = "ekx"
        Me.ekx.TabIndex = 55
        '
        'chatq
        '
        Me.chatq.Name = "chatq"
        Me.chatq.TabIndex = 56
        Me.chatq.UseCompatibleStateImageBehavior = False
        Me.chatq.View = System.Windows.Forms.View.Details
        Me.chatq.Visible = False
        '
        'dya
        '
        Me.dya.Name = "dya"
        Me.dya.TabIndex = 57
        Me.dya.Visible = False
        '
        'dyb
        '
        Me.dyb.Name = "dyb"
        Me.dyb.TabIndex = 58
        Me.dyb.Visible = False
        '
        'dyd
        '
        Me.dyd.Name = "dyd"
        Me.dyd.TabIndex = 59
        Me.dyd.Visible = False
        '
        'dyk
        '
        Me.dyk.Name = "dyk"
        Me.dyk.TabIndex = 60
        Me.dyk.Visible = False
        '
        'dyr
        '
        Me.dyr.Name = "dyr"
        Me.dyr.TabIndex = 61
        Me.dyr.Visible = False
        '
        'dyv
        '
        Me.dyv.Name = "dyv"
        Me.dyv.TabIndex = 62
        Me.dyv.Visible = False
        '
        'dyw
        '
        Me.dyw.Name = "dyw"
        Me.dyw.TabIndex = 63
        Me.dyw.Visible = False
        '
        'dyx
        '
        Me.dyx.Name = "dyx"
        Me.dyx.TabIndex = 64
        Me.dyx.Visible = False
        '
        'dyy
        '
        Me.dyy.Name = "dyy"
        Me.dyy.TabIndex = 65
        Me.dyy.Visible = False
        '
        'dzd
        '
        Me.dzd.Name = "dzd"
        Me.dzd.TabIndex = 66
        Me.dzd.Visible = False
        '
        'dzg
        '
        Me.dzg.Name = "dzg"
        Me.dzg.TabIndex = 67
        Me.dzg.Visible = False
        '
        'dzh
        '
        Me.dzh.Name = "dzh"
        Me.dzh.TabIndex = 68
        Me.dzh.Visible = False
        '
        'dzj
        '
        Me.dzj.Name = "dzj"
        Me.dzj.TabIndex = 69
        Me.dzj.Visible = False
        '
        'dzk
        '
        Me.dzk.Name = "dzk"
        Me.dzk.TabIndex = 70
        Me.dzk.Visible = False
        '
        'dzl
        '
        Me.dzl.Name = "dzl"
        Me.dzl.TabIndex = 71
        Me.dzl.Visible = False
        '
        'dzm
        '
        Me.dzm.Name = "dzm"
        Me.dzm.TabIndex = 72
        Me.dzm.Visible = False
        '
        'dzn
        '
        Me.dzn.Name = "dzn"
        Me.dzn.TabIndex = 73
        Me.dzn.Visible = False
        '
        'dzo
        '
        Me.dzo.Name = "dzo"
        Me.dzo.TabIndex = 74
        Me.dzo.Visible = False
        '
        'dzp
        '
        Me.dzp.Name = "dzp"
        Me.dzp.TabIndex = 75
        Me.dzp.Visible = False
        '
        'dzq
        '
        Me.dzq.Name = "dzq"
        Me.dzq.TabIndex = 76
        Me.dzq.Visible = False
        '
        'dzr
        '
        Me.dzr.Name = "dzr"
        Me.dzr.TabIndex = 77
        Me.dzr.Visible = False
        '
        'dzs
        '
        Me.dzs.Name = "dzs"
        Me.dzs.TabIndex = 78
        Me.dzs.Visible = False
        '
        'eaa
        '
        Me.eaa.Name = "eaa"
        Me.eaa.TabIndex = 79
        Me.eaa.Visible = False
        '
        'ean
        '
        Me.ean.Name = "ean"
        Me.ean.TabIndex = 80
        Me.ean.Visible = False
        '
        'eaq
        '
        Me.eaq.Name = "eaq"
        Me.eaq.TabIndex = 81
        Me.eaq.Visible = False
        '
        'eax
        '
        Me.eax.Name = "eax"
        Me.eax.TabIndex = 82
        Me.eax.Visible = False
        '
        'eay
        '
        Me.eay.Name = "eay"
        Me.eay.TabIndex = 83
        Me.eay.Visible = False
        '
        'eaz
        '
        Me.eaz.Name = "eaz"
        Me.eaz.TabIndex = 84
        Me.eaz.Visible = False
        '
        'ebb
        '
        Me.ebb.Name = "ebb"
        Me.ebb.TabIndex = 85
        Me.ebb.Visible = False
        '
        'ebc
        '
        Me.ebc.Name = "ebc"
        Me.ebc.TabIndex = 86
        Me.ebc.Visible = False
        '
        'ebf
        '
        Me.ebf.Name = "ebf"
        Me.ebf.TabIndex = 87
        Me.ebf.Visible = False
        '
        'ebg
        '
        Me.ebg.Name = "ebg"
        Me.ebg.TabIndex = 88
        Me.ebg.Visible = False
        '
        'ebi
        '
        Me.ebi.Name = "ebi"
        Me.ebi.TabIndex = 89
        Me.ebi.Visible = False
        '
        'ebn
        '
        Me.ebn.Name = "ebn"
        Me.ebn.TabIndex = 90
        Me.ebn.Visible = False
        '
        'ebr
        '
        Me.ebr.Name = "ebr"
        Me.ebr.TabIndex = 91
        Me.ebr.Visible = False
        '
        'ecd
        '
        Me.ecd.Name = "ecd"
        Me.ecd.TabIndex = 92
        Me.ecd.Visible = False
        '
        'ecz
        '
        Me.ecz.Name = "ecz"
        Me.ecz.TabIndex = 93
        Me.ecz.Visible = False
        '
        'edf
        '
        Me.edf.Name = "edf"
        Me.edf.TabIndex = 94
        Me.edf.Visible = False
        '
        'edj
        '
        Me.edj.Name = "edj"
        Me.edj.TabIndex = 95
        Me.edj.Visible = False
        '
        'edo
        '
        Me.edo.Name = "edo"
        Me.edo.TabIndex = 96
        Me.edo.Visible = False
        '
        'eds
        '
        Me.eds.Name = "eds"
        Me.eds.TabIndex = 97
        Me.eds.Visible = False
        '
        'edt
        '
        Me.edt.Name = "edt"
        Me.edt.TabIndex = 98
        Me.edt.Visible = False
        '
        'eea
        '
        Me.eea.Name = "eea"
        Me.eea.TabIndex = 99
        Me.eea.Visible = False
        '
        'eed
        '
        Me.eed.Name = "eed"
        Me.eed.TabIndex = 100
        Me.eed.Visible = False
        '
        'eee
        '
        Me.eee.Name = "eee"
        Me.eee.TabIndex = 101
        Me.eee.Visible = False
        '
        'efv
        '
        Me.efv.Name = "efv"
        Me.efv.TabIndex = 102
        Me.efv.Visible = False
        '
        'ege
        '
        Me.ege.Name = "ege"
        Me.ege.TabIndex = 103
        Me.ege.Visible = False
        '
        'egr
        '
        Me.egr.Name = "egr"
        Me.egr.TabIndex = 104
        Me.egr.Visible = False
        '
        'egt
        '
        Me.egt.Name = "egt"
        Me.egt.TabIndex = 105
        Me.egt.Visible = False
        '
        'ehq
        '
        Me.ehq.Name = "ehq"
        Me.ehq.TabIndex = 106
        Me.ehq.Visible = False
        '
        'ejl
        '
        Me.ejl.Name = "ejl"
        Me.ejl.TabIndex = 107
        Me.ejl.Visible = False
        '
        'ejn
        '
        Me.ejn.Name = "ejn"
        Me.ejn.TabIndex = 108
        Me.ejn.Visible = False
        '
        'ejr
        '
        Me.ejr.Name = "ejr"
        Me.ejr.TabIndex = 109
        Me.ejr.Visible = False
        '
        'ejs
        '
        Me.ejs.Name = "ejs"
        Me.ejs.TabIndex = 110
        Me.ejs.Visible = False
        '
        'eju
        '
        Me.eju.Name = "eju"
        Me.eju.TabIndex = 111
        Me.eju.Visible = False
        '
        'ejy
        '
        Me.ejy.Name = "ejy"
        Me.ejy.TabIndex = 112
        Me.ejy.Visible = False
        '
        'eke
        '
        Me.eke.Name = "eke"
        Me.eke.TabIndex = 113
        Me.eke.Visible = False
        '
        'ekf
        '
        Me.ekf.Name = "ekf"
        Me.ekf.TabIndex = 114
        Me.ekf.Visible = False
        '
        'ekz
        '
        Me.ekz.Name = "ekz"
        Me.ekz.TabIndex = 115
        Me.ekz.Visible = False
        '
        'elb
        '
        Me.elb.Name = "elb"
        Me.elb.TabIndex = 116
        Me.elb.Visible = False
        '
        'bankxx2
        '
        Me.bankxx2.Name = "bankxx2"
        Me.bankxx2.TabIndex = 117
        Me.bankxx2.Visible = False
        '
        'cabangxx2
        '
        Me.cabangxx2.Name = "cabangxx2"
        Me.cabangxx2.TabIndex = 118
        Me.cabangxx2.Visible = False
        '
        'creditdb2
        '
        Me.creditdb2.Name = "creditdb2"
        Me.creditdb2.TabIndex = 119
        Me.creditdb2.Visible = False
        '
        'creditmp2
        '
        Me.creditmp2.Name = "creditmp2"
        Me.creditmp2.TabIndex = 120
        Me.creditmp2.Visible = False
        '
        'creditxx2
        '
        Me.creditxx2.Name = "creditxx2"
        Me.creditxx2.TabIndex = 121
        Me.creditxx2.Visible = False
        '
        'debited2
        '
        Me.debited2.Name = "debited2"
        Me.debited2.TabIndex = 122
        Me.debited2.Visible = False
        '
        'debitxx2
        '
        Me.debitxx2.Name = "debitxx2"
        Me.debitxx2.TabIndex = 123
        Me.debitxx2.Visible = False
        '
        'debitxy2
        '
        Me.debitxy2.Name = "debitxy2"
        Me.debitxy2.TabIndex = 124
        Me.debitxy2.Visible = False
        '
        'kodeagenxx2
        '
        Me.kodeagenxx2.Name = "kodeagenxx2"
        Me.kodeagenxx2.TabIndex = 125
        Me.kodeagenxx2.Visible = False
        '
        'momoxx2
        '
        Me.momoxx2.Name = "momoxx2"
        Me.momoxx2.TabIndex = 126
        Me.momoxx2.Visible = False
        '
        'namabankxx2
        '
        Me.namabankxx2.Name = "namabankxx2"
        Me.namabankxx2.TabIndex = 127
        Me.namabankxx2.Visible = False
        '
        'namalengkap2
        '
        Me.namalengkap2.Name = "namalengkap2"
        Me.namalengkap2.TabIndex = 128
        Me.namalengkap2.Visible = False
        '
        'namauser2
        '
        Me.namauser2.Name = "namauser2"
        Me.namauser2.TabIndex = 129
        Me.namauser2.Visible = False
        '
        'nomeruser2
        '
        Me.nomeruser2.Name = "nomeruser2"
        Me.nomeruser2.TabIndex = 130
        Me.nomeruser2.Visible = False
        '
        'nomohonxx2
        '
        Me.nomohonxx2.Name = "nomohonxx2"
        Me.nomohonxx2.TabIndex = 131
        Me.nomohonxx2.Visible = False
        '
        'nomorkartu2
        '
        Me.nomorkartu2.Name = "nomorkartu2"
        Me.nomorkartu2.TabIndex = 132
        Me.nomorkartu2.Visible = False
        '
        'totalaset2
        '
        Me.totalaset2.Name = "totalaset2"
        Me.totalaset2.TabIndex = 133
        Me.totalaset2.Visible = False
        '
        'ketpln1
        '
        Me.ketpln1.Name = "ketpln1"
        Me.ketpln1.TabIndex = 134
        Me.ketpln1.Visible = False
        '
        'txtBiayaAdmin
        '
        Me.txtBiayaAdmin.Name = "txtBiayaAdmin"
        Me.txtBiayaAdmin.TabIndex = 135
        Me.txtBiayaAdmin.Visible = False
        '
        'txtHarga
        '
        Me.txtHarga.Name = "txtHarga"
        Me.txtHarga.TabIndex = 136
        Me.txtHarga.Visible = False
        '
        'txtIdPelanggan
        '
        Me.txtIdPelanggan.Name = "txtIdPelanggan"
        Me.txtIdPelanggan.TabIndex = 137
        Me.txtIdPelanggan.Visible = False
        '
        'txtKodeLoket
        '
        Me.txtKodeLoket.Name = "txtKodeLoket"
        Me.txtKodeLoket.TabIndex = 138
        Me.txtKodeLoket.Visible = False
        '
        'txtNoReferensi
        '
        Me.txtNoReferensi.Name = "txtNoReferensi"
        Me.txtNoReferensi.TabIndex = 139
        Me.txtNoReferensi.Visible = False
        '
        'txtTotalBayar
        '
        Me.txtTotalBayar.Name = "txtTotalBayar"
        Me.txtTotalBayar.TabIndex = 140
        Me.txtTotalBayar.Visible = False
        '
        'txtsaldomate1
        '
        Me.txtsaldomate1.Name = "txtsaldomate1"
        Me.txtsaldomate1.TabIndex = 141
        Me.txtsaldomate1.Visible = False
        '
        'txtsaldomate2
        '
        Me.txtsaldomate2.Name = "txtsaldomate2"
        Me.txtsaldomate2.TabIndex = 142
        Me.txtsaldomate2.Visible = False
        '
        'productname
        '
        Me.productname.Name = "productname"
        Me.productname.TabIndex = 143
        Me.productname.Visible = False
        '
        'txtnamaserver
        '
        Me.txtnamaserver.Name = "txtnamaserver"
        Me.txtnamaserver.TabIndex = 144
        Me.txtnamaserver.Visible = False
        '
        'txttokensecu
        '
        Me.txttokensecu.Name = "txttokensecu"
        Me.txttokensecu.TabIndex = 145
        Me.txttokensecu.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 110
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 110
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 110
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 110
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 60
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 60
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 60
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 60
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 60
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 60
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 60
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 60
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 60
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 60
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 60
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 60
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 60
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Width = 60
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 60
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Width = 60
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Width = 60
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Width = 60
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Width = 60
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1204, 590)
        Me.Controls.Add(Me.txttokensecu)
        Me.Controls.Add(Me.txtnamaserver)
        Me.Controls.Add(Me.productname)
        Me.Controls.Add(Me.txtsaldomate2)
        Me.Controls.Add(Me.txtsaldomate1)
        Me.Controls.Add(Me.txtTotalBayar)
        Me.Controls.Add(Me.txtNoReferensi)
        Me.Controls.Add(Me.txtKodeLoket)
        Me.Controls.Add(Me.txtIdPelanggan)
        Me.Controls.Add(Me.txtHarga)
        Me.Controls.Add(Me.txtBiayaAdmin)
        Me.Controls.Add(Me.ketpln1)
        Me.Controls.Add(Me.totalaset2)
        Me.Controls.Add(Me.nomorkartu2)
        Me.Controls.Add(Me.nomohonxx2)
        Me.Controls.Add(Me.nomeruser2)
        Me.Controls.Add(Me.namauser2)
        Me.Controls.Add(Me.namalengkap2)
        Me.Controls.Add(Me.namabankxx2)
        Me.Controls.Add(Me.momoxx2)
        Me.Controls.Add(Me.kodeagenxx2)
        Me.Controls.Add(Me.debitxy2)
        Me.Controls.Add(Me.debitxx2)
        Me.Controls.Add(Me.debited2)
        Me.Controls.Add(Me.creditxx2)
        Me.Controls.Add(Me.creditmp2)
        Me.Controls.Add(Me.creditdb2)
        Me.Controls.Add(Me.cabangxx2)
        Me.Controls.Add(Me.bankxx2)
        Me.Controls.Add(Me.elb)
        Me.Controls.Add(Me.ekz)
        Me.Controls.Add(Me.ekf)
        Me.Controls.Add(Me.eke)
        Me.Controls.Add(Me.ejy)
        Me.Controls.Add(Me.eju)
        Me.Controls.Add(Me.ejs)
        Me.Controls.Add(Me.ejr)
        Me.Controls.Add(Me.ejn)
        Me.Controls.Add(Me.ejl)
        Me.Controls.Add(Me.ehq)
        Me.Controls.Add(Me.egt)
        Me.Controls.Add(Me.egr)
        Me.Controls.Add(Me.ege)
        Me.Controls.Add(Me.efv)
        Me.Controls.Add(Me.eee)
        Me.Controls.Add(Me.eed)
        Me.Controls.Add(Me.eea)
        Me.Controls.Add(Me.edt)
        Me.Controls.Add(Me.eds)
        Me.Controls.Add(Me.edo)
        Me.Controls.Add(Me.edj)
        Me.Controls.Add(Me.edf)
        Me.Controls.Add(Me.ecz)
        Me.Controls.Add(Me.ecd)
        Me.Controls.Add(Me.ebr)
        Me.Controls.Add(Me.ebn)
        Me.Controls.Add(Me.ebi)
        Me.Controls.Add(Me.ebg)
        Me.Controls.Add(Me.ebf)
        Me.Controls.Add(Me.ebc)
        Me.Controls.Add(Me.ebb)
        Me.Controls.Add(Me.eaz)
        Me.Controls.Add(Me.eay)
        Me.Controls.Add(Me.eax)
        Me.Controls.Add(Me.eaq)
        Me.Controls.Add(Me.ean)
        Me.Controls.Add(Me.eaa)
        Me.Controls.Add(Me.dzs)
        Me.Controls.Add(Me.dzr)
        Me.Controls.Add(Me.dzq)
        Me.Controls.Add(Me.dzp)
        Me.Controls.Add(Me.dzo)
        Me.Controls.Add(Me.dzn)
        Me.Controls.Add(Me.dzm)
        Me.Controls.Add(Me.dzl)
        Me.Controls.Add(Me.dzk)
        Me.Controls.Add(Me.dzj)
        Me.Controls.Add(Me.dzh)
        Me.Controls.Add(Me.dzg)
        Me.Controls.Add(Me.dzd)
        Me.Controls.Add(Me.dyy)
        Me.Controls.Add(Me.dyx)
        Me.Controls.Add(Me.dyw)
        Me.Controls.Add(Me.dyv)
        Me.Controls.Add(Me.dyr)
        Me.Controls.Add(Me.dyk)
        Me.Controls.Add(Me.dyd)
        Me.Controls.Add(Me.dyb)
        Me.Controls.Add(Me.dya)
        Me.Controls.Add(Me.chatq)
        Me.Controls.Add(Me.ekx)
        Me.Controls.Add(Me.eki)
        Me.Controls.Add(Me.ejj)
        Me.Controls.Add(Me.eif)
        Me.Controls.Add(Me.egs)
        Me.Controls.Add(Me.eex)
        Me.Controls.Add(Me.eev)
        Me.Controls.Add(Me.ees)
        Me.Controls.Add(Me.eer)
        Me.Controls.Add(Me.eeq)
        Me.Controls.Add(Me.eep)
        Me.Controls.Add(Me.een)
        Me.Controls.Add(Me.eel)
        Me.Controls.Add(Me.eek)
        Me.Controls.Add(Me.eej)
        Me.Controls.Add(Me.edy)
        Me.Controls.Add(Me.edp)
        Me.Controls.Add(Me.ecc)
        Me.Controls.Add(Me.eat)
        Me.Controls.Add(Me.eap)
        Me.Controls.Add(Me.eae)
        Me.Controls.Add(Me.dzb)
        Me.Controls.Add(Me.eht)
        Me.Controls.Add(Me.ehs)
        Me.Controls.Add(Me.ehr)
        Me.Controls.Add(Me.eew)
        Me.Controls.Add(Me.efa)
        Me.Controls.Add(Me.txtPeriode)
        Me.Controls.Add(Me.txtNominal)
        Me.Controls.Add(Me.txtKodeProduk)
        Me.Controls.Add(Me.txtHP)
        Me.Controls.Add(Me.txtstatusplnprepost1)
        Me.Controls.Add(Me.btnbelipul)
        Me.Controls.Add(Me.btnBayar)
        Me.Controls.Add(Me.listview_datapln2)
        Me.Controls.Add(Me.dye)
        Me.Controls.Add(Me.eau)
        Me.Controls.Add(Me.ejk)
        Me.Controls.Add(Me.edu)
        Me.Controls.Add(Me.edm)
        Me.Controls.Add(Me.edk)
        Me.Controls.Add(Me.edi)
        Me.Controls.Add(Me.edh)
        Me.Controls.Add(Me.ebq)
        Me.Controls.Add(Me.ebp)
        Me.Controls.Add(Me.eem)
        Me.Controls.Add(Me.eei)
        Me.Controls.Add(Me.edz)
        Me.Controls.Add(Me.eaf)
        Me.Controls.Add(Me.eku)
        Me.Controls.Add(Me.ekt)
        Me.Controls.Add(Me.ekg)
        Me.Controls.Add(Me.ebj)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.dxz)
        Me.Controls.Add(Me.ebh)
        Me.Controls.Add(Me.dyh)
        Me.Controls.Add(Me.dyi)
        Me.Controls.Add(Me.dyl)
        Me.Location = New System.Drawing.Point(0, 96)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        CType(Me.ekg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dyl As System.Windows.Forms.ComboBox
    Friend WithEvents dyi As System.Windows.Forms.ComboBox
    Friend WithEvents dyh As System.Windows.Forms.TextBox
    Friend WithEvents ebh As System.Windows.Forms.ComboBox
    Friend WithEvents dxz As System.Windows.Forms.Button
    Friend WithEvents ebj As System.Windows.Forms.Button
    Friend WithEvents ekg As System.Windows.Forms.PictureBox
    Friend WithEvents ekt As System.Windows.Forms.Label
    Friend WithEvents eku As System.Windows.Forms.PictureBox
    Friend WithEvents eaf As System.Windows.Forms.TextBox
    Friend WithEvents edz As System.Windows.Forms.TextBox
    Friend WithEvents eei As System.Windows.Forms.Button
    Friend WithEvents eem As System.Windows.Forms.Button
    Friend WithEvents ebp As System.Windows.Forms.Button
    Friend WithEvents ebq As System.Windows.Forms.Button
    Friend WithEvents edh As System.Windows.Forms.TextBox
    Friend WithEvents edi As System.Windows.Forms.TextBox
    Friend WithEvents edk As System.Windows.Forms.TextBox
    Friend WithEvents edm As System.Windows.Forms.TextBox
    Friend WithEvents edu As System.Windows.Forms.TextBox
    Friend WithEvents ejk As System.Windows.Forms.TextBox
    Friend WithEvents eau As System.Windows.Forms.TextBox
    Friend WithEvents dye As System.Windows.Forms.TextBox
    Friend WithEvents listview_datapln2 As System.Windows.Forms.ListView
    Friend WithEvents btnBayar As System.Windows.Forms.Button
    Friend WithEvents txtstatusplnprepost1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHP As System.Windows.Forms.TextBox
    Friend WithEvents txtKodeProduk As System.Windows.Forms.TextBox
    Friend WithEvents txtNominal As System.Windows.Forms.TextBox
    Friend WithEvents txtPeriode As System.Windows.Forms.TextBox
    Friend WithEvents efa As System.Windows.Forms.ListView
    Friend WithEvents eew As System.Windows.Forms.ListView
    Friend WithEvents ehr As System.Windows.Forms.TextBox
    Friend WithEvents ehs As System.Windows.Forms.TextBox
    Friend WithEvents eht As System.Windows.Forms.TextBox
    Friend WithEvents dzb As System.Windows.Forms.Label
    Friend WithEvents eae As System.Windows.Forms.Label
    Friend WithEvents eap As System.Windows.Forms.Label
    Friend WithEvents eat As System.Windows.Forms.Label
    Friend WithEvents ecc As System.Windows.Forms.Label
    Friend WithEvents edp As System.Windows.Forms.Label
    Friend WithEvents edy As System.Windows.Forms.Label
    Friend WithEvents eej As System.Windows.Forms.Label
    Friend WithEvents eek As System.Windows.Forms.Label
    Friend WithEvents eel As System.Windows.Forms.Label
    Friend WithEvents een As System.Windows.Forms.Label
    Friend WithEvents eep As System.Windows.Forms.Label
    Friend WithEvents eeq As System.Windows.Forms.Label
    Friend WithEvents eer As System.Windows.Forms.Label
    Friend WithEvents ees As System.Windows.Forms.Label
    Friend WithEvents eev As System.Windows.Forms.Label
    Friend WithEvents eex As System.Windows.Forms.Label
    Friend WithEvents egs As System.Windows.Forms.Label
    Friend WithEvents eif As System.Windows.Forms.Label
    Friend WithEvents ejj As System.Windows.Forms.Label
    Friend WithEvents eki As System.Windows.Forms.Label
    Friend WithEvents ekx As System.Windows.Forms.Label
    Friend WithEvents chatq As System.Windows.Forms.ListView
    Friend WithEvents dya As System.Windows.Forms.TextBox
    Friend WithEvents dyb As System.Windows.Forms.TextBox
    Friend WithEvents dyd As System.Windows.Forms.TextBox
    Friend WithEvents dyk As System.Windows.Forms.TextBox
    Friend WithEvents dyr As System.Windows.Forms.TextBox
    Friend WithEvents dyv As System.Windows.Forms.TextBox
    Friend WithEvents dyw As System.Windows.Forms.TextBox
    Friend WithEvents dyx As System.Windows.Forms.TextBox
    Friend WithEvents dyy As System.Windows.Forms.TextBox
    Friend WithEvents dzd As System.Windows.Forms.TextBox
    Friend WithEvents dzg As System.Windows.Forms.TextBox
    Friend WithEvents dzh As System.Windows.Forms.TextBox
    Friend WithEvents dzj As System.Windows.Forms.TextBox
    Friend WithEvents dzk As System.Windows.Forms.TextBox
    Friend WithEvents dzl As System.Windows.Forms.TextBox
    Friend WithEvents dzm As System.Windows.Forms.TextBox
    Friend WithEvents dzn As System.Windows.Forms.TextBox
    Friend WithEvents dzo As System.Windows.Forms.TextBox
    Friend WithEvents dzp As System.Windows.Forms.TextBox
    Friend WithEvents dzq As System.Windows.Forms.TextBox
    Friend WithEvents dzr As System.Windows.Forms.TextBox
    Friend WithEvents dzs As System.Windows.Forms.TextBox
    Friend WithEvents eaa As System.Windows.Forms.TextBox
    Friend WithEvents ean As System.Windows.Forms.TextBox
    Friend WithEvents eaq As System.Windows.Forms.TextBox
    Friend WithEvents eax As System.Windows.Forms.TextBox
    Friend WithEvents eay As System.Windows.Forms.TextBox
    Friend WithEvents eaz As System.Windows.Forms.TextBox
    Friend WithEvents ebb As System.Windows.Forms.TextBox
    Friend WithEvents ebc As System.Windows.Forms.TextBox
    Friend WithEvents ebf As System.Windows.Forms.TextBox
    Friend WithEvents ebg As System.Windows.Forms.TextBox
    Friend WithEvents ebi As System.Windows.Forms.TextBox
    Friend WithEvents ebn As System.Windows.Forms.TextBox
    Friend WithEvents ebr As System.Windows.Forms.TextBox
    Friend WithEvents ecd As System.Windows.Forms.TextBox
    Friend WithEvents ecz As System.Windows.Forms.TextBox
    Friend WithEvents edf As System.Windows.Forms.TextBox
    Friend WithEvents edj As System.Windows.Forms.TextBox
    Friend WithEvents edo As System.Windows.Forms.TextBox
    Friend WithEvents eds As System.Windows.Forms.TextBox
    Friend WithEvents edt As System.Windows.Forms.TextBox
    Friend WithEvents eea As System.Windows.Forms.TextBox
    Friend WithEvents eed As System.Windows.Forms.TextBox
    Friend WithEvents eee As System.Windows.Forms.TextBox
    Friend WithEvents efv As System.Windows.Forms.TextBox
    Friend WithEvents ege As System.Windows.Forms.TextBox
    Friend WithEvents egr As System.Windows.Forms.TextBox
    Friend WithEvents egt As System.Windows.Forms.TextBox
    Friend WithEvents ehq As System.Windows.Forms.TextBox
    Friend WithEvents ejl As System.Windows.Forms.TextBox
    Friend WithEvents ejn As System.Windows.Forms.TextBox
    Friend WithEvents ejr As System.Windows.Forms.TextBox
    Friend WithEvents ejs As System.Windows.Forms.TextBox
    Friend WithEvents eju As System.Windows.Forms.TextBox
    Friend WithEvents ejy As System.Windows.Forms.TextBox
    Friend WithEvents eke As System.Windows.Forms.TextBox
    Friend WithEvents ekf As System.Windows.Forms.TextBox
    Friend WithEvents ekz As System.Windows.Forms.TextBox
    Friend WithEvents elb As System.Windows.Forms.TextBox
    Friend WithEvents bankxx2 As System.Windows.Forms.TextBox
    Friend WithEvents cabangxx2 As System.Windows.Forms.TextBox
    Friend WithEvents creditdb2 As System.Windows.Forms.TextBox
    Friend WithEvents creditmp2 As System.Windows.Forms.TextBox
    Friend WithEvents creditxx2 As System.Windows.Forms.TextBox
    Friend WithEvents debited2 As System.Windows.Forms.TextBox
    Friend WithEvents debitxx2 As System.Windows.Forms.TextBox
    Friend WithEvents debitxy2 As System.Windows.Forms.TextBox
    Friend WithEvents kodeagenxx2 As System.Windows.Forms.TextBox
    Friend WithEvents momoxx2 As System.Windows.Forms.TextBox
    Friend WithEvents namabankxx2 As System.Windows.Forms.TextBox
    Friend WithEvents namalengkap2 As System.Windows.Forms.TextBox
    Friend WithEvents namauser2 As System.Windows.Forms.TextBox
    Friend WithEvents nomeruser2 As System.Windows.Forms.TextBox
    Friend WithEvents nomohonxx2 As System.Windows.Forms.TextBox
    Friend WithEvents nomorkartu2 As System.Windows.Forms.TextBox
    Friend WithEvents totalaset2 As System.Windows.Forms.TextBox
    Friend WithEvents ketpln1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBiayaAdmin As System.Windows.Forms.TextBox
    Friend WithEvents txtHarga As System.Windows.Forms.TextBox
    Friend WithEvents txtIdPelanggan As System.Windows.Forms.TextBox
    Friend WithEvents txtKodeLoket As System.Windows.Forms.TextBox
    Friend WithEvents txtNoReferensi As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalBayar As System.Windows.Forms.TextBox
    Friend WithEvents txtsaldomate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtsaldomate2 As System.Windows.Forms.TextBox
    Friend Shadows WithEvents productname As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dyu As System.ComponentModel.BackgroundWorker
    Friend WithEvents ecv As System.ComponentModel.BackgroundWorker
    Friend WithEvents eac As System.ComponentModel.BackgroundWorker
    Friend WithEvents efb As System.ComponentModel.BackgroundWorker
    Friend WithEvents eag As System.ComponentModel.BackgroundWorker
    Friend WithEvents ecw As System.ComponentModel.BackgroundWorker
    Friend WithEvents dyp As System.ComponentModel.BackgroundWorker
    Friend WithEvents doc As System.Drawing.Printing.PrintDocument
    Friend WithEvents doc2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Doc3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents xy As System.Drawing.Printing.PrintDocument
    Friend WithEvents yas As System.Drawing.Printing.PrintDocument
End Class

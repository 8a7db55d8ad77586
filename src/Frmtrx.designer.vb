<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frmtrx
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrx))
        Me.eqa = New System.Windows.Forms.Label()
        Me.eqb = New System.Windows.Forms.TextBox()
        Me.eqc = New System.Windows.Forms.ComboBox()
        Me.vhdufuys = New System.Windows.Forms.Label()
        Me.eqe = New System.Windows.Forms.ComboBox()
        Me.ggghjfgy = New System.Windows.Forms.Label()
        Me.guhjgfhg = New System.Windows.Forms.TabControl()
        Me.rdgrdgr = New System.Windows.Forms.TabPage()
        Me.erd = New System.Windows.Forms.TextBox()
        Me.erf = New System.Windows.Forms.TextBox()
        Me.erj = New System.Windows.Forms.TextBox()
        Me.ert = New System.Windows.Forms.TextBox()
        Me.erv = New System.Windows.Forms.TextBox()
        Me.erw = New System.Windows.Forms.TextBox()
        Me.erx = New System.Windows.Forms.TextBox()
        Me.ery = New System.Windows.Forms.TextBox()
        Me.gbvhjvjh = New System.Windows.Forms.Button()
        Me.erz = New System.Windows.Forms.TextBox()
        Me.esb = New System.Windows.Forms.TextBox()
        Me.esc = New System.Windows.Forms.TextBox()
        Me.esd = New System.Windows.Forms.TextBox()
        Me.adas = New System.Windows.Forms.Label()
        Me.eqwd = New System.Windows.Forms.Label()
        Me.esf = New System.Windows.Forms.TextBox()
        Me.esi = New System.Windows.Forms.TextBox()
        Me.esm = New System.Windows.Forms.TextBox()
        Me.eti = New System.Windows.Forms.TextBox()
        Me.etm = New System.Windows.Forms.TextBox()
        Me.eub = New System.Windows.Forms.TextBox()
        Me.uguhguoh = New System.Windows.Forms.Button()
        Me.euc = New System.Windows.Forms.TextBox()
        Me.eud = New System.Windows.Forms.TextBox()
        Me.eue = New System.Windows.Forms.TextBox()
        Me.euf = New System.Windows.Forms.TextBox()
        Me.eul = New System.Windows.Forms.TextBox()
        Me.eun = New System.Windows.Forms.TextBox()
        Me.nvbvhgv = New System.Windows.Forms.Button()
        Me.euo = New System.Windows.Forms.TextBox()
        Me.rguyfouchgy = New System.Windows.Forms.Label()
        Me.vhkgbvhj = New System.Windows.Forms.Label()
        Me.euu = New System.Windows.Forms.TextBox()
        Me.ewv = New System.Windows.Forms.TextBox()
        Me.eww = New System.Windows.Forms.TextBox()
        Me.ewx = New System.Windows.Forms.TextBox()
        Me.ewy = New System.Windows.Forms.TextBox()
        Me.ewz = New System.Windows.Forms.TextBox()
        Me.exi = New System.Windows.Forms.TextBox()
        Me.exj = New System.Windows.Forms.TextBox()
        Me.exk = New System.Windows.Forms.TextBox()
        Me.ers = New System.Windows.Forms.TextBox()
        Me.exo = New System.Windows.Forms.TextBox()
        Me.exp = New System.Windows.Forms.TextBox()
        Me.exq = New System.Windows.Forms.TextBox()
        Me.exr = New System.Windows.Forms.TextBox()
        Me.exs = New System.Windows.Forms.TextBox()
        Me.ext = New System.Windows.Forms.TextBox()
        Me.exu = New System.Windows.Forms.TextBox()
        Me.exv = New System.Windows.Forms.TextBox()
        Me.exw = New System.Windows.Forms.TextBox()
        Me.exy = New System.Windows.Forms.TextBox()
        Me.exz = New System.Windows.Forms.TextBox()
        Me.vuefogh = New System.Windows.Forms.ListView()
        Me.hgfybvgy = New System.Windows.Forms.ColumnHeader()
        Me.chgvgjg = New System.Windows.Forms.ColumnHeader()
        Me.xfhguyhnoi = New System.Windows.Forms.ColumnHeader()
        Me.eyb = New System.Windows.Forms.TextBox()
        Me.eyc = New System.Windows.Forms.TextBox()
        Me.eyd = New System.Windows.Forms.TextBox()
        Me.eye = New System.Windows.Forms.TextBox()
        Me.esn = New System.Windows.Forms.ListView()
        Me.cgvuygvoij = New System.Windows.Forms.ColumnHeader()
        Me.VHYFYG = New System.Windows.Forms.ColumnHeader()
        Me.fxhjgkiuhvij = New System.Windows.Forms.ColumnHeader()
        Me.xfyguyguj = New System.Windows.Forms.ColumnHeader()
        Me.cimuivh = New System.Windows.Forms.ColumnHeader()
        Me.vhvkuvj = New System.Windows.Forms.ColumnHeader()
        Me.vyfgvjvw = New System.Windows.Forms.ColumnHeader()
        Me.gfycgjhvjh = New System.Windows.Forms.ColumnHeader()
        Me.ufygugyf = New System.Windows.Forms.ColumnHeader()
        Me.fdtfuhu = New System.Windows.Forms.ColumnHeader()
        Me.fgyvghjvg = New System.Windows.Forms.ColumnHeader()
        Me.cyhggvj = New System.Windows.Forms.ColumnHeader()
        Me.vfjgh = New System.Windows.Forms.ColumnHeader()
        Me.hgcyguyg = New System.Windows.Forms.ColumnHeader()
        Me.gjhkggy = New System.Windows.Forms.ColumnHeader()
        Me.fchgyguhnoi = New System.Windows.Forms.ColumnHeader()
        Me.vhgkfdiyguoi = New System.Windows.Forms.ColumnHeader()
        Me.gnuohiu = New System.Windows.Forms.ColumnHeader()
        Me.gyufgvjhb = New System.Windows.Forms.ColumnHeader()
        Me.gftyvuoybiu = New System.Windows.Forms.ColumnHeader()
        Me.fbz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.fca = New System.Windows.Forms.ToolStripMenuItem()
        Me.rguoyuyob = New System.Windows.Forms.Label()
        Me.eyf = New System.Windows.Forms.TextBox()
        Me.eux = New System.Windows.Forms.ListView()
        Me.rgcyufiu = New System.Windows.Forms.ColumnHeader()
        Me.zzz = New System.Windows.Forms.ColumnHeader()
        Me.xxx = New System.Windows.Forms.ColumnHeader()
        Me.CCC = New System.Windows.Forms.ColumnHeader()
        Me.KKK = New System.Windows.Forms.ColumnHeader()
        Me.JJJ = New System.Windows.Forms.ColumnHeader()
        Me.FTYUGKBUHI = New System.Windows.Forms.ColumnHeader()
        Me.NVJHVBJHGV = New System.Windows.Forms.ColumnHeader()
        Me.jbgvguy = New System.Windows.Forms.ColumnHeader()
        Me.MHGfc = New System.Windows.Forms.ColumnHeader()
        Me.JGV = New System.Windows.Forms.ColumnHeader()
        Me.NMBHGVJG = New System.Windows.Forms.ColumnHeader()
        Me.VHKHFJVK = New System.Windows.Forms.ColumnHeader()
        Me.NCHVJVJHV = New System.Windows.Forms.ColumnHeader()
        Me.NFBMJVKG = New System.Windows.Forms.ColumnHeader()
        Me.NMJHFVJVG = New System.Windows.Forms.ColumnHeader()
        Me.hgfybiu = New System.Windows.Forms.ColumnHeader()
        Me.jgugyu = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.nvhguoyogn = New System.Windows.Forms.Label()
        Me.hvghjvghjv = New System.Windows.Forms.Button()
        Me.eyg = New System.Windows.Forms.TextBox()
        Me.nhggcghj = New System.Windows.Forms.Label()
        Me.dgfuhgyin = New System.Windows.Forms.Label()
        Me.eyi = New System.Windows.Forms.TextBox()
        Me.eyj = New System.Windows.Forms.TextBox()
        Me.eyk = New System.Windows.Forms.TextBox()
        Me.eyl = New System.Windows.Forms.TextBox()
        Me.eyn = New System.Windows.Forms.TextBox()
        Me.eyt = New System.Windows.Forms.TextBox()
        Me.eyu = New System.Windows.Forms.TextBox()
        Me.eyv = New System.Windows.Forms.TextBox()
        Me.eyw = New System.Windows.Forms.TextBox()
        Me.ghuhgofjoidy = New System.Windows.Forms.Button()
        Me.hvkryklreu = New System.Windows.Forms.Button()
        Me.fcugyyvyy = New System.Windows.Forms.Button()
        Me.gvuygvhj = New System.Windows.Forms.Button()
        Me.lfkrtl = New System.Windows.Forms.Button()
        Me.otyrmbml = New System.Windows.Forms.Button()
        Me.iyyvgv = New System.Windows.Forms.Button()
        Me.tyuvhgvuh = New System.Windows.Forms.Label()
        Me.yrutt = New System.Windows.Forms.TextBox()
        Me.dgfkgfud = New System.Windows.Forms.TextBox()
        Me.rqetigi = New System.Windows.Forms.Label()
        Me.eqesgrfug = New System.Windows.Forms.Button()
        Me.fuyvgytff = New System.Windows.Forms.Label()
        Me.otyffndd = New System.Windows.Forms.Label()
        Me.odjfdjfs = New System.Windows.Forms.Button()
        Me.esdtgytf = New System.Windows.Forms.Button()
        Me.rwrfji = New System.Windows.Forms.Button()
        Me.ksrygu = New System.Windows.Forms.Label()
        Me.uwrkgv = New System.Windows.Forms.Label()
        Me.rfgrgtju = New System.Windows.Forms.Button()
        Me.rswydi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ewruygy = New System.Windows.Forms.TabPage()
        Me.eyx = New System.Windows.Forms.TextBox()
        Me.eyy = New System.Windows.Forms.TextBox()
        Me.cvbhvhjv = New System.Windows.Forms.Button()
        Me.rwryfyug = New System.Windows.Forms.Button()
        Me.eug = New System.Windows.Forms.ListView()
        Me.splSN = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.btnENA = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ctxDel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.evv = New System.Windows.Forms.ListView()
        Me.SERIALNO = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN1 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN2 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN3 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN4 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN5 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN6 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN7 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN8 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN9 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN10 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN11 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN12 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN13 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN14 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN15 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN16 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN17 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN18 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN19 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN20 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN21 = New System.Windows.Forms.ColumnHeader()
        Me.COLUMN22 = New System.Windows.Forms.ColumnHeader()
        Me.fdjhvgyu = New System.Windows.Forms.ComboBox()
        Me.jdbvhgyvbh = New System.Windows.Forms.Label()
        Me.mvnhbvhbjvjh = New System.Windows.Forms.Label()
        Me.fcp = New System.Windows.Forms.Button()
        Me.fcb = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.yfjgvikgh = New System.Windows.Forms.TabPage()
        Me.erq = New System.Windows.Forms.Button()
        Me.fcc = New System.Windows.Forms.TextBox()
        Me.fcd = New System.Windows.Forms.TextBox()
        Me.fce = New System.Windows.Forms.TextBox()
        Me.fcf = New System.Windows.Forms.TextBox()
        Me.fcg = New System.Windows.Forms.TextBox()
        Me.eqk = New System.Windows.Forms.Button()
        Me.ern = New System.Windows.Forms.Button()
        Me.fco = New System.Windows.Forms.ListView()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.fci = New System.Windows.Forms.Label()
        Me.fch = New System.Windows.Forms.TextBox()
        Me.fcj = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.fbt = New System.Windows.Forms.TextBox()
        Me.fbu = New System.Windows.Forms.TextBox()
        Me.fbv = New System.Windows.Forms.TextBox()
        Me.fbw = New System.Windows.Forms.TextBox()
        Me.fbx = New System.Windows.Forms.TextBox()
        Me.fby = New System.Windows.Forms.TextBox()
        Me.fbr = New System.Windows.Forms.TextBox()
        Me.fbn = New System.Windows.Forms.TextBox()
        Me.fbo = New System.Windows.Forms.Button()
        Me.fbp = New System.Windows.Forms.Label()
        Me.fbq = New System.Windows.Forms.Label()
        Me.fbs = New System.Windows.Forms.Button()
        Me.ezb = New System.Windows.Forms.Button()
        Me.eyz = New System.Windows.Forms.TextBox()
        Me.esa = New System.ComponentModel.BackgroundWorker()
        Me.imgListView = New System.Windows.Forms.ImageList(Me.components)
        Me.gfhjfgyh = New System.ComponentModel.BackgroundWorker()
        Me.hffjhfjhg = New System.ComponentModel.BackgroundWorker()
        Me.eza = New System.Windows.Forms.Button()
        Me.eup = New System.Windows.Forms.CheckBox()
        Me.fck = New System.Windows.Forms.TextBox()
        Me.fcl = New System.Windows.Forms.TextBox()
        Me.fcm = New System.Windows.Forms.TextBox()
        Me.ghjgbhj = New System.ComponentModel.BackgroundWorker()
        Me.eqo = New System.Windows.Forms.Label()
        Me.equ = New System.Windows.Forms.ComboBox()
        Me.exd = New System.Windows.Forms.TextBox()
        Me.exa = New System.Windows.Forms.TextBox()
        Me.ewu = New System.Windows.Forms.TextBox()
        Me.ewt = New System.Windows.Forms.TextBox()
        Me.exb = New System.Windows.Forms.TextBox()
        Me.exe = New System.Windows.Forms.Label()
        Me.rtoy = New System.Windows.Forms.CheckBox()
        Me.exf = New System.Windows.Forms.Button()
        Me.fcn = New System.Windows.Forms.TextBox()
        Me.fcu = New System.Windows.Forms.TextBox()
        Me.fcv = New System.Windows.Forms.TextBox()
        Me.fcw = New System.Windows.Forms.TextBox()
        Me.fcx = New System.Windows.Forms.TextBox()
        Me.fcy = New System.Windows.Forms.TextBox()
        Me.fcz = New System.Windows.Forms.TextBox()
        Me.fda = New System.Windows.Forms.TextBox()
        Me.fdd = New System.Windows.Forms.TextBox()
        Me.fde = New System.Windows.Forms.TextBox()
        Me.fdf = New System.Windows.Forms.TextBox()
        Me.fdg = New System.Windows.Forms.TextBox()
        Me.fdh = New System.Windows.Forms.TextBox()
        Me.fdi = New System.Windows.Forms.TextBox()
        Me.ezc = New System.Windows.Forms.TextBox()
        Me.ezd = New System.Windows.Forms.TextBox()
        Me.twfiuyfgku = New System.Windows.Forms.TextBox()
        Me.bfuygkjh = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.uhbteyr = New System.Windows.Forms.Timer(Me.components)
        Me.eqt = New System.Windows.Forms.ComboBox()
        Me.eqv = New System.Windows.Forms.Label()
        Me.eqs = New System.Windows.Forms.TextBox()
        Me.ttrusiri = New System.ComponentModel.BackgroundWorker()
        Me.faq = New System.Windows.Forms.Panel()
        Me.utidydi = New System.Windows.Forms.Label()
        Me.tydud = New System.Windows.Forms.Label()
        Me.fwego = New System.Windows.Forms.Button()
        Me.eqreea = New System.Windows.Forms.PictureBox()
        Me.grrgga = New System.Windows.Forms.ListView()
        Me.vdseraf = New System.Windows.Forms.ColumnHeader()
        Me.ewew = New System.Windows.Forms.ColumnHeader()
        Me.fay = New System.Windows.Forms.ColumnHeader()
        Me.faz = New System.Windows.Forms.ColumnHeader()
        Me.fba = New System.Windows.Forms.ColumnHeader()
        Me.fbb = New System.Windows.Forms.ColumnHeader()
        Me.fbc = New System.Windows.Forms.Label()
        Me.fbd = New System.Windows.Forms.ProgressBar()
        Me.fbe = New System.Windows.Forms.Label()
        Me.fbf = New System.Windows.Forms.PictureBox()
        Me.fbg = New System.Windows.Forms.ListView()
        Me.fbh = New System.Windows.Forms.ColumnHeader()
        Me.fbi = New System.Windows.Forms.ColumnHeader()
        Me.fbj = New System.Windows.Forms.ColumnHeader()
        Me.fbk = New System.Windows.Forms.ColumnHeader()
        Me.fbl = New System.Windows.Forms.ColumnHeader()
        Me.fbm = New System.Windows.Forms.ColumnHeader()
        Me.fcq = New System.Windows.Forms.Panel()
        Me.fcr = New System.Windows.Forms.Button()
        Me.fcs = New System.Windows.Forms.Button()
        Me.fct = New System.Windows.Forms.Button()
        Me.fdb = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.fdc = New System.Windows.Forms.Button()
        Me.fdj = New System.Windows.Forms.TextBox()
        Me.fdk = New System.Windows.Forms.Button()
        Me.fdl = New System.Windows.Forms.ComboBox()
        Me.fdm = New System.Windows.Forms.Label()
        Me.fdn = New System.Drawing.Printing.PrintDocument()
        Me.fdo = New System.Drawing.Printing.PrintDocument()
        Me.fdq = New System.Drawing.Printing.PrintDocument()
        Me.fdr = New System.Drawing.Printing.PrintDocument()
        Me.fdw = New System.Drawing.Printing.PrintDocument()
        Me.fdx = New System.Drawing.Printing.PrintDocument()
        Me.fdy = New System.Drawing.Printing.PrintDocument()
        Me.fdz = New System.Drawing.Printing.PrintDocument()
        Me.feh = New System.Drawing.Printing.PrintDocument()
        Me.fei = New System.Drawing.Printing.PrintDocument()
        Me.fen = New System.Drawing.Printing.PrintDocument()
        Me.feo = New System.Drawing.Printing.PrintDocument()
        Me.fep = New System.Drawing.Printing.PrintDocument()
        Me.feq = New System.Drawing.Printing.PrintDocument()
        Me.guhjgfhg.SuspendLayout()
        Me.rdgrdgr.SuspendLayout()
        Me.fbz.SuspendLayout()
        Me.ewruygy.SuspendLayout()
        Me.ctxDel.SuspendLayout()
        Me.yfjgvikgh.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.faq.SuspendLayout()
        CType(Me.eqreea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fbf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fcq.SuspendLayout()
        CType(Me.fdb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'eqa
        '
        Me.eqa.AutoSize = True
        Me.eqa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqa.ForeColor = System.Drawing.Color.White
        Me.eqa.Location = New System.Drawing.Point(17, 130)
        Me.eqa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.eqa.Name = "eqa"
        Me.eqa.Size = New System.Drawing.Size(139, 25)
        Me.eqa.TabIndex = 414
        Me.eqa.Text = "Branch Name"
        '
        'eqb
        '
        Me.eqb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqb.Location = New System.Drawing.Point(168, 170)
        Me.eqb.Margin = New System.Windows.Forms.Padding(4)
        Me.eqb.MaxLength = 20
        Me.eqb.Name = "eqb"
        Me.eqb.Size = New System.Drawing.Size(304, 30)
        Me.eqb.TabIndex = 413
        '
        'eqc
        '
        Me.eqc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.eqc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.eqc.DropDownHeight = 350
        Me.eqc.DropDownWidth = 300
        Me.eqc.Enabled = False
        Me.eqc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.eqc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqc.FormattingEnabled = True
        Me.eqc.IntegralHeight = False
        Me.eqc.ItemHeight = 25
        Me.eqc.Location = New System.Drawing.Point(169, 128)
        Me.eqc.Margin = New System.Windows.Forms.Padding(4)
        Me.eqc.Name = "eqc"
        Me.eqc.Size = New System.Drawing.Size(303, 33)
        Me.eqc.TabIndex = 412
        '
        'vhdufuys
        '
        Me.vhdufuys.AutoSize = True
        Me.vhdufuys.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vhdufuys.ForeColor = System.Drawing.Color.White
        Me.vhdufuys.Location = New System.Drawing.Point(17, 172)
        Me.vhdufuys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.vhdufuys.Name = "vhdufuys"
        Me.vhdufuys.Size = New System.Drawing.Size(137, 25)
        Me.vhdufuys.TabIndex = 411
        Me.vhdufuys.Text = "Branch Code"
        '
        'eqe
        '
        Me.eqe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.eqe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.eqe.DropDownHeight = 400
        Me.eqe.DropDownWidth = 240
        Me.eqe.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.eqe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqe.FormattingEnabled = True
        Me.eqe.IntegralHeight = False
        Me.eqe.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.eqe.Location = New System.Drawing.Point(168, 85)
        Me.eqe.Margin = New System.Windows.Forms.Padding(4)
        Me.eqe.Name = "eqe"
        Me.eqe.Size = New System.Drawing.Size(304, 33)
        Me.eqe.TabIndex = 410
        '
        'ggghjfgy
        '
        Me.ggghjfgy.AutoSize = True
        Me.ggghjfgy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ggghjfgy.ForeColor = System.Drawing.Color.White
        Me.ggghjfgy.Location = New System.Drawing.Point(16, 94)
        Me.ggghjfgy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ggghjfgy.Name = "ggghjfgy"
        Me.ggghjfgy.Size = New System.Drawing.Size(139, 25)
        Me.ggghjfgy.TabIndex = 409
        Me.ggghjfgy.Text = "Division Code"
        '
        'guhjgfhg
        '
        Me.guhjgfhg.Controls.Add(Me.rdgrdgr)
        Me.guhjgfhg.Controls.Add(Me.ewruygy)
        Me.guhjgfhg.Controls.Add(Me.yfjgvikgh)
        Me.guhjgfhg.Location = New System.Drawing.Point(3, 265)
        Me.guhjgfhg.Margin = New System.Windows.Forms.Padding(4)
        Me.guhjgfhg.Name = "guhjgfhg"
        Me.guhjgfhg.SelectedIndex = 0
        Me.guhjgfhg.Size = New System.Drawing.Size(1381, 448)
        Me.guhjgfhg.TabIndex = 450
        '
        'rdgrdgr
        '
        Me.rdgrdgr.Controls.Add(Me.erd)
        Me.rdgrdgr.Controls.Add(Me.erf)
        Me.rdgrdgr.Controls.Add(Me.erj)
        Me.rdgrdgr.Controls.Add(Me.ert)
        Me.rdgrdgr.Controls.Add(Me.erv)
        Me.rdgrdgr.Controls.Add(Me.erw)
        Me.rdgrdgr.Controls.Add(Me.erx)
        Me.rdgrdgr.Controls.Add(Me.ery)
        Me.rdgrdgr.Controls.Add(Me.gbvhjvjh)
        Me.rdgrdgr.Controls.Add(Me.erz)
        Me.rdgrdgr.Controls.Add(Me.esb)
        Me.rdgrdgr.Controls.Add(Me.esc)
        Me.rdgrdgr.Controls.Add(Me.esd)
        Me.rdgrdgr.Controls.Add(Me.adas)
        Me.rdgrdgr.Controls.Add(Me.eqwd)
        Me.rdgrdgr.Controls.Add(Me.esf)
        Me.rdgrdgr.Controls.Add(Me.esi)
        Me.rdgrdgr.Controls.Add(Me.esm)
        Me.rdgrdgr.Controls.Add(Me.eti)
        Me.rdgrdgr.Controls.Add(Me.etm)
        Me.rdgrdgr.Controls.Add(Me.eub)
        Me.rdgrdgr.Controls.Add(Me.uguhguoh)
        Me.rdgrdgr.Controls.Add(Me.euc)
        Me.rdgrdgr.Controls.Add(Me.eud)
        Me.rdgrdgr.Controls.Add(Me.eue)
        Me.rdgrdgr.Controls.Add(Me.euf)
        Me.rdgrdgr.Controls.Add(Me.eul)
        Me.rdgrdgr.Controls.Add(Me.eun)
        Me.rdgrdgr.Controls.Add(Me.nvbvhgv)
        Me.rdgrdgr.Controls.Add(Me.euo)
        Me.rdgrdgr.Controls.Add(Me.rguyfouchgy)
        Me.rdgrdgr.Controls.Add(Me.vhkgbvhj)
        Me.rdgrdgr.Controls.Add(Me.euu)
        Me.rdgrdgr.Controls.Add(Me.ewv)
        Me.rdgrdgr.Controls.Add(Me.eww)
        Me.rdgrdgr.Controls.Add(Me.ewx)
        Me.rdgrdgr.Controls.Add(Me.ewy)
        Me.rdgrdgr.Controls.Add(Me.ewz)
        Me.rdgrdgr.Controls.Add(Me.exi)
        Me.rdgrdgr.Controls.Add(Me.exj)
        Me.rdgrdgr.Controls.Add(Me.exk)
        Me.rdgrdgr.Controls.Add(Me.ers)
        Me.rdgrdgr.Controls.Add(Me.exo)
        Me.rdgrdgr.Controls.Add(Me.exp)
        Me.rdgrdgr.Controls.Add(Me.exq)
        Me.rdgrdgr.Controls.Add(Me.exr)
        Me.rdgrdgr.Controls.Add(Me.exs)
        Me.rdgrdgr.Controls.Add(Me.ext)
        Me.rdgrdgr.Controls.Add(Me.exu)
        Me.rdgrdgr.Controls.Add(Me.exv)
        Me.rdgrdgr.Controls.Add(Me.exw)
        Me.rdgrdgr.Controls.Add(Me.exy)
        Me.rdgrdgr.Controls.Add(Me.exz)
        Me.rdgrdgr.Controls.Add(Me.vuefogh)
        Me.rdgrdgr.Controls.Add(Me.eyb)
        Me.rdgrdgr.Controls.Add(Me.eyc)
        Me.rdgrdgr.Controls.Add(Me.eyd)
        Me.rdgrdgr.Controls.Add(Me.eye)
        Me.rdgrdgr.Controls.Add(Me.esn)
        Me.rdgrdgr.Controls.Add(Me.rguoyuyob)
        Me.rdgrdgr.Controls.Add(Me.eyf)
        Me.rdgrdgr.Controls.Add(Me.eux)
        Me.rdgrdgr.Controls.Add(Me.nvhguoyogn)
        Me.rdgrdgr.Controls.Add(Me.hvghjvghjv)
        Me.rdgrdgr.Controls.Add(Me.eyg)
        Me.rdgrdgr.Controls.Add(Me.nhggcghj)
        Me.rdgrdgr.Controls.Add(Me.dgfuhgyin)
        Me.rdgrdgr.Controls.Add(Me.eyi)
        Me.rdgrdgr.Controls.Add(Me.eyj)
        Me.rdgrdgr.Controls.Add(Me.eyk)
        Me.rdgrdgr.Controls.Add(Me.eyl)
        Me.rdgrdgr.Controls.Add(Me.eyn)
        Me.rdgrdgr.Controls.Add(Me.eyt)
        Me.rdgrdgr.Controls.Add(Me.eyu)
        Me.rdgrdgr.Controls.Add(Me.eyv)
        Me.rdgrdgr.Controls.Add(Me.eyw)
        Me.rdgrdgr.Controls.Add(Me.ghuhgofjoidy)
        Me.rdgrdgr.Controls.Add(Me.hvkryklreu)
        Me.rdgrdgr.Controls.Add(Me.fcugyyvyy)
        Me.rdgrdgr.Controls.Add(Me.gvuygvhj)
        Me.rdgrdgr.Controls.Add(Me.lfkrtl)
        Me.rdgrdgr.Controls.Add(Me.otyrmbml)
        Me.rdgrdgr.Controls.Add(Me.iyyvgv)
        Me.rdgrdgr.Controls.Add(Me.tyuvhgvuh)
        Me.rdgrdgr.Controls.Add(Me.yrutt)
        Me.rdgrdgr.Controls.Add(Me.dgfkgfud)
        Me.rdgrdgr.Controls.Add(Me.rqetigi)
        Me.rdgrdgr.Controls.Add(Me.eqesgrfug)
        Me.rdgrdgr.Controls.Add(Me.fuyvgytff)
        Me.rdgrdgr.Controls.Add(Me.otyffndd)
        Me.rdgrdgr.Controls.Add(Me.odjfdjfs)
        Me.rdgrdgr.Controls.Add(Me.esdtgytf)
        Me.rdgrdgr.Controls.Add(Me.rwrfji)
        Me.rdgrdgr.Controls.Add(Me.ksrygu)
        Me.rdgrdgr.Controls.Add(Me.uwrkgv)
        Me.rdgrdgr.Controls.Add(Me.rfgrgtju)
        Me.rdgrdgr.Controls.Add(Me.rswydi)
        Me.rdgrdgr.Controls.Add(Me.Label1)
        Me.rdgrdgr.Controls.Add(Me.Label2)
        Me.rdgrdgr.Location = New System.Drawing.Point(4, 25)
        Me.rdgrdgr.Margin = New System.Windows.Forms.Padding(4)
        Me.rdgrdgr.Name = "rdgrdgr"
        Me.rdgrdgr.Padding = New System.Windows.Forms.Padding(4)
        Me.rdgrdgr.Size = New System.Drawing.Size(1373, 419)
        Me.rdgrdgr.TabIndex = 0
        Me.rdgrdgr.Text = "D.S"
        Me.rdgrdgr.UseVisualStyleBackColor = True
        '
        'erd
        '
        Me.erd.Location = New System.Drawing.Point(345, 46)
        Me.erd.Name = "erd"
        Me.erd.Size = New System.Drawing.Size(100, 22)
        Me.erd.TabIndex = 532
        Me.erd.Text = "255"
        Me.erd.Visible = False
        '
        'erf
        '
        Me.erf.Location = New System.Drawing.Point(185, 78)
        Me.erf.Name = "erf"
        Me.erf.Size = New System.Drawing.Size(100, 22)
        Me.erf.TabIndex = 531
        Me.erf.Text = "255"
        Me.erf.Visible = False
        '
        'erj
        '
        Me.erj.Location = New System.Drawing.Point(345, 203)
        Me.erj.Name = "erj"
        Me.erj.Size = New System.Drawing.Size(100, 22)
        Me.erj.TabIndex = 530
        Me.erj.Text = "204"
        Me.erj.Visible = False
        '
        'ert
        '
        Me.ert.Location = New System.Drawing.Point(373, 88)
        Me.ert.Name = "ert"
        Me.ert.Size = New System.Drawing.Size(100, 22)
        Me.ert.TabIndex = 529
        Me.ert.Visible = False
        '
        'erv
        '
        Me.erv.Location = New System.Drawing.Point(322, 106)
        Me.erv.Name = "erv"
        Me.erv.Size = New System.Drawing.Size(100, 22)
        Me.erv.TabIndex = 528
        Me.erv.Visible = False
        '
        'erw
        '
        Me.erw.Location = New System.Drawing.Point(173, 162)
        Me.erw.Name = "erw"
        Me.erw.Size = New System.Drawing.Size(100, 22)
        Me.erw.TabIndex = 527
        Me.erw.Text = "51"
        Me.erw.Visible = False
        '
        'erx
        '
        Me.erx.Location = New System.Drawing.Point(195, 106)
        Me.erx.Name = "erx"
        Me.erx.Size = New System.Drawing.Size(100, 22)
        Me.erx.TabIndex = 526
        Me.erx.Text = "87"
        Me.erx.Visible = False
        '
        'ery
        '
        Me.ery.Location = New System.Drawing.Point(173, 134)
        Me.ery.Name = "ery"
        Me.ery.Size = New System.Drawing.Size(100, 22)
        Me.ery.TabIndex = 525
        Me.ery.Text = "85"
        Me.ery.Visible = False
        '
        'gbvhjvjh
        '
        Me.gbvhjvjh.BackColor = System.Drawing.Color.YellowGreen
        Me.gbvhjvjh.Location = New System.Drawing.Point(13, 386)
        Me.gbvhjvjh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbvhjvjh.Name = "gbvhjvjh"
        Me.gbvhjvjh.Size = New System.Drawing.Size(75, 30)
        Me.gbvhjvjh.TabIndex = 500
        Me.gbvhjvjh.Text = "TX MSGS"
        Me.gbvhjvjh.UseVisualStyleBackColor = False
        Me.gbvhjvjh.Visible = False
        '
        'erz
        '
        Me.erz.Location = New System.Drawing.Point(1133, 398)
        Me.erz.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.erz.Name = "erz"
        Me.erz.Size = New System.Drawing.Size(100, 22)
        Me.erz.TabIndex = 524
        Me.erz.Text = "0000"
        Me.erz.Visible = False
        '
        'esb
        '
        Me.esb.Location = New System.Drawing.Point(989, 78)
        Me.esb.Margin = New System.Windows.Forms.Padding(4)
        Me.esb.Name = "esb"
        Me.esb.Size = New System.Drawing.Size(132, 22)
        Me.esb.TabIndex = 523
        Me.esb.Visible = False
        '
        'esc
        '
        Me.esc.Location = New System.Drawing.Point(1193, 81)
        Me.esc.Margin = New System.Windows.Forms.Padding(4)
        Me.esc.Name = "esc"
        Me.esc.Size = New System.Drawing.Size(132, 22)
        Me.esc.TabIndex = 522
        Me.esc.Text = "C:\?????????\logo2.bmp"
        Me.esc.Visible = False
        '
        'esd
        '
        Me.esd.Location = New System.Drawing.Point(1123, 46)
        Me.esd.Margin = New System.Windows.Forms.Padding(4)
        Me.esd.Name = "esd"
        Me.esd.Size = New System.Drawing.Size(132, 22)
        Me.esd.TabIndex = 521
        Me.esd.Text = "0.01"
        Me.esd.Visible = False
        '
        'adas
        '
        Me.adas.AutoSize = True
        Me.adas.Location = New System.Drawing.Point(639, 201)
        Me.adas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.adas.Name = "adas"
        Me.adas.Size = New System.Drawing.Size(16, 17)
        Me.adas.TabIndex = 520
        Me.adas.Text = "0"
        Me.adas.Visible = False
        '
        'eqwd
        '
        Me.eqwd.AutoSize = True
        Me.eqwd.Location = New System.Drawing.Point(504, 206)
        Me.eqwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.eqwd.Name = "eqwd"
        Me.eqwd.Size = New System.Drawing.Size(16, 17)
        Me.eqwd.TabIndex = 519
        Me.eqwd.Text = "0"
        Me.eqwd.Visible = False
        '
        'esf
        '
        Me.esf.Location = New System.Drawing.Point(1123, 68)
        Me.esf.Margin = New System.Windows.Forms.Padding(4)
        Me.esf.Name = "esf"
        Me.esf.Size = New System.Drawing.Size(132, 22)
        Me.esf.TabIndex = 518
        Me.esf.Text = "abcd0"
        Me.esf.Visible = False
        '
        'esi
        '
        Me.esi.Location = New System.Drawing.Point(1015, 302)
        Me.esi.Margin = New System.Windows.Forms.Padding(4)
        Me.esi.Name = "esi"
        Me.esi.Size = New System.Drawing.Size(132, 22)
        Me.esi.TabIndex = 517
        Me.esi.Text = "1"
        Me.esi.Visible = False
        '
        'esm
        '
        Me.esm.Location = New System.Drawing.Point(185, 199)
        Me.esm.Margin = New System.Windows.Forms.Padding(4)
        Me.esm.Name = "esm"
        Me.esm.Size = New System.Drawing.Size(132, 22)
        Me.esm.TabIndex = 516
        Me.esm.Text = "qer.e.xrv"
        Me.esm.Visible = False
        Me.esm.WordWrap = False
        '
        'eti
        '
        Me.eti.Location = New System.Drawing.Point(13, 190)
        Me.eti.Margin = New System.Windows.Forms.Padding(4)
        Me.eti.Name = "eti"
        Me.eti.Size = New System.Drawing.Size(132, 22)
        Me.eti.TabIndex = 515
        Me.eti.Text = "0"
        Me.eti.Visible = False
        '
        'etm
        '
        Me.etm.Location = New System.Drawing.Point(17, 158)
        Me.etm.Margin = New System.Windows.Forms.Padding(4)
        Me.etm.Name = "etm"
        Me.etm.Size = New System.Drawing.Size(132, 22)
        Me.etm.TabIndex = 514
        Me.etm.Text = "0"
        Me.etm.Visible = False
        '
        'eub
        '
        Me.eub.Location = New System.Drawing.Point(173, 49)
        Me.eub.Margin = New System.Windows.Forms.Padding(4)
        Me.eub.Name = "eub"
        Me.eub.Size = New System.Drawing.Size(132, 22)
        Me.eub.TabIndex = 513
        Me.eub.Visible = False
        '
        'uguhguoh
        '
        Me.uguhguoh.Location = New System.Drawing.Point(315, 65)
        Me.uguhguoh.Margin = New System.Windows.Forms.Padding(4)
        Me.uguhguoh.Name = "uguhguoh"
        Me.uguhguoh.Size = New System.Drawing.Size(100, 28)
        Me.uguhguoh.TabIndex = 512
        Me.uguhguoh.Text = "NFB"
        Me.uguhguoh.UseVisualStyleBackColor = True
        Me.uguhguoh.Visible = False
        '
        'euc
        '
        Me.euc.Location = New System.Drawing.Point(1123, 271)
        Me.euc.Margin = New System.Windows.Forms.Padding(4)
        Me.euc.Name = "euc"
        Me.euc.Size = New System.Drawing.Size(132, 22)
        Me.euc.TabIndex = 511
        Me.euc.Text = "0000"
        Me.euc.Visible = False
        '
        'eud
        '
        Me.eud.Location = New System.Drawing.Point(989, 271)
        Me.eud.Margin = New System.Windows.Forms.Padding(4)
        Me.eud.Name = "eud"
        Me.eud.Size = New System.Drawing.Size(132, 22)
        Me.eud.TabIndex = 510
        Me.eud.Text = "0000"
        Me.eud.Visible = False
        '
        'eue
        '
        Me.eue.Location = New System.Drawing.Point(1055, 241)
        Me.eue.Margin = New System.Windows.Forms.Padding(4)
        Me.eue.Name = "eue"
        Me.eue.Size = New System.Drawing.Size(132, 22)
        Me.eue.TabIndex = 509
        Me.eue.Text = "0000"
        Me.eue.Visible = False
        '
        'euf
        '
        Me.euf.Location = New System.Drawing.Point(921, 241)
        Me.euf.Margin = New System.Windows.Forms.Padding(4)
        Me.euf.Name = "euf"
        Me.euf.Size = New System.Drawing.Size(132, 22)
        Me.euf.TabIndex = 508
        Me.euf.Text = "0000"
        Me.euf.Visible = False
        '
        'eul
        '
        Me.eul.Location = New System.Drawing.Point(1055, 206)
        Me.eul.Margin = New System.Windows.Forms.Padding(4)
        Me.eul.Name = "eul"
        Me.eul.Size = New System.Drawing.Size(132, 22)
        Me.eul.TabIndex = 507
        Me.eul.Text = "0000"
        Me.eul.Visible = False
        '
        'eun
        '
        Me.eun.Location = New System.Drawing.Point(921, 206)
        Me.eun.Margin = New System.Windows.Forms.Padding(4)
        Me.eun.Name = "eun"
        Me.eun.Size = New System.Drawing.Size(132, 22)
        Me.eun.TabIndex = 506
        Me.eun.Text = "0000"
        Me.eun.Visible = False
        '
        'nvbvhgv
        '
        Me.nvbvhgv.Location = New System.Drawing.Point(373, 140)
        Me.nvbvhgv.Margin = New System.Windows.Forms.Padding(4)
        Me.nvbvhgv.Name = "nvbvhgv"
        Me.nvbvhgv.Size = New System.Drawing.Size(100, 28)
        Me.nvbvhgv.TabIndex = 505
        Me.nvbvhgv.Text = "EWIRE"
        Me.nvbvhgv.UseVisualStyleBackColor = True
        Me.nvbvhgv.Visible = False
        '
        'euo
        '
        Me.euo.Location = New System.Drawing.Point(32, 65)
        Me.euo.Margin = New System.Windows.Forms.Padding(4)
        Me.euo.Name = "euo"
        Me.euo.Size = New System.Drawing.Size(132, 22)
        Me.euo.TabIndex = 503
        Me.euo.Text = "0"
        Me.euo.Visible = False
        '
        'rguyfouchgy
        '
        Me.rguyfouchgy.AutoSize = True
        Me.rguyfouchgy.Location = New System.Drawing.Point(888, 337)
        Me.rguyfouchgy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rguyfouchgy.Name = "rguyfouchgy"
        Me.rguyfouchgy.Size = New System.Drawing.Size(16, 17)
        Me.rguyfouchgy.TabIndex = 502
        Me.rguyfouchgy.Text = "1"
        Me.rguyfouchgy.Visible = False
        '
        'vhkgbvhj
        '
        Me.vhkgbvhj.AutoSize = True
        Me.vhkgbvhj.Location = New System.Drawing.Point(888, 363)
        Me.vhkgbvhj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.vhkgbvhj.Name = "vhkgbvhj"
        Me.vhkgbvhj.Size = New System.Drawing.Size(16, 17)
        Me.vhkgbvhj.TabIndex = 500
        Me.vhkgbvhj.Text = "0"
        Me.vhkgbvhj.Visible = False
        '
        'euu
        '
        Me.euu.Location = New System.Drawing.Point(101, 325)
        Me.euu.Margin = New System.Windows.Forms.Padding(4)
        Me.euu.Name = "euu"
        Me.euu.Size = New System.Drawing.Size(87, 22)
        Me.euu.TabIndex = 494
        Me.euu.Text = "00000"
        Me.euu.Visible = False
        '
        'ewv
        '
        Me.ewv.Location = New System.Drawing.Point(1196, 129)
        Me.ewv.Margin = New System.Windows.Forms.Padding(4)
        Me.ewv.Name = "ewv"
        Me.ewv.Size = New System.Drawing.Size(132, 22)
        Me.ewv.TabIndex = 493
        Me.ewv.Visible = False
        '
        'eww
        '
        Me.eww.Location = New System.Drawing.Point(1149, 198)
        Me.eww.Margin = New System.Windows.Forms.Padding(4)
        Me.eww.Name = "eww"
        Me.eww.Size = New System.Drawing.Size(132, 22)
        Me.eww.TabIndex = 492
        Me.eww.Text = "0000"
        Me.eww.Visible = False
        '
        'ewx
        '
        Me.ewx.Location = New System.Drawing.Point(921, 174)
        Me.ewx.Margin = New System.Windows.Forms.Padding(4)
        Me.ewx.Name = "ewx"
        Me.ewx.Size = New System.Drawing.Size(132, 22)
        Me.ewx.TabIndex = 491
        Me.ewx.Text = "0 0 0"
        Me.ewx.Visible = False
        '
        'ewy
        '
        Me.ewy.Location = New System.Drawing.Point(921, 143)
        Me.ewy.Margin = New System.Windows.Forms.Padding(4)
        Me.ewy.Name = "ewy"
        Me.ewy.Size = New System.Drawing.Size(132, 22)
        Me.ewy.TabIndex = 490
        Me.ewy.Text = "NULL"
        Me.ewy.Visible = False
        '
        'ewz
        '
        Me.ewz.Location = New System.Drawing.Point(921, 106)
        Me.ewz.Margin = New System.Windows.Forms.Padding(4)
        Me.ewz.Name = "ewz"
        Me.ewz.Size = New System.Drawing.Size(132, 22)
        Me.ewz.TabIndex = 489
        Me.ewz.Text = "Signature not verified"
        Me.ewz.Visible = False
        '
        'exi
        '
        Me.exi.Location = New System.Drawing.Point(1072, 178)
        Me.exi.Margin = New System.Windows.Forms.Padding(4)
        Me.exi.Name = "exi"
        Me.exi.Size = New System.Drawing.Size(132, 22)
        Me.exi.TabIndex = 488
        Me.exi.Text = "SAK000"
        Me.exi.Visible = False
        '
        'exj
        '
        Me.exj.Location = New System.Drawing.Point(1072, 143)
        Me.exj.Margin = New System.Windows.Forms.Padding(4)
        Me.exj.Name = "exj"
        Me.exj.Size = New System.Drawing.Size(132, 22)
        Me.exj.TabIndex = 487
        Me.exj.Text = "Verifying..."
        Me.exj.Visible = False
        '
        'exk
        '
        Me.exk.Location = New System.Drawing.Point(1072, 106)
        Me.exk.Margin = New System.Windows.Forms.Padding(4)
        Me.exk.Name = "exk"
        Me.exk.Size = New System.Drawing.Size(132, 22)
        Me.exk.TabIndex = 486
        Me.exk.Text = "Fetching..."
        Me.exk.Visible = False
        '
        'ers
        '
        Me.ers.Location = New System.Drawing.Point(103, 126)
        Me.ers.Margin = New System.Windows.Forms.Padding(4)
        Me.ers.Multiline = True
        Me.ers.Name = "ers"
        Me.ers.Size = New System.Drawing.Size(319, 66)
        Me.ers.TabIndex = 485
        Me.ers.Visible = False
        '
        'exo
        '
        Me.exo.Location = New System.Drawing.Point(147, 302)
        Me.exo.Margin = New System.Windows.Forms.Padding(4)
        Me.exo.Name = "exo"
        Me.exo.Size = New System.Drawing.Size(87, 22)
        Me.exo.TabIndex = 484
        Me.exo.Text = "00000"
        Me.exo.Visible = False
        '
        'exp
        '
        Me.exp.Location = New System.Drawing.Point(32, 106)
        Me.exp.Margin = New System.Windows.Forms.Padding(4)
        Me.exp.Name = "exp"
        Me.exp.Size = New System.Drawing.Size(132, 22)
        Me.exp.TabIndex = 483
        Me.exp.Text = "TFT7000TU"
        Me.exp.Visible = False
        '
        'exq
        '
        Me.exq.Location = New System.Drawing.Point(995, 391)
        Me.exq.Margin = New System.Windows.Forms.Padding(4)
        Me.exq.Name = "exq"
        Me.exq.Size = New System.Drawing.Size(132, 22)
        Me.exq.TabIndex = 481
        Me.exq.Text = "Null"
        Me.exq.Visible = False
        '
        'exr
        '
        Me.exr.Location = New System.Drawing.Point(1223, 334)
        Me.exr.Margin = New System.Windows.Forms.Padding(4)
        Me.exr.Name = "exr"
        Me.exr.Size = New System.Drawing.Size(132, 22)
        Me.exr.TabIndex = 480
        Me.exr.Text = "1"
        Me.exr.Visible = False
        '
        'exs
        '
        Me.exs.Location = New System.Drawing.Point(1216, 378)
        Me.exs.Margin = New System.Windows.Forms.Padding(4)
        Me.exs.Name = "exs"
        Me.exs.Size = New System.Drawing.Size(132, 22)
        Me.exs.TabIndex = 479
        Me.exs.Text = "0.00"
        Me.exs.Visible = False
        '
        'ext
        '
        Me.ext.Location = New System.Drawing.Point(1216, 350)
        Me.ext.Margin = New System.Windows.Forms.Padding(4)
        Me.ext.Name = "ext"
        Me.ext.Size = New System.Drawing.Size(132, 22)
        Me.ext.TabIndex = 478
        Me.ext.Text = "0"
        Me.ext.Visible = False
        '
        'exu
        '
        Me.exu.Location = New System.Drawing.Point(255, 254)
        Me.exu.Margin = New System.Windows.Forms.Padding(4)
        Me.exu.Name = "exu"
        Me.exu.Size = New System.Drawing.Size(87, 22)
        Me.exu.TabIndex = 477
        Me.exu.Text = "00000"
        Me.exu.Visible = False
        '
        'exv
        '
        Me.exv.Location = New System.Drawing.Point(27, 363)
        Me.exv.Margin = New System.Windows.Forms.Padding(4)
        Me.exv.Name = "exv"
        Me.exv.Size = New System.Drawing.Size(132, 22)
        Me.exv.TabIndex = 476
        Me.exv.Text = "000"
        Me.exv.Visible = False
        '
        'exw
        '
        Me.exw.Location = New System.Drawing.Point(8, 378)
        Me.exw.Margin = New System.Windows.Forms.Padding(4)
        Me.exw.Name = "exw"
        Me.exw.Size = New System.Drawing.Size(132, 22)
        Me.exw.TabIndex = 475
        Me.exw.Text = "0000000000000"
        Me.exw.Visible = False
        '
        'exy
        '
        Me.exy.Location = New System.Drawing.Point(199, 334)
        Me.exy.Margin = New System.Windows.Forms.Padding(4)
        Me.exy.Name = "exy"
        Me.exy.Size = New System.Drawing.Size(132, 22)
        Me.exy.TabIndex = 474
        Me.exy.Visible = False
        '
        'exz
        '
        Me.exz.Location = New System.Drawing.Point(827, 383)
        Me.exz.Margin = New System.Windows.Forms.Padding(4)
        Me.exz.Name = "exz"
        Me.exz.Size = New System.Drawing.Size(132, 22)
        Me.exz.TabIndex = 473
        Me.exz.Visible = False
        '
        'vuefogh
        '
        Me.vuefogh.BackColor = System.Drawing.Color.White
        Me.vuefogh.CheckBoxes = True
        Me.vuefogh.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hgfybvgy, Me.chgvgjg, Me.xfhguyhnoi})
        Me.vuefogh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vuefogh.ForeColor = System.Drawing.Color.Black
        Me.vuefogh.FullRowSelect = True
        Me.vuefogh.GridLines = True
        Me.vuefogh.HideSelection = False
        Me.vuefogh.Location = New System.Drawing.Point(897, 49)
        Me.vuefogh.Margin = New System.Windows.Forms.Padding(4)
        Me.vuefogh.Name = "vuefogh"
        Me.vuefogh.Size = New System.Drawing.Size(432, 168)
        Me.vuefogh.TabIndex = 462
        Me.vuefogh.UseCompatibleStateImageBehavior = False
        Me.vuefogh.View = System.Windows.Forms.View.Details
        Me.vuefogh.Visible = False
        '
        'hgfybvgy
        '
        Me.hgfybvgy.Text = "No"
        Me.hgfybvgy.Width = 10
        '
        'chgvgjg
        '
        Me.chgvgjg.Text = "fcxfgjkh"
        Me.chgvgjg.Width = 103
        '
        'xfhguyhnoi
        '
        Me.xfhguyhnoi.Text = "fcufyuk"
        Me.xfhguyhnoi.Width = 200
        '
        'eyb
        '
        Me.eyb.Location = New System.Drawing.Point(215, 378)
        Me.eyb.Margin = New System.Windows.Forms.Padding(4)
        Me.eyb.Name = "eyb"
        Me.eyb.Size = New System.Drawing.Size(132, 22)
        Me.eyb.TabIndex = 472
        Me.eyb.Text = "atm"
        Me.eyb.Visible = False
        '
        'eyc
        '
        Me.eyc.Location = New System.Drawing.Point(396, 388)
        Me.eyc.Margin = New System.Windows.Forms.Padding(4)
        Me.eyc.Name = "eyc"
        Me.eyc.Size = New System.Drawing.Size(132, 22)
        Me.eyc.TabIndex = 471
        Me.eyc.Text = "0000"
        Me.eyc.Visible = False
        '
        'eyd
        '
        Me.eyd.Location = New System.Drawing.Point(685, 383)
        Me.eyd.Margin = New System.Windows.Forms.Padding(4)
        Me.eyd.Name = "eyd"
        Me.eyd.Size = New System.Drawing.Size(132, 22)
        Me.eyd.TabIndex = 470
        Me.eyd.Text = "Null"
        Me.eyd.Visible = False
        '
        'eye
        '
        Me.eye.Location = New System.Drawing.Point(703, 354)
        Me.eye.Margin = New System.Windows.Forms.Padding(4)
        Me.eye.Name = "eye"
        Me.eye.Size = New System.Drawing.Size(132, 22)
        Me.eye.TabIndex = 469
        Me.eye.Text = "NULL"
        Me.eye.Visible = False
        '
        'esn
        '
        Me.esn.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.esn.BackColor = System.Drawing.Color.White
        Me.esn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.esn.CheckBoxes = True
        Me.esn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cgvuygvoij, Me.VHYFYG, Me.fxhjgkiuhvij, Me.xfyguyguj, Me.cimuivh, Me.vhvkuvj, Me.vyfgvjvw, Me.gfycgjhvjh, Me.ufygugyf, Me.fdtfuhu, Me.fgyvghjvg, Me.cyhggvj, Me.vfjgh, Me.hgcyguyg, Me.gjhkggy, Me.fchgyguhnoi, Me.vhgkfdiyguoi, Me.gnuohiu, Me.gyufgvjhb, Me.gftyvuoybiu})
        Me.esn.ContextMenuStrip = Me.fbz
        Me.esn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.esn.ForeColor = System.Drawing.Color.Black
        Me.esn.FullRowSelect = True
        Me.esn.GridLines = True
        Me.esn.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.esn.HoverSelection = True
        Me.esn.LabelWrap = False
        Me.esn.Location = New System.Drawing.Point(-3, 41)
        Me.esn.Margin = New System.Windows.Forms.Padding(4)
        Me.esn.Name = "esn"
        Me.esn.Size = New System.Drawing.Size(1307, 211)
        Me.esn.TabIndex = 468
        Me.esn.UseCompatibleStateImageBehavior = False
        Me.esn.View = System.Windows.Forms.View.Details
        '
        'VHYFYG
        '
        Me.VHYFYG.Width = 100
        '
        'fxhjgkiuhvij
        '
        Me.fxhjgkiuhvij.Width = 100
        '
        'xfyguyguj
        '
        Me.xfyguyguj.Width = 180
        '
        'cimuivh
        '
        Me.cimuivh.Width = 142
        '
        'vyfgvjvw
        '
        Me.vyfgvjvw.Width = 120
        '
        'gfycgjhvjh
        '
        Me.gfycgjhvjh.Width = 0
        '
        'ufygugyf
        '
        Me.ufygugyf.Width = 0
        '
        'fdtfuhu
        '
        Me.fdtfuhu.Width = 0
        '
        'fgyvghjvg
        '
        Me.fgyvghjvg.Width = 0
        '
        'cyhggvj
        '
        Me.cyhggvj.Width = 0
        '
        'vfjgh
        '
        Me.vfjgh.Width = 700
        '
        'hgcyguyg
        '
        Me.hgcyguyg.Width = 0
        '
        'gjhkggy
        '
        Me.gjhkggy.Width = 0
        '
        'fchgyguhnoi
        '
        Me.fchgyguhnoi.Text = "SS"
        Me.fchgyguhnoi.Width = 0
        '
        'vhgkfdiyguoi
        '
        Me.vhgkfdiyguoi.Width = 0
        '
        'gnuohiu
        '
        Me.gnuohiu.Width = 0
        '
        'gyufgvjhb
        '
        Me.gyufgvjhb.Width = 0
        '
        'gftyvuoybiu
        '
        Me.gftyvuoybiu.Width = 0
        '
        'fbz
        '
        Me.fbz.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.fbz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fca})
        Me.fbz.Name = "fbz"
        Me.fbz.Size = New System.Drawing.Size(221, 28)
        '
        'fca
        '
        Me.fca.Name = "fca"
        Me.fca.Size = New System.Drawing.Size(220, 24)
        Me.fca.Text = "Copy Transaction to Clipboard"
        '
        'rguoyuyob
        '
        Me.rguoyuyob.AutoSize = True
        Me.rguoyuyob.Location = New System.Drawing.Point(699, 265)
        Me.rguoyuyob.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rguoyuyob.Name = "rguoyuyob"
        Me.rguoyuyob.Size = New System.Drawing.Size(16, 17)
        Me.rguoyuyob.TabIndex = 462
        Me.rguoyuyob.Text = "0"
        Me.rguoyuyob.Visible = False
        '
        'eyf
        '
        Me.eyf.Location = New System.Drawing.Point(715, 320)
        Me.eyf.Margin = New System.Windows.Forms.Padding(4)
        Me.eyf.Name = "eyf"
        Me.eyf.Size = New System.Drawing.Size(132, 22)
        Me.eyf.TabIndex = 467
        Me.eyf.Text = "0000"
        Me.eyf.Visible = False
        '
        'eux
        '
        Me.eux.BackColor = System.Drawing.Color.White
        Me.eux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eux.CheckBoxes = True
        Me.eux.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.rgcyufiu, Me.zzz, Me.xxx, Me.CCC, Me.KKK, Me.JJJ, Me.FTYUGKBUHI, Me.NVJHVBJHGV, Me.jbgvguy, Me.MHGfc, Me.JGV, Me.NMBHGVJG, Me.VHKHFJVK, Me.NCHVJVJHV, Me.NFBMJVKG, Me.NMJHFVJVG, Me.hgfybiu, Me.jgugyu, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.eux.ContextMenuStrip = Me.fbz
        Me.eux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eux.ForeColor = System.Drawing.Color.Black
        Me.eux.FullRowSelect = True
        Me.eux.GridLines = True
        Me.eux.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.eux.HideSelection = False
        Me.eux.HoverSelection = True
        Me.eux.Location = New System.Drawing.Point(4, 46)
        Me.eux.Margin = New System.Windows.Forms.Padding(4)
        Me.eux.Name = "eux"
        Me.eux.Size = New System.Drawing.Size(1041, 113)
        Me.eux.TabIndex = 466
        Me.eux.UseCompatibleStateImageBehavior = False
        Me.eux.View = System.Windows.Forms.View.Details
        '
        'nvhguoyogn
        '
        Me.nvhguoyogn.AutoSize = True
        Me.nvhguoyogn.Location = New System.Drawing.Point(633, 358)
        Me.nvhguoyogn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.nvhguoyogn.Name = "nvhguoyogn"
        Me.nvhguoyogn.Size = New System.Drawing.Size(50, 17)
        Me.nvhguoyogn.TabIndex = 465
        Me.nvhguoyogn.Text = "fci"
        Me.nvhguoyogn.Visible = False
        '
        'hvghjvghjv
        '
        Me.hvghjvghjv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hvghjvghjv.Location = New System.Drawing.Point(1015, 14)
        Me.hvghjvghjv.Margin = New System.Windows.Forms.Padding(4)
        Me.hvghjvghjv.Name = "hvghjvghjv"
        Me.hvghjvghjv.Size = New System.Drawing.Size(293, 28)
        Me.hvghjvghjv.TabIndex = 464
        Me.hvghjvghjv.Text = "REFRESH"
        Me.hvghjvghjv.UseVisualStyleBackColor = True
        '
        'eyg
        '
        Me.eyg.Location = New System.Drawing.Point(703, 288)
        Me.eyg.Margin = New System.Windows.Forms.Padding(4)
        Me.eyg.Name = "eyg"
        Me.eyg.Size = New System.Drawing.Size(132, 22)
        Me.eyg.TabIndex = 463
        Me.eyg.Text = "Multiple Items"
        Me.eyg.Visible = False
        '
        'nhggcghj
        '
        Me.nhggcghj.AutoSize = True
        Me.nhggcghj.Location = New System.Drawing.Point(548, 386)
        Me.nhggcghj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.nhggcghj.Name = "nhggcghj"
        Me.nhggcghj.Size = New System.Drawing.Size(112, 17)
        Me.nhggcghj.TabIndex = 462
        Me.nhggcghj.Text = "One Item Name"
        Me.nhggcghj.Visible = False
        '
        'dgfuhgyin
        '
        Me.dgfuhgyin.AutoSize = True
        Me.dgfuhgyin.Location = New System.Drawing.Point(548, 358)
        Me.dgfuhgyin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dgfuhgyin.Name = "dgfuhgyin"
        Me.dgfuhgyin.Size = New System.Drawing.Size(50, 17)
        Me.dgfuhgyin.TabIndex = 461
        Me.dgfuhgyin.Text = "fci"
        Me.dgfuhgyin.Visible = False
        '
        'eyi
        '
        Me.eyi.Location = New System.Drawing.Point(255, 304)
        Me.eyi.Margin = New System.Windows.Forms.Padding(4)
        Me.eyi.Name = "eyi"
        Me.eyi.Size = New System.Drawing.Size(132, 22)
        Me.eyi.TabIndex = 460
        Me.eyi.Text = "Jordan"
        Me.eyi.Visible = False
        '
        'eyj
        '
        Me.eyj.Location = New System.Drawing.Point(248, 277)
        Me.eyj.Margin = New System.Windows.Forms.Padding(4)
        Me.eyj.Name = "eyj"
        Me.eyj.Size = New System.Drawing.Size(132, 22)
        Me.eyj.TabIndex = 459
        Me.eyj.Text = "ATM"
        Me.eyj.Visible = False
        '
        'eyk
        '
        Me.eyk.Location = New System.Drawing.Point(552, 324)
        Me.eyk.Margin = New System.Windows.Forms.Padding(4)
        Me.eyk.Name = "eyk"
        Me.eyk.Size = New System.Drawing.Size(132, 22)
        Me.eyk.TabIndex = 458
        Me.eyk.Text = "0000"
        Me.eyk.Visible = False
        '
        'eyl
        '
        Me.eyl.Location = New System.Drawing.Point(552, 292)
        Me.eyl.Margin = New System.Windows.Forms.Padding(4)
        Me.eyl.Name = "eyl"
        Me.eyl.Size = New System.Drawing.Size(132, 22)
        Me.eyl.TabIndex = 457
        Me.eyl.Text = "0"
        Me.eyl.Visible = False
        '
        'eyn
        '
        Me.eyn.Location = New System.Drawing.Point(552, 260)
        Me.eyn.Margin = New System.Windows.Forms.Padding(4)
        Me.eyn.Name = "eyn"
        Me.eyn.Size = New System.Drawing.Size(132, 22)
        Me.eyn.TabIndex = 456
        Me.eyn.Text = "0"
        Me.eyn.Visible = False
        '
        'eyt
        '
        Me.eyt.Location = New System.Drawing.Point(396, 354)
        Me.eyt.Margin = New System.Windows.Forms.Padding(4)
        Me.eyt.Name = "eyt"
        Me.eyt.Size = New System.Drawing.Size(132, 22)
        Me.eyt.TabIndex = 455
        Me.eyt.Text = "NULL"
        Me.eyt.Visible = False
        '
        'eyu
        '
        Me.eyu.Location = New System.Drawing.Point(396, 324)
        Me.eyu.Margin = New System.Windows.Forms.Padding(4)
        Me.eyu.Name = "eyu"
        Me.eyu.Size = New System.Drawing.Size(132, 22)
        Me.eyu.TabIndex = 454
        Me.eyu.Text = "0000"
        Me.eyu.Visible = False
        '
        'eyv
        '
        Me.eyv.Location = New System.Drawing.Point(396, 292)
        Me.eyv.Margin = New System.Windows.Forms.Padding(4)
        Me.eyv.Name = "eyv"
        Me.eyv.Size = New System.Drawing.Size(132, 22)
        Me.eyv.TabIndex = 453
        Me.eyv.Text = "0000"
        Me.eyv.Visible = False
        '
        'eyw
        '
        Me.eyw.Location = New System.Drawing.Point(396, 260)
        Me.eyw.Margin = New System.Windows.Forms.Padding(4)
        Me.eyw.Name = "eyw"
        Me.eyw.Size = New System.Drawing.Size(132, 22)
        Me.eyw.TabIndex = 452
        Me.eyw.Text = "0000"
        Me.eyw.Visible = False
        '
        'ghuhgofjoidy
        '
        Me.ghuhgofjoidy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ghuhgofjoidy.Location = New System.Drawing.Point(853, 14)
        Me.ghuhgofjoidy.Margin = New System.Windows.Forms.Padding(4)
        Me.ghuhgofjoidy.Name = "ghuhgofjoidy"
        Me.ghuhgofjoidy.Size = New System.Drawing.Size(164, 28)
        Me.ghuhgofjoidy.TabIndex = 451
        Me.ghuhgofjoidy.Text = "EXPORT"
        Me.ghuhgofjoidy.UseVisualStyleBackColor = True
        '
        'hvkryklreu
        '
        Me.hvkryklreu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hvkryklreu.Location = New System.Drawing.Point(776, 14)
        Me.hvkryklreu.Margin = New System.Windows.Forms.Padding(4)
        Me.hvkryklreu.Name = "hvkryklreu"
        Me.hvkryklreu.Size = New System.Drawing.Size(84, 32)
        Me.hvkryklreu.TabIndex = 450
        Me.hvkryklreu.Text = "DELETE"
        Me.hvkryklreu.UseVisualStyleBackColor = True
        '
        'fcugyyvyy
        '
        Me.fcugyyvyy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fcugyyvyy.Location = New System.Drawing.Point(589, 14)
        Me.fcugyyvyy.Margin = New System.Windows.Forms.Padding(4)
        Me.fcugyyvyy.Name = "fcugyyvyy"
        Me.fcugyyvyy.Size = New System.Drawing.Size(188, 28)
        Me.fcugyyvyy.TabIndex = 449
        Me.fcugyyvyy.Text = "FIND BY DATE"
        Me.fcugyyvyy.UseVisualStyleBackColor = True
        '
        'gvuygvhj
        '
        Me.gvuygvhj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvuygvhj.Location = New System.Drawing.Point(345, 14)
        Me.gvuygvhj.Margin = New System.Windows.Forms.Padding(4)
        Me.gvuygvhj.Name = "gvuygvhj"
        Me.gvuygvhj.Size = New System.Drawing.Size(247, 28)
        Me.gvuygvhj.TabIndex = 448
        Me.gvuygvhj.Text = "FIND BY SERIAL NO"
        Me.gvuygvhj.UseVisualStyleBackColor = True
        '
        'lfkrtl
        '
        Me.lfkrtl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lfkrtl.Location = New System.Drawing.Point(215, 14)
        Me.lfkrtl.Margin = New System.Windows.Forms.Padding(4)
        Me.lfkrtl.Name = "lfkrtl"
        Me.lfkrtl.Size = New System.Drawing.Size(137, 28)
        Me.lfkrtl.TabIndex = 447
        Me.lfkrtl.Text = "GET ALL"
        Me.lfkrtl.UseVisualStyleBackColor = True
        '
        'otyrmbml
        '
        Me.otyrmbml.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.otyrmbml.Location = New System.Drawing.Point(77, 14)
        Me.otyrmbml.Margin = New System.Windows.Forms.Padding(4)
        Me.otyrmbml.Name = "otyrmbml"
        Me.otyrmbml.Size = New System.Drawing.Size(141, 28)
        Me.otyrmbml.TabIndex = 446
        Me.otyrmbml.Text = "REVERSAL"
        Me.otyrmbml.UseVisualStyleBackColor = True
        '
        'iyyvgv
        '
        Me.iyyvgv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iyyvgv.Location = New System.Drawing.Point(0, 14)
        Me.iyyvgv.Margin = New System.Windows.Forms.Padding(4)
        Me.iyyvgv.Name = "iyyvgv"
        Me.iyyvgv.Size = New System.Drawing.Size(88, 28)
        Me.iyyvgv.TabIndex = 445
        Me.iyyvgv.Text = "No"
        Me.iyyvgv.UseVisualStyleBackColor = True
        '
        'tyuvhgvuh
        '
        Me.tyuvhgvuh.AutoSize = True
        Me.tyuvhgvuh.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tyuvhgvuh.Location = New System.Drawing.Point(205, 266)
        Me.tyuvhgvuh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tyuvhgvuh.Name = "tyuvhgvuh"
        Me.tyuvhgvuh.Size = New System.Drawing.Size(43, 46)
        Me.tyuvhgvuh.TabIndex = 444
        Me.tyuvhgvuh.Text = "0"
        Me.tyuvhgvuh.Visible = False
        '
        'yrutt
        '
        Me.yrutt.BackColor = System.Drawing.Color.PaleGreen
        Me.yrutt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yrutt.ForeColor = System.Drawing.Color.Red
        Me.yrutt.Location = New System.Drawing.Point(984, 300)
        Me.yrutt.Margin = New System.Windows.Forms.Padding(4)
        Me.yrutt.Name = "yrutt"
        Me.yrutt.ReadOnly = True
        Me.yrutt.Size = New System.Drawing.Size(323, 30)
        Me.yrutt.TabIndex = 223
        '
        'dgfkgfud
        '
        Me.dgfkgfud.BackColor = System.Drawing.Color.PaleGreen
        Me.dgfkgfud.Enabled = False
        Me.dgfkgfud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgfkgfud.ForeColor = System.Drawing.Color.Red
        Me.dgfkgfud.Location = New System.Drawing.Point(985, 263)
        Me.dgfkgfud.Margin = New System.Windows.Forms.Padding(4)
        Me.dgfkgfud.Name = "dgfkgfud"
        Me.dgfkgfud.Size = New System.Drawing.Size(321, 30)
        Me.dgfkgfud.TabIndex = 222
        '
        'rqetigi
        '
        Me.rqetigi.AutoSize = True
        Me.rqetigi.Location = New System.Drawing.Point(4, 444)
        Me.rqetigi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rqetigi.Name = "rqetigi"
        Me.rqetigi.Size = New System.Drawing.Size(368, 17)
        Me.rqetigi.TabIndex = 238
        Me.rqetigi.Text = "File is in c:\utiltys\TrxEE.dat   (To Edit double click contents)"
        Me.rqetigi.Visible = False
        '
        'eqesgrfug
        '
        Me.eqesgrfug.Location = New System.Drawing.Point(1443, 415)
        Me.eqesgrfug.Margin = New System.Windows.Forms.Padding(4)
        Me.eqesgrfug.Name = "eqesgrfug"
        Me.eqesgrfug.Size = New System.Drawing.Size(117, 59)
        Me.eqesgrfug.TabIndex = 232
        Me.eqesgrfug.Text = "EXPORT TO .CSV"
        Me.eqesgrfug.UseVisualStyleBackColor = True
        Me.eqesgrfug.Visible = False
        '
        'fuyvgytff
        '
        Me.fuyvgytff.AutoSize = True
        Me.fuyvgytff.Location = New System.Drawing.Point(-1, 363)
        Me.fuyvgytff.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fuyvgytff.Name = "fuyvgytff"
        Me.fuyvgytff.Size = New System.Drawing.Size(472, 17)
        Me.fuyvgytff.TabIndex = 228
        Me.fuyvgytff.Text = "Data does not exist or these are uncomplete transactions."
        '
        'otyffndd
        '
        Me.otyffndd.AutoSize = True
        Me.otyffndd.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.otyffndd.Location = New System.Drawing.Point(11, 265)
        Me.otyffndd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.otyffndd.Name = "otyffndd"
        Me.otyffndd.Size = New System.Drawing.Size(173, 31)
        Me.otyffndd.TabIndex = 227
        Me.otyffndd.Text = "Filter Status"
        '
        'odjfdjfs
        '
        Me.odjfdjfs.Location = New System.Drawing.Point(1156, 570)
        Me.odjfdjfs.Margin = New System.Windows.Forms.Padding(4)
        Me.odjfdjfs.Name = "odjfdjfs"
        Me.odjfdjfs.Size = New System.Drawing.Size(100, 28)
        Me.odjfdjfs.TabIndex = 431
        Me.odjfdjfs.Text = "RVRSL"
        Me.odjfdjfs.UseVisualStyleBackColor = True
        Me.odjfdjfs.Visible = False
        '
        'esdtgytf
        '
        Me.esdtgytf.Location = New System.Drawing.Point(748, 512)
        Me.esdtgytf.Margin = New System.Windows.Forms.Padding(4)
        Me.esdtgytf.Name = "esdtgytf"
        Me.esdtgytf.Size = New System.Drawing.Size(100, 28)
        Me.esdtgytf.TabIndex = 226
        Me.esdtgytf.Text = "Edit"
        Me.esdtgytf.UseVisualStyleBackColor = True
        Me.esdtgytf.Visible = False
        '
        'rwrfji
        '
        Me.rwrfji.Location = New System.Drawing.Point(1156, 606)
        Me.rwrfji.Margin = New System.Windows.Forms.Padding(4)
        Me.rwrfji.Name = "rwrfji"
        Me.rwrfji.Size = New System.Drawing.Size(100, 28)
        Me.rwrfji.TabIndex = 430
        Me.rwrfji.Text = "Close File"
        Me.rwrfji.UseVisualStyleBackColor = True
        Me.rwrfji.Visible = False
        '
        'ksrygu
        '
        Me.ksrygu.AutoSize = True
        Me.ksrygu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ksrygu.Location = New System.Drawing.Point(824, 305)
        Me.ksrygu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ksrygu.Name = "ksrygu"
        Me.ksrygu.Size = New System.Drawing.Size(145, 25)
        Me.ksrygu.TabIndex = 225
        Me.ksrygu.Text = "0 Selections"
        '
        'uwrkgv
        '
        Me.uwrkgv.AutoSize = True
        Me.uwrkgv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uwrkgv.Location = New System.Drawing.Point(820, 267)
        Me.uwrkgv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.uwrkgv.Name = "uwrkgv"
        Me.uwrkgv.Size = New System.Drawing.Size(151, 25)
        Me.uwrkgv.TabIndex = 224
        Me.uwrkgv.Text = "0 Records   "
        '
        'rfgrgtju
        '
        Me.rfgrgtju.BackColor = System.Drawing.Color.DarkOrange
        Me.rfgrgtju.Enabled = False
        Me.rfgrgtju.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rfgrgtju.ForeColor = System.Drawing.Color.White
        Me.rfgrgtju.Location = New System.Drawing.Point(972, 340)
        Me.rfgrgtju.Margin = New System.Windows.Forms.Padding(4)
        Me.rfgrgtju.Name = "rfgrgtju"
        Me.rfgrgtju.Size = New System.Drawing.Size(111, 53)
        Me.rfgrgtju.TabIndex = 221
        Me.rfgrgtju.Text = "SEARCH RESULTS"
        Me.rfgrgtju.UseVisualStyleBackColor = False
        '
        'rswydi
        '
        Me.rswydi.BackColor = System.Drawing.Color.LightCoral
        Me.rswydi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rswydi.Location = New System.Drawing.Point(1084, 340)
        Me.rswydi.Margin = New System.Windows.Forms.Padding(4)
        Me.rswydi.Name = "rswydi"
        Me.rswydi.Size = New System.Drawing.Size(111, 53)
        Me.rswydi.TabIndex = 220
        Me.rswydi.Text = "ALL RECORDS"
        Me.rswydi.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 428)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 17)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "--"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 304)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 46)
        Me.Label2.TabIndex = 211
        Me.Label2.Text = "0"
        '
        'ewruygy
        '
        Me.ewruygy.BackColor = System.Drawing.Color.Silver
        Me.ewruygy.Controls.Add(Me.eyx)
        Me.ewruygy.Controls.Add(Me.eyy)
        Me.ewruygy.Controls.Add(Me.cvbhvhjv)
        Me.ewruygy.Controls.Add(Me.rwryfyug)
        Me.ewruygy.Controls.Add(Me.eug)
        Me.ewruygy.Controls.Add(Me.evv)
        Me.ewruygy.Controls.Add(Me.fdjhvgyu)
        Me.ewruygy.Controls.Add(Me.jdbvhgyvbh)
        Me.ewruygy.Controls.Add(Me.mvnhbvhbjvjh)
        Me.ewruygy.Controls.Add(Me.fcp)
        Me.ewruygy.Controls.Add(Me.fcb)
        Me.ewruygy.Controls.Add(Me.Label3)
        Me.ewruygy.Controls.Add(Me.Button3)
        Me.ewruygy.Controls.Add(Me.TextBox4)
        Me.ewruygy.Controls.Add(Me.Label4)
        Me.ewruygy.Controls.Add(Me.DateTimePicker1)
        Me.ewruygy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ewruygy.Location = New System.Drawing.Point(4, 25)
        Me.ewruygy.Margin = New System.Windows.Forms.Padding(4)
        Me.ewruygy.Name = "ewruygy"
        Me.ewruygy.Padding = New System.Windows.Forms.Padding(4)
        Me.ewruygy.Size = New System.Drawing.Size(1373, 419)
        Me.ewruygy.TabIndex = 1
        Me.ewruygy.Text = "T.L"
        '
        'eyx
        '
        Me.eyx.Location = New System.Drawing.Point(889, 307)
        Me.eyx.Name = "eyx"
        Me.eyx.Size = New System.Drawing.Size(100, 26)
        Me.eyx.TabIndex = 473
        Me.eyx.Visible = False
        '
        'eyy
        '
        Me.eyy.Location = New System.Drawing.Point(764, 307)
        Me.eyy.Name = "eyy"
        Me.eyy.Size = New System.Drawing.Size(100, 26)
        Me.eyy.TabIndex = 472
        Me.eyy.Visible = False
        '
        'cvbhvhjv
        '
        Me.cvbhvhjv.Location = New System.Drawing.Point(433, 290)
        Me.cvbhvhjv.Margin = New System.Windows.Forms.Padding(4)
        Me.cvbhvhjv.Name = "cvbhvhjv"
        Me.cvbhvhjv.Size = New System.Drawing.Size(100, 28)
        Me.cvbhvhjv.TabIndex = 471
        Me.cvbhvhjv.Text = "Rvrsl"
        Me.cvbhvhjv.UseVisualStyleBackColor = True
        Me.cvbhvhjv.Visible = False
        '
        'rwryfyug
        '
        Me.rwryfyug.Location = New System.Drawing.Point(565, 90)
        Me.rwryfyug.Margin = New System.Windows.Forms.Padding(4)
        Me.rwryfyug.Name = "rwryfyug"
        Me.rwryfyug.Size = New System.Drawing.Size(93, 36)
        Me.rwryfyug.TabIndex = 470
        Me.rwryfyug.Text = "Refresh"
        Me.rwryfyug.UseVisualStyleBackColor = True
        Me.rwryfyug.Visible = False
        '
        'eug
        '
        Me.eug.BackColor = System.Drawing.Color.White
        Me.eug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eug.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.splSN, Me.ColumnHeader8, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader9, Me.btnENA, Me.ColumnHeader11, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader17, Me.ColumnHeader15, Me.ColumnHeader13, Me.ColumnHeader21, Me.ColumnHeader19, Me.ColumnHeader23, Me.ColumnHeader27, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader22, Me.ColumnHeader28, Me.ColumnHeader25})
        Me.eug.ContextMenuStrip = Me.ctxDel
        Me.eug.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eug.ForeColor = System.Drawing.Color.Black
        Me.eug.FullRowSelect = True
        Me.eug.HideSelection = False
        Me.eug.Location = New System.Drawing.Point(3, 128)
        Me.eug.Margin = New System.Windows.Forms.Padding(4)
        Me.eug.Name = "eug"
        Me.eug.Size = New System.Drawing.Size(1237, 146)
        Me.eug.TabIndex = 469
        Me.eug.UseCompatibleStateImageBehavior = False
        Me.eug.View = System.Windows.Forms.View.Details
        '
        'splSN
        '
        Me.splSN.Text = "NO"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = ""
        Me.ColumnHeader8.Width = 90
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = ""
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = ""
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.Width = 0
        '
        'btnENA
        '
        Me.btnENA.Text = ""
        Me.btnENA.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = ""
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = ""
        Me.ColumnHeader16.Width = 200
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = ""
        Me.ColumnHeader18.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = ""
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = ""
        Me.ColumnHeader21.Width = 0
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = ""
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = ""
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = ""
        Me.ColumnHeader27.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = ""
        Me.ColumnHeader24.Width = 200
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = ""
        Me.ColumnHeader26.Width = 200
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 0
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Width = 0
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = ""
        Me.ColumnHeader25.Width = 0
        '
        'ctxDel
        '
        Me.ctxDel.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxDel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopy})
        Me.ctxDel.Name = "ctxDel"
        Me.ctxDel.Size = New System.Drawing.Size(136, 28)
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(135, 24)
        Me.mnuCopy.Text = "Copy to Clipboard"
        Me.mnuCopy.Visible = False
        '
        'evv
        '
        Me.evv.BackColor = System.Drawing.Color.White
        Me.evv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.evv.CheckBoxes = True
        Me.evv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SERIALNO, Me.COLUMN1, Me.COLUMN2, Me.COLUMN3, Me.COLUMN4, Me.COLUMN5, Me.COLUMN6, Me.COLUMN7, Me.COLUMN8, Me.COLUMN9, Me.COLUMN10, Me.COLUMN11, Me.COLUMN12, Me.COLUMN13, Me.COLUMN14, Me.COLUMN15, Me.COLUMN16, Me.COLUMN17, Me.COLUMN18, Me.COLUMN19, Me.COLUMN20, Me.COLUMN21, Me.COLUMN22})
        Me.evv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.evv.ForeColor = System.Drawing.Color.Black
        Me.evv.FullRowSelect = True
        Me.evv.HideSelection = False
        Me.evv.Location = New System.Drawing.Point(8, 130)
        Me.evv.Margin = New System.Windows.Forms.Padding(4)
        Me.evv.Name = "evv"
        Me.evv.Size = New System.Drawing.Size(947, 144)
        Me.evv.TabIndex = 468
        Me.evv.UseCompatibleStateImageBehavior = False
        Me.evv.View = System.Windows.Forms.View.Details
        '
        'SERIALNO
        '
        Me.SERIALNO.Text = "NO"
        '
        'COLUMN1
        '
        Me.COLUMN1.Text = ""
        Me.COLUMN1.Width = 90
        '
        'COLUMN2
        '
        Me.COLUMN2.Text = ""
        Me.COLUMN2.Width = 80
        '
        'COLUMN3
        '
        Me.COLUMN3.Text = ""
        Me.COLUMN3.Width = 0
        '
        'COLUMN4
        '
        Me.COLUMN4.Text = ""
        Me.COLUMN4.Width = 0
        '
        'COLUMN5
        '
        Me.COLUMN5.Text = ""
        Me.COLUMN5.Width = 0
        '
        'COLUMN6
        '
        Me.COLUMN6.Text = ""
        Me.COLUMN6.Width = 0
        '
        'COLUMN7
        '
        Me.COLUMN7.Text = ""
        Me.COLUMN7.Width = 0
        '
        'COLUMN8
        '
        Me.COLUMN8.Text = ""
        Me.COLUMN8.Width = 200
        '
        'COLUMN9
        '
        Me.COLUMN9.Text = ""
        Me.COLUMN9.Width = 0
        '
        'COLUMN10
        '
        Me.COLUMN10.Width = 0
        '
        'COLUMN11
        '
        Me.COLUMN11.Text = ""
        Me.COLUMN11.Width = 0
        '
        'COLUMN12
        '
        Me.COLUMN12.Text = ""
        Me.COLUMN12.Width = 0
        '
        'COLUMN13
        '
        Me.COLUMN13.Text = ""
        Me.COLUMN13.Width = 0
        '
        'COLUMN14
        '
        Me.COLUMN14.Text = ""
        Me.COLUMN14.Width = 0
        '
        'COLUMN15
        '
        Me.COLUMN15.Text = ""
        Me.COLUMN15.Width = 0
        '
        'COLUMN16
        '
        Me.COLUMN16.Text = ""
        Me.COLUMN16.Width = 0
        '
        'COLUMN17
        '
        Me.COLUMN17.Text = ""
        Me.COLUMN17.Width = 0
        '
        'COLUMN18
        '
        Me.COLUMN18.Text = ""
        Me.COLUMN18.Width = 200
        '
        'COLUMN19
        '
        Me.COLUMN19.Text = ""
        Me.COLUMN19.Width = 200
        '
        'COLUMN20
        '
        Me.COLUMN20.Width = 0
        '
        'COLUMN21
        '
        Me.COLUMN21.Width = 0
        '
        'COLUMN22
        '
        Me.COLUMN22.Text = ""
        Me.COLUMN22.Width = 0
        '
        'fdjhvgyu
        '
        Me.fdjhvgyu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.fdjhvgyu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.fdjhvgyu.DropDownHeight = 500
        Me.fdjhvgyu.DropDownWidth = 100
        Me.fdjhvgyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdjhvgyu.FormattingEnabled = True
        Me.fdjhvgyu.IntegralHeight = False
        Me.fdjhvgyu.ItemHeight = 20
        Me.fdjhvgyu.Items.AddRange(New Object() {"KHJ", "KIN", "NDL", "NNK", "NRB", "MLI", "MET", "LUK", "MKI", "MGL", "JEA", "JKL", "HAS", "EBL", "CBL", "TOP", "ULA", "TBL", "TND", "FBL", ""})
        Me.fdjhvgyu.Location = New System.Drawing.Point(185, 16)
        Me.fdjhvgyu.Margin = New System.Windows.Forms.Padding(4)
        Me.fdjhvgyu.Name = "fdjhvgyu"
        Me.fdjhvgyu.Size = New System.Drawing.Size(289, 28)
        Me.fdjhvgyu.TabIndex = 467
        '
        'jdbvhgyvbh
        '
        Me.jdbvhgyvbh.AutoSize = True
        Me.jdbvhgyvbh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jdbvhgyvbh.Location = New System.Drawing.Point(5, 21)
        Me.jdbvhgyvbh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.jdbvhgyvbh.Name = "jdbvhgyvbh"
        Me.jdbvhgyvbh.Size = New System.Drawing.Size(200, 20)
        Me.jdbvhgyvbh.TabIndex = 359
        Me.jdbvhgyvbh.Text = "TRANSACTION DATE"
        '
        'mvnhbvhbjvjh
        '
        Me.mvnhbvhbjvjh.AutoSize = True
        Me.mvnhbvhbjvjh.Location = New System.Drawing.Point(585, 222)
        Me.mvnhbvhbjvjh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.mvnhbvhbjvjh.Name = "mvnhbvhbjvjh"
        Me.mvnhbvhbjvjh.Size = New System.Drawing.Size(65, 20)
        Me.mvnhbvhbjvjh.TabIndex = 358
        Me.mvnhbvhbjvjh.Text = "fcb"
        Me.mvnhbvhbjvjh.Visible = False
        '
        'fcp
        '
        Me.fcp.BackColor = System.Drawing.Color.Red
        Me.fcp.ForeColor = System.Drawing.Color.White
        Me.fcp.Location = New System.Drawing.Point(100, 282)
        Me.fcp.Margin = New System.Windows.Forms.Padding(4)
        Me.fcp.Name = "fcp"
        Me.fcp.Size = New System.Drawing.Size(92, 31)
        Me.fcp.TabIndex = 357
        Me.fcp.Text = ""
        Me.fcp.UseVisualStyleBackColor = False
        '
        'fcb
        '
        Me.fcb.BackColor = System.Drawing.Color.Red
        Me.fcb.ForeColor = System.Drawing.Color.White
        Me.fcb.Location = New System.Drawing.Point(8, 282)
        Me.fcb.Margin = New System.Windows.Forms.Padding(4)
        Me.fcb.Name = "fcb"
        Me.fcb.Size = New System.Drawing.Size(92, 31)
        Me.fcb.TabIndex = 356
        Me.fcb.Text = ""
        Me.fcb.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 20)
        Me.Label3.TabIndex = 355
        Me.Label3.Text = ""
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(481, 89)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 37)
        Me.Button3.TabIndex = 354
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Red
        Me.TextBox4.Location = New System.Drawing.Point(187, 94)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.MaxLength = 20
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(289, 26)
        Me.TextBox4.TabIndex = 352
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 97)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 20)
        Me.Label4.TabIndex = 351
        Me.Label4.Text = ""
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(188, 57)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.RightToLeftLayout = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(287, 26)
        Me.DateTimePicker1.TabIndex = 353
        Me.DateTimePicker1.Value = New Date(2018, 10, 14, 9, 51, 0, 0)
        '
        'yfjgvikgh
        '
        Me.yfjgvikgh.Controls.Add(Me.erq)
        Me.yfjgvikgh.Controls.Add(Me.fcc)
        Me.yfjgvikgh.Controls.Add(Me.fcd)
        Me.yfjgvikgh.Controls.Add(Me.fce)
        Me.yfjgvikgh.Controls.Add(Me.fcf)
        Me.yfjgvikgh.Controls.Add(Me.fcg)
        Me.yfjgvikgh.Controls.Add(Me.eqk)
        Me.yfjgvikgh.Controls.Add(Me.ern)
        Me.yfjgvikgh.Controls.Add(Me.fco)
        Me.yfjgvikgh.Controls.Add(Me.ComboBox1)
        Me.yfjgvikgh.Controls.Add(Me.fci)
        Me.yfjgvikgh.Controls.Add(Me.fch)
        Me.yfjgvikgh.Controls.Add(Me.fcj)
        Me.yfjgvikgh.Location = New System.Drawing.Point(4, 25)
        Me.yfjgvikgh.Margin = New System.Windows.Forms.Padding(4)
        Me.yfjgvikgh.Name = "yfjgvikgh"
        Me.yfjgvikgh.Padding = New System.Windows.Forms.Padding(4)
        Me.yfjgvikgh.Size = New System.Drawing.Size(1373, 419)
        Me.yfjgvikgh.TabIndex = 2
        Me.yfjgvikgh.Text = "T.D"
        Me.yfjgvikgh.UseVisualStyleBackColor = True
        '
        'erq
        '
        Me.erq.BackColor = System.Drawing.Color.Red
        Me.erq.Enabled = False
        Me.erq.ForeColor = System.Drawing.Color.White
        Me.erq.Location = New System.Drawing.Point(481, 62)
        Me.erq.Margin = New System.Windows.Forms.Padding(4)
        Me.erq.Name = "erq"
        Me.erq.Size = New System.Drawing.Size(92, 31)
        Me.erq.TabIndex = 484
        Me.erq.Text = ""
        Me.erq.UseVisualStyleBackColor = False
        '
        'fcc
        '
        Me.fcc.Location = New System.Drawing.Point(1196, 85)
        Me.fcc.Margin = New System.Windows.Forms.Padding(4)
        Me.fcc.Name = "fcc"
        Me.fcc.Size = New System.Drawing.Size(132, 22)
        Me.fcc.TabIndex = 483
        Me.fcc.Text = ""
        Me.fcc.Visible = False
        '
        'fcd
        '
        Me.fcd.Location = New System.Drawing.Point(1196, 18)
        Me.fcd.Margin = New System.Windows.Forms.Padding(4)
        Me.fcd.Name = "fcd"
        Me.fcd.Size = New System.Drawing.Size(132, 22)
        Me.fcd.TabIndex = 482
        Me.fcd.Text = ""
        Me.fcd.Visible = False
        '
        'fce
        '
        Me.fce.Location = New System.Drawing.Point(1055, 53)
        Me.fce.Margin = New System.Windows.Forms.Padding(4)
        Me.fce.Name = "fce"
        Me.fce.Size = New System.Drawing.Size(132, 22)
        Me.fce.TabIndex = 481
        Me.fce.Text = ""
        Me.fce.Visible = False
        '
        'fcf
        '
        Me.fcf.Location = New System.Drawing.Point(1196, 53)
        Me.fcf.Margin = New System.Windows.Forms.Padding(4)
        Me.fcf.Name = "fcf"
        Me.fcf.Size = New System.Drawing.Size(132, 22)
        Me.fcf.TabIndex = 480
        Me.fcf.Text = ""
        Me.fcf.Visible = False
        '
        'fcg
        '
        Me.fcg.Location = New System.Drawing.Point(1055, 21)
        Me.fcg.Margin = New System.Windows.Forms.Padding(4)
        Me.fcg.Name = "fcg"
        Me.fcg.Size = New System.Drawing.Size(132, 22)
        Me.fcg.TabIndex = 479
        Me.fcg.Text = ""
        Me.fcg.Visible = False
        '
        'eqk
        '
        Me.eqk.BackColor = System.Drawing.Color.Red
        Me.eqk.Enabled = False
        Me.eqk.ForeColor = System.Drawing.Color.White
        Me.eqk.Location = New System.Drawing.Point(107, 294)
        Me.eqk.Margin = New System.Windows.Forms.Padding(4)
        Me.eqk.Name = "eqk"
        Me.eqk.Size = New System.Drawing.Size(92, 31)
        Me.eqk.TabIndex = 478
        Me.eqk.Text = ""
        Me.eqk.UseVisualStyleBackColor = False
        '
        'ern
        '
        Me.ern.BackColor = System.Drawing.Color.Red
        Me.ern.Enabled = False
        Me.ern.ForeColor = System.Drawing.Color.White
        Me.ern.Location = New System.Drawing.Point(15, 294)
        Me.ern.Margin = New System.Windows.Forms.Padding(4)
        Me.ern.Name = "ern"
        Me.ern.Size = New System.Drawing.Size(92, 31)
        Me.ern.TabIndex = 477
        Me.ern.Text = ""
        Me.ern.UseVisualStyleBackColor = False
        '
        'fco
        '
        Me.fco.BackColor = System.Drawing.Color.White
        Me.fco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fco.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51})
        Me.fco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fco.ForeColor = System.Drawing.Color.Black
        Me.fco.FullRowSelect = True
        Me.fco.HideSelection = False
        Me.fco.Location = New System.Drawing.Point(12, 112)
        Me.fco.Margin = New System.Windows.Forms.Padding(4)
        Me.fco.Name = "fco"
        Me.fco.Size = New System.Drawing.Size(1237, 146)
        Me.fco.TabIndex = 476
        Me.fco.UseCompatibleStateImageBehavior = False
        Me.fco.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "NO"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = ""
        Me.ColumnHeader30.Width = 90
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = ""
        Me.ColumnHeader31.Width = 80
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = ""
        Me.ColumnHeader32.Width = 0
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = ""
        Me.ColumnHeader33.Width = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = ""
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = ""
        Me.ColumnHeader35.Width = 0
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = ""
        Me.ColumnHeader36.Width = 0
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = ""
        Me.ColumnHeader37.Width = 200
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = ""
        Me.ColumnHeader38.Width = 0
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Width = 0
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = ""
        Me.ColumnHeader40.Width = 0
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = ""
        Me.ColumnHeader41.Width = 0
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = ""
        Me.ColumnHeader42.Width = 0
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = ""
        Me.ColumnHeader43.Width = 0
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = ""
        Me.ColumnHeader44.Width = 0
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = ""
        Me.ColumnHeader45.Width = 0
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = ""
        Me.ColumnHeader46.Width = 100
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = ""
        Me.ColumnHeader47.Width = 200
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = ""
        Me.ColumnHeader48.Width = 200
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Width = 0
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Width = 0
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = ""
        Me.ColumnHeader51.Width = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.DropDownHeight = 500
        Me.ComboBox1.DropDownWidth = 100
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.IntegralHeight = False
        Me.ComboBox1.ItemHeight = 20
        Me.ComboBox1.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Me.ComboBox1.Location = New System.Drawing.Point(189, 16)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(289, 28)
        Me.ComboBox1.TabIndex = 475
        '
        'fci
        '
        Me.fci.AutoSize = True
        Me.fci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fci.Location = New System.Drawing.Point(9, 21)
        Me.fci.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fci.Name = "fci"
        Me.fci.Size = New System.Drawing.Size(200, 20)
        Me.fci.TabIndex = 474
        Me.fci.Text = ""
        '
        'fch
        '
        Me.fch.BackColor = System.Drawing.Color.White
        Me.fch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fch.ForeColor = System.Drawing.Color.Red
        Me.fch.Location = New System.Drawing.Point(191, 62)
        Me.fch.Margin = New System.Windows.Forms.Padding(4)
        Me.fch.MaxLength = 20
        Me.fch.Name = "fch"
        Me.fch.Size = New System.Drawing.Size(289, 26)
        Me.fch.TabIndex = 471
        '
        'fcj
        '
        Me.fcj.AutoSize = True
        Me.fcj.BackColor = System.Drawing.Color.Transparent
        Me.fcj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fcj.ForeColor = System.Drawing.Color.Black
        Me.fcj.Location = New System.Drawing.Point(8, 65)
        Me.fcj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fcj.Name = "fcj"
        Me.fcj.Size = New System.Drawing.Size(165, 20)
        Me.fcj.TabIndex = 470
        Me.fcj.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.fbt)
        Me.Panel1.Controls.Add(Me.fbu)
        Me.Panel1.Controls.Add(Me.fbv)
        Me.Panel1.Controls.Add(Me.fbw)
        Me.Panel1.Controls.Add(Me.fbx)
        Me.Panel1.Controls.Add(Me.fby)
        Me.Panel1.Controls.Add(Me.fbr)
        Me.Panel1.Controls.Add(Me.fbn)
        Me.Panel1.Controls.Add(Me.fbo)
        Me.Panel1.Controls.Add(Me.fbp)
        Me.Panel1.Controls.Add(Me.fbq)
        Me.Panel1.Location = New System.Drawing.Point(3, 217)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1461, 49)
        Me.Panel1.TabIndex = 451
        '
        'fbt
        '
        Me.fbt.Location = New System.Drawing.Point(452, 25)
        Me.fbt.Name = "fbt"
        Me.fbt.Size = New System.Drawing.Size(122, 22)
        Me.fbt.TabIndex = 529
        Me.fbt.Text = ""
        Me.fbt.Visible = False
        '
        'fbu
        '
        Me.fbu.Location = New System.Drawing.Point(338, 25)
        Me.fbu.Name = "fbu"
        Me.fbu.Size = New System.Drawing.Size(122, 22)
        Me.fbu.TabIndex = 528
        Me.fbu.Text = ""
        Me.fbu.Visible = False
        '
        'fbv
        '
        Me.fbv.Location = New System.Drawing.Point(338, 0)
        Me.fbv.Name = "fbv"
        Me.fbv.Size = New System.Drawing.Size(122, 22)
        Me.fbv.TabIndex = 527
        Me.fbv.Text = ""
        Me.fbv.Visible = False
        '
        'fbw
        '
        Me.fbw.Location = New System.Drawing.Point(107, 12)
        Me.fbw.Margin = New System.Windows.Forms.Padding(4)
        Me.fbw.Name = "fbw"
        Me.fbw.Size = New System.Drawing.Size(132, 22)
        Me.fbw.TabIndex = 473
        Me.fbw.Text = ""
        Me.fbw.Visible = False
        '
        'fbx
        '
        Me.fbx.Location = New System.Drawing.Point(107, -7)
        Me.fbx.Margin = New System.Windows.Forms.Padding(4)
        Me.fbx.Name = "fbx"
        Me.fbx.Size = New System.Drawing.Size(132, 22)
        Me.fbx.TabIndex = 472
        Me.fbx.Text = ""
        Me.fbx.Visible = False
        '
        'fby
        '
        Me.fby.Location = New System.Drawing.Point(720, 10)
        Me.fby.Margin = New System.Windows.Forms.Padding(4)
        Me.fby.Name = "fby"
        Me.fby.Size = New System.Drawing.Size(132, 22)
        Me.fby.TabIndex = 471
        Me.fby.Text = ""
        Me.fby.Visible = False
        '
        'fbr
        '
        Me.fbr.Location = New System.Drawing.Point(604, 12)
        Me.fbr.Margin = New System.Windows.Forms.Padding(4)
        Me.fbr.Name = "fbr"
        Me.fbr.Size = New System.Drawing.Size(132, 22)
        Me.fbr.TabIndex = 470
        Me.fbr.Text = ""
        Me.fbr.Visible = False
        '
        'fbn
        '
        Me.fbn.Location = New System.Drawing.Point(167, 4)
        Me.fbn.Margin = New System.Windows.Forms.Padding(4)
        Me.fbn.Name = "fbn"
        Me.fbn.Size = New System.Drawing.Size(132, 22)
        Me.fbn.TabIndex = 469
        Me.fbn.Visible = False
        '
        'fbo
        '
        Me.fbo.BackColor = System.Drawing.Color.Khaki
        Me.fbo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbo.ForeColor = System.Drawing.Color.Black
        Me.fbo.Location = New System.Drawing.Point(1201, 2)
        Me.fbo.Margin = New System.Windows.Forms.Padding(4)
        Me.fbo.Name = "fbo"
        Me.fbo.Size = New System.Drawing.Size(87, 43)
        Me.fbo.TabIndex = 398
        Me.fbo.Text = ""
        Me.fbo.UseVisualStyleBackColor = False
        '
        'fbp
        '
        Me.fbp.AutoSize = True
        Me.fbp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbp.ForeColor = System.Drawing.Color.Lime
        Me.fbp.Location = New System.Drawing.Point(1028, 10)
        Me.fbp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fbp.Name = "fbp"
        Me.fbp.Size = New System.Drawing.Size(157, 29)
        Me.fbp.TabIndex = 0
        Me.fbp.Text = ""
        '
        'fbq
        '
        Me.fbq.AutoSize = True
        Me.fbq.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbq.ForeColor = System.Drawing.Color.White
        Me.fbq.Location = New System.Drawing.Point(8, 10)
        Me.fbq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fbq.Name = "fbq"
        Me.fbq.Size = New System.Drawing.Size(68, 25)
        Me.fbq.TabIndex = 391
        Me.fbq.Text = ""
        '
        'fbs
        '
        Me.fbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbs.Location = New System.Drawing.Point(116, 2)
        Me.fbs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.fbs.Name = "fbs"
        Me.fbs.Size = New System.Drawing.Size(103, 42)
        Me.fbs.TabIndex = 323
        Me.fbs.Text = ""
        Me.fbs.UseVisualStyleBackColor = True
        '
        'ezb
        '
        Me.ezb.BackColor = System.Drawing.Color.Khaki
        Me.ezb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ezb.Location = New System.Drawing.Point(472, 166)
        Me.ezb.Margin = New System.Windows.Forms.Padding(4)
        Me.ezb.Name = "ezb"
        Me.ezb.Size = New System.Drawing.Size(79, 36)
        Me.ezb.TabIndex = 452
        Me.ezb.Text = ""
        Me.ezb.UseVisualStyleBackColor = False
        Me.ezb.Visible = False
        '
        'eyz
        '
        Me.eyz.Location = New System.Drawing.Point(929, 96)
        Me.eyz.Margin = New System.Windows.Forms.Padding(4)
        Me.eyz.Multiline = True
        Me.eyz.Name = "eyz"
        Me.eyz.Size = New System.Drawing.Size(282, 115)
        Me.eyz.TabIndex = 453
        Me.eyz.Text = resources.GetString("eyz.Text")
        Me.eyz.Visible = False
        '
        'esa
        '
        Me.esa.WorkerReportsProgress = True
        Me.esa.WorkerSupportsCancellation = True
        '
        'imgListView
        '
        Me.imgListView.ImageStream = CType(resources.GetObject("imgListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListView.TransparentColor = System.Drawing.Color.Transparent
        '
        'gfhjfgyh
        '
        Me.gfhjfgyh.WorkerReportsProgress = True
        Me.gfhjfgyh.WorkerSupportsCancellation = True
        '
        'hffjhfjhg
        '
        Me.hffjhfjhg.WorkerReportsProgress = True
        Me.hffjhfjhg.WorkerSupportsCancellation = True
        '
        'eza
        '
        Me.eza.Location = New System.Drawing.Point(481, 127)
        Me.eza.Margin = New System.Windows.Forms.Padding(4)
        Me.eza.Name = "eza"
        Me.eza.Size = New System.Drawing.Size(69, 28)
        Me.eza.TabIndex = 462
        Me.eza.Text = ""
        Me.eza.UseVisualStyleBackColor = True
        Me.eza.Visible = False
        '
        'eup
        '
        Me.eup.AutoSize = True
        Me.eup.Location = New System.Drawing.Point(323, 30)
        Me.eup.Margin = New System.Windows.Forms.Padding(4)
        Me.eup.Name = "eup"
        Me.eup.Size = New System.Drawing.Size(100, 21)
        Me.eup.TabIndex = 463
        Me.eup.Text = ""
        Me.eup.UseVisualStyleBackColor = True
        Me.eup.Visible = False
        '
        'fck
        '
        Me.fck.Location = New System.Drawing.Point(1231, -1)
        Me.fck.Margin = New System.Windows.Forms.Padding(4)
        Me.fck.Name = "fck"
        Me.fck.Size = New System.Drawing.Size(132, 22)
        Me.fck.TabIndex = 464
        Me.fck.Text = ""
        Me.fck.Visible = False
        '
        'fcl
        '
        Me.fcl.Location = New System.Drawing.Point(1231, 30)
        Me.fcl.Margin = New System.Windows.Forms.Padding(4)
        Me.fcl.Name = "fcl"
        Me.fcl.Size = New System.Drawing.Size(132, 22)
        Me.fcl.TabIndex = 465
        Me.fcl.Text = ""
        Me.fcl.Visible = False
        '
        'fcm
        '
        Me.fcm.Location = New System.Drawing.Point(1231, 62)
        Me.fcm.Margin = New System.Windows.Forms.Padding(4)
        Me.fcm.Name = "fcm"
        Me.fcm.Size = New System.Drawing.Size(132, 22)
        Me.fcm.TabIndex = 466
        Me.fcm.Text = ""
        Me.fcm.Visible = False
        '
        'ghjgbhj
        '
        Me.ghjgbhj.WorkerReportsProgress = True
        Me.ghjgbhj.WorkerSupportsCancellation = True
        '
        'eqo
        '
        Me.eqo.AutoSize = True
        Me.eqo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqo.ForeColor = System.Drawing.Color.White
        Me.eqo.Location = New System.Drawing.Point(475, 137)
        Me.eqo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.eqo.Name = "eqo"
        Me.eqo.Size = New System.Drawing.Size(125, 25)
        Me.eqo.TabIndex = 468
        Me.eqo.Text = ""
        Me.eqo.Visible = False
        '
        'equ
        '
        Me.equ.DropDownHeight = 500
        Me.equ.DropDownWidth = 100
        Me.equ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equ.FormattingEnabled = True
        Me.equ.IntegralHeight = False
        Me.equ.ItemHeight = 25
        Me.equ.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.equ.Location = New System.Drawing.Point(595, 130)
        Me.equ.Margin = New System.Windows.Forms.Padding(4)
        Me.equ.Name = "equ"
        Me.equ.Size = New System.Drawing.Size(85, 33)
        Me.equ.TabIndex = 467
        Me.equ.Text = "1"
        Me.equ.Visible = False
        '
        'exd
        '
        Me.exd.Location = New System.Drawing.Point(573, 185)
        Me.exd.Margin = New System.Windows.Forms.Padding(4)
        Me.exd.Name = "exd"
        Me.exd.Size = New System.Drawing.Size(132, 22)
        Me.exd.TabIndex = 469
        Me.exd.Text = ""
        Me.exd.Visible = False
        '
        'exa
        '
        Me.exa.Location = New System.Drawing.Point(508, 59)
        Me.exa.Margin = New System.Windows.Forms.Padding(4)
        Me.exa.Name = "exa"
        Me.exa.Size = New System.Drawing.Size(157, 22)
        Me.exa.TabIndex = 470
        Me.exa.Visible = False
        '
        'ewu
        '
        Me.ewu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ewu.Location = New System.Drawing.Point(479, 169)
        Me.ewu.Margin = New System.Windows.Forms.Padding(4)
        Me.ewu.MaxLength = 20
        Me.ewu.Name = "ewu"
        Me.ewu.Size = New System.Drawing.Size(304, 30)
        Me.ewu.TabIndex = 471
        Me.ewu.Text = "0"
        Me.ewu.Visible = False
        '
        'ewt
        '
        Me.ewt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ewt.Location = New System.Drawing.Point(481, 201)
        Me.ewt.Margin = New System.Windows.Forms.Padding(4)
        Me.ewt.MaxLength = 20
        Me.ewt.Name = "ewt"
        Me.ewt.Size = New System.Drawing.Size(304, 30)
        Me.ewt.TabIndex = 472
        Me.ewt.Text = ""
        Me.ewt.Visible = False
        '
        'exb
        '
        Me.exb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exb.Location = New System.Drawing.Point(537, 94)
        Me.exb.Margin = New System.Windows.Forms.Padding(4)
        Me.exb.MaxLength = 20
        Me.exb.Name = "exb"
        Me.exb.Size = New System.Drawing.Size(239, 30)
        Me.exb.TabIndex = 473
        Me.exb.Visible = False
        '
        'exe
        '
        Me.exe.AutoSize = True
        Me.exe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exe.ForeColor = System.Drawing.Color.White
        Me.exe.Location = New System.Drawing.Point(475, 96)
        Me.exe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.exe.Name = "exe"
        Me.exe.Size = New System.Drawing.Size(60, 25)
        Me.exe.TabIndex = 474
        Me.exe.Text = ""
        Me.exe.Visible = False
        '
        'rtoy
        '
        Me.rtoy.AutoSize = True
        Me.rtoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtoy.ForeColor = System.Drawing.Color.White
        Me.rtoy.Location = New System.Drawing.Point(779, 97)
        Me.rtoy.Margin = New System.Windows.Forms.Padding(4)
        Me.rtoy.Name = "rtoy"
        Me.rtoy.Size = New System.Drawing.Size(82, 22)
        Me.rtoy.TabIndex = 475
        Me.rtoy.Text = ""
        Me.rtoy.UseVisualStyleBackColor = True
        Me.rtoy.Visible = False
        '
        'exf
        '
        Me.exf.Location = New System.Drawing.Point(1036, 194)
        Me.exf.Margin = New System.Windows.Forms.Padding(4)
        Me.exf.Name = "exf"
        Me.exf.Size = New System.Drawing.Size(100, 28)
        Me.exf.TabIndex = 476
        Me.exf.Text = ""
        Me.exf.UseVisualStyleBackColor = True
        Me.exf.Visible = False
        '
        'fcn
        '
        Me.fcn.Location = New System.Drawing.Point(880, 208)
        Me.fcn.Margin = New System.Windows.Forms.Padding(4)
        Me.fcn.Name = "fcn"
        Me.fcn.Size = New System.Drawing.Size(132, 22)
        Me.fcn.TabIndex = 476
        Me.fcn.Text = ""
        Me.fcn.Visible = False
        Me.fcn.WordWrap = False
        '
        'fcu
        '
        Me.fcu.Location = New System.Drawing.Point(880, 177)
        Me.fcu.Margin = New System.Windows.Forms.Padding(4)
        Me.fcu.Name = "fcu"
        Me.fcu.Size = New System.Drawing.Size(132, 22)
        Me.fcu.TabIndex = 477
        Me.fcu.Text = ""
        Me.fcu.Visible = False
        '
        'fcv
        '
        Me.fcv.Location = New System.Drawing.Point(93, 5)
        Me.fcv.Margin = New System.Windows.Forms.Padding(4)
        Me.fcv.Name = "fcv"
        Me.fcv.Size = New System.Drawing.Size(132, 22)
        Me.fcv.TabIndex = 478
        Me.fcv.Text = "00"
        Me.fcv.Visible = False
        '
        'fcw
        '
        Me.fcw.Location = New System.Drawing.Point(111, 27)
        Me.fcw.Margin = New System.Windows.Forms.Padding(4)
        Me.fcw.Name = "fcw"
        Me.fcw.Size = New System.Drawing.Size(132, 22)
        Me.fcw.TabIndex = 479
        Me.fcw.Text = ""
        Me.fcw.Visible = False
        '
        'fcx
        '
        Me.fcx.Location = New System.Drawing.Point(16, 26)
        Me.fcx.Margin = New System.Windows.Forms.Padding(4)
        Me.fcx.Name = "fcx"
        Me.fcx.Size = New System.Drawing.Size(132, 22)
        Me.fcx.TabIndex = 481
        Me.fcx.Text = ""
        Me.fcx.Visible = False
        '
        'fcy
        '
        Me.fcy.Location = New System.Drawing.Point(13, -1)
        Me.fcy.Margin = New System.Windows.Forms.Padding(4)
        Me.fcy.Name = "fcy"
        Me.fcy.Size = New System.Drawing.Size(132, 22)
        Me.fcy.TabIndex = 480
        Me.fcy.Text = ""
        Me.fcy.Visible = False
        '
        'fcz
        '
        Me.fcz.Location = New System.Drawing.Point(252, 32)
        Me.fcz.Margin = New System.Windows.Forms.Padding(4)
        Me.fcz.Name = "fcz"
        Me.fcz.Size = New System.Drawing.Size(132, 22)
        Me.fcz.TabIndex = 483
        Me.fcz.Text = ""
        Me.fcz.Visible = False
        '
        'fda
        '
        Me.fda.Location = New System.Drawing.Point(252, 5)
        Me.fda.Margin = New System.Windows.Forms.Padding(4)
        Me.fda.Name = "fda"
        Me.fda.Size = New System.Drawing.Size(132, 22)
        Me.fda.TabIndex = 482
        Me.fda.Text = "00"
        Me.fda.Visible = False
        '
        'fdd
        '
        Me.fdd.Location = New System.Drawing.Point(491, 26)
        Me.fdd.Margin = New System.Windows.Forms.Padding(4)
        Me.fdd.Name = "fdd"
        Me.fdd.Size = New System.Drawing.Size(132, 22)
        Me.fdd.TabIndex = 485
        Me.fdd.Text = ""
        Me.fdd.Visible = False
        '
        'fde
        '
        Me.fde.Location = New System.Drawing.Point(491, -1)
        Me.fde.Margin = New System.Windows.Forms.Padding(4)
        Me.fde.Name = "fde"
        Me.fde.Size = New System.Drawing.Size(132, 22)
        Me.fde.TabIndex = 484
        Me.fde.Text = "00"
        Me.fde.Visible = False
        '
        'fdf
        '
        Me.fdf.Location = New System.Drawing.Point(155, 57)
        Me.fdf.Margin = New System.Windows.Forms.Padding(4)
        Me.fdf.Name = "fdf"
        Me.fdf.Size = New System.Drawing.Size(243, 22)
        Me.fdf.TabIndex = 477
        Me.fdf.Visible = False
        '
        'fdg
        '
        Me.fdg.Location = New System.Drawing.Point(13, 57)
        Me.fdg.Margin = New System.Windows.Forms.Padding(4)
        Me.fdg.Name = "fdg"
        Me.fdg.Size = New System.Drawing.Size(132, 22)
        Me.fdg.TabIndex = 470
        Me.fdg.Text = ""
        Me.fdg.Visible = False
        '
        'fdh
        '
        Me.fdh.Location = New System.Drawing.Point(735, 5)
        Me.fdh.Margin = New System.Windows.Forms.Padding(4)
        Me.fdh.Name = "fdh"
        Me.fdh.Size = New System.Drawing.Size(185, 22)
        Me.fdh.TabIndex = 486
        Me.fdh.Text = ""
        Me.fdh.Visible = False
        '
        'fdi
        '
        Me.fdi.Location = New System.Drawing.Point(735, 37)
        Me.fdi.Margin = New System.Windows.Forms.Padding(4)
        Me.fdi.Name = "fdi"
        Me.fdi.Size = New System.Drawing.Size(185, 22)
        Me.fdi.TabIndex = 487
        Me.fdi.Text = ""
        Me.fdi.Visible = False
        '
        'ezc
        '
        Me.ezc.Location = New System.Drawing.Point(929, 5)
        Me.ezc.Margin = New System.Windows.Forms.Padding(4)
        Me.ezc.Name = "ezc"
        Me.ezc.Size = New System.Drawing.Size(185, 22)
        Me.ezc.TabIndex = 488
        Me.ezc.Text = ""
        Me.ezc.Visible = False
        '
        'ezd
        '
        Me.ezd.Location = New System.Drawing.Point(929, 37)
        Me.ezd.Margin = New System.Windows.Forms.Padding(4)
        Me.ezd.Name = "ezd"
        Me.ezd.Size = New System.Drawing.Size(185, 22)
        Me.ezd.TabIndex = 489
        Me.ezd.Text = ""
        Me.ezd.Visible = False
        '
        'twfiuyfgku
        '
        Me.twfiuyfgku.Location = New System.Drawing.Point(801, 15)
        Me.twfiuyfgku.Margin = New System.Windows.Forms.Padding(4)
        Me.twfiuyfgku.Name = "twfiuyfgku"
        Me.twfiuyfgku.Size = New System.Drawing.Size(185, 22)
        Me.twfiuyfgku.TabIndex = 490
        Me.twfiuyfgku.Text = ""
        Me.twfiuyfgku.Visible = False
        '
        'bfuygkjh
        '
        Me.bfuygkjh.Location = New System.Drawing.Point(756, 47)
        Me.bfuygkjh.Margin = New System.Windows.Forms.Padding(4)
        Me.bfuygkjh.Name = "bfuygkjh"
        Me.bfuygkjh.Size = New System.Drawing.Size(185, 22)
        Me.bfuygkjh.TabIndex = 491
        Me.bfuygkjh.Text = ""
        Me.bfuygkjh.Visible = False
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(969, 5)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(185, 22)
        Me.TextBox20.TabIndex = 492
        Me.TextBox20.Text = ""
        Me.TextBox20.Visible = False
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(996, 37)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(185, 22)
        Me.TextBox21.TabIndex = 493
        Me.TextBox21.Text = ""
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox21.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(1023, 69)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(132, 22)
        Me.TextBox22.TabIndex = 494
        Me.TextBox22.Visible = False
        '
        'eqt
        '
        Me.eqt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eqt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqt.FormattingEnabled = True
        Me.eqt.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.eqt.Location = New System.Drawing.Point(593, 130)
        Me.eqt.Margin = New System.Windows.Forms.Padding(4)
        Me.eqt.Name = "eqt"
        Me.eqt.Size = New System.Drawing.Size(284, 32)
        Me.eqt.TabIndex = 495
        Me.eqt.Visible = False
        '
        'eqv
        '
        Me.eqv.AutoSize = True
        Me.eqv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqv.ForeColor = System.Drawing.Color.White
        Me.eqv.Location = New System.Drawing.Point(483, 134)
        Me.eqv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.eqv.Name = "eqv"
        Me.eqv.Size = New System.Drawing.Size(104, 25)
        Me.eqv.TabIndex = 496
        Me.eqv.Text = ""
        Me.eqv.Visible = False
        '
        'eqs
        '
        Me.eqs.Location = New System.Drawing.Point(711, 134)
        Me.eqs.Margin = New System.Windows.Forms.Padding(4)
        Me.eqs.Name = "eqs"
        Me.eqs.Size = New System.Drawing.Size(132, 22)
        Me.eqs.TabIndex = 497
        Me.eqs.Visible = False
        '
        'ttrusiri
        '
        Me.ttrusiri.WorkerReportsProgress = True
        Me.ttrusiri.WorkerSupportsCancellation = True
        '
        'faq
        '
        Me.faq.BackColor = System.Drawing.Color.GreenYellow
        Me.faq.BackgroundImage = CType(resources.GetObject("faq.BackgroundImage"), System.Drawing.Image)
        Me.faq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.faq.Controls.Add(Me.utidydi)
        Me.faq.Controls.Add(Me.tydud)
        Me.faq.Controls.Add(Me.fwego)
        Me.faq.Controls.Add(Me.eqreea)
        Me.faq.Controls.Add(Me.grrgga)
        Me.faq.Controls.Add(Me.fbc)
        Me.faq.Controls.Add(Me.fbd)
        Me.faq.Controls.Add(Me.fbe)
        Me.faq.Controls.Add(Me.fbf)
        Me.faq.Controls.Add(Me.fbg)
        Me.faq.Location = New System.Drawing.Point(505, 271)
        Me.faq.Margin = New System.Windows.Forms.Padding(4)
        Me.faq.Name = "faq"
        Me.faq.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.faq.Size = New System.Drawing.Size(451, 232)
        Me.faq.TabIndex = 499
        Me.faq.Visible = False
        '
        'utidydi
        '
        Me.utidydi.AutoSize = True
        Me.utidydi.Location = New System.Drawing.Point(335, 162)
        Me.utidydi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.utidydi.Name = "utidydi"
        Me.utidydi.Size = New System.Drawing.Size(51, 17)
        Me.utidydi.TabIndex = 322
        Me.utidydi.Text = ""
        Me.utidydi.Visible = False
        '
        'tydud
        '
        Me.tydud.AutoSize = True
        Me.tydud.BackColor = System.Drawing.Color.Transparent
        Me.tydud.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tydud.Location = New System.Drawing.Point(109, 84)
        Me.tydud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tydud.Name = "tydud"
        Me.tydud.Size = New System.Drawing.Size(205, 46)
        Me.tydud.TabIndex = 321
        Me.tydud.Text = ""
        '
        'fwego
        '
        Me.fwego.Enabled = False
        Me.fwego.Location = New System.Drawing.Point(168, 145)
        Me.fwego.Margin = New System.Windows.Forms.Padding(4)
        Me.fwego.Name = "fwego"
        Me.fwego.Size = New System.Drawing.Size(100, 28)
        Me.fwego.TabIndex = 319
        Me.fwego.Text = ""
        Me.fwego.UseVisualStyleBackColor = True
        '
        'eqreea
        '
        Me.eqreea.Location = New System.Drawing.Point(19, 284)
        Me.eqreea.Margin = New System.Windows.Forms.Padding(4)
        Me.eqreea.Name = "eqreea"
        Me.eqreea.Size = New System.Drawing.Size(496, 12)
        Me.eqreea.TabIndex = 179
        Me.eqreea.TabStop = False
        Me.eqreea.Visible = False
        '
        'grrgga
        '
        Me.grrgga.CheckBoxes = True
        Me.grrgga.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.vdseraf, Me.ewew, Me.fay, Me.faz, Me.fba, Me.fbb})
        Me.grrgga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grrgga.FullRowSelect = True
        Me.grrgga.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.grrgga.HideSelection = False
        Me.grrgga.Location = New System.Drawing.Point(524, 159)
        Me.grrgga.Margin = New System.Windows.Forms.Padding(5)
        Me.grrgga.Name = "grrgga"
        Me.grrgga.ShowItemToolTips = True
        Me.grrgga.Size = New System.Drawing.Size(159, 250)
        Me.grrgga.TabIndex = 188
        Me.grrgga.UseCompatibleStateImageBehavior = False
        Me.grrgga.View = System.Windows.Forms.View.Details
        Me.grrgga.Visible = False
        '
        'vdseraf
        '
        Me.vdseraf.Text = "NO"
        Me.vdseraf.Width = 48
        '
        'ewew
        '
        Me.ewew.Text = "TRXxx"
        Me.ewew.Width = 130
        '
        'fay
        '
        Me.fay.Text = "TRXxxIN"
        Me.fay.Width = 130
        '
        'faz
        '
        Me.faz.Text = "REJECTCD"
        Me.faz.Width = 111
        '
        'fba
        '
        Me.fba.Text = "STATUS"
        Me.fba.Width = 144
        '
        'fbb
        '
        Me.fbb.Text = ""
        '
        'fbc
        '
        Me.fbc.AutoSize = True
        Me.fbc.BackColor = System.Drawing.Color.Transparent
        Me.fbc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbc.ForeColor = System.Drawing.Color.Black
        Me.fbc.Location = New System.Drawing.Point(55, 198)
        Me.fbc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fbc.Name = "fbc"
        Me.fbc.Size = New System.Drawing.Size(345, 20)
        Me.fbc.TabIndex = 178
        Me.fbc.Text = "Loading Data.....Pls close this message box"
        '
        'fbd
        '
        Me.fbd.Location = New System.Drawing.Point(-1, 238)
        Me.fbd.Margin = New System.Windows.Forms.Padding(4)
        Me.fbd.Name = "fbd"
        Me.fbd.Size = New System.Drawing.Size(600, 31)
        Me.fbd.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.fbd.TabIndex = 175
        Me.fbd.Visible = False
        '
        'fbe
        '
        Me.fbe.AutoSize = True
        Me.fbe.BackColor = System.Drawing.Color.Black
        Me.fbe.ForeColor = System.Drawing.Color.White
        Me.fbe.Location = New System.Drawing.Point(408, 238)
        Me.fbe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fbe.Name = "fbe"
        Me.fbe.Size = New System.Drawing.Size(51, 17)
        Me.fbe.TabIndex = 184
        Me.fbe.Text = "Copy"
        Me.fbe.Visible = False
        '
        'fbf
        '
        Me.fbf.BackgroundImage = CType(resources.GetObject("fbf.BackgroundImage"), System.Drawing.Image)
        Me.fbf.Location = New System.Drawing.Point(8, 7)
        Me.fbf.Margin = New System.Windows.Forms.Padding(4)
        Me.fbf.Name = "fbf"
        Me.fbf.Size = New System.Drawing.Size(423, 187)
        Me.fbf.TabIndex = 189
        Me.fbf.TabStop = False
        Me.fbf.Visible = False
        '
        'fbg
        '
        Me.fbg.BackColor = System.Drawing.Color.White
        Me.fbg.CheckBoxes = True
        Me.fbg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.fbh, Me.fbi, Me.fbj, Me.fbk, Me.fbl, Me.fbm})
        Me.fbg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fbg.ForeColor = System.Drawing.Color.Black
        Me.fbg.FullRowSelect = True
        Me.fbg.GridLines = True
        Me.fbg.HideSelection = False
        Me.fbg.Location = New System.Drawing.Point(-316, 183)
        Me.fbg.Margin = New System.Windows.Forms.Padding(4)
        Me.fbg.Name = "fbg"
        Me.fbg.Size = New System.Drawing.Size(785, 168)
        Me.fbg.TabIndex = 482
        Me.fbg.UseCompatibleStateImageBehavior = False
        Me.fbg.View = System.Windows.Forms.View.Details
        Me.fbg.Visible = False
        '
        'fbh
        '
        Me.fbh.Text = "No"
        Me.fbh.Width = 10
        '
        'fbi
        '
        Me.fbi.Text = "SESSION"
        Me.fbi.Width = 103
        '
        'fbj
        '
        Me.fbj.Text = "USER NAME"
        Me.fbj.Width = 200
        '
        'fbk
        '
        Me.fbk.Text = "BRANCH NAME"
        '
        'fbl
        '
        Me.fbl.Text = "BRN"
        '
        'fbm
        '
        Me.fbm.Text = "LOG IN DATE/TIME"
        '
        'fcq
        '
        Me.fcq.BackColor = System.Drawing.Color.Lime
        Me.fcq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fcq.Controls.Add(Me.fbs)
        Me.fcq.Controls.Add(Me.fcr)
        Me.fcq.Controls.Add(Me.fcs)
        Me.fcq.Controls.Add(Me.fct)
        Me.fcq.Location = New System.Drawing.Point(995, 215)
        Me.fcq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.fcq.Name = "fcq"
        Me.fcq.Size = New System.Drawing.Size(31, 49)
        Me.fcq.TabIndex = 500
        '
        'fcr
        '
        Me.fcr.BackColor = System.Drawing.Color.Red
        Me.fcr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fcr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fcr.ForeColor = System.Drawing.Color.White
        Me.fcr.Location = New System.Drawing.Point(219, 2)
        Me.fcr.Margin = New System.Windows.Forms.Padding(4)
        Me.fcr.Name = "fcr"
        Me.fcr.Size = New System.Drawing.Size(27, 46)
        Me.fcr.TabIndex = 501
        Me.fcr.Text = "<"
        Me.fcr.UseVisualStyleBackColor = False
        '
        'fcs
        '
        Me.fcs.BackColor = System.Drawing.Color.OrangeRed
        Me.fcs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fcs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fcs.ForeColor = System.Drawing.Color.White
        Me.fcs.Location = New System.Drawing.Point(1, 1)
        Me.fcs.Margin = New System.Windows.Forms.Padding(4)
        Me.fcs.Name = "fcs"
        Me.fcs.Size = New System.Drawing.Size(28, 43)
        Me.fcs.TabIndex = 465
        Me.fcs.Text = ">"
        Me.fcs.UseVisualStyleBackColor = False
        '
        'fct
        '
        Me.fct.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fct.Location = New System.Drawing.Point(8, 2)
        Me.fct.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.fct.Name = "fct"
        Me.fct.Size = New System.Drawing.Size(103, 42)
        Me.fct.TabIndex = 449
        Me.fct.Text = "2"
        Me.fct.UseVisualStyleBackColor = True
        '
        'fdb
        '
        Me.fdb.ContainerControl = Me
        '
        'fdc
        '
        Me.fdc.Location = New System.Drawing.Point(653, 25)
        Me.fdc.Name = "fdc"
        Me.fdc.Size = New System.Drawing.Size(75, 23)
        Me.fdc.TabIndex = 501
        Me.fdc.Text = "fcp"
        Me.fdc.UseVisualStyleBackColor = True
        Me.fdc.Visible = False
        '
        'fdj
        '
        Me.fdj.Location = New System.Drawing.Point(882, 86)
        Me.fdj.Name = "fdj"
        Me.fdj.Size = New System.Drawing.Size(100, 22)
        Me.fdj.TabIndex = 502
        Me.fdj.Visible = False
        '
        'fdk
        '
        Me.fdk.Location = New System.Drawing.Point(1119, 170)
        Me.fdk.Name = "fdk"
        Me.fdk.Size = New System.Drawing.Size(75, 23)
        Me.fdk.TabIndex = 503
        Me.fdk.Text = "fcb"
        Me.fdk.UseVisualStyleBackColor = True
        Me.fdk.Visible = False
        '
        'fdl
        '
        Me.fdl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fdl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdl.FormattingEnabled = True
        Me.fdl.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.fdl.Location = New System.Drawing.Point(577, 129)
        Me.fdl.Margin = New System.Windows.Forms.Padding(4)
        Me.fdl.Name = "fdl"
        Me.fdl.Size = New System.Drawing.Size(284, 32)
        Me.fdl.TabIndex = 509
        Me.fdl.Visible = False
        '
        'fdm
        '
        Me.fdm.AutoSize = True
        Me.fdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdm.ForeColor = System.Drawing.Color.White
        Me.fdm.Location = New System.Drawing.Point(478, 132)
        Me.fdm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fdm.Name = "fdm"
        Me.fdm.Size = New System.Drawing.Size(99, 25)
        Me.fdm.TabIndex = 508
        Me.fdm.Text = "MONTH: "
        Me.fdm.Visible = False
        '
        'Frmtrx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1222, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.fdl)
        Me.Controls.Add(Me.fdm)
        Me.Controls.Add(Me.fdk)
        Me.Controls.Add(Me.fdj)
        Me.Controls.Add(Me.fdc)
        Me.Controls.Add(Me.fcq)
        Me.Controls.Add(Me.faq)
        Me.Controls.Add(Me.eqs)
        Me.Controls.Add(Me.eqv)
        Me.Controls.Add(Me.eqt)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.bfuygkjh)
        Me.Controls.Add(Me.twfiuyfgku)
        Me.Controls.Add(Me.ezd)
        Me.Controls.Add(Me.ezc)
        Me.Controls.Add(Me.fdi)
        Me.Controls.Add(Me.fdh)
        Me.Controls.Add(Me.fdg)
        Me.Controls.Add(Me.fdf)
        Me.Controls.Add(Me.fdd)
        Me.Controls.Add(Me.fde)
        Me.Controls.Add(Me.fcz)
        Me.Controls.Add(Me.fda)
        Me.Controls.Add(Me.fcx)
        Me.Controls.Add(Me.fcy)
        Me.Controls.Add(Me.fcw)
        Me.Controls.Add(Me.fcv)
        Me.Controls.Add(Me.exf)
        Me.Controls.Add(Me.fcu)
        Me.Controls.Add(Me.fcn)
        Me.Controls.Add(Me.rtoy)
        Me.Controls.Add(Me.exe)
        Me.Controls.Add(Me.exb)
        Me.Controls.Add(Me.ewt)
        Me.Controls.Add(Me.ewu)
        Me.Controls.Add(Me.exa)
        Me.Controls.Add(Me.exd)
        Me.Controls.Add(Me.eqo)
        Me.Controls.Add(Me.equ)
        Me.Controls.Add(Me.fcm)
        Me.Controls.Add(Me.fcl)
        Me.Controls.Add(Me.fck)
        Me.Controls.Add(Me.eup)
        Me.Controls.Add(Me.eza)
        Me.Controls.Add(Me.eyz)
        Me.Controls.Add(Me.ezb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.guhjgfhg)
        Me.Controls.Add(Me.eqa)
        Me.Controls.Add(Me.eqb)
        Me.Controls.Add(Me.eqc)
        Me.Controls.Add(Me.vhdufuys)
        Me.Controls.Add(Me.eqe)
        Me.Controls.Add(Me.ggghjfgy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frmtrx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransActions"
        Me.guhjgfhg.ResumeLayout(False)
        Me.rdgrdgr.ResumeLayout(False)
        Me.rdgrdgr.PerformLayout()
        Me.fbz.ResumeLayout(False)
        Me.ewruygy.ResumeLayout(False)
        Me.ewruygy.PerformLayout()
        Me.ctxDel.ResumeLayout(False)
        Me.yfjgvikgh.ResumeLayout(False)
        Me.yfjgvikgh.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.faq.ResumeLayout(False)
        Me.faq.PerformLayout()
        CType(Me.eqreea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fbf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fcq.ResumeLayout(False)
        CType(Me.fdb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents eqa As System.Windows.Forms.Label
    Friend WithEvents eqb As System.Windows.Forms.TextBox
    Friend WithEvents eqc As System.Windows.Forms.ComboBox
    Friend WithEvents vhdufuys As System.Windows.Forms.Label
    Friend WithEvents eqe As System.Windows.Forms.ComboBox
    Friend WithEvents ggghjfgy As System.Windows.Forms.Label
    Friend WithEvents guhjgfhg As System.Windows.Forms.TabControl
    Friend WithEvents rdgrdgr As System.Windows.Forms.TabPage
    Friend WithEvents erd As System.Windows.Forms.TextBox
    Friend WithEvents erf As System.Windows.Forms.TextBox
    Friend WithEvents erj As System.Windows.Forms.TextBox
    Friend WithEvents ert As System.Windows.Forms.TextBox
    Friend WithEvents erv As System.Windows.Forms.TextBox
    Friend WithEvents erw As System.Windows.Forms.TextBox
    Friend WithEvents erx As System.Windows.Forms.TextBox
    Friend WithEvents ery As System.Windows.Forms.TextBox
    Friend WithEvents gbvhjvjh As System.Windows.Forms.Button
    Friend WithEvents erz As System.Windows.Forms.TextBox
    Friend WithEvents esb As System.Windows.Forms.TextBox
    Friend WithEvents esc As System.Windows.Forms.TextBox
    Friend WithEvents esd As System.Windows.Forms.TextBox
    Friend WithEvents adas As System.Windows.Forms.Label
    Friend WithEvents eqwd As System.Windows.Forms.Label
    Friend WithEvents esf As System.Windows.Forms.TextBox
    Friend WithEvents esi As System.Windows.Forms.TextBox
    Friend WithEvents esm As System.Windows.Forms.TextBox
    Friend WithEvents eti As System.Windows.Forms.TextBox
    Friend WithEvents etm As System.Windows.Forms.TextBox
    Friend WithEvents eub As System.Windows.Forms.TextBox
    Friend WithEvents uguhguoh As System.Windows.Forms.Button
    Friend WithEvents euc As System.Windows.Forms.TextBox
    Friend WithEvents eud As System.Windows.Forms.TextBox
    Friend WithEvents eue As System.Windows.Forms.TextBox
    Friend WithEvents euf As System.Windows.Forms.TextBox
    Friend WithEvents eul As System.Windows.Forms.TextBox
    Friend WithEvents eun As System.Windows.Forms.TextBox
    Friend WithEvents nvbvhgv As System.Windows.Forms.Button
    Friend WithEvents euo As System.Windows.Forms.TextBox
    Friend WithEvents rguyfouchgy As System.Windows.Forms.Label
    Friend WithEvents vhkgbvhj As System.Windows.Forms.Label
    Friend WithEvents euu As System.Windows.Forms.TextBox
    Friend WithEvents ewv As System.Windows.Forms.TextBox
    Friend WithEvents eww As System.Windows.Forms.TextBox
    Friend WithEvents ewx As System.Windows.Forms.TextBox
    Friend WithEvents ewy As System.Windows.Forms.TextBox
    Friend WithEvents ewz As System.Windows.Forms.TextBox
    Friend WithEvents exi As System.Windows.Forms.TextBox
    Friend WithEvents exj As System.Windows.Forms.TextBox
    Friend WithEvents exk As System.Windows.Forms.TextBox
    Friend WithEvents ers As System.Windows.Forms.TextBox
    Friend WithEvents exo As System.Windows.Forms.TextBox
    Friend WithEvents exp As System.Windows.Forms.TextBox
    Friend WithEvents exq As System.Windows.Forms.TextBox
    Friend WithEvents exr As System.Windows.Forms.TextBox
    Friend WithEvents exs As System.Windows.Forms.TextBox
    Friend WithEvents ext As System.Windows.Forms.TextBox
    Friend WithEvents exu As System.Windows.Forms.TextBox
    Friend WithEvents exv As System.Windows.Forms.TextBox
    Friend WithEvents exw As System.Windows.Forms.TextBox
    Friend WithEvents exy As System.Windows.Forms.TextBox
    Friend WithEvents exz As System.Windows.Forms.TextBox
    Friend WithEvents vuefogh As System.Windows.Forms.ListView
    Friend WithEvents hgfybvgy As System.Windows.Forms.ColumnHeader
    Friend WithEvents chgvgjg As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfhguyhnoi As System.Windows.Forms.ColumnHeader
    Friend WithEvents eyb As System.Windows.Forms.TextBox
    Friend WithEvents eyc As System.Windows.Forms.TextBox
    Friend WithEvents eyd As System.Windows.Forms.TextBox
    Friend WithEvents eye As System.Windows.Forms.TextBox
    Friend WithEvents esn As System.Windows.Forms.ListView
    Friend WithEvents cgvuygvoij As System.Windows.Forms.ColumnHeader
    Friend WithEvents VHYFYG As System.Windows.Forms.ColumnHeader
    Friend WithEvents fxhjgkiuhvij As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfyguyguj As System.Windows.Forms.ColumnHeader
    Friend WithEvents cimuivh As System.Windows.Forms.ColumnHeader
    Friend WithEvents vhvkuvj As System.Windows.Forms.ColumnHeader
    Friend WithEvents vyfgvjvw As System.Windows.Forms.ColumnHeader
    Friend WithEvents gfycgjhvjh As System.Windows.Forms.ColumnHeader
    Friend WithEvents ufygugyf As System.Windows.Forms.ColumnHeader
    Friend WithEvents fdtfuhu As System.Windows.Forms.ColumnHeader
    Friend WithEvents fgyvghjvg As System.Windows.Forms.ColumnHeader
    Friend WithEvents cyhggvj As System.Windows.Forms.ColumnHeader
    Friend WithEvents vfjgh As System.Windows.Forms.ColumnHeader
    Friend WithEvents hgcyguyg As System.Windows.Forms.ColumnHeader
    Friend WithEvents gjhkggy As System.Windows.Forms.ColumnHeader
    Friend WithEvents fchgyguhnoi As System.Windows.Forms.ColumnHeader
    Friend WithEvents vhgkfdiyguoi As System.Windows.Forms.ColumnHeader
    Friend WithEvents gnuohiu As System.Windows.Forms.ColumnHeader
    Friend WithEvents gyufgvjhb As System.Windows.Forms.ColumnHeader
    Friend WithEvents gftyvuoybiu As System.Windows.Forms.ColumnHeader
    Friend WithEvents rguoyuyob As System.Windows.Forms.Label
    Friend WithEvents eyf As System.Windows.Forms.TextBox
    Friend WithEvents eux As System.Windows.Forms.ListView
    Friend WithEvents rgcyufiu As System.Windows.Forms.ColumnHeader
    Friend WithEvents zzz As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents CCC As System.Windows.Forms.ColumnHeader
    Friend WithEvents KKK As System.Windows.Forms.ColumnHeader
    Friend WithEvents JJJ As System.Windows.Forms.ColumnHeader
    Friend WithEvents FTYUGKBUHI As System.Windows.Forms.ColumnHeader
    Friend WithEvents NVJHVBJHGV As System.Windows.Forms.ColumnHeader
    Friend WithEvents jbgvguy As System.Windows.Forms.ColumnHeader
    Friend WithEvents MHGfc As System.Windows.Forms.ColumnHeader
    Friend WithEvents JGV As System.Windows.Forms.ColumnHeader
    Friend WithEvents NMBHGVJG As System.Windows.Forms.ColumnHeader
    Friend WithEvents VHKHFJVK As System.Windows.Forms.ColumnHeader
    Friend WithEvents NCHVJVJHV As System.Windows.Forms.ColumnHeader
    Friend WithEvents NFBMJVKG As System.Windows.Forms.ColumnHeader
    Friend WithEvents NMJHFVJVG As System.Windows.Forms.ColumnHeader
    Friend WithEvents hgfybiu As System.Windows.Forms.ColumnHeader
    Friend WithEvents jgugyu As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents nvhguoyogn As System.Windows.Forms.Label
    Friend WithEvents hvghjvghjv As System.Windows.Forms.Button
    Friend WithEvents eyg As System.Windows.Forms.TextBox
    Friend WithEvents nhggcghj As System.Windows.Forms.Label
    Friend WithEvents dgfuhgyin As System.Windows.Forms.Label
    Friend WithEvents eyi As System.Windows.Forms.TextBox
    Friend WithEvents eyj As System.Windows.Forms.TextBox
    Friend WithEvents eyk As System.Windows.Forms.TextBox
    Friend WithEvents eyl As System.Windows.Forms.TextBox
    Friend WithEvents eyn As System.Windows.Forms.TextBox
    Friend WithEvents eyt As System.Windows.Forms.TextBox
    Friend WithEvents eyu As System.Windows.Forms.TextBox
    Friend WithEvents eyv As System.Windows.Forms.TextBox
    Friend WithEvents eyw As System.Windows.Forms.TextBox
    Friend WithEvents ghuhgofjoidy As System.Windows.Forms.Button
    Friend WithEvents hvkryklreu As System.Windows.Forms.Button
    Friend WithEvents fcugyyvyy As System.Windows.Forms.Button
    Friend WithEvents gvuygvhj As System.Windows.Forms.Button
    Friend WithEvents lfkrtl As System.Windows.Forms.Button
    Friend WithEvents otyrmbml As System.Windows.Forms.Button
    Friend WithEvents iyyvgv As System.Windows.Forms.Button
    Friend WithEvents tyuvhgvuh As System.Windows.Forms.Label
    Friend WithEvents yrutt As System.Windows.Forms.TextBox
    Friend WithEvents dgfkgfud As System.Windows.Forms.TextBox
    Friend WithEvents rqetigi As System.Windows.Forms.Label
    Friend WithEvents eqesgrfug As System.Windows.Forms.Button
    Friend WithEvents fuyvgytff As System.Windows.Forms.Label
    Friend WithEvents otyffndd As System.Windows.Forms.Label
    Friend WithEvents odjfdjfs As System.Windows.Forms.Button
    Friend WithEvents esdtgytf As System.Windows.Forms.Button
    Friend WithEvents rwrfji As System.Windows.Forms.Button
    Friend WithEvents ksrygu As System.Windows.Forms.Label
    Friend WithEvents uwrkgv As System.Windows.Forms.Label
    Friend WithEvents rfgrgtju As System.Windows.Forms.Button
    Friend WithEvents rswydi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ewruygy As System.Windows.Forms.TabPage
    Friend WithEvents eyx As System.Windows.Forms.TextBox
    Friend WithEvents eyy As System.Windows.Forms.TextBox
    Friend WithEvents cvbhvhjv As System.Windows.Forms.Button
    Friend WithEvents rwryfyug As System.Windows.Forms.Button
    Friend WithEvents eug As System.Windows.Forms.ListView
    Friend WithEvents splSN As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnENA As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ctxDel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents evv As System.Windows.Forms.ListView
    Friend WithEvents SERIALNO As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents COLUMN22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents fdjhvgyu As System.Windows.Forms.ComboBox
    Friend WithEvents jdbvhgyvbh As System.Windows.Forms.Label
    Friend WithEvents mvnhbvhbjvjh As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents yfjgvikgh As System.Windows.Forms.TabPage
    Friend WithEvents erq As System.Windows.Forms.Button
    Friend WithEvents eqk As System.Windows.Forms.Button
    Friend WithEvents ern As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ezb As System.Windows.Forms.Button
    Friend WithEvents eyz As System.Windows.Forms.TextBox
    Friend WithEvents esa As System.ComponentModel.BackgroundWorker
    Friend WithEvents imgListView As System.Windows.Forms.ImageList
    Friend WithEvents gfhjfgyh As System.ComponentModel.BackgroundWorker
    Friend WithEvents hffjhfjhg As System.ComponentModel.BackgroundWorker
    Friend WithEvents eza As System.Windows.Forms.Button
    Friend WithEvents eup As System.Windows.Forms.CheckBox
    Friend WithEvents ghjgbhj As System.ComponentModel.BackgroundWorker
    Friend WithEvents eqo As System.Windows.Forms.Label
    Friend WithEvents equ As System.Windows.Forms.ComboBox
    Friend WithEvents exd As System.Windows.Forms.TextBox
    Friend WithEvents exa As System.Windows.Forms.TextBox
    Friend WithEvents ewu As System.Windows.Forms.TextBox
    Friend WithEvents ewt As System.Windows.Forms.TextBox
    Friend WithEvents exb As System.Windows.Forms.TextBox
    Friend WithEvents exe As System.Windows.Forms.Label
    Friend WithEvents rtoy As System.Windows.Forms.CheckBox
    Friend WithEvents exf As System.Windows.Forms.Button
    Friend WithEvents ezc As System.Windows.Forms.TextBox
    Friend WithEvents ezd As System.Windows.Forms.TextBox
    Friend WithEvents twfiuyfgku As System.Windows.Forms.TextBox
    Friend WithEvents bfuygkjh As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents uhbteyr As System.Windows.Forms.Timer
    Friend WithEvents eqt As System.Windows.Forms.ComboBox
    Friend WithEvents eqv As System.Windows.Forms.Label
    Friend WithEvents eqs As System.Windows.Forms.TextBox
    Friend WithEvents ttrusiri As System.ComponentModel.BackgroundWorker
    Friend WithEvents faq As System.Windows.Forms.Panel
    Friend WithEvents utidydi As System.Windows.Forms.Label
    Friend WithEvents tydud As System.Windows.Forms.Label
    Friend WithEvents fwego As System.Windows.Forms.Button
    Friend WithEvents eqreea As System.Windows.Forms.PictureBox
    Friend WithEvents grrgga As System.Windows.Forms.ListView
    Friend WithEvents vdseraf As System.Windows.Forms.ColumnHeader
    Friend WithEvents ewew As System.Windows.Forms.ColumnHeader
End Class

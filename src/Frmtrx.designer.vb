Partial Public Class Frmtrx
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrx))
        Me.uygfgzlk = New System.Windows.Forms.Label()
        Me.iuyfugny = New System.Windows.Forms.TextBox()
        Me.glfgjgvj = New System.Windows.Forms.ComboBox()
        Me.vhdufuys = New System.Windows.Forms.Label()
        Me.giygyyfg = New System.Windows.Forms.ComboBox()
        Me.ggghjfgy = New System.Windows.Forms.Label()
        Me.guhjgfhg = New System.Windows.Forms.TabControl()
        Me.rdgrdgr = New System.Windows.Forms.TabPage()
        Me.fgvjfjvu = New System.Windows.Forms.TextBox()
        Me.eugfjojy = New System.Windows.Forms.TextBox()
        Me.giuiugvj = New System.Windows.Forms.TextBox()
        Me.bvgfugyib = New System.Windows.Forms.TextBox()
        Me.nbvyvygvj = New System.Windows.Forms.TextBox()
        Me.fgjgvjgvj = New System.Windows.Forms.TextBox()
        Me.fruguohfyg = New System.Windows.Forms.TextBox()
        Me.ygvklhvh = New System.Windows.Forms.TextBox()
        Me.gbvhjvjh = New System.Windows.Forms.Button()
        Me.gfigvihgl = New System.Windows.Forms.TextBox()
        Me.rffguigg = New System.Windows.Forms.TextBox()
        Me.khvvuvhv = New System.Windows.Forms.TextBox()
        Me.fchgvjvj = New System.Windows.Forms.TextBox()
        Me.adas = New System.Windows.Forms.Label()
        Me.eqwd = New System.Windows.Forms.Label()
        Me.cvjvhjv = New System.Windows.Forms.TextBox()
        Me.ctfuguvoinj = New System.Windows.Forms.TextBox()
        Me.efuhgmlh = New System.Windows.Forms.TextBox()
        Me.jvhjvghjv = New System.Windows.Forms.TextBox()
        Me.gjhgvjhvhj = New System.Windows.Forms.TextBox()
        Me.tfuvljv = New System.Windows.Forms.TextBox()
        Me.uguhguoh = New System.Windows.Forms.Button()
        Me.gvjhbvjh = New System.Windows.Forms.TextBox()
        Me.tguygnjgh = New System.Windows.Forms.TextBox()
        Me.mfyufvoivb = New System.Windows.Forms.TextBox()
        Me.uvgyguygj = New System.Windows.Forms.TextBox()
        Me.cvhvcvj = New System.Windows.Forms.TextBox()
        Me.efugygy = New System.Windows.Forms.TextBox()
        Me.nvbvhgv = New System.Windows.Forms.Button()
        Me.gjhgvhgv = New System.Windows.Forms.TextBox()
        Me.rguyfouchgy = New System.Windows.Forms.Label()
        Me.vhkgbvhj = New System.Windows.Forms.Label()
        Me.rcuhdig = New System.Windows.Forms.TextBox()
        Me.fger = New System.Windows.Forms.TextBox()
        Me.gfsd = New System.Windows.Forms.TextBox()
        Me.nbfd = New System.Windows.Forms.TextBox()
        Me.fged = New System.Windows.Forms.TextBox()
        Me.bbg = New System.Windows.Forms.TextBox()
        Me.rcuhidh = New System.Windows.Forms.TextBox()
        Me.rtcif = New System.Windows.Forms.TextBox()
        Me.rtuigjbvi = New System.Windows.Forms.TextBox()
        Me.fyugvjvu = New System.Windows.Forms.TextBox()
        Me.fguhjvig = New System.Windows.Forms.TextBox()
        Me.fycgjlig = New System.Windows.Forms.TextBox()
        Me.fhgvjhhjl = New System.Windows.Forms.TextBox()
        Me.cfguhoigb = New System.Windows.Forms.TextBox()
        Me.rctgvtg = New System.Windows.Forms.TextBox()
        Me.rguohghu = New System.Windows.Forms.TextBox()
        Me.hfgyguyu = New System.Windows.Forms.TextBox()
        Me.rgchguhf = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.vuefogh = New System.Windows.Forms.ListView()
        Me.hgfybvgy = New System.Windows.Forms.ColumnHeader()
        Me.chgvgjg = New System.Windows.Forms.ColumnHeader()
        Me.xfhguyhnoi = New System.Windows.Forms.ColumnHeader()
        Me.vhbvhvj = New System.Windows.Forms.TextBox()
        Me.mfythvv = New System.Windows.Forms.TextBox()
        Me.gvjhjgv = New System.Windows.Forms.TextBox()
        Me.vhvhvjv = New System.Windows.Forms.TextBox()
        Me.jvmhvj = New System.Windows.Forms.ListView()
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
        Me.mvbvhvj = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.vhvkgygyifk = New System.Windows.Forms.ToolStripMenuItem()
        Me.rguoyuyob = New System.Windows.Forms.Label()
        Me.cijkhvuk = New System.Windows.Forms.TextBox()
        Me.vjhvgjgh = New System.Windows.Forms.ListView()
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
        Me.cuygyubvhv = New System.Windows.Forms.TextBox()
        Me.nhggcghj = New System.Windows.Forms.Label()
        Me.dgfuhgyin = New System.Windows.Forms.Label()
        Me.cjvjhvuhj = New System.Windows.Forms.TextBox()
        Me.dhcuhvuub = New System.Windows.Forms.TextBox()
        Me.giguigoi = New System.Windows.Forms.TextBox()
        Me.chjgjvhg = New System.Windows.Forms.TextBox()
        Me.ferhgfhjhjo = New System.Windows.Forms.TextBox()
        Me.ndddfe = New System.Windows.Forms.TextBox()
        Me.ghjvhgjgv = New System.Windows.Forms.TextBox()
        Me.dfugnyguy = New System.Windows.Forms.TextBox()
        Me.jfgyvjgh = New System.Windows.Forms.TextBox()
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
        Me.ghvjfjh = New System.Windows.Forms.TextBox()
        Me.cvjhvgv = New System.Windows.Forms.TextBox()
        Me.cvbhvhjv = New System.Windows.Forms.Button()
        Me.rwryfyug = New System.Windows.Forms.Button()
        Me.gjyguhoy = New System.Windows.Forms.ListView()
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
        Me.gjyguhoy1 = New System.Windows.Forms.ListView()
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.yfjgvikgh = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.gvhvhjy = New System.ComponentModel.BackgroundWorker()
        Me.imgListView = New System.Windows.Forms.ImageList(Me.components)
        Me.gfhjfgyh = New System.ComponentModel.BackgroundWorker()
        Me.hffjhfjhg = New System.ComponentModel.BackgroundWorker()
        Me.mhgcfghcg = New System.Windows.Forms.Button()
        Me.mnhgvhvm = New System.Windows.Forms.CheckBox()
        Me.hjbvhvh = New System.Windows.Forms.TextBox()
        Me.vvhfvhgv = New System.Windows.Forms.TextBox()
        Me.ghvgjh = New System.Windows.Forms.TextBox()
        Me.ghjgbhj = New System.ComponentModel.BackgroundWorker()
        Me.otuyyoug = New System.Windows.Forms.Label()
        Me.khgfkfhfjyin = New System.Windows.Forms.ComboBox()
        Me.cvjgvhjh = New System.Windows.Forms.TextBox()
        Me.cbuhbvjbcj = New System.Windows.Forms.TextBox()
        Me.jvhjbvhv = New System.Windows.Forms.TextBox()
        Me.nvhjvhvhvj = New System.Windows.Forms.TextBox()
        Me.tfyugyu = New System.Windows.Forms.TextBox()
        Me.upjgtyu = New System.Windows.Forms.Label()
        Me.rtoy = New System.Windows.Forms.CheckBox()
        Me.vgjyoygo = New System.Windows.Forms.Button()
        Me.tgjhjguip = New System.Windows.Forms.TextBox()
        Me.gnyguojfg = New System.Windows.Forms.TextBox()
        Me.tfytoygo = New System.Windows.Forms.TextBox()
        Me.btxtr = New System.Windows.Forms.TextBox()
        Me.rftyuvbguui = New System.Windows.Forms.TextBox()
        Me.ftyuvguvhjo = New System.Windows.Forms.TextBox()
        Me.ktfglbyity = New System.Windows.Forms.TextBox()
        Me.besduf = New System.Windows.Forms.TextBox()
        Me.fhcddezfd = New System.Windows.Forms.TextBox()
        Me.kjbrfeise = New System.Windows.Forms.TextBox()
        Me.kabseur = New System.Windows.Forms.TextBox()
        Me.dhruif = New System.Windows.Forms.TextBox()
        Me.ldfhgyr = New System.Windows.Forms.TextBox()
        Me.txaxxu = New System.Windows.Forms.TextBox()
        Me.mbfilnkjniue = New System.Windows.Forms.TextBox()
        Me.tfytbuguk = New System.Windows.Forms.TextBox()
        Me.twfiuyfgku = New System.Windows.Forms.TextBox()
        Me.bfuygkjh = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.uhbteyr = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.ttrusiri = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.utidydi = New System.Windows.Forms.Label()
        Me.tydud = New System.Windows.Forms.Label()
        Me.fwego = New System.Windows.Forms.Button()
        Me.eqreea = New System.Windows.Forms.PictureBox()
        Me.grrgga = New System.Windows.Forms.ListView()
        Me.vdseraf = New System.Windows.Forms.ColumnHeader()
        Me.ewew = New System.Windows.Forms.ColumnHeader()
        Me.gdgtd = New System.Windows.Forms.ColumnHeader()
        Me.etyutej = New System.Windows.Forms.ColumnHeader()
        Me.riertw = New System.Windows.Forms.ColumnHeader()
        Me.sdesr = New System.Windows.Forms.ColumnHeader()
        Me.qeqerq = New System.Windows.Forms.Label()
        Me.ipinu = New System.Windows.Forms.ProgressBar()
        Me.hjcyfyc = New System.Windows.Forms.Label()
        Me.yigvu = New System.Windows.Forms.PictureBox()
        Me.gydguy = New System.Windows.Forms.ListView()
        Me.auidu = New System.Windows.Forms.ColumnHeader()
        Me.fdfjhf = New System.Windows.Forms.ColumnHeader()
        Me.iotuuyp = New System.Windows.Forms.ColumnHeader()
        Me.nmfghngg = New System.Windows.Forms.ColumnHeader()
        Me.iyiuyyhd = New System.Windows.Forms.ColumnHeader()
        Me.jhvjbhv = New System.Windows.Forms.ColumnHeader()
        Me.djhg = New System.Windows.Forms.Panel()
        Me.tuytfgtjyf = New System.Windows.Forms.Button()
        Me.vjghjfyujy = New System.Windows.Forms.Button()
        Me.cfgysf = New System.Windows.Forms.Button()
        Me.eqwew = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.fdjhcfg = New System.Windows.Forms.Button()
        Me.iuyfuytibiu = New System.Windows.Forms.TextBox()
        Me.ghfhgyfh = New System.Windows.Forms.Button()
        Me.ytfutyu = New System.Windows.Forms.ComboBox()
        Me.ytuyg = New System.Windows.Forms.Label()
        Me.guhjgfhg.SuspendLayout()
        Me.rdgrdgr.SuspendLayout()
        Me.mvbvhvj.SuspendLayout()
        Me.ewruygy.SuspendLayout()
        Me.ctxDel.SuspendLayout()
        Me.yfjgvikgh.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.eqreea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yigvu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.djhg.SuspendLayout()
        CType(Me.eqwew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uygfgzlk
        '
        Me.uygfgzlk.AutoSize = True
        Me.uygfgzlk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uygfgzlk.ForeColor = System.Drawing.Color.White
        Me.uygfgzlk.Location = New System.Drawing.Point(17, 130)
        Me.uygfgzlk.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.uygfgzlk.Name = "uygfgzlk"
        Me.uygfgzlk.Size = New System.Drawing.Size(139, 25)
        Me.uygfgzlk.TabIndex = 414
        Me.uygfgzlk.Text = "Branch Name"
        '
        'iuyfugny
        '
        Me.iuyfugny.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iuyfugny.Location = New System.Drawing.Point(168, 170)
        Me.iuyfugny.Margin = New System.Windows.Forms.Padding(4)
        Me.iuyfugny.MaxLength = 20
        Me.iuyfugny.Name = "iuyfugny"
        Me.iuyfugny.Size = New System.Drawing.Size(304, 30)
        Me.iuyfugny.TabIndex = 413
        '
        'glfgjgvj
        '
        Me.glfgjgvj.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.glfgjgvj.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.glfgjgvj.DropDownHeight = 350
        Me.glfgjgvj.DropDownWidth = 300
        Me.glfgjgvj.Enabled = False
        Me.glfgjgvj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.glfgjgvj.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.glfgjgvj.FormattingEnabled = True
        Me.glfgjgvj.IntegralHeight = False
        Me.glfgjgvj.ItemHeight = 25
        Me.glfgjgvj.Location = New System.Drawing.Point(169, 128)
        Me.glfgjgvj.Margin = New System.Windows.Forms.Padding(4)
        Me.glfgjgvj.Name = "glfgjgvj"
        Me.glfgjgvj.Size = New System.Drawing.Size(303, 33)
        Me.glfgjgvj.TabIndex = 412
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
        'giygyyfg
        '
        Me.giygyyfg.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.giygyyfg.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.giygyyfg.DropDownHeight = 400
        Me.giygyyfg.DropDownWidth = 240
        Me.giygyyfg.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.giygyyfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giygyyfg.FormattingEnabled = True
        Me.giygyyfg.IntegralHeight = False
        Me.giygyyfg.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.giygyyfg.Location = New System.Drawing.Point(168, 85)
        Me.giygyyfg.Margin = New System.Windows.Forms.Padding(4)
        Me.giygyyfg.Name = "giygyyfg"
        Me.giygyyfg.Size = New System.Drawing.Size(304, 33)
        Me.giygyyfg.TabIndex = 410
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
        Me.rdgrdgr.Controls.Add(Me.fgvjfjvu)
        Me.rdgrdgr.Controls.Add(Me.eugfjojy)
        Me.rdgrdgr.Controls.Add(Me.giuiugvj)
        Me.rdgrdgr.Controls.Add(Me.bvgfugyib)
        Me.rdgrdgr.Controls.Add(Me.nbvyvygvj)
        Me.rdgrdgr.Controls.Add(Me.fgjgvjgvj)
        Me.rdgrdgr.Controls.Add(Me.fruguohfyg)
        Me.rdgrdgr.Controls.Add(Me.ygvklhvh)
        Me.rdgrdgr.Controls.Add(Me.gbvhjvjh)
        Me.rdgrdgr.Controls.Add(Me.gfigvihgl)
        Me.rdgrdgr.Controls.Add(Me.rffguigg)
        Me.rdgrdgr.Controls.Add(Me.khvvuvhv)
        Me.rdgrdgr.Controls.Add(Me.fchgvjvj)
        Me.rdgrdgr.Controls.Add(Me.adas)
        Me.rdgrdgr.Controls.Add(Me.eqwd)
        Me.rdgrdgr.Controls.Add(Me.cvjvhjv)
        Me.rdgrdgr.Controls.Add(Me.ctfuguvoinj)
        Me.rdgrdgr.Controls.Add(Me.efuhgmlh)
        Me.rdgrdgr.Controls.Add(Me.jvhjvghjv)
        Me.rdgrdgr.Controls.Add(Me.gjhgvjhvhj)
        Me.rdgrdgr.Controls.Add(Me.tfuvljv)
        Me.rdgrdgr.Controls.Add(Me.uguhguoh)
        Me.rdgrdgr.Controls.Add(Me.gvjhbvjh)
        Me.rdgrdgr.Controls.Add(Me.tguygnjgh)
        Me.rdgrdgr.Controls.Add(Me.mfyufvoivb)
        Me.rdgrdgr.Controls.Add(Me.uvgyguygj)
        Me.rdgrdgr.Controls.Add(Me.cvhvcvj)
        Me.rdgrdgr.Controls.Add(Me.efugygy)
        Me.rdgrdgr.Controls.Add(Me.nvbvhgv)
        Me.rdgrdgr.Controls.Add(Me.gjhgvhgv)
        Me.rdgrdgr.Controls.Add(Me.rguyfouchgy)
        Me.rdgrdgr.Controls.Add(Me.vhkgbvhj)
        Me.rdgrdgr.Controls.Add(Me.rcuhdig)
        Me.rdgrdgr.Controls.Add(Me.fger)
        Me.rdgrdgr.Controls.Add(Me.gfsd)
        Me.rdgrdgr.Controls.Add(Me.nbfd)
        Me.rdgrdgr.Controls.Add(Me.fged)
        Me.rdgrdgr.Controls.Add(Me.bbg)
        Me.rdgrdgr.Controls.Add(Me.rcuhidh)
        Me.rdgrdgr.Controls.Add(Me.rtcif)
        Me.rdgrdgr.Controls.Add(Me.rtuigjbvi)
        Me.rdgrdgr.Controls.Add(Me.fyugvjvu)
        Me.rdgrdgr.Controls.Add(Me.fguhjvig)
        Me.rdgrdgr.Controls.Add(Me.fycgjlig)
        Me.rdgrdgr.Controls.Add(Me.fhgvjhhjl)
        Me.rdgrdgr.Controls.Add(Me.cfguhoigb)
        Me.rdgrdgr.Controls.Add(Me.rctgvtg)
        Me.rdgrdgr.Controls.Add(Me.rguohghu)
        Me.rdgrdgr.Controls.Add(Me.hfgyguyu)
        Me.rdgrdgr.Controls.Add(Me.rgchguhf)
        Me.rdgrdgr.Controls.Add(Me.TextBox1)
        Me.rdgrdgr.Controls.Add(Me.TextBox2)
        Me.rdgrdgr.Controls.Add(Me.TextBox3)
        Me.rdgrdgr.Controls.Add(Me.vuefogh)
        Me.rdgrdgr.Controls.Add(Me.vhbvhvj)
        Me.rdgrdgr.Controls.Add(Me.mfythvv)
        Me.rdgrdgr.Controls.Add(Me.gvjhjgv)
        Me.rdgrdgr.Controls.Add(Me.vhvhvjv)
        Me.rdgrdgr.Controls.Add(Me.jvmhvj)
        Me.rdgrdgr.Controls.Add(Me.rguoyuyob)
        Me.rdgrdgr.Controls.Add(Me.cijkhvuk)
        Me.rdgrdgr.Controls.Add(Me.vjhvgjgh)
        Me.rdgrdgr.Controls.Add(Me.nvhguoyogn)
        Me.rdgrdgr.Controls.Add(Me.hvghjvghjv)
        Me.rdgrdgr.Controls.Add(Me.cuygyubvhv)
        Me.rdgrdgr.Controls.Add(Me.nhggcghj)
        Me.rdgrdgr.Controls.Add(Me.dgfuhgyin)
        Me.rdgrdgr.Controls.Add(Me.cjvjhvuhj)
        Me.rdgrdgr.Controls.Add(Me.dhcuhvuub)
        Me.rdgrdgr.Controls.Add(Me.giguigoi)
        Me.rdgrdgr.Controls.Add(Me.chjgjvhg)
        Me.rdgrdgr.Controls.Add(Me.ferhgfhjhjo)
        Me.rdgrdgr.Controls.Add(Me.ndddfe)
        Me.rdgrdgr.Controls.Add(Me.ghjvhgjgv)
        Me.rdgrdgr.Controls.Add(Me.dfugnyguy)
        Me.rdgrdgr.Controls.Add(Me.jfgyvjgh)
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
        'fgvjfjvu
        '
        Me.fgvjfjvu.Location = New System.Drawing.Point(345, 46)
        Me.fgvjfjvu.Name = "fgvjfjvu"
        Me.fgvjfjvu.Size = New System.Drawing.Size(100, 22)
        Me.fgvjfjvu.TabIndex = 532
        Me.fgvjfjvu.Text = "255"
        Me.fgvjfjvu.Visible = False
        '
        'eugfjojy
        '
        Me.eugfjojy.Location = New System.Drawing.Point(185, 78)
        Me.eugfjojy.Name = "eugfjojy"
        Me.eugfjojy.Size = New System.Drawing.Size(100, 22)
        Me.eugfjojy.TabIndex = 531
        Me.eugfjojy.Text = "255"
        Me.eugfjojy.Visible = False
        '
        'giuiugvj
        '
        Me.giuiugvj.Location = New System.Drawing.Point(345, 203)
        Me.giuiugvj.Name = "giuiugvj"
        Me.giuiugvj.Size = New System.Drawing.Size(100, 22)
        Me.giuiugvj.TabIndex = 530
        Me.giuiugvj.Text = "204"
        Me.giuiugvj.Visible = False
        '
        'bvgfugyib
        '
        Me.bvgfugyib.Location = New System.Drawing.Point(373, 88)
        Me.bvgfugyib.Name = "bvgfugyib"
        Me.bvgfugyib.Size = New System.Drawing.Size(100, 22)
        Me.bvgfugyib.TabIndex = 529
        Me.bvgfugyib.Visible = False
        '
        'nbvyvygvj
        '
        Me.nbvyvygvj.Location = New System.Drawing.Point(322, 106)
        Me.nbvyvygvj.Name = "nbvyvygvj"
        Me.nbvyvygvj.Size = New System.Drawing.Size(100, 22)
        Me.nbvyvygvj.TabIndex = 528
        Me.nbvyvygvj.Visible = False
        '
        'fgjgvjgvj
        '
        Me.fgjgvjgvj.Location = New System.Drawing.Point(173, 162)
        Me.fgjgvjgvj.Name = "fgjgvjgvj"
        Me.fgjgvjgvj.Size = New System.Drawing.Size(100, 22)
        Me.fgjgvjgvj.TabIndex = 527
        Me.fgjgvjgvj.Text = "51"
        Me.fgjgvjgvj.Visible = False
        '
        'fruguohfyg
        '
        Me.fruguohfyg.Location = New System.Drawing.Point(195, 106)
        Me.fruguohfyg.Name = "fruguohfyg"
        Me.fruguohfyg.Size = New System.Drawing.Size(100, 22)
        Me.fruguohfyg.TabIndex = 526
        Me.fruguohfyg.Text = "87"
        Me.fruguohfyg.Visible = False
        '
        'ygvklhvh
        '
        Me.ygvklhvh.Location = New System.Drawing.Point(173, 134)
        Me.ygvklhvh.Name = "ygvklhvh"
        Me.ygvklhvh.Size = New System.Drawing.Size(100, 22)
        Me.ygvklhvh.TabIndex = 525
        Me.ygvklhvh.Text = "85"
        Me.ygvklhvh.Visible = False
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
        'gfigvihgl
        '
        Me.gfigvihgl.Location = New System.Drawing.Point(1133, 398)
        Me.gfigvihgl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gfigvihgl.Name = "gfigvihgl"
        Me.gfigvihgl.Size = New System.Drawing.Size(100, 22)
        Me.gfigvihgl.TabIndex = 524
        Me.gfigvihgl.Text = "0000"
        Me.gfigvihgl.Visible = False
        '
        'rffguigg
        '
        Me.rffguigg.Location = New System.Drawing.Point(989, 78)
        Me.rffguigg.Margin = New System.Windows.Forms.Padding(4)
        Me.rffguigg.Name = "rffguigg"
        Me.rffguigg.Size = New System.Drawing.Size(132, 22)
        Me.rffguigg.TabIndex = 523
        Me.rffguigg.Visible = False
        '
        'khvvuvhv
        '
        Me.khvvuvhv.Location = New System.Drawing.Point(1193, 81)
        Me.khvvuvhv.Margin = New System.Windows.Forms.Padding(4)
        Me.khvvuvhv.Name = "khvvuvhv"
        Me.khvvuvhv.Size = New System.Drawing.Size(132, 22)
        Me.khvvuvhv.TabIndex = 522
        Me.khvvuvhv.Text = "C:\?????????\logo2.bmp"
        Me.khvvuvhv.Visible = False
        '
        'fchgvjvj
        '
        Me.fchgvjvj.Location = New System.Drawing.Point(1123, 46)
        Me.fchgvjvj.Margin = New System.Windows.Forms.Padding(4)
        Me.fchgvjvj.Name = "fchgvjvj"
        Me.fchgvjvj.Size = New System.Drawing.Size(132, 22)
        Me.fchgvjvj.TabIndex = 521
        Me.fchgvjvj.Text = "0.01"
        Me.fchgvjvj.Visible = False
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
        'cvjvhjv
        '
        Me.cvjvhjv.Location = New System.Drawing.Point(1123, 68)
        Me.cvjvhjv.Margin = New System.Windows.Forms.Padding(4)
        Me.cvjvhjv.Name = "cvjvhjv"
        Me.cvjvhjv.Size = New System.Drawing.Size(132, 22)
        Me.cvjvhjv.TabIndex = 518
        Me.cvjvhjv.Text = "abcd0"
        Me.cvjvhjv.Visible = False
        '
        'ctfuguvoinj
        '
        Me.ctfuguvoinj.Location = New System.Drawing.Point(1015, 302)
        Me.ctfuguvoinj.Margin = New System.Windows.Forms.Padding(4)
        Me.ctfuguvoinj.Name = "ctfuguvoinj"
        Me.ctfuguvoinj.Size = New System.Drawing.Size(132, 22)
        Me.ctfuguvoinj.TabIndex = 517
        Me.ctfuguvoinj.Text = "1"
        Me.ctfuguvoinj.Visible = False
        '
        'efuhgmlh
        '
        Me.efuhgmlh.Location = New System.Drawing.Point(185, 199)
        Me.efuhgmlh.Margin = New System.Windows.Forms.Padding(4)
        Me.efuhgmlh.Name = "efuhgmlh"
        Me.efuhgmlh.Size = New System.Drawing.Size(132, 22)
        Me.efuhgmlh.TabIndex = 516
        Me.efuhgmlh.Text = "qer.e.xrv"
        Me.efuhgmlh.Visible = False
        Me.efuhgmlh.WordWrap = False
        '
        'jvhjvghjv
        '
        Me.jvhjvghjv.Location = New System.Drawing.Point(13, 190)
        Me.jvhjvghjv.Margin = New System.Windows.Forms.Padding(4)
        Me.jvhjvghjv.Name = "jvhjvghjv"
        Me.jvhjvghjv.Size = New System.Drawing.Size(132, 22)
        Me.jvhjvghjv.TabIndex = 515
        Me.jvhjvghjv.Text = "0"
        Me.jvhjvghjv.Visible = False
        '
        'gjhgvjhvhj
        '
        Me.gjhgvjhvhj.Location = New System.Drawing.Point(17, 158)
        Me.gjhgvjhvhj.Margin = New System.Windows.Forms.Padding(4)
        Me.gjhgvjhvhj.Name = "gjhgvjhvhj"
        Me.gjhgvjhvhj.Size = New System.Drawing.Size(132, 22)
        Me.gjhgvjhvhj.TabIndex = 514
        Me.gjhgvjhvhj.Text = "0"
        Me.gjhgvjhvhj.Visible = False
        '
        'tfuvljv
        '
        Me.tfuvljv.Location = New System.Drawing.Point(173, 49)
        Me.tfuvljv.Margin = New System.Windows.Forms.Padding(4)
        Me.tfuvljv.Name = "tfuvljv"
        Me.tfuvljv.Size = New System.Drawing.Size(132, 22)
        Me.tfuvljv.TabIndex = 513
        Me.tfuvljv.Visible = False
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
        'gvjhbvjh
        '
        Me.gvjhbvjh.Location = New System.Drawing.Point(1123, 271)
        Me.gvjhbvjh.Margin = New System.Windows.Forms.Padding(4)
        Me.gvjhbvjh.Name = "gvjhbvjh"
        Me.gvjhbvjh.Size = New System.Drawing.Size(132, 22)
        Me.gvjhbvjh.TabIndex = 511
        Me.gvjhbvjh.Text = "0000"
        Me.gvjhbvjh.Visible = False
        '
        'tguygnjgh
        '
        Me.tguygnjgh.Location = New System.Drawing.Point(989, 271)
        Me.tguygnjgh.Margin = New System.Windows.Forms.Padding(4)
        Me.tguygnjgh.Name = "tguygnjgh"
        Me.tguygnjgh.Size = New System.Drawing.Size(132, 22)
        Me.tguygnjgh.TabIndex = 510
        Me.tguygnjgh.Text = "0000"
        Me.tguygnjgh.Visible = False
        '
        'mfyufvoivb
        '
        Me.mfyufvoivb.Location = New System.Drawing.Point(1055, 241)
        Me.mfyufvoivb.Margin = New System.Windows.Forms.Padding(4)
        Me.mfyufvoivb.Name = "mfyufvoivb"
        Me.mfyufvoivb.Size = New System.Drawing.Size(132, 22)
        Me.mfyufvoivb.TabIndex = 509
        Me.mfyufvoivb.Text = "0000"
        Me.mfyufvoivb.Visible = False
        '
        'uvgyguygj
        '
        Me.uvgyguygj.Location = New System.Drawing.Point(921, 241)
        Me.uvgyguygj.Margin = New System.Windows.Forms.Padding(4)
        Me.uvgyguygj.Name = "uvgyguygj"
        Me.uvgyguygj.Size = New System.Drawing.Size(132, 22)
        Me.uvgyguygj.TabIndex = 508
        Me.uvgyguygj.Text = "0000"
        Me.uvgyguygj.Visible = False
        '
        'cvhvcvj
        '
        Me.cvhvcvj.Location = New System.Drawing.Point(1055, 206)
        Me.cvhvcvj.Margin = New System.Windows.Forms.Padding(4)
        Me.cvhvcvj.Name = "cvhvcvj"
        Me.cvhvcvj.Size = New System.Drawing.Size(132, 22)
        Me.cvhvcvj.TabIndex = 507
        Me.cvhvcvj.Text = "0000"
        Me.cvhvcvj.Visible = False
        '
        'efugygy
        '
        Me.efugygy.Location = New System.Drawing.Point(921, 206)
        Me.efugygy.Margin = New System.Windows.Forms.Padding(4)
        Me.efugygy.Name = "efugygy"
        Me.efugygy.Size = New System.Drawing.Size(132, 22)
        Me.efugygy.TabIndex = 506
        Me.efugygy.Text = "0000"
        Me.efugygy.Visible = False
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
        'gjhgvhgv
        '
        Me.gjhgvhgv.Location = New System.Drawing.Point(32, 65)
        Me.gjhgvhgv.Margin = New System.Windows.Forms.Padding(4)
        Me.gjhgvhgv.Name = "gjhgvhgv"
        Me.gjhgvhgv.Size = New System.Drawing.Size(132, 22)
        Me.gjhgvhgv.TabIndex = 503
        Me.gjhgvhgv.Text = "0"
        Me.gjhgvhgv.Visible = False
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
        'rcuhdig
        '
        Me.rcuhdig.Location = New System.Drawing.Point(101, 325)
        Me.rcuhdig.Margin = New System.Windows.Forms.Padding(4)
        Me.rcuhdig.Name = "rcuhdig"
        Me.rcuhdig.Size = New System.Drawing.Size(87, 22)
        Me.rcuhdig.TabIndex = 494
        Me.rcuhdig.Text = "00000"
        Me.rcuhdig.Visible = False
        '
        'fger
        '
        Me.fger.Location = New System.Drawing.Point(1196, 129)
        Me.fger.Margin = New System.Windows.Forms.Padding(4)
        Me.fger.Name = "fger"
        Me.fger.Size = New System.Drawing.Size(132, 22)
        Me.fger.TabIndex = 493
        Me.fger.Visible = False
        '
        'gfsd
        '
        Me.gfsd.Location = New System.Drawing.Point(1149, 198)
        Me.gfsd.Margin = New System.Windows.Forms.Padding(4)
        Me.gfsd.Name = "gfsd"
        Me.gfsd.Size = New System.Drawing.Size(132, 22)
        Me.gfsd.TabIndex = 492
        Me.gfsd.Text = "0000"
        Me.gfsd.Visible = False
        '
        'nbfd
        '
        Me.nbfd.Location = New System.Drawing.Point(921, 174)
        Me.nbfd.Margin = New System.Windows.Forms.Padding(4)
        Me.nbfd.Name = "nbfd"
        Me.nbfd.Size = New System.Drawing.Size(132, 22)
        Me.nbfd.TabIndex = 491
        Me.nbfd.Text = "0 0 0"
        Me.nbfd.Visible = False
        '
        'fged
        '
        Me.fged.Location = New System.Drawing.Point(921, 143)
        Me.fged.Margin = New System.Windows.Forms.Padding(4)
        Me.fged.Name = "fged"
        Me.fged.Size = New System.Drawing.Size(132, 22)
        Me.fged.TabIndex = 490
        Me.fged.Text = "NULL"
        Me.fged.Visible = False
        '
        'bbg
        '
        Me.bbg.Location = New System.Drawing.Point(921, 106)
        Me.bbg.Margin = New System.Windows.Forms.Padding(4)
        Me.bbg.Name = "bbg"
        Me.bbg.Size = New System.Drawing.Size(132, 22)
        Me.bbg.TabIndex = 489
        Me.bbg.Text = "Signature not verified"
        Me.bbg.Visible = False
        '
        'rcuhidh
        '
        Me.rcuhidh.Location = New System.Drawing.Point(1072, 178)
        Me.rcuhidh.Margin = New System.Windows.Forms.Padding(4)
        Me.rcuhidh.Name = "rcuhidh"
        Me.rcuhidh.Size = New System.Drawing.Size(132, 22)
        Me.rcuhidh.TabIndex = 488
        Me.rcuhidh.Text = "SAK000"
        Me.rcuhidh.Visible = False
        '
        'rtcif
        '
        Me.rtcif.Location = New System.Drawing.Point(1072, 143)
        Me.rtcif.Margin = New System.Windows.Forms.Padding(4)
        Me.rtcif.Name = "rtcif"
        Me.rtcif.Size = New System.Drawing.Size(132, 22)
        Me.rtcif.TabIndex = 487
        Me.rtcif.Text = "Verifying..."
        Me.rtcif.Visible = False
        '
        'rtuigjbvi
        '
        Me.rtuigjbvi.Location = New System.Drawing.Point(1072, 106)
        Me.rtuigjbvi.Margin = New System.Windows.Forms.Padding(4)
        Me.rtuigjbvi.Name = "rtuigjbvi"
        Me.rtuigjbvi.Size = New System.Drawing.Size(132, 22)
        Me.rtuigjbvi.TabIndex = 486
        Me.rtuigjbvi.Text = "Fetching..."
        Me.rtuigjbvi.Visible = False
        '
        'fyugvjvu
        '
        Me.fyugvjvu.Location = New System.Drawing.Point(103, 126)
        Me.fyugvjvu.Margin = New System.Windows.Forms.Padding(4)
        Me.fyugvjvu.Multiline = True
        Me.fyugvjvu.Name = "fyugvjvu"
        Me.fyugvjvu.Size = New System.Drawing.Size(319, 66)
        Me.fyugvjvu.TabIndex = 485
        Me.fyugvjvu.Visible = False
        '
        'fguhjvig
        '
        Me.fguhjvig.Location = New System.Drawing.Point(147, 302)
        Me.fguhjvig.Margin = New System.Windows.Forms.Padding(4)
        Me.fguhjvig.Name = "fguhjvig"
        Me.fguhjvig.Size = New System.Drawing.Size(87, 22)
        Me.fguhjvig.TabIndex = 484
        Me.fguhjvig.Text = "00000"
        Me.fguhjvig.Visible = False
        '
        'fycgjlig
        '
        Me.fycgjlig.Location = New System.Drawing.Point(32, 106)
        Me.fycgjlig.Margin = New System.Windows.Forms.Padding(4)
        Me.fycgjlig.Name = "fycgjlig"
        Me.fycgjlig.Size = New System.Drawing.Size(132, 22)
        Me.fycgjlig.TabIndex = 483
        Me.fycgjlig.Text = "TFT7000TU"
        Me.fycgjlig.Visible = False
        '
        'fhgvjhhjl
        '
        Me.fhgvjhhjl.Location = New System.Drawing.Point(995, 391)
        Me.fhgvjhhjl.Margin = New System.Windows.Forms.Padding(4)
        Me.fhgvjhhjl.Name = "fhgvjhhjl"
        Me.fhgvjhhjl.Size = New System.Drawing.Size(132, 22)
        Me.fhgvjhhjl.TabIndex = 481
        Me.fhgvjhhjl.Text = "Null"
        Me.fhgvjhhjl.Visible = False
        '
        'cfguhoigb
        '
        Me.cfguhoigb.Location = New System.Drawing.Point(1223, 334)
        Me.cfguhoigb.Margin = New System.Windows.Forms.Padding(4)
        Me.cfguhoigb.Name = "cfguhoigb"
        Me.cfguhoigb.Size = New System.Drawing.Size(132, 22)
        Me.cfguhoigb.TabIndex = 480
        Me.cfguhoigb.Text = "1"
        Me.cfguhoigb.Visible = False
        '
        'rctgvtg
        '
        Me.rctgvtg.Location = New System.Drawing.Point(1216, 378)
        Me.rctgvtg.Margin = New System.Windows.Forms.Padding(4)
        Me.rctgvtg.Name = "rctgvtg"
        Me.rctgvtg.Size = New System.Drawing.Size(132, 22)
        Me.rctgvtg.TabIndex = 479
        Me.rctgvtg.Text = "0.00"
        Me.rctgvtg.Visible = False
        '
        'rguohghu
        '
        Me.rguohghu.Location = New System.Drawing.Point(1216, 350)
        Me.rguohghu.Margin = New System.Windows.Forms.Padding(4)
        Me.rguohghu.Name = "rguohghu"
        Me.rguohghu.Size = New System.Drawing.Size(132, 22)
        Me.rguohghu.TabIndex = 478
        Me.rguohghu.Text = "0"
        Me.rguohghu.Visible = False
        '
        'hfgyguyu
        '
        Me.hfgyguyu.Location = New System.Drawing.Point(255, 254)
        Me.hfgyguyu.Margin = New System.Windows.Forms.Padding(4)
        Me.hfgyguyu.Name = "hfgyguyu"
        Me.hfgyguyu.Size = New System.Drawing.Size(87, 22)
        Me.hfgyguyu.TabIndex = 477
        Me.hfgyguyu.Text = "00000"
        Me.hfgyguyu.Visible = False
        '
        'rgchguhf
        '
        Me.rgchguhf.Location = New System.Drawing.Point(27, 363)
        Me.rgchguhf.Margin = New System.Windows.Forms.Padding(4)
        Me.rgchguhf.Name = "rgchguhf"
        Me.rgchguhf.Size = New System.Drawing.Size(132, 22)
        Me.rgchguhf.TabIndex = 476
        Me.rgchguhf.Text = "000"
        Me.rgchguhf.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 378)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 22)
        Me.TextBox1.TabIndex = 475
        Me.TextBox1.Text = "0000000000000"
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(199, 334)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(132, 22)
        Me.TextBox2.TabIndex = 474
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(827, 383)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(132, 22)
        Me.TextBox3.TabIndex = 473
        Me.TextBox3.Visible = False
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
        'vhbvhvj
        '
        Me.vhbvhvj.Location = New System.Drawing.Point(215, 378)
        Me.vhbvhvj.Margin = New System.Windows.Forms.Padding(4)
        Me.vhbvhvj.Name = "vhbvhvj"
        Me.vhbvhvj.Size = New System.Drawing.Size(132, 22)
        Me.vhbvhvj.TabIndex = 472
        Me.vhbvhvj.Text = "atm"
        Me.vhbvhvj.Visible = False
        '
        'mfythvv
        '
        Me.mfythvv.Location = New System.Drawing.Point(396, 388)
        Me.mfythvv.Margin = New System.Windows.Forms.Padding(4)
        Me.mfythvv.Name = "mfythvv"
        Me.mfythvv.Size = New System.Drawing.Size(132, 22)
        Me.mfythvv.TabIndex = 471
        Me.mfythvv.Text = "0000"
        Me.mfythvv.Visible = False
        '
        'gvjhjgv
        '
        Me.gvjhjgv.Location = New System.Drawing.Point(685, 383)
        Me.gvjhjgv.Margin = New System.Windows.Forms.Padding(4)
        Me.gvjhjgv.Name = "gvjhjgv"
        Me.gvjhjgv.Size = New System.Drawing.Size(132, 22)
        Me.gvjhjgv.TabIndex = 470
        Me.gvjhjgv.Text = "Null"
        Me.gvjhjgv.Visible = False
        '
        'vhvhvjv
        '
        Me.vhvhvjv.Location = New System.Drawing.Point(703, 354)
        Me.vhvhvjv.Margin = New System.Windows.Forms.Padding(4)
        Me.vhvhvjv.Name = "vhvhvjv"
        Me.vhvhvjv.Size = New System.Drawing.Size(132, 22)
        Me.vhvhvjv.TabIndex = 469
        Me.vhvhvjv.Text = "NULL"
        Me.vhvhvjv.Visible = False
        '
        'jvmhvj
        '
        Me.jvmhvj.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.jvmhvj.BackColor = System.Drawing.Color.White
        Me.jvmhvj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.jvmhvj.CheckBoxes = True
        Me.jvmhvj.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cgvuygvoij, Me.VHYFYG, Me.fxhjgkiuhvij, Me.xfyguyguj, Me.cimuivh, Me.vhvkuvj, Me.vyfgvjvw, Me.gfycgjhvjh, Me.ufygugyf, Me.fdtfuhu, Me.fgyvghjvg, Me.cyhggvj, Me.vfjgh, Me.hgcyguyg, Me.gjhkggy, Me.fchgyguhnoi, Me.vhgkfdiyguoi, Me.gnuohiu, Me.gyufgvjhb, Me.gftyvuoybiu})
        Me.jvmhvj.ContextMenuStrip = Me.mvbvhvj
        Me.jvmhvj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jvmhvj.ForeColor = System.Drawing.Color.Black
        Me.jvmhvj.FullRowSelect = True
        Me.jvmhvj.GridLines = True
        Me.jvmhvj.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.jvmhvj.HoverSelection = True
        Me.jvmhvj.LabelWrap = False
        Me.jvmhvj.Location = New System.Drawing.Point(-3, 41)
        Me.jvmhvj.Margin = New System.Windows.Forms.Padding(4)
        Me.jvmhvj.Name = "jvmhvj"
        Me.jvmhvj.Size = New System.Drawing.Size(1307, 211)
        Me.jvmhvj.TabIndex = 468
        Me.jvmhvj.UseCompatibleStateImageBehavior = False
        Me.jvmhvj.View = System.Windows.Forms.View.Details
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
        'mvbvhvj
        '
        Me.mvbvhvj.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mvbvhvj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.vhvkgygyifk})
        Me.mvbvhvj.Name = "mvbvhvj"
        Me.mvbvhvj.Size = New System.Drawing.Size(221, 28)
        '
        'vhvkgygyifk
        '
        Me.vhvkgygyifk.Name = "vhvkgygyifk"
        Me.vhvkgygyifk.Size = New System.Drawing.Size(220, 24)
        Me.vhvkgygyifk.Text = "Copy Transaction to Clipboard"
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
        'cijkhvuk
        '
        Me.cijkhvuk.Location = New System.Drawing.Point(715, 320)
        Me.cijkhvuk.Margin = New System.Windows.Forms.Padding(4)
        Me.cijkhvuk.Name = "cijkhvuk"
        Me.cijkhvuk.Size = New System.Drawing.Size(132, 22)
        Me.cijkhvuk.TabIndex = 467
        Me.cijkhvuk.Text = "0000"
        Me.cijkhvuk.Visible = False
        '
        'vjhvgjgh
        '
        Me.vjhvgjgh.BackColor = System.Drawing.Color.White
        Me.vjhvgjgh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vjhvgjgh.CheckBoxes = True
        Me.vjhvgjgh.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.rgcyufiu, Me.zzz, Me.xxx, Me.CCC, Me.KKK, Me.JJJ, Me.FTYUGKBUHI, Me.NVJHVBJHGV, Me.jbgvguy, Me.MHGfc, Me.JGV, Me.NMBHGVJG, Me.VHKHFJVK, Me.NCHVJVJHV, Me.NFBMJVKG, Me.NMJHFVJVG, Me.hgfybiu, Me.jgugyu, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.vjhvgjgh.ContextMenuStrip = Me.mvbvhvj
        Me.vjhvgjgh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vjhvgjgh.ForeColor = System.Drawing.Color.Black
        Me.vjhvgjgh.FullRowSelect = True
        Me.vjhvgjgh.GridLines = True
        Me.vjhvgjgh.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.vjhvgjgh.HideSelection = False
        Me.vjhvgjgh.HoverSelection = True
        Me.vjhvgjgh.Location = New System.Drawing.Point(4, 46)
        Me.vjhvgjgh.Margin = New System.Windows.Forms.Padding(4)
        Me.vjhvgjgh.Name = "vjhvgjgh"
        Me.vjhvgjgh.Size = New System.Drawing.Size(1041, 113)
        Me.vjhvgjgh.TabIndex = 466
        Me.vjhvgjgh.UseCompatibleStateImageBehavior = False
        Me.vjhvgjgh.View = System.Windows.Forms.View.Details
        '
        'nvhguoyogn
        '
        Me.nvhguoyogn.AutoSize = True
        Me.nvhguoyogn.Location = New System.Drawing.Point(633, 358)
        Me.nvhguoyogn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.nvhguoyogn.Name = "nvhguoyogn"
        Me.nvhguoyogn.Size = New System.Drawing.Size(50, 17)
        Me.nvhguoyogn.TabIndex = 465
        Me.nvhguoyogn.Text = "Label5"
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
        'cuygyubvhv
        '
        Me.cuygyubvhv.Location = New System.Drawing.Point(703, 288)
        Me.cuygyubvhv.Margin = New System.Windows.Forms.Padding(4)
        Me.cuygyubvhv.Name = "cuygyubvhv"
        Me.cuygyubvhv.Size = New System.Drawing.Size(132, 22)
        Me.cuygyubvhv.TabIndex = 463
        Me.cuygyubvhv.Text = "Multiple Items"
        Me.cuygyubvhv.Visible = False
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
        Me.dgfuhgyin.Text = "Label5"
        Me.dgfuhgyin.Visible = False
        '
        'cjvjhvuhj
        '
        Me.cjvjhvuhj.Location = New System.Drawing.Point(255, 304)
        Me.cjvjhvuhj.Margin = New System.Windows.Forms.Padding(4)
        Me.cjvjhvuhj.Name = "cjvjhvuhj"
        Me.cjvjhvuhj.Size = New System.Drawing.Size(132, 22)
        Me.cjvjhvuhj.TabIndex = 460
        Me.cjvjhvuhj.Text = "Jordan"
        Me.cjvjhvuhj.Visible = False
        '
        'dhcuhvuub
        '
        Me.dhcuhvuub.Location = New System.Drawing.Point(248, 277)
        Me.dhcuhvuub.Margin = New System.Windows.Forms.Padding(4)
        Me.dhcuhvuub.Name = "dhcuhvuub"
        Me.dhcuhvuub.Size = New System.Drawing.Size(132, 22)
        Me.dhcuhvuub.TabIndex = 459
        Me.dhcuhvuub.Text = "ATM"
        Me.dhcuhvuub.Visible = False
        '
        'giguigoi
        '
        Me.giguigoi.Location = New System.Drawing.Point(552, 324)
        Me.giguigoi.Margin = New System.Windows.Forms.Padding(4)
        Me.giguigoi.Name = "giguigoi"
        Me.giguigoi.Size = New System.Drawing.Size(132, 22)
        Me.giguigoi.TabIndex = 458
        Me.giguigoi.Text = "0000"
        Me.giguigoi.Visible = False
        '
        'chjgjvhg
        '
        Me.chjgjvhg.Location = New System.Drawing.Point(552, 292)
        Me.chjgjvhg.Margin = New System.Windows.Forms.Padding(4)
        Me.chjgjvhg.Name = "chjgjvhg"
        Me.chjgjvhg.Size = New System.Drawing.Size(132, 22)
        Me.chjgjvhg.TabIndex = 457
        Me.chjgjvhg.Text = "0"
        Me.chjgjvhg.Visible = False
        '
        'ferhgfhjhjo
        '
        Me.ferhgfhjhjo.Location = New System.Drawing.Point(552, 260)
        Me.ferhgfhjhjo.Margin = New System.Windows.Forms.Padding(4)
        Me.ferhgfhjhjo.Name = "ferhgfhjhjo"
        Me.ferhgfhjhjo.Size = New System.Drawing.Size(132, 22)
        Me.ferhgfhjhjo.TabIndex = 456
        Me.ferhgfhjhjo.Text = "0"
        Me.ferhgfhjhjo.Visible = False
        '
        'ndddfe
        '
        Me.ndddfe.Location = New System.Drawing.Point(396, 354)
        Me.ndddfe.Margin = New System.Windows.Forms.Padding(4)
        Me.ndddfe.Name = "ndddfe"
        Me.ndddfe.Size = New System.Drawing.Size(132, 22)
        Me.ndddfe.TabIndex = 455
        Me.ndddfe.Text = "NULL"
        Me.ndddfe.Visible = False
        '
        'ghjvhgjgv
        '
        Me.ghjvhgjgv.Location = New System.Drawing.Point(396, 324)
        Me.ghjvhgjgv.Margin = New System.Windows.Forms.Padding(4)
        Me.ghjvhgjgv.Name = "ghjvhgjgv"
        Me.ghjvhgjgv.Size = New System.Drawing.Size(132, 22)
        Me.ghjvhgjgv.TabIndex = 454
        Me.ghjvhgjgv.Text = "0000"
        Me.ghjvhgjgv.Visible = False
        '
        'dfugnyguy
        '
        Me.dfugnyguy.Location = New System.Drawing.Point(396, 292)
        Me.dfugnyguy.Margin = New System.Windows.Forms.Padding(4)
        Me.dfugnyguy.Name = "dfugnyguy"
        Me.dfugnyguy.Size = New System.Drawing.Size(132, 22)
        Me.dfugnyguy.TabIndex = 453
        Me.dfugnyguy.Text = "0000"
        Me.dfugnyguy.Visible = False
        '
        'jfgyvjgh
        '
        Me.jfgyvjgh.Location = New System.Drawing.Point(396, 260)
        Me.jfgyvjgh.Margin = New System.Windows.Forms.Padding(4)
        Me.jfgyvjgh.Name = "jfgyvjgh"
        Me.jfgyvjgh.Size = New System.Drawing.Size(132, 22)
        Me.jfgyvjgh.TabIndex = 452
        Me.jfgyvjgh.Text = "0000"
        Me.jfgyvjgh.Visible = False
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
        Me.ewruygy.Controls.Add(Me.ghvjfjh)
        Me.ewruygy.Controls.Add(Me.cvjhvgv)
        Me.ewruygy.Controls.Add(Me.cvbhvhjv)
        Me.ewruygy.Controls.Add(Me.rwryfyug)
        Me.ewruygy.Controls.Add(Me.gjyguhoy)
        Me.ewruygy.Controls.Add(Me.gjyguhoy1)
        Me.ewruygy.Controls.Add(Me.fdjhvgyu)
        Me.ewruygy.Controls.Add(Me.jdbvhgyvbh)
        Me.ewruygy.Controls.Add(Me.mvnhbvhbjvjh)
        Me.ewruygy.Controls.Add(Me.Button1)
        Me.ewruygy.Controls.Add(Me.Button2)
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
        'ghvjfjh
        '
        Me.ghvjfjh.Location = New System.Drawing.Point(889, 307)
        Me.ghvjfjh.Name = "ghvjfjh"
        Me.ghvjfjh.Size = New System.Drawing.Size(100, 26)
        Me.ghvjfjh.TabIndex = 473
        Me.ghvjfjh.Visible = False
        '
        'cvjhvgv
        '
        Me.cvjhvgv.Location = New System.Drawing.Point(764, 307)
        Me.cvjhvgv.Name = "cvjhvgv"
        Me.cvjhvgv.Size = New System.Drawing.Size(100, 26)
        Me.cvjhvgv.TabIndex = 472
        Me.cvjhvgv.Visible = False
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
        'gjyguhoy
        '
        Me.gjyguhoy.BackColor = System.Drawing.Color.White
        Me.gjyguhoy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gjyguhoy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.splSN, Me.ColumnHeader8, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader9, Me.btnENA, Me.ColumnHeader11, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader17, Me.ColumnHeader15, Me.ColumnHeader13, Me.ColumnHeader21, Me.ColumnHeader19, Me.ColumnHeader23, Me.ColumnHeader27, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader22, Me.ColumnHeader28, Me.ColumnHeader25})
        Me.gjyguhoy.ContextMenuStrip = Me.ctxDel
        Me.gjyguhoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gjyguhoy.ForeColor = System.Drawing.Color.Black
        Me.gjyguhoy.FullRowSelect = True
        Me.gjyguhoy.HideSelection = False
        Me.gjyguhoy.Location = New System.Drawing.Point(3, 128)
        Me.gjyguhoy.Margin = New System.Windows.Forms.Padding(4)
        Me.gjyguhoy.Name = "gjyguhoy"
        Me.gjyguhoy.Size = New System.Drawing.Size(1237, 146)
        Me.gjyguhoy.TabIndex = 469
        Me.gjyguhoy.UseCompatibleStateImageBehavior = False
        Me.gjyguhoy.View = System.Windows.Forms.View.Details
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
        'gjyguhoy1
        '
        Me.gjyguhoy1.BackColor = System.Drawing.Color.White
        Me.gjyguhoy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gjyguhoy1.CheckBoxes = True
        Me.gjyguhoy1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SERIALNO, Me.COLUMN1, Me.COLUMN2, Me.COLUMN3, Me.COLUMN4, Me.COLUMN5, Me.COLUMN6, Me.COLUMN7, Me.COLUMN8, Me.COLUMN9, Me.COLUMN10, Me.COLUMN11, Me.COLUMN12, Me.COLUMN13, Me.COLUMN14, Me.COLUMN15, Me.COLUMN16, Me.COLUMN17, Me.COLUMN18, Me.COLUMN19, Me.COLUMN20, Me.COLUMN21, Me.COLUMN22})
        Me.gjyguhoy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gjyguhoy1.ForeColor = System.Drawing.Color.Black
        Me.gjyguhoy1.FullRowSelect = True
        Me.gjyguhoy1.HideSelection = False
        Me.gjyguhoy1.Location = New System.Drawing.Point(8, 130)
        Me.gjyguhoy1.Margin = New System.Windows.Forms.Padding(4)
        Me.gjyguhoy1.Name = "gjyguhoy1"
        Me.gjyguhoy1.Size = New System.Drawing.Size(947, 144)
        Me.gjyguhoy1.TabIndex = 468
        Me.gjyguhoy1.UseCompatibleStateImageBehavior = False
        Me.gjyguhoy1.View = System.Windows.Forms.View.Details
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
        Me.mvnhbvhbjvjh.Text = "Button2"
        Me.mvnhbvhbjvjh.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(100, 282)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 31)
        Me.Button1.TabIndex = 357
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(8, 282)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 31)
        Me.Button2.TabIndex = 356
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.yfjgvikgh.Controls.Add(Me.Button4)
        Me.yfjgvikgh.Controls.Add(Me.TextBox5)
        Me.yfjgvikgh.Controls.Add(Me.TextBox6)
        Me.yfjgvikgh.Controls.Add(Me.TextBox7)
        Me.yfjgvikgh.Controls.Add(Me.TextBox8)
        Me.yfjgvikgh.Controls.Add(Me.TextBox9)
        Me.yfjgvikgh.Controls.Add(Me.Button5)
        Me.yfjgvikgh.Controls.Add(Me.Button6)
        Me.yfjgvikgh.Controls.Add(Me.ListView1)
        Me.yfjgvikgh.Controls.Add(Me.ComboBox1)
        Me.yfjgvikgh.Controls.Add(Me.Label5)
        Me.yfjgvikgh.Controls.Add(Me.TextBox10)
        Me.yfjgvikgh.Controls.Add(Me.Label6)
        Me.yfjgvikgh.Location = New System.Drawing.Point(4, 25)
        Me.yfjgvikgh.Margin = New System.Windows.Forms.Padding(4)
        Me.yfjgvikgh.Name = "yfjgvikgh"
        Me.yfjgvikgh.Padding = New System.Windows.Forms.Padding(4)
        Me.yfjgvikgh.Size = New System.Drawing.Size(1373, 419)
        Me.yfjgvikgh.TabIndex = 2
        Me.yfjgvikgh.Text = "T.D"
        Me.yfjgvikgh.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.Enabled = False
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(481, 62)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 31)
        Me.Button4.TabIndex = 484
        Me.Button4.Text = ""
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(1196, 85)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(132, 22)
        Me.TextBox5.TabIndex = 483
        Me.TextBox5.Text = ""
        Me.TextBox5.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(1196, 18)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(132, 22)
        Me.TextBox6.TabIndex = 482
        Me.TextBox6.Text = ""
        Me.TextBox6.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(1055, 53)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(132, 22)
        Me.TextBox7.TabIndex = 481
        Me.TextBox7.Text = ""
        Me.TextBox7.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(1196, 53)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(132, 22)
        Me.TextBox8.TabIndex = 480
        Me.TextBox8.Text = ""
        Me.TextBox8.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(1055, 21)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(132, 22)
        Me.TextBox9.TabIndex = 479
        Me.TextBox9.Text = ""
        Me.TextBox9.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Red
        Me.Button5.Enabled = False
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(107, 294)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(92, 31)
        Me.Button5.TabIndex = 478
        Me.Button5.Text = ""
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Red
        Me.Button6.Enabled = False
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(15, 294)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(92, 31)
        Me.Button6.TabIndex = 477
        Me.Button6.Text = ""
        Me.Button6.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 112)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1237, 146)
        Me.ListView1.TabIndex = 476
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.TabIndex = 474
        Me.Label5.Text = ""
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Red
        Me.TextBox10.Location = New System.Drawing.Point(191, 62)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.MaxLength = 20
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(289, 26)
        Me.TextBox10.TabIndex = 471
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 65)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 20)
        Me.Label6.TabIndex = 470
        Me.Label6.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.TextBox12)
        Me.Panel1.Controls.Add(Me.TextBox13)
        Me.Panel1.Controls.Add(Me.TextBox14)
        Me.Panel1.Controls.Add(Me.TextBox15)
        Me.Panel1.Controls.Add(Me.TextBox16)
        Me.Panel1.Controls.Add(Me.TextBox17)
        Me.Panel1.Controls.Add(Me.TextBox18)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(3, 217)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1461, 49)
        Me.Panel1.TabIndex = 451
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(452, 25)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(122, 22)
        Me.TextBox11.TabIndex = 529
        Me.TextBox11.Text = ""
        Me.TextBox11.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(338, 25)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(122, 22)
        Me.TextBox12.TabIndex = 528
        Me.TextBox12.Text = ""
        Me.TextBox12.Visible = False
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(338, 0)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(122, 22)
        Me.TextBox13.TabIndex = 527
        Me.TextBox13.Text = ""
        Me.TextBox13.Visible = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(107, 12)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(132, 22)
        Me.TextBox14.TabIndex = 473
        Me.TextBox14.Text = ""
        Me.TextBox14.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(107, -7)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(132, 22)
        Me.TextBox15.TabIndex = 472
        Me.TextBox15.Text = ""
        Me.TextBox15.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(720, 10)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(132, 22)
        Me.TextBox16.TabIndex = 471
        Me.TextBox16.Text = ""
        Me.TextBox16.Visible = False
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(604, 12)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(132, 22)
        Me.TextBox17.TabIndex = 470
        Me.TextBox17.Text = ""
        Me.TextBox17.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(167, 4)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(132, 22)
        Me.TextBox18.TabIndex = 469
        Me.TextBox18.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Khaki
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(1201, 2)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(87, 43)
        Me.Button7.TabIndex = 398
        Me.Button7.Text = ""
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Lime
        Me.Label7.Location = New System.Drawing.Point(1028, 10)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 25)
        Me.Label8.TabIndex = 391
        Me.Label8.Text = ""
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(116, 2)
        Me.Button8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(103, 42)
        Me.Button8.TabIndex = 323
        Me.Button8.Text = ""
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Khaki
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(472, 166)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(79, 36)
        Me.Button9.TabIndex = 452
        Me.Button9.Text = ""
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(929, 96)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(282, 115)
        Me.TextBox19.TabIndex = 453
        Me.TextBox19.Text = resources.GetString("TextBox19.Text")
        Me.TextBox19.Visible = False
        '
        'gvhvhjy
        '
        Me.gvhvhjy.WorkerReportsProgress = True
        Me.gvhvhjy.WorkerSupportsCancellation = True
        '
        'imgListView
        '
        Me.imgListView.ImageStream = CType(resources.GetObject("imgListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListView.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListView.Images.SetKeyName(0, "")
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
        'mhgcfghcg
        '
        Me.mhgcfghcg.Location = New System.Drawing.Point(481, 127)
        Me.mhgcfghcg.Margin = New System.Windows.Forms.Padding(4)
        Me.mhgcfghcg.Name = "mhgcfghcg"
        Me.mhgcfghcg.Size = New System.Drawing.Size(69, 28)
        Me.mhgcfghcg.TabIndex = 462
        Me.mhgcfghcg.Text = ""
        Me.mhgcfghcg.UseVisualStyleBackColor = True
        Me.mhgcfghcg.Visible = False
        '
        'mnhgvhvm
        '
        Me.mnhgvhvm.AutoSize = True
        Me.mnhgvhvm.Location = New System.Drawing.Point(323, 30)
        Me.mnhgvhvm.Margin = New System.Windows.Forms.Padding(4)
        Me.mnhgvhvm.Name = "mnhgvhvm"
        Me.mnhgvhvm.Size = New System.Drawing.Size(100, 21)
        Me.mnhgvhvm.TabIndex = 463
        Me.mnhgvhvm.Text = ""
        Me.mnhgvhvm.UseVisualStyleBackColor = True
        Me.mnhgvhvm.Visible = False
        '
        'hjbvhvh
        '
        Me.hjbvhvh.Location = New System.Drawing.Point(1231, -1)
        Me.hjbvhvh.Margin = New System.Windows.Forms.Padding(4)
        Me.hjbvhvh.Name = "hjbvhvh"
        Me.hjbvhvh.Size = New System.Drawing.Size(132, 22)
        Me.hjbvhvh.TabIndex = 464
        Me.hjbvhvh.Text = ""
        Me.hjbvhvh.Visible = False
        '
        'vvhfvhgv
        '
        Me.vvhfvhgv.Location = New System.Drawing.Point(1231, 30)
        Me.vvhfvhgv.Margin = New System.Windows.Forms.Padding(4)
        Me.vvhfvhgv.Name = "vvhfvhgv"
        Me.vvhfvhgv.Size = New System.Drawing.Size(132, 22)
        Me.vvhfvhgv.TabIndex = 465
        Me.vvhfvhgv.Text = ""
        Me.vvhfvhgv.Visible = False
        '
        'ghvgjh
        '
        Me.ghvgjh.Location = New System.Drawing.Point(1231, 62)
        Me.ghvgjh.Margin = New System.Windows.Forms.Padding(4)
        Me.ghvgjh.Name = "ghvgjh"
        Me.ghvgjh.Size = New System.Drawing.Size(132, 22)
        Me.ghvgjh.TabIndex = 466
        Me.ghvgjh.Text = ""
        Me.ghvgjh.Visible = False
        '
        'ghjgbhj
        '
        Me.ghjgbhj.WorkerReportsProgress = True
        Me.ghjgbhj.WorkerSupportsCancellation = True
        '
        'otuyyoug
        '
        Me.otuyyoug.AutoSize = True
        Me.otuyyoug.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.otuyyoug.ForeColor = System.Drawing.Color.White
        Me.otuyyoug.Location = New System.Drawing.Point(475, 137)
        Me.otuyyoug.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.otuyyoug.Name = "otuyyoug"
        Me.otuyyoug.Size = New System.Drawing.Size(125, 25)
        Me.otuyyoug.TabIndex = 468
        Me.otuyyoug.Text = ""
        Me.otuyyoug.Visible = False
        '
        'khgfkfhfjyin
        '
        Me.khgfkfhfjyin.DropDownHeight = 500
        Me.khgfkfhfjyin.DropDownWidth = 100
        Me.khgfkfhfjyin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.khgfkfhfjyin.FormattingEnabled = True
        Me.khgfkfhfjyin.IntegralHeight = False
        Me.khgfkfhfjyin.ItemHeight = 25
        Me.khgfkfhfjyin.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.khgfkfhfjyin.Location = New System.Drawing.Point(595, 130)
        Me.khgfkfhfjyin.Margin = New System.Windows.Forms.Padding(4)
        Me.khgfkfhfjyin.Name = "khgfkfhfjyin"
        Me.khgfkfhfjyin.Size = New System.Drawing.Size(85, 33)
        Me.khgfkfhfjyin.TabIndex = 467
        Me.khgfkfhfjyin.Text = "1"
        Me.khgfkfhfjyin.Visible = False
        '
        'cvjgvhjh
        '
        Me.cvjgvhjh.Location = New System.Drawing.Point(573, 185)
        Me.cvjgvhjh.Margin = New System.Windows.Forms.Padding(4)
        Me.cvjgvhjh.Name = "cvjgvhjh"
        Me.cvjgvhjh.Size = New System.Drawing.Size(132, 22)
        Me.cvjgvhjh.TabIndex = 469
        Me.cvjgvhjh.Text = ""
        Me.cvjgvhjh.Visible = False
        '
        'cbuhbvjbcj
        '
        Me.cbuhbvjbcj.Location = New System.Drawing.Point(508, 59)
        Me.cbuhbvjbcj.Margin = New System.Windows.Forms.Padding(4)
        Me.cbuhbvjbcj.Name = "cbuhbvjbcj"
        Me.cbuhbvjbcj.Size = New System.Drawing.Size(157, 22)
        Me.cbuhbvjbcj.TabIndex = 470
        Me.cbuhbvjbcj.Visible = False
        '
        'jvhjbvhv
        '
        Me.jvhjbvhv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jvhjbvhv.Location = New System.Drawing.Point(479, 169)
        Me.jvhjbvhv.Margin = New System.Windows.Forms.Padding(4)
        Me.jvhjbvhv.MaxLength = 20
        Me.jvhjbvhv.Name = "jvhjbvhv"
        Me.jvhjbvhv.Size = New System.Drawing.Size(304, 30)
        Me.jvhjbvhv.TabIndex = 471
        Me.jvhjbvhv.Text = "0"
        Me.jvhjbvhv.Visible = False
        '
        'nvhjvhvhvj
        '
        Me.nvhjvhvhvj.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nvhjvhvhvj.Location = New System.Drawing.Point(481, 201)
        Me.nvhjvhvhvj.Margin = New System.Windows.Forms.Padding(4)
        Me.nvhjvhvhvj.MaxLength = 20
        Me.nvhjvhvhvj.Name = "nvhjvhvhvj"
        Me.nvhjvhvhvj.Size = New System.Drawing.Size(304, 30)
        Me.nvhjvhvhvj.TabIndex = 472
        Me.nvhjvhvhvj.Text = ""
        Me.nvhjvhvhvj.Visible = False
        '
        'tfyugyu
        '
        Me.tfyugyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tfyugyu.Location = New System.Drawing.Point(537, 94)
        Me.tfyugyu.Margin = New System.Windows.Forms.Padding(4)
        Me.tfyugyu.MaxLength = 20
        Me.tfyugyu.Name = "tfyugyu"
        Me.tfyugyu.Size = New System.Drawing.Size(239, 30)
        Me.tfyugyu.TabIndex = 473
        Me.tfyugyu.Visible = False
        '
        'upjgtyu
        '
        Me.upjgtyu.AutoSize = True
        Me.upjgtyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.upjgtyu.ForeColor = System.Drawing.Color.White
        Me.upjgtyu.Location = New System.Drawing.Point(475, 96)
        Me.upjgtyu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.upjgtyu.Name = "upjgtyu"
        Me.upjgtyu.Size = New System.Drawing.Size(60, 25)
        Me.upjgtyu.TabIndex = 474
        Me.upjgtyu.Text = ""
        Me.upjgtyu.Visible = False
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
        'vgjyoygo
        '
        Me.vgjyoygo.Location = New System.Drawing.Point(1036, 194)
        Me.vgjyoygo.Margin = New System.Windows.Forms.Padding(4)
        Me.vgjyoygo.Name = "vgjyoygo"
        Me.vgjyoygo.Size = New System.Drawing.Size(100, 28)
        Me.vgjyoygo.TabIndex = 476
        Me.vgjyoygo.Text = ""
        Me.vgjyoygo.UseVisualStyleBackColor = True
        Me.vgjyoygo.Visible = False
        '
        'tgjhjguip
        '
        Me.tgjhjguip.Location = New System.Drawing.Point(880, 208)
        Me.tgjhjguip.Margin = New System.Windows.Forms.Padding(4)
        Me.tgjhjguip.Name = "tgjhjguip"
        Me.tgjhjguip.Size = New System.Drawing.Size(132, 22)
        Me.tgjhjguip.TabIndex = 476
        Me.tgjhjguip.Text = ""
        Me.tgjhjguip.Visible = False
        Me.tgjhjguip.WordWrap = False
        '
        'gnyguojfg
        '
        Me.gnyguojfg.Location = New System.Drawing.Point(880, 177)
        Me.gnyguojfg.Margin = New System.Windows.Forms.Padding(4)
        Me.gnyguojfg.Name = "gnyguojfg"
        Me.gnyguojfg.Size = New System.Drawing.Size(132, 22)
        Me.gnyguojfg.TabIndex = 477
        Me.gnyguojfg.Text = ""
        Me.gnyguojfg.Visible = False
        '
        'tfytoygo
        '
        Me.tfytoygo.Location = New System.Drawing.Point(93, 5)
        Me.tfytoygo.Margin = New System.Windows.Forms.Padding(4)
        Me.tfytoygo.Name = "tfytoygo"
        Me.tfytoygo.Size = New System.Drawing.Size(132, 22)
        Me.tfytoygo.TabIndex = 478
        Me.tfytoygo.Text = "00"
        Me.tfytoygo.Visible = False
        '
        'btxtr
        '
        Me.btxtr.Location = New System.Drawing.Point(111, 27)
        Me.btxtr.Margin = New System.Windows.Forms.Padding(4)
        Me.btxtr.Name = "btxtr"
        Me.btxtr.Size = New System.Drawing.Size(132, 22)
        Me.btxtr.TabIndex = 479
        Me.btxtr.Text = ""
        Me.btxtr.Visible = False
        '
        'rftyuvbguui
        '
        Me.rftyuvbguui.Location = New System.Drawing.Point(16, 26)
        Me.rftyuvbguui.Margin = New System.Windows.Forms.Padding(4)
        Me.rftyuvbguui.Name = "rftyuvbguui"
        Me.rftyuvbguui.Size = New System.Drawing.Size(132, 22)
        Me.rftyuvbguui.TabIndex = 481
        Me.rftyuvbguui.Text = ""
        Me.rftyuvbguui.Visible = False
        '
        'ftyuvguvhjo
        '
        Me.ftyuvguvhjo.Location = New System.Drawing.Point(13, -1)
        Me.ftyuvguvhjo.Margin = New System.Windows.Forms.Padding(4)
        Me.ftyuvguvhjo.Name = "ftyuvguvhjo"
        Me.ftyuvguvhjo.Size = New System.Drawing.Size(132, 22)
        Me.ftyuvguvhjo.TabIndex = 480
        Me.ftyuvguvhjo.Text = ""
        Me.ftyuvguvhjo.Visible = False
        '
        'ktfglbyity
        '
        Me.ktfglbyity.Location = New System.Drawing.Point(252, 32)
        Me.ktfglbyity.Margin = New System.Windows.Forms.Padding(4)
        Me.ktfglbyity.Name = "ktfglbyity"
        Me.ktfglbyity.Size = New System.Drawing.Size(132, 22)
        Me.ktfglbyity.TabIndex = 483
        Me.ktfglbyity.Text = ""
        Me.ktfglbyity.Visible = False
        '
        'besduf
        '
        Me.besduf.Location = New System.Drawing.Point(252, 5)
        Me.besduf.Margin = New System.Windows.Forms.Padding(4)
        Me.besduf.Name = "besduf"
        Me.besduf.Size = New System.Drawing.Size(132, 22)
        Me.besduf.TabIndex = 482
        Me.besduf.Text = "00"
        Me.besduf.Visible = False
        '
        'fhcddezfd
        '
        Me.fhcddezfd.Location = New System.Drawing.Point(491, 26)
        Me.fhcddezfd.Margin = New System.Windows.Forms.Padding(4)
        Me.fhcddezfd.Name = "fhcddezfd"
        Me.fhcddezfd.Size = New System.Drawing.Size(132, 22)
        Me.fhcddezfd.TabIndex = 485
        Me.fhcddezfd.Text = ""
        Me.fhcddezfd.Visible = False
        '
        'kjbrfeise
        '
        Me.kjbrfeise.Location = New System.Drawing.Point(491, -1)
        Me.kjbrfeise.Margin = New System.Windows.Forms.Padding(4)
        Me.kjbrfeise.Name = "kjbrfeise"
        Me.kjbrfeise.Size = New System.Drawing.Size(132, 22)
        Me.kjbrfeise.TabIndex = 484
        Me.kjbrfeise.Text = "00"
        Me.kjbrfeise.Visible = False
        '
        'kabseur
        '
        Me.kabseur.Location = New System.Drawing.Point(155, 57)
        Me.kabseur.Margin = New System.Windows.Forms.Padding(4)
        Me.kabseur.Name = "kabseur"
        Me.kabseur.Size = New System.Drawing.Size(243, 22)
        Me.kabseur.TabIndex = 477
        Me.kabseur.Visible = False
        '
        'dhruif
        '
        Me.dhruif.Location = New System.Drawing.Point(13, 57)
        Me.dhruif.Margin = New System.Windows.Forms.Padding(4)
        Me.dhruif.Name = "dhruif"
        Me.dhruif.Size = New System.Drawing.Size(132, 22)
        Me.dhruif.TabIndex = 470
        Me.dhruif.Text = ""
        Me.dhruif.Visible = False
        '
        'ldfhgyr
        '
        Me.ldfhgyr.Location = New System.Drawing.Point(735, 5)
        Me.ldfhgyr.Margin = New System.Windows.Forms.Padding(4)
        Me.ldfhgyr.Name = "ldfhgyr"
        Me.ldfhgyr.Size = New System.Drawing.Size(185, 22)
        Me.ldfhgyr.TabIndex = 486
        Me.ldfhgyr.Text = ""
        Me.ldfhgyr.Visible = False
        '
        'txaxxu
        '
        Me.txaxxu.Location = New System.Drawing.Point(735, 37)
        Me.txaxxu.Margin = New System.Windows.Forms.Padding(4)
        Me.txaxxu.Name = "txaxxu"
        Me.txaxxu.Size = New System.Drawing.Size(185, 22)
        Me.txaxxu.TabIndex = 487
        Me.txaxxu.Text = ""
        Me.txaxxu.Visible = False
        '
        'mbfilnkjniue
        '
        Me.mbfilnkjniue.Location = New System.Drawing.Point(929, 5)
        Me.mbfilnkjniue.Margin = New System.Windows.Forms.Padding(4)
        Me.mbfilnkjniue.Name = "mbfilnkjniue"
        Me.mbfilnkjniue.Size = New System.Drawing.Size(185, 22)
        Me.mbfilnkjniue.TabIndex = 488
        Me.mbfilnkjniue.Text = ""
        Me.mbfilnkjniue.Visible = False
        '
        'tfytbuguk
        '
        Me.tfytbuguk.Location = New System.Drawing.Point(929, 37)
        Me.tfytbuguk.Margin = New System.Windows.Forms.Padding(4)
        Me.tfytbuguk.Name = "tfytbuguk"
        Me.tfytbuguk.Size = New System.Drawing.Size(185, 22)
        Me.tfytbuguk.TabIndex = 489
        Me.tfytbuguk.Text = ""
        Me.tfytbuguk.Visible = False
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
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.ComboBox2.Location = New System.Drawing.Point(593, 130)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(284, 32)
        Me.ComboBox2.TabIndex = 495
        Me.ComboBox2.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(483, 134)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 25)
        Me.Label9.TabIndex = 496
        Me.Label9.Text = ""
        Me.Label9.Visible = False
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(711, 134)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(132, 22)
        Me.TextBox23.TabIndex = 497
        Me.TextBox23.Visible = False
        '
        'ttrusiri
        '
        Me.ttrusiri.WorkerReportsProgress = True
        Me.ttrusiri.WorkerSupportsCancellation = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.GreenYellow
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.utidydi)
        Me.Panel2.Controls.Add(Me.tydud)
        Me.Panel2.Controls.Add(Me.fwego)
        Me.Panel2.Controls.Add(Me.eqreea)
        Me.Panel2.Controls.Add(Me.grrgga)
        Me.Panel2.Controls.Add(Me.qeqerq)
        Me.Panel2.Controls.Add(Me.ipinu)
        Me.Panel2.Controls.Add(Me.hjcyfyc)
        Me.Panel2.Controls.Add(Me.yigvu)
        Me.Panel2.Controls.Add(Me.gydguy)
        Me.Panel2.Location = New System.Drawing.Point(505, 271)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel2.Size = New System.Drawing.Size(451, 232)
        Me.Panel2.TabIndex = 499
        Me.Panel2.Visible = False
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
        Me.grrgga.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.vdseraf, Me.ewew, Me.gdgtd, Me.etyutej, Me.riertw, Me.sdesr})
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
        'gdgtd
        '
        Me.gdgtd.Text = "TRXxxIN"
        Me.gdgtd.Width = 130
        '
        'etyutej
        '
        Me.etyutej.Text = "REJECTCD"
        Me.etyutej.Width = 111
        '
        'riertw
        '
        Me.riertw.Text = "STATUS"
        Me.riertw.Width = 144
        '
        'sdesr
        '
        Me.sdesr.Text = ""
        '
        'qeqerq
        '
        Me.qeqerq.AutoSize = True
        Me.qeqerq.BackColor = System.Drawing.Color.Transparent
        Me.qeqerq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qeqerq.ForeColor = System.Drawing.Color.Black
        Me.qeqerq.Location = New System.Drawing.Point(55, 198)
        Me.qeqerq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.qeqerq.Name = "qeqerq"
        Me.qeqerq.Size = New System.Drawing.Size(345, 20)
        Me.qeqerq.TabIndex = 178
        Me.qeqerq.Text = "Loading Data.....Pls close this message box"
        '
        'ipinu
        '
        Me.ipinu.Location = New System.Drawing.Point(-1, 238)
        Me.ipinu.Margin = New System.Windows.Forms.Padding(4)
        Me.ipinu.Name = "ipinu"
        Me.ipinu.Size = New System.Drawing.Size(600, 31)
        Me.ipinu.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ipinu.TabIndex = 175
        Me.ipinu.Visible = False
        '
        'hjcyfyc
        '
        Me.hjcyfyc.AutoSize = True
        Me.hjcyfyc.BackColor = System.Drawing.Color.Black
        Me.hjcyfyc.ForeColor = System.Drawing.Color.White
        Me.hjcyfyc.Location = New System.Drawing.Point(408, 238)
        Me.hjcyfyc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.hjcyfyc.Name = "hjcyfyc"
        Me.hjcyfyc.Size = New System.Drawing.Size(51, 17)
        Me.hjcyfyc.TabIndex = 184
        Me.hjcyfyc.Text = "Copy"
        Me.hjcyfyc.Visible = False
        '
        'yigvu
        '
        Me.yigvu.BackgroundImage = CType(resources.GetObject("yigvu.BackgroundImage"), System.Drawing.Image)
        Me.yigvu.Location = New System.Drawing.Point(8, 7)
        Me.yigvu.Margin = New System.Windows.Forms.Padding(4)
        Me.yigvu.Name = "yigvu"
        Me.yigvu.Size = New System.Drawing.Size(423, 187)
        Me.yigvu.TabIndex = 189
        Me.yigvu.TabStop = False
        Me.yigvu.Visible = False
        '
        'gydguy
        '
        Me.gydguy.BackColor = System.Drawing.Color.White
        Me.gydguy.CheckBoxes = True
        Me.gydguy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.auidu, Me.fdfjhf, Me.iotuuyp, Me.nmfghngg, Me.iyiuyyhd, Me.jhvjbhv})
        Me.gydguy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gydguy.ForeColor = System.Drawing.Color.Black
        Me.gydguy.FullRowSelect = True
        Me.gydguy.GridLines = True
        Me.gydguy.HideSelection = False
        Me.gydguy.Location = New System.Drawing.Point(-316, 183)
        Me.gydguy.Margin = New System.Windows.Forms.Padding(4)
        Me.gydguy.Name = "gydguy"
        Me.gydguy.Size = New System.Drawing.Size(785, 168)
        Me.gydguy.TabIndex = 482
        Me.gydguy.UseCompatibleStateImageBehavior = False
        Me.gydguy.View = System.Windows.Forms.View.Details
        Me.gydguy.Visible = False
        '
        'auidu
        '
        Me.auidu.Text = "No"
        Me.auidu.Width = 10
        '
        'fdfjhf
        '
        Me.fdfjhf.Text = "SESSION"
        Me.fdfjhf.Width = 103
        '
        'iotuuyp
        '
        Me.iotuuyp.Text = "USER NAME"
        Me.iotuuyp.Width = 200
        '
        'nmfghngg
        '
        Me.nmfghngg.Text = "BRANCH NAME"
        '
        'iyiuyyhd
        '
        Me.iyiuyyhd.Text = "BRN"
        '
        'jhvjbhv
        '
        Me.jhvjbhv.Text = "LOG IN DATE/TIME"
        '
        'djhg
        '
        Me.djhg.BackColor = System.Drawing.Color.Lime
        Me.djhg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.djhg.Controls.Add(Me.Button8)
        Me.djhg.Controls.Add(Me.tuytfgtjyf)
        Me.djhg.Controls.Add(Me.vjghjfyujy)
        Me.djhg.Controls.Add(Me.cfgysf)
        Me.djhg.Location = New System.Drawing.Point(995, 215)
        Me.djhg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.djhg.Name = "djhg"
        Me.djhg.Size = New System.Drawing.Size(31, 49)
        Me.djhg.TabIndex = 500
        '
        'tuytfgtjyf
        '
        Me.tuytfgtjyf.BackColor = System.Drawing.Color.Red
        Me.tuytfgtjyf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuytfgtjyf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tuytfgtjyf.ForeColor = System.Drawing.Color.White
        Me.tuytfgtjyf.Location = New System.Drawing.Point(219, 2)
        Me.tuytfgtjyf.Margin = New System.Windows.Forms.Padding(4)
        Me.tuytfgtjyf.Name = "tuytfgtjyf"
        Me.tuytfgtjyf.Size = New System.Drawing.Size(27, 46)
        Me.tuytfgtjyf.TabIndex = 501
        Me.tuytfgtjyf.Text = "<"
        Me.tuytfgtjyf.UseVisualStyleBackColor = False
        '
        'vjghjfyujy
        '
        Me.vjghjfyujy.BackColor = System.Drawing.Color.OrangeRed
        Me.vjghjfyujy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vjghjfyujy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vjghjfyujy.ForeColor = System.Drawing.Color.White
        Me.vjghjfyujy.Location = New System.Drawing.Point(1, 1)
        Me.vjghjfyujy.Margin = New System.Windows.Forms.Padding(4)
        Me.vjghjfyujy.Name = "vjghjfyujy"
        Me.vjghjfyujy.Size = New System.Drawing.Size(28, 43)
        Me.vjghjfyujy.TabIndex = 465
        Me.vjghjfyujy.Text = ">"
        Me.vjghjfyujy.UseVisualStyleBackColor = False
        '
        'cfgysf
        '
        Me.cfgysf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfgysf.Location = New System.Drawing.Point(8, 2)
        Me.cfgysf.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cfgysf.Name = "cfgysf"
        Me.cfgysf.Size = New System.Drawing.Size(103, 42)
        Me.cfgysf.TabIndex = 449
        Me.cfgysf.Text = "2"
        Me.cfgysf.UseVisualStyleBackColor = True
        '
        'eqwew
        '
        Me.eqwew.ContainerControl = Me
        '
        'fdjhcfg
        '
        Me.fdjhcfg.Location = New System.Drawing.Point(653, 25)
        Me.fdjhcfg.Name = "fdjhcfg"
        Me.fdjhcfg.Size = New System.Drawing.Size(75, 23)
        Me.fdjhcfg.TabIndex = 501
        Me.fdjhcfg.Text = "Button1"
        Me.fdjhcfg.UseVisualStyleBackColor = True
        Me.fdjhcfg.Visible = False
        '
        'iuyfuytibiu
        '
        Me.iuyfuytibiu.Location = New System.Drawing.Point(882, 86)
        Me.iuyfuytibiu.Name = "iuyfuytibiu"
        Me.iuyfuytibiu.Size = New System.Drawing.Size(100, 22)
        Me.iuyfuytibiu.TabIndex = 502
        Me.iuyfuytibiu.Visible = False
        '
        'ghfhgyfh
        '
        Me.ghfhgyfh.Location = New System.Drawing.Point(1119, 170)
        Me.ghfhgyfh.Name = "ghfhgyfh"
        Me.ghfhgyfh.Size = New System.Drawing.Size(75, 23)
        Me.ghfhgyfh.TabIndex = 503
        Me.ghfhgyfh.Text = "Button2"
        Me.ghfhgyfh.UseVisualStyleBackColor = True
        Me.ghfhgyfh.Visible = False
        '
        'ytfutyu
        '
        Me.ytfutyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ytfutyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ytfutyu.FormattingEnabled = True
        Me.ytfutyu.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ytfutyu.Location = New System.Drawing.Point(577, 129)
        Me.ytfutyu.Margin = New System.Windows.Forms.Padding(4)
        Me.ytfutyu.Name = "ytfutyu"
        Me.ytfutyu.Size = New System.Drawing.Size(284, 32)
        Me.ytfutyu.TabIndex = 509
        Me.ytfutyu.Visible = False
        '
        'ytuyg
        '
        Me.ytuyg.AutoSize = True
        Me.ytuyg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ytuyg.ForeColor = System.Drawing.Color.White
        Me.ytuyg.Location = New System.Drawing.Point(478, 132)
        Me.ytuyg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ytuyg.Name = "ytuyg"
        Me.ytuyg.Size = New System.Drawing.Size(99, 25)
        Me.ytuyg.TabIndex = 508
        Me.ytuyg.Text = "MONTH: "
        Me.ytuyg.Visible = False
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
        Me.Controls.Add(Me.ytfutyu)
        Me.Controls.Add(Me.ytuyg)
        Me.Controls.Add(Me.ghfhgyfh)
        Me.Controls.Add(Me.iuyfuytibiu)
        Me.Controls.Add(Me.fdjhcfg)
        Me.Controls.Add(Me.djhg)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.bfuygkjh)
        Me.Controls.Add(Me.twfiuyfgku)
        Me.Controls.Add(Me.tfytbuguk)
        Me.Controls.Add(Me.mbfilnkjniue)
        Me.Controls.Add(Me.txaxxu)
        Me.Controls.Add(Me.ldfhgyr)
        Me.Controls.Add(Me.dhruif)
        Me.Controls.Add(Me.kabseur)
        Me.Controls.Add(Me.fhcddezfd)
        Me.Controls.Add(Me.kjbrfeise)
        Me.Controls.Add(Me.ktfglbyity)
        Me.Controls.Add(Me.besduf)
        Me.Controls.Add(Me.rftyuvbguui)
        Me.Controls.Add(Me.ftyuvguvhjo)
        Me.Controls.Add(Me.btxtr)
        Me.Controls.Add(Me.tfytoygo)
        Me.Controls.Add(Me.vgjyoygo)
        Me.Controls.Add(Me.gnyguojfg)
        Me.Controls.Add(Me.tgjhjguip)
        Me.Controls.Add(Me.rtoy)
        Me.Controls.Add(Me.upjgtyu)
        Me.Controls.Add(Me.tfyugyu)
        Me.Controls.Add(Me.nvhjvhvhvj)
        Me.Controls.Add(Me.jvhjbvhv)
        Me.Controls.Add(Me.cbuhbvjbcj)
        Me.Controls.Add(Me.cvjgvhjh)
        Me.Controls.Add(Me.otuyyoug)
        Me.Controls.Add(Me.khgfkfhfjyin)
        Me.Controls.Add(Me.ghvgjh)
        Me.Controls.Add(Me.vvhfvhgv)
        Me.Controls.Add(Me.hjbvhvh)
        Me.Controls.Add(Me.mnhgvhvm)
        Me.Controls.Add(Me.mhgcfghcg)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.guhjgfhg)
        Me.Controls.Add(Me.uygfgzlk)
        Me.Controls.Add(Me.iuyfugny)
        Me.Controls.Add(Me.glfgjgvj)
        Me.Controls.Add(Me.vhdufuys)
        Me.Controls.Add(Me.giygyyfg)
        Me.Controls.Add(Me.ggghjfgy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frmtrx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransActions"
        Me.guhjgfhg.ResumeLayout(False)
        Me.rdgrdgr.ResumeLayout(False)
        Me.rdgrdgr.PerformLayout()
        Me.mvbvhvj.ResumeLayout(False)
        Me.ewruygy.ResumeLayout(False)
        Me.ewruygy.PerformLayout()
        Me.ctxDel.ResumeLayout(False)
        Me.yfjgvikgh.ResumeLayout(False)
        Me.yfjgvikgh.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.eqreea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yigvu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.djhg.ResumeLayout(False)
        CType(Me.eqwew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmtrx1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrx1))
        Me.fey = New System.Windows.Forms.Label
        Me.fez = New System.Windows.Forms.TextBox
        Me.ffa = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ffc = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.fff = New System.Windows.Forms.TabPage
        Me.fhb = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.fhd = New System.Windows.Forms.TextBox
        Me.fhg = New System.Windows.Forms.TextBox
        Me.fhk = New System.Windows.Forms.TextBox
        Me.fig = New System.Windows.Forms.TextBox
        Me.fik = New System.Windows.Forms.TextBox
        Me.fiz = New System.Windows.Forms.TextBox
        Me.fja = New System.Windows.Forms.TextBox
        Me.fjb = New System.Windows.Forms.TextBox
        Me.fjc = New System.Windows.Forms.TextBox
        Me.cmdtopup = New System.Windows.Forms.Button
        Me.fjd = New System.Windows.Forms.TextBox
        Me.txtempname = New System.Windows.Forms.TextBox
        Me.fjl = New System.Windows.Forms.TextBox
        Me.fjm = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.TextBox
        Me.flv = New System.Windows.Forms.TextBox
        Me.flw = New System.Windows.Forms.TextBox
        Me.fly = New System.Windows.Forms.TextBox
        Me.txtdeposit = New System.Windows.Forms.TextBox
        Me.fmg = New System.Windows.Forms.TextBox
        Me.txtvan = New System.Windows.Forms.Button
        Me.fmh = New System.Windows.Forms.TextBox
        Me.fmi = New System.Windows.Forms.TextBox
        Me.fmm = New System.Windows.Forms.TextBox
        Me.fmn = New System.Windows.Forms.TextBox
        Me.fmo = New System.Windows.Forms.TextBox
        Me.txtcheck = New System.Windows.Forms.TextBox
        Me.Button32 = New System.Windows.Forms.Button
        Me.txtmastercard = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtta = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.fmu = New System.Windows.Forms.TextBox
        Me.fmw = New System.Windows.Forms.TextBox
        Me.fmx = New System.Windows.Forms.TextBox
        Me.fmz = New System.Windows.Forms.TextBox
        Me.fna = New System.Windows.Forms.TextBox
        Me.fnb = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.fnc = New System.Windows.Forms.TextBox
        Me.fnd = New System.Windows.Forms.TextBox
        Me.fne = New System.Windows.Forms.TextBox
        Me.fng = New System.Windows.Forms.TextBox
        Me.fnh = New System.Windows.Forms.TextBox
        Me.fni = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.fnr = New System.Windows.Forms.TextBox
        Me.fns = New System.Windows.Forms.TextBox
        Me.fnt = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.fnx = New System.Windows.Forms.TextBox
        Me.foa = New System.Windows.Forms.TextBox
        Me.fhl = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.cmsitems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtuternorecs = New System.Windows.Forms.TextBox
        Me.fjv = New System.Windows.Forms.ListView
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtpclose = New System.Windows.Forms.Button
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.chkSaveColumn = New System.Windows.Forms.Button
        Me.txttotalc = New System.Windows.Forms.Button
        Me.txttotaltcash = New System.Windows.Forms.Button
        Me.txttotalv = New System.Windows.Forms.Button
        Me.txttotaltcashp = New System.Windows.Forms.Button
        Me.txttotalm = New System.Windows.Forms.Button
        Me.txttotalchng = New System.Windows.Forms.Label
        Me.txttotalpd = New System.Windows.Forms.TextBox
        Me.txttotalg = New System.Windows.Forms.TextBox
        Me.txttotald = New System.Windows.Forms.Label
        Me.txttotalchk = New System.Windows.Forms.Button
        Me.txttotalngtx = New System.Windows.Forms.Label
        Me.ffm = New System.Windows.Forms.Label
        Me.txttotalmastercharge = New System.Windows.Forms.Button
        Me.txttotalamex = New System.Windows.Forms.Button
        Me.txttotalucm = New System.Windows.Forms.Button
        Me.ffq = New System.Windows.Forms.Label
        Me.ffr = New System.Windows.Forms.Label
        Me.ffs = New System.Windows.Forms.Button
        Me.fft = New System.Windows.Forms.Button
        Me.txtucamexn = New System.Windows.Forms.Label
        Me.txtucashp = New System.Windows.Forms.Label
        Me.ffw = New System.Windows.Forms.TabPage
        Me.txtucheckp = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.TextBox
        Me.txtsplitdt = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.ListView7 = New System.Windows.Forms.ListView
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader
        Me.cmscheck = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ListView8 = New System.Windows.Forms.ListView
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader109 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader110 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader111 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader112 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader113 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader114 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader115 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader116 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader117 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader118 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader119 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader120 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader121 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader122 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader123 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader124 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader125 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader126 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader127 = New System.Windows.Forms.ColumnHeader
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.ffx = New System.Windows.Forms.Button
        Me.ffy = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.fga = New System.Windows.Forms.Button
        Me.fgb = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.fgd = New System.Windows.Forms.DateTimePicker
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button14 = New System.Windows.Forms.Button
        Me.txtpaynouternor = New System.Windows.Forms.TextBox
        Me.txtpayingouterno = New System.Windows.Forms.TextBox
        Me.txtpayingt = New System.Windows.Forms.TextBox
        Me.txtpayingnotxt = New System.Windows.Forms.TextBox
        Me.txtpayingno = New System.Windows.Forms.TextBox
        Me.fgo = New System.Windows.Forms.Button
        Me.fgp = New System.Windows.Forms.Button
        Me.frn = New System.Windows.Forms.ListView
        Me.ColumnHeader128 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader129 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader130 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader131 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader132 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader133 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader134 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader135 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader136 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader137 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader138 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader139 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader140 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader141 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader142 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader143 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader144 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader145 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader146 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader147 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader148 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader149 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader150 = New System.Windows.Forms.ColumnHeader
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.panvwtrx = New System.Windows.Forms.Panel
        Me.Button35 = New System.Windows.Forms.Button
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.fgf = New System.Windows.Forms.Button
        Me.fgg = New System.Windows.Forms.Label
        Me.fgh = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.cmdshow = New System.Windows.Forms.Button
        Me.fgq = New System.Windows.Forms.TextBox
        Me.fgy = New System.ComponentModel.BackgroundWorker
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker
        Me.Button31 = New System.Windows.Forms.Button
        Me.chkautomodepay = New System.Windows.Forms.CheckBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.fsd = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker
        Me.flr = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.fls = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.flz = New System.Windows.Forms.TextBox
        Me.fmb = New System.Windows.Forms.TextBox
        Me.fmd = New System.Windows.Forms.TextBox
        Me.fmc = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label70 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.TextBox
        Me.fgr = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.fgt = New System.Windows.Forms.TextBox
        Me.fgu = New System.Windows.Forms.TextBox
        Me.fgv = New System.Windows.Forms.TextBox
        Me.fgw = New System.Windows.Forms.TextBox
        Me.fgx = New System.Windows.Forms.TextBox
        Me.fgz = New System.Windows.Forms.TextBox
        Me.fha = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.fnl = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fnz = New System.Windows.Forms.ComboBox
        Me.fny = New System.Windows.Forms.Label
        Me.txragno = New System.Windows.Forms.TextBox
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker
        Me.fpp = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ListView12 = New System.Windows.Forms.ListView
        Me.ColumnHeader183 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader184 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader185 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader186 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader187 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader188 = New System.Windows.Forms.ColumnHeader
        Me.Label54 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.fqd = New System.Windows.Forms.Label
        Me.fqe = New System.Windows.Forms.PictureBox
        Me.fqf = New System.Windows.Forms.ListView
        Me.ColumnHeader189 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader190 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader191 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader192 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader193 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader194 = New System.Windows.Forms.ColumnHeader
        Me.PanCbalan = New System.Windows.Forms.Panel
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.fsq = New System.Windows.Forms.Label
        Me.fsp = New System.Windows.Forms.ComboBox
        Me.fsr = New System.Drawing.Printing.PrintDocument
        Me.fss = New System.Drawing.Printing.PrintDocument
        Me.fst = New System.Drawing.Printing.PrintDocument
        Me.fsu = New System.Drawing.Printing.PrintDocument
        Me.fsv = New System.Drawing.Printing.PrintDocument
        Me.fsw = New System.Drawing.Printing.PrintDocument
        Me.fsx = New System.Drawing.Printing.PrintDocument
        Me.fsy = New System.Drawing.Printing.PrintDocument
        Me.fsz = New System.Drawing.Printing.PrintDocument
        Me.fta = New System.Drawing.Printing.PrintDocument
        Me.ftb = New System.Drawing.Printing.PrintDocument
        Me.ftc = New System.Drawing.Printing.PrintDocument
        Me.ftd = New System.Drawing.Printing.PrintDocument
        Me.fte = New System.Drawing.Printing.PrintDocument
        Me.ftf = New System.Drawing.Printing.PrintDocument
        Me.ftg = New System.Drawing.Printing.PrintDocument
        Me.fth = New System.Drawing.Printing.PrintDocument
        Me.fti = New System.Drawing.Printing.PrintDocument
        Me.ftj = New System.Drawing.Printing.PrintDocument
        Me.ftk = New System.Drawing.Printing.PrintDocument
        Me.ftl = New System.Drawing.Printing.PrintDocument
        Me.ftm = New System.Drawing.Printing.PrintDocument
        Me.ftn = New System.Drawing.Printing.PrintDocument
        Me.fto = New System.Drawing.Printing.PrintDocument
        Me.ftp = New System.Drawing.Printing.PrintDocument
        Me.ftq = New System.Drawing.Printing.PrintDocument
        Me.ftr = New System.Drawing.Printing.PrintDocument
        Me.fts = New System.Drawing.Printing.PrintDocument
        Me.ftt = New System.Drawing.Printing.PrintDocument
        Me.ftu = New System.Drawing.Printing.PrintDocument
        Me.ftv = New System.Drawing.Printing.PrintDocument
        Me.ftw = New System.Drawing.Printing.PrintDocument
        Me.ftx = New System.Drawing.Printing.PrintDocument
        Me.fty = New System.Drawing.Printing.PrintDocument
        Me.ftz = New System.Drawing.Printing.PrintDocument
        Me.fua = New System.Drawing.Printing.PrintDocument
        Me.fub = New System.Drawing.Printing.PrintDocument
        Me.TabControl1.SuspendLayout()
        Me.fff.SuspendLayout()
        Me.cmsitems.SuspendLayout()
        Me.ffw.SuspendLayout()
        Me.cmscheck.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.panvwtrx.SuspendLayout()
        Me.fpp.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fqe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCbalan.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.fey.AutoSize = True
        Me.fey.BackColor = System.Drawing.Color.Green
        Me.fey.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fey.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fey.ForeColor = System.Drawing.Color.White
        Me.fey.Location = New System.Drawing.Point(17, 130)
        Me.fey.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fey.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fey.Size = New System.Drawing.Size(141, 27)
        Me.fey.TabIndex = 414
        Me.fey.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtfind
        '
        Me.fez.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fez.Location = New System.Drawing.Point(168, 170)
        Me.fez.Margin = New System.Windows.Forms.Padding(4)
        Me.fez.MaxLength = 20
        Me.fez.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fez.Size = New System.Drawing.Size(304, 30)
        Me.fez.TabIndex = 413
        '
        'cbomode
        '
        Me.ffa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ffa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ffa.DropDownHeight = 350
        Me.ffa.DropDownWidth = 300
        Me.ffa.Enabled = False
        Me.ffa.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ffa.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffa.FormattingEnabled = True
        Me.ffa.IntegralHeight = False
        Me.ffa.ItemHeight = 25
        Me.ffa.Location = New System.Drawing.Point(169, 128)
        Me.ffa.Margin = New System.Windows.Forms.Padding(4)
        Me.ffa.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffa.Size = New System.Drawing.Size(303, 33)
        Me.ffa.TabIndex = 412
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Green
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(17, 172)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label6.Size = New System.Drawing.Size(139, 27)
        Me.Label6.TabIndex = 411
        Me.Label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'cbosearch
        '
        Me.ffc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ffc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ffc.DropDownHeight = 400
        Me.ffc.DropDownWidth = 240
        Me.ffc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ffc.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffc.FormattingEnabled = True
        Me.ffc.IntegralHeight = False
        Me.ffc.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.ffc.Location = New System.Drawing.Point(168, 85)
        Me.ffc.Margin = New System.Windows.Forms.Padding(4)
        Me.ffc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffc.Size = New System.Drawing.Size(304, 33)
        Me.ffc.TabIndex = 410
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Green
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label5.Size = New System.Drawing.Size(141, 27)
        Me.Label5.TabIndex = 409
        Me.Label5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.fff)
        Me.TabControl1.Controls.Add(Me.ffw)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 265)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1381, 448)
        Me.TabControl1.TabIndex = 450
        '
        'TabPage1
        '
        Me.fff.Controls.Add(Me.fhb)
        Me.fff.Controls.Add(Me.Label39)
        Me.fff.Controls.Add(Me.Label38)
        Me.fff.Controls.Add(Me.fhd)
        Me.fff.Controls.Add(Me.fhg)
        Me.fff.Controls.Add(Me.fhk)
        Me.fff.Controls.Add(Me.fig)
        Me.fff.Controls.Add(Me.fik)
        Me.fff.Controls.Add(Me.fiz)
        Me.fff.Controls.Add(Me.fja)
        Me.fff.Controls.Add(Me.fjb)
        Me.fff.Controls.Add(Me.fjc)
        Me.fff.Controls.Add(Me.cmdtopup)
        Me.fff.Controls.Add(Me.fjd)
        Me.fff.Controls.Add(Me.txtempname)
        Me.fff.Controls.Add(Me.fjl)
        Me.fff.Controls.Add(Me.fjm)
        Me.fff.Controls.Add(Me.Label23)
        Me.fff.Controls.Add(Me.Label3)
        Me.fff.Controls.Add(Me.btnSearch)
        Me.fff.Controls.Add(Me.flv)
        Me.fff.Controls.Add(Me.flw)
        Me.fff.Controls.Add(Me.fly)
        Me.fff.Controls.Add(Me.txtdeposit)
        Me.fff.Controls.Add(Me.fmg)
        Me.fff.Controls.Add(Me.txtvan)
        Me.fff.Controls.Add(Me.fmh)
        Me.fff.Controls.Add(Me.fmi)
        Me.fff.Controls.Add(Me.fmm)
        Me.fff.Controls.Add(Me.fmn)
        Me.fff.Controls.Add(Me.fmo)
        Me.fff.Controls.Add(Me.txtcheck)
        Me.fff.Controls.Add(Me.Button32)
        Me.fff.Controls.Add(Me.txtmastercard)
        Me.fff.Controls.Add(Me.Label44)
        Me.fff.Controls.Add(Me.txtta)
        Me.fff.Controls.Add(Me.TextBox32)
        Me.fff.Controls.Add(Me.TextBox33)
        Me.fff.Controls.Add(Me.TextBox34)
        Me.fff.Controls.Add(Me.fmu)
        Me.fff.Controls.Add(Me.fmw)
        Me.fff.Controls.Add(Me.fmx)
        Me.fff.Controls.Add(Me.fmz)
        Me.fff.Controls.Add(Me.fna)
        Me.fff.Controls.Add(Me.fnb)
        Me.fff.Controls.Add(Me.TextBox41)
        Me.fff.Controls.Add(Me.fnc)
        Me.fff.Controls.Add(Me.fnd)
        Me.fff.Controls.Add(Me.fne)
        Me.fff.Controls.Add(Me.fng)
        Me.fff.Controls.Add(Me.fnh)
        Me.fff.Controls.Add(Me.fni)
        Me.fff.Controls.Add(Me.TextBox48)
        Me.fff.Controls.Add(Me.fnr)
        Me.fff.Controls.Add(Me.fns)
        Me.fff.Controls.Add(Me.fnt)
        Me.fff.Controls.Add(Me.TextBox52)
        Me.fff.Controls.Add(Me.ListView2)
        Me.fff.Controls.Add(Me.TextBox53)
        Me.fff.Controls.Add(Me.TextBox54)
        Me.fff.Controls.Add(Me.fnx)
        Me.fff.Controls.Add(Me.foa)
        Me.fff.Controls.Add(Me.fhl)
        Me.fff.Controls.Add(Me.Label36)
        Me.fff.Controls.Add(Me.txtuternorecs)
        Me.fff.Controls.Add(Me.fjv)
        Me.fff.Controls.Add(Me.Label35)
        Me.fff.Controls.Add(Me.txtpclose)
        Me.fff.Controls.Add(Me.TextBox56)
        Me.fff.Controls.Add(Me.Label76)
        Me.fff.Controls.Add(Me.Label34)
        Me.fff.Controls.Add(Me.TextBox57)
        Me.fff.Controls.Add(Me.TextBox58)
        Me.fff.Controls.Add(Me.TextBox59)
        Me.fff.Controls.Add(Me.TextBox60)
        Me.fff.Controls.Add(Me.TextBox61)
        Me.fff.Controls.Add(Me.TextBox62)
        Me.fff.Controls.Add(Me.TextBox63)
        Me.fff.Controls.Add(Me.TextBox64)
        Me.fff.Controls.Add(Me.TextBox65)
        Me.fff.Controls.Add(Me.Button4)
        Me.fff.Controls.Add(Me.chkSaveColumn)
        Me.fff.Controls.Add(Me.txttotalc)
        Me.fff.Controls.Add(Me.txttotaltcash)
        Me.fff.Controls.Add(Me.txttotalv)
        Me.fff.Controls.Add(Me.txttotaltcashp)
        Me.fff.Controls.Add(Me.txttotalm)
        Me.fff.Controls.Add(Me.txttotalchng)
        Me.fff.Controls.Add(Me.txttotalpd)
        Me.fff.Controls.Add(Me.txttotalg)
        Me.fff.Controls.Add(Me.txttotald)
        Me.fff.Controls.Add(Me.txttotalchk)
        Me.fff.Controls.Add(Me.txttotalngtx)
        Me.fff.Controls.Add(Me.ffm)
        Me.fff.Controls.Add(Me.txttotalmastercharge)
        Me.fff.Controls.Add(Me.txttotalamex)
        Me.fff.Controls.Add(Me.txttotalucm)
        Me.fff.Controls.Add(Me.ffq)
        Me.fff.Controls.Add(Me.ffr)
        Me.fff.Controls.Add(Me.ffs)
        Me.fff.Controls.Add(Me.fft)
        Me.fff.Controls.Add(Me.txtucamexn)
        Me.fff.Controls.Add(Me.txtucashp)
        Me.fff.Location = New System.Drawing.Point(4, 25)
        Me.fff.Margin = New System.Windows.Forms.Padding(4)
        Me.fff.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fff.Padding = New System.Windows.Forms.Padding(4)
        Me.fff.Size = New System.Drawing.Size(1373, 419)
        Me.fff.TabIndex = 0
        Me.fff.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fff.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.fhb.AutoSize = True
        Me.fhb.Location = New System.Drawing.Point(146, 390)
        Me.fhb.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhb.Size = New System.Drawing.Size(60, 17)
        Me.fhb.TabIndex = 536
        Me.fhb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhb.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(88, 391)
        Me.Label39.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label39.Size = New System.Drawing.Size(60, 17)
        Me.Label39.TabIndex = 535
        Me.Label39.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label39.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(347, 402)
        Me.Label38.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label38.Size = New System.Drawing.Size(59, 17)
        Me.Label38.TabIndex = 534
        Me.Label38.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label38.Visible = False
        '
        'txtcashrec
        '
        Me.fhd.Location = New System.Drawing.Point(728, 260)
        Me.fhd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhd.Size = New System.Drawing.Size(100, 22)
        Me.fhd.TabIndex = 533
        Me.fhd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhd.Visible = False
        '
        'txtpos
        '
        Me.fhg.Location = New System.Drawing.Point(345, 46)
        Me.fhg.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhg.Size = New System.Drawing.Size(100, 22)
        Me.fhg.TabIndex = 532
        Me.fhg.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhg.Visible = False
        '
        'txtcheckrec
        '
        Me.fhk.Location = New System.Drawing.Point(185, 78)
        Me.fhk.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhk.Size = New System.Drawing.Size(100, 22)
        Me.fhk.TabIndex = 531
        Me.fhk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhk.Visible = False
        '
        'txtamex
        '
        Me.fig.Location = New System.Drawing.Point(345, 203)
        Me.fig.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fig.Size = New System.Drawing.Size(100, 22)
        Me.fig.TabIndex = 530
        Me.fig.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fig.Visible = False
        '
        'txtmasterrec
        '
        Me.fik.Location = New System.Drawing.Point(373, 88)
        Me.fik.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fik.Size = New System.Drawing.Size(100, 22)
        Me.fik.TabIndex = 529
        Me.fik.Visible = False
        '
        'txtnotvisarec
        '
        Me.fiz.Location = New System.Drawing.Point(322, 106)
        Me.fiz.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fiz.Size = New System.Drawing.Size(100, 22)
        Me.fiz.TabIndex = 528
        Me.fiz.Visible = False
        '
        'txtvisarec
        '
        Me.fja.Location = New System.Drawing.Point(173, 162)
        Me.fja.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fja.Size = New System.Drawing.Size(100, 22)
        Me.fja.TabIndex = 527
        Me.fja.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fja.Visible = False
        '
        'txtvanrec
        '
        Me.fjb.Location = New System.Drawing.Point(195, 106)
        Me.fjb.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjb.Size = New System.Drawing.Size(100, 22)
        Me.fjb.TabIndex = 526
        Me.fjb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjb.Visible = False
        '
        'txtchangerec
        '
        Me.fjc.Location = New System.Drawing.Point(173, 134)
        Me.fjc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjc.Size = New System.Drawing.Size(100, 22)
        Me.fjc.TabIndex = 525
        Me.fjc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjc.Visible = False
        '
        'cmdtopup
        '
        Me.cmdtopup.BackColor = System.Drawing.Color.YellowGreen
        Me.cmdtopup.Location = New System.Drawing.Point(13, 386)
        Me.cmdtopup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdtopup.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmdtopup.Size = New System.Drawing.Size(75, 30)
        Me.cmdtopup.TabIndex = 500
        Me.cmdtopup.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmdtopup.UseVisualStyleBackColor = False
        Me.cmdtopup.Visible = False
        '
        'txttotalntx
        '
        Me.fjd.Location = New System.Drawing.Point(1133, 398)
        Me.fjd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.fjd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjd.Size = New System.Drawing.Size(100, 22)
        Me.fjd.TabIndex = 524
        Me.fjd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjd.Visible = False
        '
        'txtempname
        '
        Me.txtempname.Location = New System.Drawing.Point(989, 78)
        Me.txtempname.Margin = New System.Windows.Forms.Padding(4)
        Me.txtempname.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtempname.Size = New System.Drawing.Size(132, 22)
        Me.txtempname.TabIndex = 523
        Me.txtempname.Visible = False
        '
        'txtgratuity
        '
        Me.fjl.Location = New System.Drawing.Point(1193, 81)
        Me.fjl.Margin = New System.Windows.Forms.Padding(4)
        Me.fjl.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjl.Size = New System.Drawing.Size(132, 22)
        Me.fjl.TabIndex = 522
        Me.fjl.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjl.Visible = False
        '
        'txtdepositrec
        '
        Me.fjm.Location = New System.Drawing.Point(1123, 46)
        Me.fjm.Margin = New System.Windows.Forms.Padding(4)
        Me.fjm.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjm.Size = New System.Drawing.Size(132, 22)
        Me.fjm.TabIndex = 521
        Me.fjm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjm.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(639, 201)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label23.Size = New System.Drawing.Size(16, 17)
        Me.Label23.TabIndex = 520
        Me.Label23.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.Label23.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(504, 206)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label3.Size = New System.Drawing.Size(16, 17)
        Me.Label3.TabIndex = 519
        Me.Label3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.Label3.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1123, 68)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.btnSearch.Size = New System.Drawing.Size(132, 22)
        Me.btnSearch.TabIndex = 518
        Me.btnSearch.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.btnSearch.Visible = False
        '
        'txtcashpvis
        '
        Me.flv.Location = New System.Drawing.Point(1015, 302)
        Me.flv.Margin = New System.Windows.Forms.Padding(4)
        Me.flv.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flv.Size = New System.Drawing.Size(132, 22)
        Me.flv.TabIndex = 517
        Me.flv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flv.Visible = False
        '
        'txtcashpmast
        '
        Me.flw.Location = New System.Drawing.Point(185, 199)
        Me.flw.Margin = New System.Windows.Forms.Padding(4)
        Me.flw.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flw.Size = New System.Drawing.Size(132, 22)
        Me.flw.TabIndex = 516
        Me.flw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flw.Visible = False
        Me.flw.WordWrap = False
        '
        'txtcashpamex
        '
        Me.fly.Location = New System.Drawing.Point(13, 190)
        Me.fly.Margin = New System.Windows.Forms.Padding(4)
        Me.fly.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fly.Size = New System.Drawing.Size(132, 22)
        Me.fly.TabIndex = 515
        Me.fly.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fly.Visible = False
        '
        'txtdeposit
        '
        Me.txtdeposit.Location = New System.Drawing.Point(17, 158)
        Me.txtdeposit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdeposit.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdeposit.Size = New System.Drawing.Size(132, 22)
        Me.txtdeposit.TabIndex = 514
        Me.txtdeposit.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdeposit.Visible = False
        '
        'txtchange
        '
        Me.fmg.Location = New System.Drawing.Point(173, 49)
        Me.fmg.Margin = New System.Windows.Forms.Padding(4)
        Me.fmg.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmg.Size = New System.Drawing.Size(132, 22)
        Me.fmg.TabIndex = 513
        Me.fmg.Visible = False
        '
        'txtvan
        '
        Me.txtvan.Location = New System.Drawing.Point(315, 65)
        Me.txtvan.Margin = New System.Windows.Forms.Padding(4)
        Me.txtvan.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvan.Size = New System.Drawing.Size(100, 28)
        Me.txtvan.TabIndex = 512
        Me.txtvan.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvan.UseVisualStyleBackColor = True
        Me.txtvan.Visible = False
        '
        'txtcshp
        '
        Me.fmh.Location = New System.Drawing.Point(1123, 271)
        Me.fmh.Margin = New System.Windows.Forms.Padding(4)
        Me.fmh.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmh.Size = New System.Drawing.Size(132, 22)
        Me.fmh.TabIndex = 511
        Me.fmh.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmh.Visible = False
        '
        'txtcash
        '
        Me.fmi.Location = New System.Drawing.Point(989, 271)
        Me.fmi.Margin = New System.Windows.Forms.Padding(4)
        Me.fmi.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmi.Size = New System.Drawing.Size(132, 22)
        Me.fmi.TabIndex = 510
        Me.fmi.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmi.Visible = False
        '
        'txtviscard
        '
        Me.fmm.Location = New System.Drawing.Point(1055, 241)
        Me.fmm.Margin = New System.Windows.Forms.Padding(4)
        Me.fmm.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmm.Size = New System.Drawing.Size(132, 22)
        Me.fmm.TabIndex = 509
        Me.fmm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmm.Visible = False
        '
        'txtother
        '
        Me.fmn.Location = New System.Drawing.Point(921, 241)
        Me.fmn.Margin = New System.Windows.Forms.Padding(4)
        Me.fmn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmn.Size = New System.Drawing.Size(132, 22)
        Me.fmn.TabIndex = 508
        Me.fmn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmn.Visible = False
        '
        'txtothers
        '
        Me.fmo.Location = New System.Drawing.Point(1055, 206)
        Me.fmo.Margin = New System.Windows.Forms.Padding(4)
        Me.fmo.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmo.Size = New System.Drawing.Size(132, 22)
        Me.fmo.TabIndex = 507
        Me.fmo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmo.Visible = False
        '
        'txtcheck
        '
        Me.txtcheck.Location = New System.Drawing.Point(921, 206)
        Me.txtcheck.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcheck.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheck.Size = New System.Drawing.Size(132, 22)
        Me.txtcheck.TabIndex = 506
        Me.txtcheck.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheck.Visible = False
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(373, 140)
        Me.Button32.Margin = New System.Windows.Forms.Padding(4)
        Me.Button32.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button32.Size = New System.Drawing.Size(100, 28)
        Me.Button32.TabIndex = 505
        Me.Button32.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button32.UseVisualStyleBackColor = True
        Me.Button32.Visible = False
        '
        'txtmastercard
        '
        Me.txtmastercard.Location = New System.Drawing.Point(32, 65)
        Me.txtmastercard.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmastercard.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtmastercard.Size = New System.Drawing.Size(132, 22)
        Me.txtmastercard.TabIndex = 503
        Me.txtmastercard.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtmastercard.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(888, 337)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label44.Size = New System.Drawing.Size(16, 17)
        Me.Label44.TabIndex = 502
        Me.Label44.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        Me.Label44.Visible = False
        '
        'txtta
        '
        Me.txtta.AutoSize = True
        Me.txtta.Location = New System.Drawing.Point(888, 363)
        Me.txtta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtta.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtta.Size = New System.Drawing.Size(16, 17)
        Me.txtta.TabIndex = 500
        Me.txtta.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.txtta.Visible = False
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(101, 325)
        Me.TextBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox32.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox32.Size = New System.Drawing.Size(87, 22)
        Me.TextBox32.TabIndex = 494
        Me.TextBox32.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox32.Visible = False
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(1196, 129)
        Me.TextBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox33.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox33.Size = New System.Drawing.Size(132, 22)
        Me.TextBox33.TabIndex = 493
        Me.TextBox33.Visible = False
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(1149, 198)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox34.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox34.Size = New System.Drawing.Size(132, 22)
        Me.TextBox34.TabIndex = 492
        Me.TextBox34.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox34.Visible = False
        '
        'TextBox35
        '
        Me.fmu.Location = New System.Drawing.Point(921, 174)
        Me.fmu.Margin = New System.Windows.Forms.Padding(4)
        Me.fmu.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmu.Size = New System.Drawing.Size(132, 22)
        Me.fmu.TabIndex = 491
        Me.fmu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmu.Visible = False
        '
        'TextBox36
        '
        Me.fmw.Location = New System.Drawing.Point(921, 143)
        Me.fmw.Margin = New System.Windows.Forms.Padding(4)
        Me.fmw.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmw.Size = New System.Drawing.Size(132, 22)
        Me.fmw.TabIndex = 490
        Me.fmw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmw.Visible = False
        '
        'TextBox37
        '
        Me.fmx.Location = New System.Drawing.Point(921, 106)
        Me.fmx.Margin = New System.Windows.Forms.Padding(4)
        Me.fmx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmx.Size = New System.Drawing.Size(132, 22)
        Me.fmx.TabIndex = 489
        Me.fmx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmx.Visible = False
        '
        'TextBox38
        '
        Me.fmz.Location = New System.Drawing.Point(1072, 178)
        Me.fmz.Margin = New System.Windows.Forms.Padding(4)
        Me.fmz.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmz.Size = New System.Drawing.Size(132, 22)
        Me.fmz.TabIndex = 488
        Me.fmz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmz.Visible = False
        '
        'TextBox39
        '
        Me.fna.Location = New System.Drawing.Point(1072, 143)
        Me.fna.Margin = New System.Windows.Forms.Padding(4)
        Me.fna.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fna.Size = New System.Drawing.Size(132, 22)
        Me.fna.TabIndex = 487
        Me.fna.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fna.Visible = False
        '
        'TextBox40
        '
        Me.fnb.Location = New System.Drawing.Point(1072, 106)
        Me.fnb.Margin = New System.Windows.Forms.Padding(4)
        Me.fnb.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnb.Size = New System.Drawing.Size(132, 22)
        Me.fnb.TabIndex = 486
        Me.fnb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnb.Visible = False
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(103, 126)
        Me.TextBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox41.Size = New System.Drawing.Size(319, 66)
        Me.TextBox41.TabIndex = 485
        Me.TextBox41.Visible = False
        '
        'TextBox42
        '
        Me.fnc.Location = New System.Drawing.Point(147, 302)
        Me.fnc.Margin = New System.Windows.Forms.Padding(4)
        Me.fnc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnc.Size = New System.Drawing.Size(87, 22)
        Me.fnc.TabIndex = 484
        Me.fnc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnc.Visible = False
        '
        'TextBox43
        '
        Me.fnd.Location = New System.Drawing.Point(32, 106)
        Me.fnd.Margin = New System.Windows.Forms.Padding(4)
        Me.fnd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnd.Size = New System.Drawing.Size(132, 22)
        Me.fnd.TabIndex = 483
        Me.fnd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnd.Visible = False
        '
        'TextBox44
        '
        Me.fne.Location = New System.Drawing.Point(995, 391)
        Me.fne.Margin = New System.Windows.Forms.Padding(4)
        Me.fne.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fne.Size = New System.Drawing.Size(132, 22)
        Me.fne.TabIndex = 481
        Me.fne.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fne.Visible = False
        '
        'TextBox45
        '
        Me.fng.Location = New System.Drawing.Point(1223, 334)
        Me.fng.Margin = New System.Windows.Forms.Padding(4)
        Me.fng.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fng.Size = New System.Drawing.Size(132, 22)
        Me.fng.TabIndex = 480
        Me.fng.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fng.Visible = False
        '
        'TextBox46
        '
        Me.fnh.Location = New System.Drawing.Point(1216, 378)
        Me.fnh.Margin = New System.Windows.Forms.Padding(4)
        Me.fnh.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnh.Size = New System.Drawing.Size(132, 22)
        Me.fnh.TabIndex = 479
        Me.fnh.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnh.Visible = False
        '
        'TextBox47
        '
        Me.fni.Location = New System.Drawing.Point(1216, 350)
        Me.fni.Margin = New System.Windows.Forms.Padding(4)
        Me.fni.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fni.Size = New System.Drawing.Size(132, 22)
        Me.fni.TabIndex = 478
        Me.fni.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fni.Visible = False
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(255, 254)
        Me.TextBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox48.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox48.Size = New System.Drawing.Size(87, 22)
        Me.TextBox48.TabIndex = 477
        Me.TextBox48.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox48.Visible = False
        '
        'TextBox49
        '
        Me.fnr.Location = New System.Drawing.Point(27, 363)
        Me.fnr.Margin = New System.Windows.Forms.Padding(4)
        Me.fnr.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnr.Size = New System.Drawing.Size(132, 22)
        Me.fnr.TabIndex = 476
        Me.fnr.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnr.Visible = False
        '
        'TextBox50
        '
        Me.fns.Location = New System.Drawing.Point(8, 378)
        Me.fns.Margin = New System.Windows.Forms.Padding(4)
        Me.fns.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fns.Size = New System.Drawing.Size(132, 22)
        Me.fns.TabIndex = 475
        Me.fns.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fns.Visible = False
        '
        'TextBox51
        '
        Me.fnt.Location = New System.Drawing.Point(199, 334)
        Me.fnt.Margin = New System.Windows.Forms.Padding(4)
        Me.fnt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnt.Size = New System.Drawing.Size(132, 22)
        Me.fnt.TabIndex = 474
        Me.fnt.Visible = False
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(827, 383)
        Me.TextBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox52.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox52.Size = New System.Drawing.Size(132, 22)
        Me.TextBox52.TabIndex = 473
        Me.TextBox52.Visible = False
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.White
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23})
        Me.ListView2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.Color.Black
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(897, 49)
        Me.ListView2.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView2.Size = New System.Drawing.Size(432, 168)
        Me.ListView2.TabIndex = 462
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm8="))
        Me.ColumnHeader21.Width = 10
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader22.Width = 103
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader23.Width = 200
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(215, 378)
        Me.TextBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox53.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox53.Size = New System.Drawing.Size(132, 22)
        Me.TextBox53.TabIndex = 472
        Me.TextBox53.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox53.Visible = False
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(396, 388)
        Me.TextBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox54.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox54.Size = New System.Drawing.Size(132, 22)
        Me.TextBox54.TabIndex = 471
        Me.TextBox54.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox54.Visible = False
        '
        'TextBox55
        '
        Me.fnx.Location = New System.Drawing.Point(685, 383)
        Me.fnx.Margin = New System.Windows.Forms.Padding(4)
        Me.fnx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnx.Size = New System.Drawing.Size(132, 22)
        Me.fnx.TabIndex = 470
        Me.fnx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnx.Visible = False
        '
        'txtcheckchange
        '
        Me.foa.Location = New System.Drawing.Point(703, 354)
        Me.foa.Margin = New System.Windows.Forms.Padding(4)
        Me.foa.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.foa.Size = New System.Drawing.Size(132, 22)
        Me.foa.TabIndex = 469
        Me.foa.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.foa.Visible = False
        '
        'ListView1
        '
        Me.fhl.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.fhl.BackColor = System.Drawing.Color.White
        Me.fhl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fhl.CheckBoxes = True
        Me.fhl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.fhl.ContextMenuStrip = Me.cmsitems
        Me.fhl.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fhl.ForeColor = System.Drawing.Color.Black
        Me.fhl.FullRowSelect = True
        Me.fhl.GridLines = True
        Me.fhl.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.fhl.HoverSelection = True
        Me.fhl.LabelWrap = False
        Me.fhl.Location = New System.Drawing.Point(-3, 41)
        Me.fhl.Margin = New System.Windows.Forms.Padding(4)
        Me.fhl.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fhl.Size = New System.Drawing.Size(1307, 211)
        Me.fhl.TabIndex = 468
        Me.fhl.UseCompatibleStateImageBehavior = False
        Me.fhl.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 180
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 142
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 700
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 0
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U1M="))
        Me.ColumnHeader16.Width = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 0
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 0
        '
        'cmsitems
        '
        Me.cmsitems.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsitems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.cmsitems.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmsitems.Size = New System.Drawing.Size(221, 28)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(220, 24)
        Me.ToolStripMenuItem2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(699, 265)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label36.Size = New System.Drawing.Size(16, 17)
        Me.Label36.TabIndex = 462
        Me.Label36.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.Label36.Visible = False
        '
        'txtuternorecs
        '
        Me.txtuternorecs.Location = New System.Drawing.Point(715, 320)
        Me.txtuternorecs.Margin = New System.Windows.Forms.Padding(4)
        Me.txtuternorecs.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtuternorecs.Size = New System.Drawing.Size(132, 22)
        Me.txtuternorecs.TabIndex = 467
        Me.txtuternorecs.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtuternorecs.Visible = False
        '
        'ListView4
        '
        Me.fjv.BackColor = System.Drawing.Color.White
        Me.fjv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fjv.CheckBoxes = True
        Me.fjv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46})
        Me.fjv.ContextMenuStrip = Me.cmsitems
        Me.fjv.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fjv.ForeColor = System.Drawing.Color.Black
        Me.fjv.FullRowSelect = True
        Me.fjv.GridLines = True
        Me.fjv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.fjv.HideSelection = False
        Me.fjv.HoverSelection = True
        Me.fjv.Location = New System.Drawing.Point(4, 46)
        Me.fjv.Margin = New System.Windows.Forms.Padding(4)
        Me.fjv.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fjv.Size = New System.Drawing.Size(1041, 113)
        Me.fjv.TabIndex = 466
        Me.fjv.UseCompatibleStateImageBehavior = False
        Me.fjv.View = System.Windows.Forms.View.Details
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(633, 358)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label35.Size = New System.Drawing.Size(50, 17)
        Me.Label35.TabIndex = 465
        Me.Label35.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label35.Visible = False
        '
        'txtpclose
        '
        Me.txtpclose.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpclose.Location = New System.Drawing.Point(1015, 14)
        Me.txtpclose.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpclose.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpclose.Size = New System.Drawing.Size(293, 28)
        Me.txtpclose.TabIndex = 464
        Me.txtpclose.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpclose.UseVisualStyleBackColor = True
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(703, 288)
        Me.TextBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox56.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox56.Size = New System.Drawing.Size(132, 22)
        Me.TextBox56.TabIndex = 463
        Me.TextBox56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox56.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(548, 386)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label76.Size = New System.Drawing.Size(112, 17)
        Me.Label76.TabIndex = 462
        Me.Label76.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label76.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(548, 358)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label34.Size = New System.Drawing.Size(50, 17)
        Me.Label34.TabIndex = 461
        Me.Label34.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label34.Visible = False
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(255, 304)
        Me.TextBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox57.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox57.Size = New System.Drawing.Size(132, 22)
        Me.TextBox57.TabIndex = 460
        Me.TextBox57.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox57.Visible = False
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(248, 277)
        Me.TextBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox58.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox58.Size = New System.Drawing.Size(132, 22)
        Me.TextBox58.TabIndex = 459
        Me.TextBox58.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox58.Visible = False
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(552, 324)
        Me.TextBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox59.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox59.Size = New System.Drawing.Size(132, 22)
        Me.TextBox59.TabIndex = 458
        Me.TextBox59.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox59.Visible = False
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(552, 292)
        Me.TextBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox60.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox60.Size = New System.Drawing.Size(132, 22)
        Me.TextBox60.TabIndex = 457
        Me.TextBox60.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox60.Visible = False
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(552, 260)
        Me.TextBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox61.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox61.Size = New System.Drawing.Size(132, 22)
        Me.TextBox61.TabIndex = 456
        Me.TextBox61.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox61.Visible = False
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(396, 354)
        Me.TextBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox62.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox62.Size = New System.Drawing.Size(132, 22)
        Me.TextBox62.TabIndex = 455
        Me.TextBox62.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox62.Visible = False
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(396, 324)
        Me.TextBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox63.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox63.Size = New System.Drawing.Size(132, 22)
        Me.TextBox63.TabIndex = 454
        Me.TextBox63.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox63.Visible = False
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(396, 292)
        Me.TextBox64.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox64.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox64.Size = New System.Drawing.Size(132, 22)
        Me.TextBox64.TabIndex = 453
        Me.TextBox64.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox64.Visible = False
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(396, 260)
        Me.TextBox65.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox65.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox65.Size = New System.Drawing.Size(132, 22)
        Me.TextBox65.TabIndex = 452
        Me.TextBox65.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox65.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(853, 14)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button4.Size = New System.Drawing.Size(164, 28)
        Me.Button4.TabIndex = 451
        Me.Button4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button4.UseVisualStyleBackColor = True
        '
        'chkSaveColumn
        '
        Me.chkSaveColumn.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveColumn.Location = New System.Drawing.Point(776, 14)
        Me.chkSaveColumn.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSaveColumn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.chkSaveColumn.Size = New System.Drawing.Size(84, 32)
        Me.chkSaveColumn.TabIndex = 450
        Me.chkSaveColumn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.chkSaveColumn.UseVisualStyleBackColor = True
        '
        'txttotalc
        '
        Me.txttotalc.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalc.Location = New System.Drawing.Point(589, 14)
        Me.txttotalc.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalc.Size = New System.Drawing.Size(188, 28)
        Me.txttotalc.TabIndex = 449
        Me.txttotalc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalc.UseVisualStyleBackColor = True
        '
        'txttotaltcash
        '
        Me.txttotaltcash.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotaltcash.Location = New System.Drawing.Point(345, 14)
        Me.txttotaltcash.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotaltcash.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotaltcash.Size = New System.Drawing.Size(247, 28)
        Me.txttotaltcash.TabIndex = 448
        Me.txttotaltcash.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotaltcash.UseVisualStyleBackColor = True
        '
        'txttotalv
        '
        Me.txttotalv.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalv.Location = New System.Drawing.Point(215, 14)
        Me.txttotalv.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalv.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalv.Size = New System.Drawing.Size(137, 28)
        Me.txttotalv.TabIndex = 447
        Me.txttotalv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalv.UseVisualStyleBackColor = True
        '
        'txttotaltcashp
        '
        Me.txttotaltcashp.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotaltcashp.Location = New System.Drawing.Point(77, 14)
        Me.txttotaltcashp.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotaltcashp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotaltcashp.Size = New System.Drawing.Size(141, 28)
        Me.txttotaltcashp.TabIndex = 446
        Me.txttotaltcashp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotaltcashp.UseVisualStyleBackColor = True
        '
        'txttotalm
        '
        Me.txttotalm.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalm.Location = New System.Drawing.Point(0, 14)
        Me.txttotalm.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalm.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalm.Size = New System.Drawing.Size(88, 28)
        Me.txttotalm.TabIndex = 445
        Me.txttotalm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm8="))
        Me.txttotalm.UseVisualStyleBackColor = True
        '
        'txttotalchng
        '
        Me.txttotalchng.AutoSize = True
        Me.txttotalchng.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalchng.Location = New System.Drawing.Point(205, 266)
        Me.txttotalchng.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txttotalchng.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalchng.Size = New System.Drawing.Size(43, 46)
        Me.txttotalchng.TabIndex = 444
        Me.txttotalchng.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.txttotalchng.Visible = False
        '
        'txttotalpd
        '
        Me.txttotalpd.BackColor = System.Drawing.Color.PaleGreen
        Me.txttotalpd.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalpd.ForeColor = System.Drawing.Color.Red
        Me.txttotalpd.Location = New System.Drawing.Point(984, 300)
        Me.txttotalpd.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalpd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalpd.ReadOnly = True
        Me.txttotalpd.Size = New System.Drawing.Size(323, 30)
        Me.txttotalpd.TabIndex = 223
        '
        'txttotalg
        '
        Me.txttotalg.BackColor = System.Drawing.Color.PaleGreen
        Me.txttotalg.Enabled = False
        Me.txttotalg.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalg.ForeColor = System.Drawing.Color.Red
        Me.txttotalg.Location = New System.Drawing.Point(985, 263)
        Me.txttotalg.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalg.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalg.Size = New System.Drawing.Size(321, 30)
        Me.txttotalg.TabIndex = 222
        '
        'txttotald
        '
        Me.txttotald.AutoSize = True
        Me.txttotald.Location = New System.Drawing.Point(4, 444)
        Me.txttotald.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txttotald.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotald.Size = New System.Drawing.Size(368, 17)
        Me.txttotald.TabIndex = 238
        Me.txttotald.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotald.Visible = False
        '
        'txttotalchk
        '
        Me.txttotalchk.Location = New System.Drawing.Point(1443, 415)
        Me.txttotalchk.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalchk.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalchk.Size = New System.Drawing.Size(117, 59)
        Me.txttotalchk.TabIndex = 232
        Me.txttotalchk.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalchk.UseVisualStyleBackColor = True
        Me.txttotalchk.Visible = False
        '
        'txttotalngtx
        '
        Me.txttotalngtx.AutoSize = True
        Me.txttotalngtx.Location = New System.Drawing.Point(-1, 363)
        Me.txttotalngtx.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txttotalngtx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalngtx.Size = New System.Drawing.Size(472, 17)
        Me.txttotalngtx.TabIndex = 228
        Me.txttotalngtx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txttotalucv
        '
        Me.ffm.AutoSize = True
        Me.ffm.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffm.Location = New System.Drawing.Point(11, 265)
        Me.ffm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ffm.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffm.Size = New System.Drawing.Size(173, 31)
        Me.ffm.TabIndex = 227
        Me.ffm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txttotalmastercharge
        '
        Me.txttotalmastercharge.Location = New System.Drawing.Point(1156, 570)
        Me.txttotalmastercharge.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalmastercharge.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalmastercharge.Size = New System.Drawing.Size(100, 28)
        Me.txttotalmastercharge.TabIndex = 431
        Me.txttotalmastercharge.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalmastercharge.UseVisualStyleBackColor = True
        Me.txttotalmastercharge.Visible = False
        '
        'txttotalamex
        '
        Me.txttotalamex.Location = New System.Drawing.Point(748, 512)
        Me.txttotalamex.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalamex.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalamex.Size = New System.Drawing.Size(100, 28)
        Me.txttotalamex.TabIndex = 226
        Me.txttotalamex.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalamex.UseVisualStyleBackColor = True
        Me.txttotalamex.Visible = False
        '
        'txttotalucm
        '
        Me.txttotalucm.Location = New System.Drawing.Point(1156, 606)
        Me.txttotalucm.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotalucm.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalucm.Size = New System.Drawing.Size(100, 28)
        Me.txttotalucm.TabIndex = 430
        Me.txttotalucm.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalucm.UseVisualStyleBackColor = True
        Me.txttotalucm.Visible = False
        '
        'txttotalucam
        '
        Me.ffq.AutoSize = True
        Me.ffq.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffq.Location = New System.Drawing.Point(824, 305)
        Me.ffq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ffq.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffq.Size = New System.Drawing.Size(145, 25)
        Me.ffq.TabIndex = 225
        Me.ffq.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtucashn
        '
        Me.ffr.AutoSize = True
        Me.ffr.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffr.Location = New System.Drawing.Point(820, 267)
        Me.ffr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ffr.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffr.Size = New System.Drawing.Size(151, 25)
        Me.ffr.TabIndex = 224
        Me.ffr.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtucheckn
        '
        Me.ffs.BackColor = System.Drawing.Color.DarkOrange
        Me.ffs.Enabled = False
        Me.ffs.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffs.ForeColor = System.Drawing.Color.White
        Me.ffs.Location = New System.Drawing.Point(972, 340)
        Me.ffs.Margin = New System.Windows.Forms.Padding(4)
        Me.ffs.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffs.Size = New System.Drawing.Size(111, 53)
        Me.ffs.TabIndex = 221
        Me.ffs.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffs.UseVisualStyleBackColor = False
        '
        'txtucardn
        '
        Me.fft.BackColor = System.Drawing.Color.LightCoral
        Me.fft.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fft.Location = New System.Drawing.Point(1084, 340)
        Me.fft.Margin = New System.Windows.Forms.Padding(4)
        Me.fft.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fft.Size = New System.Drawing.Size(111, 53)
        Me.fft.TabIndex = 220
        Me.fft.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fft.UseVisualStyleBackColor = False
        '
        'txtucamexn
        '
        Me.txtucamexn.AutoSize = True
        Me.txtucamexn.Location = New System.Drawing.Point(28, 428)
        Me.txtucamexn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtucamexn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucamexn.Size = New System.Drawing.Size(18, 17)
        Me.txtucamexn.TabIndex = 214
        Me.txtucamexn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LS0="))
        '
        'txtucashp
        '
        Me.txtucashp.AutoSize = True
        Me.txtucashp.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtucashp.Location = New System.Drawing.Point(13, 304)
        Me.txtucashp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtucashp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucashp.Size = New System.Drawing.Size(43, 46)
        Me.txtucashp.TabIndex = 211
        Me.txtucashp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        '
        'TabPage2
        '
        Me.ffw.BackColor = System.Drawing.Color.Silver
        Me.ffw.Controls.Add(Me.txtucheckp)
        Me.ffw.Controls.Add(Me.Button5)
        Me.ffw.Controls.Add(Me.txtsplitdt)
        Me.ffw.Controls.Add(Me.Button33)
        Me.ffw.Controls.Add(Me.ListView7)
        Me.ffw.Controls.Add(Me.ListView8)
        Me.ffw.Controls.Add(Me.ComboBox9)
        Me.ffw.Controls.Add(Me.Label43)
        Me.ffw.Controls.Add(Me.Label42)
        Me.ffw.Controls.Add(Me.ffx)
        Me.ffw.Controls.Add(Me.ffy)
        Me.ffw.Controls.Add(Me.Label41)
        Me.ffw.Controls.Add(Me.fga)
        Me.ffw.Controls.Add(Me.fgb)
        Me.ffw.Controls.Add(Me.Label77)
        Me.ffw.Controls.Add(Me.fgd)
        Me.ffw.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ffw.Location = New System.Drawing.Point(4, 25)
        Me.ffw.Margin = New System.Windows.Forms.Padding(4)
        Me.ffw.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffw.Padding = New System.Windows.Forms.Padding(4)
        Me.ffw.Size = New System.Drawing.Size(1373, 419)
        Me.ffw.TabIndex = 1
        Me.ffw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtucheckp
        '
        Me.txtucheckp.Location = New System.Drawing.Point(889, 307)
        Me.txtucheckp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucheckp.Size = New System.Drawing.Size(100, 26)
        Me.txtucheckp.TabIndex = 473
        Me.txtucheckp.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(764, 307)
        Me.Button5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.TabIndex = 472
        Me.Button5.Visible = False
        '
        'txtsplitdt
        '
        Me.txtsplitdt.Location = New System.Drawing.Point(433, 290)
        Me.txtsplitdt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsplitdt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtsplitdt.Size = New System.Drawing.Size(100, 28)
        Me.txtsplitdt.TabIndex = 471
        Me.txtsplitdt.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtsplitdt.UseVisualStyleBackColor = True
        Me.txtsplitdt.Visible = False
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(565, 90)
        Me.Button33.Margin = New System.Windows.Forms.Padding(4)
        Me.Button33.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button33.Size = New System.Drawing.Size(93, 36)
        Me.Button33.TabIndex = 470
        Me.Button33.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button33.UseVisualStyleBackColor = True
        Me.Button33.Visible = False
        '
        'ListView7
        '
        Me.ListView7.BackColor = System.Drawing.Color.White
        Me.ListView7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92, Me.ColumnHeader93, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader96, Me.ColumnHeader97, Me.ColumnHeader98, Me.ColumnHeader99, Me.ColumnHeader100, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104})
        Me.ListView7.ContextMenuStrip = Me.cmscheck
        Me.ListView7.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView7.ForeColor = System.Drawing.Color.Black
        Me.ListView7.FullRowSelect = True
        Me.ListView7.HideSelection = False
        Me.ListView7.Location = New System.Drawing.Point(3, 128)
        Me.ListView7.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView7.Size = New System.Drawing.Size(1237, 146)
        Me.ListView7.TabIndex = 469
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8="))
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader83.Width = 90
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader84.Width = 80
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader85.Width = 0
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader86.Width = 0
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader87.Width = 0
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader88.Width = 0
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader89.Width = 0
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader90.Width = 200
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader91.Width = 0
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Width = 0
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader93.Width = 0
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader94.Width = 0
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader95.Width = 0
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader96.Width = 0
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader97.Width = 0
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader98.Width = 0
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader99.Width = 100
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader100.Width = 200
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader101.Width = 200
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Width = 0
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Width = 0
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader104.Width = 0
        '
        'cmscheck
        '
        Me.cmscheck.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmscheck.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.cmscheck.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmscheck.Size = New System.Drawing.Size(136, 28)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(135, 24)
        Me.ToolStripMenuItem1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ToolStripMenuItem1.Visible = False
        '
        'ListView8
        '
        Me.ListView8.BackColor = System.Drawing.Color.White
        Me.ListView8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView8.CheckBoxes = True
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader107, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader110, Me.ColumnHeader111, Me.ColumnHeader112, Me.ColumnHeader113, Me.ColumnHeader114, Me.ColumnHeader115, Me.ColumnHeader116, Me.ColumnHeader117, Me.ColumnHeader118, Me.ColumnHeader119, Me.ColumnHeader120, Me.ColumnHeader121, Me.ColumnHeader122, Me.ColumnHeader123, Me.ColumnHeader124, Me.ColumnHeader125, Me.ColumnHeader126, Me.ColumnHeader127})
        Me.ListView8.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView8.ForeColor = System.Drawing.Color.Black
        Me.ListView8.FullRowSelect = True
        Me.ListView8.HideSelection = False
        Me.ListView8.Location = New System.Drawing.Point(8, 130)
        Me.ListView8.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView8.Size = New System.Drawing.Size(947, 144)
        Me.ListView8.TabIndex = 468
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8="))
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader106.Width = 90
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader107.Width = 80
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader108.Width = 0
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader109.Width = 0
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader110.Width = 0
        '
        'ColumnHeader111
        '
        Me.ColumnHeader111.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader111.Width = 0
        '
        'ColumnHeader112
        '
        Me.ColumnHeader112.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader112.Width = 0
        '
        'ColumnHeader113
        '
        Me.ColumnHeader113.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader113.Width = 200
        '
        'ColumnHeader114
        '
        Me.ColumnHeader114.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader114.Width = 0
        '
        'ColumnHeader115
        '
        Me.ColumnHeader115.Width = 0
        '
        'ColumnHeader116
        '
        Me.ColumnHeader116.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader116.Width = 0
        '
        'ColumnHeader117
        '
        Me.ColumnHeader117.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader117.Width = 0
        '
        'ColumnHeader118
        '
        Me.ColumnHeader118.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader118.Width = 0
        '
        'ColumnHeader119
        '
        Me.ColumnHeader119.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader119.Width = 0
        '
        'ColumnHeader120
        '
        Me.ColumnHeader120.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader120.Width = 0
        '
        'ColumnHeader121
        '
        Me.ColumnHeader121.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader121.Width = 0
        '
        'ColumnHeader122
        '
        Me.ColumnHeader122.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader122.Width = 0
        '
        'ColumnHeader123
        '
        Me.ColumnHeader123.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader123.Width = 200
        '
        'ColumnHeader124
        '
        Me.ColumnHeader124.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader124.Width = 200
        '
        'ColumnHeader125
        '
        Me.ColumnHeader125.Width = 0
        '
        'ColumnHeader126
        '
        Me.ColumnHeader126.Width = 0
        '
        'ColumnHeader127
        '
        Me.ColumnHeader127.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader127.Width = 0
        '
        'ComboBox9
        '
        Me.ComboBox9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox9.DropDownHeight = 500
        Me.ComboBox9.DropDownWidth = 100
        Me.ComboBox9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.IntegralHeight = False
        Me.ComboBox9.ItemHeight = 20
        Me.ComboBox9.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.ComboBox9.Location = New System.Drawing.Point(185, 16)
        Me.ComboBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ComboBox9.Size = New System.Drawing.Size(289, 28)
        Me.ComboBox9.TabIndex = 467
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 21)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label43.Size = New System.Drawing.Size(200, 20)
        Me.Label43.TabIndex = 359
        Me.Label43.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(585, 222)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label42.Size = New System.Drawing.Size(65, 20)
        Me.Label42.TabIndex = 358
        Me.Label42.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label42.Visible = False
        '
        'Button10
        '
        Me.ffx.BackColor = System.Drawing.Color.Red
        Me.ffx.ForeColor = System.Drawing.Color.White
        Me.ffx.Location = New System.Drawing.Point(100, 282)
        Me.ffx.Margin = New System.Windows.Forms.Padding(4)
        Me.ffx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffx.Size = New System.Drawing.Size(92, 31)
        Me.ffx.TabIndex = 357
        Me.ffx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffx.UseVisualStyleBackColor = False
        '
        'txtdseq
        '
        Me.ffy.BackColor = System.Drawing.Color.Red
        Me.ffy.ForeColor = System.Drawing.Color.White
        Me.ffy.Location = New System.Drawing.Point(8, 282)
        Me.ffy.Margin = New System.Windows.Forms.Padding(4)
        Me.ffy.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffy.Size = New System.Drawing.Size(92, 31)
        Me.ffy.TabIndex = 356
        Me.ffy.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ffy.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(-1, 62)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label41.Size = New System.Drawing.Size(175, 20)
        Me.Label41.TabIndex = 355
        Me.Label41.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Button34
        '
        Me.fga.BackColor = System.Drawing.Color.Red
        Me.fga.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fga.ForeColor = System.Drawing.Color.White
        Me.fga.Location = New System.Drawing.Point(481, 89)
        Me.fga.Margin = New System.Windows.Forms.Padding(4)
        Me.fga.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fga.Size = New System.Drawing.Size(83, 37)
        Me.fga.TabIndex = 354
        Me.fga.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fga.UseVisualStyleBackColor = False
        '
        'TextBox66
        '
        Me.fgb.BackColor = System.Drawing.Color.White
        Me.fgb.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgb.ForeColor = System.Drawing.Color.Red
        Me.fgb.Location = New System.Drawing.Point(187, 94)
        Me.fgb.Margin = New System.Windows.Forms.Padding(4)
        Me.fgb.MaxLength = 20
        Me.fgb.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgb.Size = New System.Drawing.Size(289, 26)
        Me.fgb.TabIndex = 352
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(4, 97)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label77.Size = New System.Drawing.Size(165, 20)
        Me.Label77.TabIndex = 351
        Me.Label77.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'dtpdt
        '
        Me.fgd.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fgd.Location = New System.Drawing.Point(188, 57)
        Me.fgd.Margin = New System.Windows.Forms.Padding(4)
        Me.fgd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgd.RightToLeftLayout = True
        Me.fgd.Size = New System.Drawing.Size(287, 26)
        Me.fgd.TabIndex = 353
        Me.fgd.Value = New Date(2018, 10, 14, 9, 51, 0, 0)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.txtpaynouternor)
        Me.TabPage3.Controls.Add(Me.txtpayingouterno)
        Me.TabPage3.Controls.Add(Me.txtpayingt)
        Me.TabPage3.Controls.Add(Me.txtpayingnotxt)
        Me.TabPage3.Controls.Add(Me.txtpayingno)
        Me.TabPage3.Controls.Add(Me.fgo)
        Me.TabPage3.Controls.Add(Me.fgp)
        Me.TabPage3.Controls.Add(Me.frn)
        Me.TabPage3.Controls.Add(Me.ComboBox2)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.TextBox67)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(1373, 419)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Red
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(481, 62)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button14.Size = New System.Drawing.Size(92, 31)
        Me.Button14.TabIndex = 484
        Me.Button14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.Visible = False
        '
        'txtpaynouternor
        '
        Me.txtpaynouternor.Location = New System.Drawing.Point(1196, 85)
        Me.txtpaynouternor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpaynouternor.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpaynouternor.Size = New System.Drawing.Size(132, 22)
        Me.txtpaynouternor.TabIndex = 483
        Me.txtpaynouternor.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpaynouternor.Visible = False
        '
        'txtpayingouterno
        '
        Me.txtpayingouterno.Location = New System.Drawing.Point(1196, 18)
        Me.txtpayingouterno.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingouterno.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingouterno.Size = New System.Drawing.Size(132, 22)
        Me.txtpayingouterno.TabIndex = 482
        Me.txtpayingouterno.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingouterno.Visible = False
        '
        'txtpayingt
        '
        Me.txtpayingt.Location = New System.Drawing.Point(1055, 53)
        Me.txtpayingt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingt.Size = New System.Drawing.Size(132, 22)
        Me.txtpayingt.TabIndex = 481
        Me.txtpayingt.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingt.Visible = False
        '
        'txtpayingnotxt
        '
        Me.txtpayingnotxt.Location = New System.Drawing.Point(1196, 53)
        Me.txtpayingnotxt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingnotxt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingnotxt.Size = New System.Drawing.Size(132, 22)
        Me.txtpayingnotxt.TabIndex = 480
        Me.txtpayingnotxt.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingnotxt.Visible = False
        '
        'txtpayingno
        '
        Me.txtpayingno.Location = New System.Drawing.Point(1055, 21)
        Me.txtpayingno.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingno.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingno.Size = New System.Drawing.Size(132, 22)
        Me.txtpayingno.TabIndex = 479
        Me.txtpayingno.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingno.Visible = False
        '
        'txtpayingno2
        '
        Me.fgo.BackColor = System.Drawing.Color.Red
        Me.fgo.Enabled = False
        Me.fgo.ForeColor = System.Drawing.Color.White
        Me.fgo.Location = New System.Drawing.Point(107, 294)
        Me.fgo.Margin = New System.Windows.Forms.Padding(4)
        Me.fgo.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgo.Size = New System.Drawing.Size(92, 31)
        Me.fgo.TabIndex = 478
        Me.fgo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgo.UseVisualStyleBackColor = False
        '
        'txtpayingid
        '
        Me.fgp.BackColor = System.Drawing.Color.Red
        Me.fgp.ForeColor = System.Drawing.Color.White
        Me.fgp.Location = New System.Drawing.Point(15, 294)
        Me.fgp.Margin = New System.Windows.Forms.Padding(4)
        Me.fgp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgp.Size = New System.Drawing.Size(92, 31)
        Me.fgp.TabIndex = 477
        Me.fgp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgp.UseVisualStyleBackColor = False
        Me.fgp.Visible = False
        '
        'ListView9
        '
        Me.frn.BackColor = System.Drawing.Color.White
        Me.frn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader128, Me.ColumnHeader129, Me.ColumnHeader130, Me.ColumnHeader131, Me.ColumnHeader132, Me.ColumnHeader133, Me.ColumnHeader134, Me.ColumnHeader135, Me.ColumnHeader136, Me.ColumnHeader137, Me.ColumnHeader138, Me.ColumnHeader139, Me.ColumnHeader140, Me.ColumnHeader141, Me.ColumnHeader142, Me.ColumnHeader143, Me.ColumnHeader144, Me.ColumnHeader145, Me.ColumnHeader146, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150})
        Me.frn.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frn.ForeColor = System.Drawing.Color.Black
        Me.frn.FullRowSelect = True
        Me.frn.HideSelection = False
        Me.frn.Location = New System.Drawing.Point(12, 112)
        Me.frn.Margin = New System.Windows.Forms.Padding(4)
        Me.frn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.frn.Size = New System.Drawing.Size(1237, 146)
        Me.frn.TabIndex = 476
        Me.frn.UseCompatibleStateImageBehavior = False
        Me.frn.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader128
        '
        Me.ColumnHeader128.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8="))
        '
        'ColumnHeader129
        '
        Me.ColumnHeader129.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader129.Width = 90
        '
        'ColumnHeader130
        '
        Me.ColumnHeader130.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader130.Width = 80
        '
        'ColumnHeader131
        '
        Me.ColumnHeader131.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader131.Width = 0
        '
        'ColumnHeader132
        '
        Me.ColumnHeader132.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader132.Width = 0
        '
        'ColumnHeader133
        '
        Me.ColumnHeader133.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader133.Width = 0
        '
        'ColumnHeader134
        '
        Me.ColumnHeader134.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader134.Width = 0
        '
        'ColumnHeader135
        '
        Me.ColumnHeader135.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader135.Width = 0
        '
        'ColumnHeader136
        '
        Me.ColumnHeader136.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader136.Width = 200
        '
        'ColumnHeader137
        '
        Me.ColumnHeader137.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader137.Width = 0
        '
        'ColumnHeader138
        '
        Me.ColumnHeader138.Width = 0
        '
        'ColumnHeader139
        '
        Me.ColumnHeader139.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader139.Width = 0
        '
        'ColumnHeader140
        '
        Me.ColumnHeader140.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader140.Width = 0
        '
        'ColumnHeader141
        '
        Me.ColumnHeader141.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader141.Width = 0
        '
        'ColumnHeader142
        '
        Me.ColumnHeader142.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader142.Width = 0
        '
        'ColumnHeader143
        '
        Me.ColumnHeader143.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader143.Width = 0
        '
        'ColumnHeader144
        '
        Me.ColumnHeader144.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader144.Width = 0
        '
        'ColumnHeader145
        '
        Me.ColumnHeader145.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader145.Width = 100
        '
        'ColumnHeader146
        '
        Me.ColumnHeader146.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader146.Width = 200
        '
        'ColumnHeader147
        '
        Me.ColumnHeader147.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader147.Width = 200
        '
        'ColumnHeader148
        '
        Me.ColumnHeader148.Width = 0
        '
        'ColumnHeader149
        '
        Me.ColumnHeader149.Width = 0
        '
        'ColumnHeader150
        '
        Me.ColumnHeader150.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader150.Width = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.DropDownHeight = 500
        Me.ComboBox2.DropDownWidth = 100
        Me.ComboBox2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.IntegralHeight = False
        Me.ComboBox2.ItemHeight = 20
        Me.ComboBox2.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.ComboBox2.Location = New System.Drawing.Point(189, 16)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ComboBox2.Size = New System.Drawing.Size(289, 28)
        Me.ComboBox2.TabIndex = 475
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 21)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label10.Size = New System.Drawing.Size(200, 20)
        Me.Label10.TabIndex = 474
        Me.Label10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'TextBox67
        '
        Me.TextBox67.BackColor = System.Drawing.Color.White
        Me.TextBox67.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox67.ForeColor = System.Drawing.Color.Red
        Me.TextBox67.Location = New System.Drawing.Point(191, 62)
        Me.TextBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox67.MaxLength = 20
        Me.TextBox67.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox67.Size = New System.Drawing.Size(289, 26)
        Me.TextBox67.TabIndex = 471
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 65)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label8.Size = New System.Drawing.Size(165, 20)
        Me.Label8.TabIndex = 470
        Me.Label8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'panvwtrx
        '
        Me.panvwtrx.BackColor = System.Drawing.Color.Black
        Me.panvwtrx.Controls.Add(Me.Button35)
        Me.panvwtrx.Controls.Add(Me.TextBox68)
        Me.panvwtrx.Controls.Add(Me.TextBox69)
        Me.panvwtrx.Controls.Add(Me.TextBox70)
        Me.panvwtrx.Controls.Add(Me.TextBox71)
        Me.panvwtrx.Controls.Add(Me.TextBox72)
        Me.panvwtrx.Controls.Add(Me.TextBox73)
        Me.panvwtrx.Controls.Add(Me.fgf)
        Me.panvwtrx.Controls.Add(Me.fgg)
        Me.panvwtrx.Controls.Add(Me.fgh)
        Me.panvwtrx.Location = New System.Drawing.Point(3, 217)
        Me.panvwtrx.Margin = New System.Windows.Forms.Padding(4)
        Me.panvwtrx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.panvwtrx.Size = New System.Drawing.Size(1461, 49)
        Me.panvwtrx.TabIndex = 451
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(469, 19)
        Me.Button35.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button35.Size = New System.Drawing.Size(75, 23)
        Me.Button35.TabIndex = 475
        Me.Button35.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button35.UseVisualStyleBackColor = True
        Me.Button35.Visible = False
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(349, 10)
        Me.TextBox68.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox68.Size = New System.Drawing.Size(100, 22)
        Me.TextBox68.TabIndex = 474
        Me.TextBox68.Visible = False
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(107, 12)
        Me.TextBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox69.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox69.Size = New System.Drawing.Size(132, 22)
        Me.TextBox69.TabIndex = 473
        Me.TextBox69.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox69.Visible = False
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(107, -7)
        Me.TextBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox70.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox70.Size = New System.Drawing.Size(132, 22)
        Me.TextBox70.TabIndex = 472
        Me.TextBox70.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox70.Visible = False
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(720, 10)
        Me.TextBox71.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox71.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox71.Size = New System.Drawing.Size(132, 22)
        Me.TextBox71.TabIndex = 471
        Me.TextBox71.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox71.Visible = False
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(604, 12)
        Me.TextBox72.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox72.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox72.Size = New System.Drawing.Size(132, 22)
        Me.TextBox72.TabIndex = 470
        Me.TextBox72.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox72.Visible = False
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(167, 4)
        Me.TextBox73.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox73.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox73.Size = New System.Drawing.Size(132, 22)
        Me.TextBox73.TabIndex = 469
        Me.TextBox73.Visible = False
        '
        'Button36
        '
        Me.fgf.BackColor = System.Drawing.Color.Khaki
        Me.fgf.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgf.ForeColor = System.Drawing.Color.Black
        Me.fgf.Location = New System.Drawing.Point(1201, 2)
        Me.fgf.Margin = New System.Windows.Forms.Padding(4)
        Me.fgf.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgf.Size = New System.Drawing.Size(87, 43)
        Me.fgf.TabIndex = 398
        Me.fgf.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgf.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.fgg.AutoSize = True
        Me.fgg.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgg.ForeColor = System.Drawing.Color.Lime
        Me.fgg.Location = New System.Drawing.Point(1028, 10)
        Me.fgg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fgg.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgg.Size = New System.Drawing.Size(157, 29)
        Me.fgg.TabIndex = 0
        Me.fgg.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Label79
        '
        Me.fgh.AutoSize = True
        Me.fgh.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgh.ForeColor = System.Drawing.Color.White
        Me.fgh.Location = New System.Drawing.Point(8, 10)
        Me.fgh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fgh.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgh.Size = New System.Drawing.Size(68, 25)
        Me.fgh.TabIndex = 391
        Me.fgh.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(116, 2)
        Me.Button15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button15.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button15.Size = New System.Drawing.Size(103, 42)
        Me.Button15.TabIndex = 323
        Me.Button15.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button15.UseVisualStyleBackColor = True
        '
        'cmdshow
        '
        Me.cmdshow.BackColor = System.Drawing.Color.Khaki
        Me.cmdshow.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdshow.Location = New System.Drawing.Point(472, 166)
        Me.cmdshow.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdshow.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmdshow.Size = New System.Drawing.Size(79, 36)
        Me.cmdshow.TabIndex = 452
        Me.cmdshow.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmdshow.UseVisualStyleBackColor = False
        Me.cmdshow.Visible = False
        '
        'Cmdpaymode
        '
        Me.fgq.Location = New System.Drawing.Point(880, 96)
        Me.fgq.Margin = New System.Windows.Forms.Padding(4)
        Me.fgq.Multiline = True
        Me.fgq.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgq.Size = New System.Drawing.Size(326, 134)
        Me.fgq.TabIndex = 453
        Me.fgq.Visible = False
        '
        'BackgroundWorker1
        '
        Me.fgy.WorkerReportsProgress = True
        Me.fgy.WorkerSupportsCancellation = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(481, 127)
        Me.Button31.Margin = New System.Windows.Forms.Padding(4)
        Me.Button31.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button31.Size = New System.Drawing.Size(69, 28)
        Me.Button31.TabIndex = 462
        Me.Button31.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button31.UseVisualStyleBackColor = True
        Me.Button31.Visible = False
        '
        'chkautomodepay
        '
        Me.chkautomodepay.AutoSize = True
        Me.chkautomodepay.Location = New System.Drawing.Point(323, 30)
        Me.chkautomodepay.Margin = New System.Windows.Forms.Padding(4)
        Me.chkautomodepay.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.chkautomodepay.Size = New System.Drawing.Size(100, 21)
        Me.chkautomodepay.TabIndex = 463
        Me.chkautomodepay.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.chkautomodepay.UseVisualStyleBackColor = True
        Me.chkautomodepay.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(1231, -1)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox5.Size = New System.Drawing.Size(132, 22)
        Me.TextBox5.TabIndex = 464
        Me.TextBox5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox5.Visible = False
        '
        'TextBox7
        '
        Me.fsd.Location = New System.Drawing.Point(1231, 30)
        Me.fsd.Margin = New System.Windows.Forms.Padding(4)
        Me.fsd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fsd.Size = New System.Drawing.Size(132, 22)
        Me.fsd.TabIndex = 465
        Me.fsd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fsd.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(1231, 62)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox3.Size = New System.Drawing.Size(132, 22)
        Me.TextBox3.TabIndex = 466
        Me.TextBox3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox3.Visible = False
        '
        'BackgroundWorker4
        '
        Me.BackgroundWorker4.WorkerReportsProgress = True
        Me.BackgroundWorker4.WorkerSupportsCancellation = True
        '
        'Label47
        '
        Me.flr.AutoSize = True
        Me.flr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.flr.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flr.ForeColor = System.Drawing.Color.White
        Me.flr.Location = New System.Drawing.Point(475, 137)
        Me.flr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.flr.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flr.Size = New System.Drawing.Size(127, 27)
        Me.flr.TabIndex = 468
        Me.flr.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flr.Visible = False
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownHeight = 500
        Me.ComboBox7.DropDownWidth = 100
        Me.ComboBox7.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.IntegralHeight = False
        Me.ComboBox7.ItemHeight = 25
        Me.ComboBox7.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mg==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Mw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("NQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Ng==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Nw==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("OA==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("OQ==")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTA=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTE=")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MTI="))})
        Me.ComboBox7.Location = New System.Drawing.Point(595, 130)
        Me.ComboBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ComboBox7.Size = New System.Drawing.Size(85, 33)
        Me.ComboBox7.TabIndex = 467
        Me.ComboBox7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MQ=="))
        Me.ComboBox7.Visible = False
        '
        'Passwd
        '
        Me.fls.Location = New System.Drawing.Point(573, 185)
        Me.fls.Margin = New System.Windows.Forms.Padding(4)
        Me.fls.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fls.Size = New System.Drawing.Size(132, 22)
        Me.fls.TabIndex = 469
        Me.fls.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fls.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(508, 59)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox11.Size = New System.Drawing.Size(157, 22)
        Me.TextBox11.TabIndex = 470
        Me.TextBox11.Visible = False
        '
        'TextBox13
        '
        Me.flz.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flz.Location = New System.Drawing.Point(479, 169)
        Me.flz.Margin = New System.Windows.Forms.Padding(4)
        Me.flz.MaxLength = 20
        Me.flz.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.flz.Size = New System.Drawing.Size(304, 30)
        Me.flz.TabIndex = 471
        Me.flz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.flz.Visible = False
        '
        'TextBox14
        '
        Me.fmb.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmb.Location = New System.Drawing.Point(481, 201)
        Me.fmb.Margin = New System.Windows.Forms.Padding(4)
        Me.fmb.MaxLength = 20
        Me.fmb.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmb.Size = New System.Drawing.Size(304, 30)
        Me.fmb.TabIndex = 472
        Me.fmb.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmb.Visible = False
        '
        'TextBox2
        '
        Me.fmd.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmd.Location = New System.Drawing.Point(537, 94)
        Me.fmd.Margin = New System.Windows.Forms.Padding(4)
        Me.fmd.MaxLength = 20
        Me.fmd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmd.Size = New System.Drawing.Size(239, 30)
        Me.fmd.TabIndex = 473
        Me.fmd.Visible = False
        '
        'Label72
        '
        Me.fmc.AutoSize = True
        Me.fmc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fmc.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmc.ForeColor = System.Drawing.Color.White
        Me.fmc.Location = New System.Drawing.Point(475, 96)
        Me.fmc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fmc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmc.Size = New System.Drawing.Size(62, 27)
        Me.fmc.TabIndex = 474
        Me.fmc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fmc.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(779, 97)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.CheckBox1.Size = New System.Drawing.Size(82, 22)
        Me.CheckBox1.TabIndex = 475
        Me.CheckBox1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(1062, 194)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4)
        Me.Label70.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label70.Size = New System.Drawing.Size(74, 28)
        Me.Label70.TabIndex = 476
        Me.Label70.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label70.UseVisualStyleBackColor = True
        Me.Label70.Visible = False
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(880, 208)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4)
        Me.Button18.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button18.Size = New System.Drawing.Size(132, 22)
        Me.Button18.TabIndex = 476
        Me.Button18.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button18.Visible = False
        Me.Button18.WordWrap = False
        '
        'TextBox15
        '
        Me.fgr.Location = New System.Drawing.Point(880, 177)
        Me.fgr.Margin = New System.Windows.Forms.Padding(4)
        Me.fgr.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgr.Size = New System.Drawing.Size(132, 22)
        Me.fgr.TabIndex = 477
        Me.fgr.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgr.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(93, 5)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox16.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox16.Size = New System.Drawing.Size(132, 22)
        Me.TextBox16.TabIndex = 478
        Me.TextBox16.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
        Me.TextBox16.Visible = False
        '
        'TextBox17
        '
        Me.fgt.Location = New System.Drawing.Point(111, 27)
        Me.fgt.Margin = New System.Windows.Forms.Padding(4)
        Me.fgt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgt.Size = New System.Drawing.Size(132, 22)
        Me.fgt.TabIndex = 479
        Me.fgt.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgt.Visible = False
        '
        'TextBox18
        '
        Me.fgu.Location = New System.Drawing.Point(16, 26)
        Me.fgu.Margin = New System.Windows.Forms.Padding(4)
        Me.fgu.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgu.Size = New System.Drawing.Size(132, 22)
        Me.fgu.TabIndex = 481
        Me.fgu.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgu.Visible = False
        '
        'TextBox19
        '
        Me.fgv.Location = New System.Drawing.Point(13, -1)
        Me.fgv.Margin = New System.Windows.Forms.Padding(4)
        Me.fgv.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgv.Size = New System.Drawing.Size(132, 22)
        Me.fgv.TabIndex = 480
        Me.fgv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgv.Visible = False
        '
        'TextBox20
        '
        Me.fgw.Location = New System.Drawing.Point(252, 32)
        Me.fgw.Margin = New System.Windows.Forms.Padding(4)
        Me.fgw.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgw.Size = New System.Drawing.Size(132, 22)
        Me.fgw.TabIndex = 483
        Me.fgw.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgw.Visible = False
        '
        'TextBox21
        '
        Me.fgx.Location = New System.Drawing.Point(252, 5)
        Me.fgx.Margin = New System.Windows.Forms.Padding(4)
        Me.fgx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgx.Size = New System.Drawing.Size(132, 22)
        Me.fgx.TabIndex = 482
        Me.fgx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
        Me.fgx.Visible = False
        '
        'TextBox22
        '
        Me.fgz.Location = New System.Drawing.Point(491, 26)
        Me.fgz.Margin = New System.Windows.Forms.Padding(4)
        Me.fgz.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgz.Size = New System.Drawing.Size(132, 22)
        Me.fgz.TabIndex = 485
        Me.fgz.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fgz.Visible = False
        '
        'TextBox23
        '
        Me.fha.Location = New System.Drawing.Point(491, -1)
        Me.fha.Margin = New System.Windows.Forms.Padding(4)
        Me.fha.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fha.Size = New System.Drawing.Size(132, 22)
        Me.fha.TabIndex = 484
        Me.fha.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
        Me.fha.Visible = False
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(155, 57)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox24.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox24.Size = New System.Drawing.Size(243, 22)
        Me.TextBox24.TabIndex = 477
        Me.TextBox24.Visible = False
        '
        'TextBox25
        '
        Me.fnl.Location = New System.Drawing.Point(13, 57)
        Me.fnl.Margin = New System.Windows.Forms.Padding(4)
        Me.fnl.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnl.Size = New System.Drawing.Size(132, 22)
        Me.fnl.TabIndex = 470
        Me.fnl.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnl.Visible = False
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(735, 5)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox26.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox26.Size = New System.Drawing.Size(185, 22)
        Me.TextBox26.TabIndex = 486
        Me.TextBox26.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox26.Visible = False
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(735, 37)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox27.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox27.Size = New System.Drawing.Size(185, 22)
        Me.TextBox27.TabIndex = 487
        Me.TextBox27.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox27.Visible = False
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(929, 5)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox28.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox28.Size = New System.Drawing.Size(185, 22)
        Me.TextBox28.TabIndex = 488
        Me.TextBox28.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox28.Visible = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(929, 37)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox29.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox29.Size = New System.Drawing.Size(185, 22)
        Me.TextBox29.TabIndex = 489
        Me.TextBox29.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox29.Visible = False
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(801, 15)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox30.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox30.Size = New System.Drawing.Size(185, 22)
        Me.TextBox30.TabIndex = 490
        Me.TextBox30.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox30.Visible = False
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(756, 47)
        Me.TextBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox31.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox31.Size = New System.Drawing.Size(185, 22)
        Me.TextBox31.TabIndex = 491
        Me.TextBox31.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox31.Visible = False
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(969, 5)
        Me.TextBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox74.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox74.Size = New System.Drawing.Size(185, 22)
        Me.TextBox74.TabIndex = 492
        Me.TextBox74.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox74.Visible = False
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(996, 37)
        Me.TextBox75.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox75.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox75.Size = New System.Drawing.Size(185, 22)
        Me.TextBox75.TabIndex = 493
        Me.TextBox75.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox75.Visible = False
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(1023, 69)
        Me.TextBox76.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox76.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox76.Size = New System.Drawing.Size(132, 22)
        Me.TextBox76.TabIndex = 494
        Me.TextBox76.Visible = False
        '
        'cmbcheckupdate
        '
        Me.fnz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fnz.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fnz.FormattingEnabled = True
        Me.fnz.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.fnz.Location = New System.Drawing.Point(593, 130)
        Me.fnz.Margin = New System.Windows.Forms.Padding(4)
        Me.fnz.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fnz.Size = New System.Drawing.Size(284, 32)
        Me.fnz.TabIndex = 495
        Me.fnz.Visible = False
        '
        'Label48
        '
        Me.fny.AutoSize = True
        Me.fny.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fny.ForeColor = System.Drawing.Color.White
        Me.fny.Location = New System.Drawing.Point(483, 134)
        Me.fny.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fny.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fny.Size = New System.Drawing.Size(104, 25)
        Me.fny.TabIndex = 496
        Me.fny.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fny.Visible = False
        '
        'txragno
        '
        Me.txragno.Location = New System.Drawing.Point(711, 134)
        Me.txragno.Margin = New System.Windows.Forms.Padding(4)
        Me.txragno.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txragno.Size = New System.Drawing.Size(132, 22)
        Me.txragno.TabIndex = 497
        Me.txragno.Visible = False
        '
        'BackgroundWorker5
        '
        Me.BackgroundWorker5.WorkerReportsProgress = True
        Me.BackgroundWorker5.WorkerSupportsCancellation = True
        '
        'Panel2
        '
        Me.fpp.BackColor = System.Drawing.Color.GreenYellow
        Me.fpp.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))), System.Drawing.Image)
        Me.fpp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fpp.Controls.Add(Me.Label51)
        Me.fpp.Controls.Add(Me.Label53)
        Me.fpp.Controls.Add(Me.Button19)
        Me.fpp.Controls.Add(Me.PictureBox1)
        Me.fpp.Controls.Add(Me.ListView12)
        Me.fpp.Controls.Add(Me.Label54)
        Me.fpp.Controls.Add(Me.ProgressBar1)
        Me.fpp.Controls.Add(Me.fqd)
        Me.fpp.Controls.Add(Me.fqe)
        Me.fpp.Location = New System.Drawing.Point(491, 271)
        Me.fpp.Margin = New System.Windows.Forms.Padding(4)
        Me.fpp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fpp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.fpp.Size = New System.Drawing.Size(439, 232)
        Me.fpp.TabIndex = 499
        Me.fpp.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(335, 162)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label51.Size = New System.Drawing.Size(51, 17)
        Me.Label51.TabIndex = 322
        Me.Label51.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label51.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(109, 84)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label53.Size = New System.Drawing.Size(205, 46)
        Me.Label53.TabIndex = 321
        Me.Label53.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Button19
        '
        Me.Button19.Enabled = False
        Me.Button19.Location = New System.Drawing.Point(168, 145)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button19.Size = New System.Drawing.Size(100, 28)
        Me.Button19.TabIndex = 319
        Me.Button19.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button19.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(19, 284)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.PictureBox1.Size = New System.Drawing.Size(496, 12)
        Me.PictureBox1.TabIndex = 179
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ListView12
        '
        Me.ListView12.CheckBoxes = True
        Me.ListView12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader183, Me.ColumnHeader184, Me.ColumnHeader185, Me.ColumnHeader186, Me.ColumnHeader187, Me.ColumnHeader188})
        Me.ListView12.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView12.FullRowSelect = True
        Me.ListView12.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView12.HideSelection = False
        Me.ListView12.Location = New System.Drawing.Point(524, 159)
        Me.ListView12.Margin = New System.Windows.Forms.Padding(5)
        Me.ListView12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView12.ShowItemToolTips = True
        Me.ListView12.Size = New System.Drawing.Size(159, 250)
        Me.ListView12.TabIndex = 188
        Me.ListView12.UseCompatibleStateImageBehavior = False
        Me.ListView12.View = System.Windows.Forms.View.Details
        Me.ListView12.Visible = False
        '
        'ColumnHeader183
        '
        Me.ColumnHeader183.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tk8="))
        Me.ColumnHeader183.Width = 48
        '
        'ColumnHeader184
        '
        Me.ColumnHeader184.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader184.Width = 130
        '
        'ColumnHeader185
        '
        Me.ColumnHeader185.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader185.Width = 130
        '
        'ColumnHeader186
        '
        Me.ColumnHeader186.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader186.Width = 111
        '
        'ColumnHeader187
        '
        Me.ColumnHeader187.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader187.Width = 144
        '
        'ColumnHeader188
        '
        Me.ColumnHeader188.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(45, 198)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label54.Size = New System.Drawing.Size(345, 20)
        Me.Label54.TabIndex = 178
        Me.Label54.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(-1, 238)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ProgressBar1.Size = New System.Drawing.Size(600, 31)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 175
        Me.ProgressBar1.Visible = False
        '
        'Label55
        '
        Me.fqd.AutoSize = True
        Me.fqd.BackColor = System.Drawing.Color.Black
        Me.fqd.ForeColor = System.Drawing.Color.White
        Me.fqd.Location = New System.Drawing.Point(408, 238)
        Me.fqd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fqd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fqd.Size = New System.Drawing.Size(51, 17)
        Me.fqd.TabIndex = 184
        Me.fqd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fqd.Visible = False
        '
        'PictureBox2
        '
        Me.fqe.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))), System.Drawing.Image)
        Me.fqe.Location = New System.Drawing.Point(5, 7)
        Me.fqe.Margin = New System.Windows.Forms.Padding(4)
        Me.fqe.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fqe.Size = New System.Drawing.Size(423, 187)
        Me.fqe.TabIndex = 189
        Me.fqe.TabStop = False
        Me.fqe.Visible = False
        '
        'ListView13
        '
        Me.fqf.BackColor = System.Drawing.Color.White
        Me.fqf.CheckBoxes = True
        Me.fqf.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader189, Me.ColumnHeader190, Me.ColumnHeader191, Me.ColumnHeader192, Me.ColumnHeader193, Me.ColumnHeader194})
        Me.fqf.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fqf.ForeColor = System.Drawing.Color.Black
        Me.fqf.FullRowSelect = True
        Me.fqf.GridLines = True
        Me.fqf.HideSelection = False
        Me.fqf.Location = New System.Drawing.Point(942, -1)
        Me.fqf.Margin = New System.Windows.Forms.Padding(4)
        Me.fqf.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fqf.Size = New System.Drawing.Size(306, 154)
        Me.fqf.TabIndex = 482
        Me.fqf.UseCompatibleStateImageBehavior = False
        Me.fqf.View = System.Windows.Forms.View.Details
        Me.fqf.Visible = False
        '
        'ColumnHeader189
        '
        Me.ColumnHeader189.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm8="))
        Me.ColumnHeader189.Width = 10
        '
        'ColumnHeader190
        '
        Me.ColumnHeader190.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader190.Width = 103
        '
        'ColumnHeader191
        '
        Me.ColumnHeader191.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ColumnHeader191.Width = 200
        '
        'ColumnHeader192
        '
        Me.ColumnHeader192.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'ColumnHeader193
        '
        Me.ColumnHeader193.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'ColumnHeader194
        '
        Me.ColumnHeader194.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'PanCbalan
        '
        Me.PanCbalan.BackColor = System.Drawing.Color.Lime
        Me.PanCbalan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanCbalan.Controls.Add(Me.Button15)
        Me.PanCbalan.Controls.Add(Me.Button23)
        Me.PanCbalan.Controls.Add(Me.Button22)
        Me.PanCbalan.Controls.Add(Me.Button21)
        Me.PanCbalan.Location = New System.Drawing.Point(995, 215)
        Me.PanCbalan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanCbalan.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.PanCbalan.Size = New System.Drawing.Size(31, 49)
        Me.PanCbalan.TabIndex = 500
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Red
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(219, 2)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4)
        Me.Button23.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button23.Size = New System.Drawing.Size(27, 46)
        Me.Button23.TabIndex = 501
        Me.Button23.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("PA=="))
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.OrangeRed
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(1, 1)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4)
        Me.Button22.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button22.Size = New System.Drawing.Size(28, 43)
        Me.Button22.TabIndex = 465
        Me.Button22.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Pg=="))
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(8, 2)
        Me.Button21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button21.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button21.Size = New System.Drawing.Size(103, 42)
        Me.Button21.TabIndex = 449
        Me.Button21.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button21.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(653, 25)
        Me.Button20.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 501
        Me.Button20.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.Visible = False
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(802, 178)
        Me.Button26.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button26.Size = New System.Drawing.Size(75, 23)
        Me.Button26.TabIndex = 502
        Me.Button26.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(996, 112)
        Me.TextBox12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox12.Size = New System.Drawing.Size(132, 22)
        Me.TextBox12.TabIndex = 503
        Me.TextBox12.Visible = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(913, 130)
        Me.Button27.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button27.Size = New System.Drawing.Size(75, 23)
        Me.Button27.TabIndex = 504
        Me.Button27.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.Visible = False
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(1242, 172)
        Me.Button28.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button28.Size = New System.Drawing.Size(10, 10)
        Me.Button28.TabIndex = 505
        Me.Button28.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.Visible = False
        '
        'Label56
        '
        Me.fsq.AutoSize = True
        Me.fsq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fsq.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fsq.ForeColor = System.Drawing.Color.White
        Me.fsq.Location = New System.Drawing.Point(486, 131)
        Me.fsq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fsq.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fsq.Size = New System.Drawing.Size(101, 27)
        Me.fsq.TabIndex = 506
        Me.fsq.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fsq.Visible = False
        '
        'ComboBox10
        '
        Me.fsp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fsp.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fsp.FormattingEnabled = True
        Me.fsp.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.fsp.Location = New System.Drawing.Point(585, 128)
        Me.fsp.Margin = New System.Windows.Forms.Padding(4)
        Me.fsp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.fsp.Size = New System.Drawing.Size(284, 32)
        Me.fsp.TabIndex = 507
        Me.fsp.Visible = False
        '
        'Frmtrx1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1290, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.fsp)
        Me.Controls.Add(Me.fsq)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.PanCbalan)
        Me.Controls.Add(Me.fpp)
        Me.Controls.Add(Me.fqf)
        Me.Controls.Add(Me.txragno)
        Me.Controls.Add(Me.fny)
        Me.Controls.Add(Me.fnz)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.fnl)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.fgz)
        Me.Controls.Add(Me.fha)
        Me.Controls.Add(Me.fgw)
        Me.Controls.Add(Me.fgx)
        Me.Controls.Add(Me.fgu)
        Me.Controls.Add(Me.fgv)
        Me.Controls.Add(Me.fgt)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.fgr)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.fmc)
        Me.Controls.Add(Me.fmd)
        Me.Controls.Add(Me.fmb)
        Me.Controls.Add(Me.flz)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.fls)
        Me.Controls.Add(Me.flr)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.fsd)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.chkautomodepay)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.fgq)
        Me.Controls.Add(Me.cmdshow)
        Me.Controls.Add(Me.panvwtrx)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.fey)
        Me.Controls.Add(Me.fez)
        Me.Controls.Add(Me.ffa)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ffc)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabControl1.ResumeLayout(False)
        Me.fff.ResumeLayout(False)
        Me.fff.PerformLayout()
        Me.cmsitems.ResumeLayout(False)
        Me.ffw.ResumeLayout(False)
        Me.ffw.PerformLayout()
        Me.cmscheck.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.panvwtrx.ResumeLayout(False)
        Me.panvwtrx.PerformLayout()
        Me.fpp.ResumeLayout(False)
        Me.fpp.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fqe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCbalan.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents fhd As System.Windows.Forms.TextBox
    Friend WithEvents fhg As System.Windows.Forms.TextBox
    Friend WithEvents fhk As System.Windows.Forms.TextBox
    Friend WithEvents fig As System.Windows.Forms.TextBox
    Friend WithEvents fik As System.Windows.Forms.TextBox
    Friend WithEvents fiz As System.Windows.Forms.TextBox
    Friend WithEvents fja As System.Windows.Forms.TextBox
    Friend WithEvents fjb As System.Windows.Forms.TextBox
    Friend WithEvents fjc As System.Windows.Forms.TextBox
    Friend WithEvents cmdtopup As System.Windows.Forms.Button
    Friend WithEvents fjd As System.Windows.Forms.TextBox
    Friend WithEvents txtempname As System.Windows.Forms.TextBox
    Friend WithEvents fjl As System.Windows.Forms.TextBox
    Friend WithEvents fjm As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.TextBox
    Friend WithEvents flv As System.Windows.Forms.TextBox
    Friend WithEvents flw As System.Windows.Forms.TextBox
    Friend WithEvents fly As System.Windows.Forms.TextBox
    Friend WithEvents txtdeposit As System.Windows.Forms.TextBox
    Friend WithEvents fmg As System.Windows.Forms.TextBox
    Friend WithEvents txtvan As System.Windows.Forms.Button
    Friend WithEvents fmh As System.Windows.Forms.TextBox
    Friend WithEvents fmi As System.Windows.Forms.TextBox
    Friend WithEvents fmm As System.Windows.Forms.TextBox
    Friend WithEvents fmn As System.Windows.Forms.TextBox
    Friend WithEvents fmo As System.Windows.Forms.TextBox
    Friend WithEvents txtcheck As System.Windows.Forms.TextBox
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents txtmastercard As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtta As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents fmu As System.Windows.Forms.TextBox
    Friend WithEvents fmw As System.Windows.Forms.TextBox
    Friend WithEvents fmx As System.Windows.Forms.TextBox
    Friend WithEvents fmz As System.Windows.Forms.TextBox
    Friend WithEvents fna As System.Windows.Forms.TextBox
    Friend WithEvents fnb As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents fnc As System.Windows.Forms.TextBox
    Friend WithEvents fnd As System.Windows.Forms.TextBox
    Friend WithEvents fne As System.Windows.Forms.TextBox
    Friend WithEvents fng As System.Windows.Forms.TextBox
    Friend WithEvents fnh As System.Windows.Forms.TextBox
    Friend WithEvents fni As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents fnr As System.Windows.Forms.TextBox
    Friend WithEvents fns As System.Windows.Forms.TextBox
    Friend WithEvents fnt As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents fnx As System.Windows.Forms.TextBox
    Friend WithEvents foa As System.Windows.Forms.TextBox
    Friend WithEvents fhl As System.Windows.Forms.ListView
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
    Friend WithEvents cmsitems As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtuternorecs As System.Windows.Forms.TextBox
    Friend WithEvents fjv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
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
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtpclose As System.Windows.Forms.Button
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents chkSaveColumn As System.Windows.Forms.Button
    Friend WithEvents txttotalc As System.Windows.Forms.Button
    Friend WithEvents txttotaltcash As System.Windows.Forms.Button
    Friend WithEvents txttotalv As System.Windows.Forms.Button
    Friend WithEvents txttotaltcashp As System.Windows.Forms.Button
    Friend WithEvents txttotalm As System.Windows.Forms.Button
    Friend WithEvents txttotalchng As System.Windows.Forms.Label
    Friend WithEvents txttotalpd As System.Windows.Forms.TextBox
    Friend WithEvents txttotalg As System.Windows.Forms.TextBox
    Friend WithEvents txttotald As System.Windows.Forms.Label
    Friend WithEvents txttotalchk As System.Windows.Forms.Button
    Friend WithEvents txttotalngtx As System.Windows.Forms.Label
    Friend WithEvents txttotalmastercharge As System.Windows.Forms.Button
    Friend WithEvents txttotalamex As System.Windows.Forms.Button
    Friend WithEvents txttotalucm As System.Windows.Forms.Button
    Friend WithEvents txtucamexn As System.Windows.Forms.Label
    Friend WithEvents txtucashp As System.Windows.Forms.Label
    Friend WithEvents txtucheckp As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.TextBox
    Friend WithEvents txtsplitdt As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader82 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader83 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader84 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader85 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader86 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader87 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader88 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader89 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader90 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader91 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader92 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader93 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader94 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader95 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader96 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader97 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader98 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader99 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader100 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader101 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader102 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader103 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader104 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmscheck As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader105 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader106 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader107 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader108 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader109 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader110 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader111 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader112 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader113 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader114 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader115 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader116 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader117 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader118 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader119 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader120 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader121 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader122 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader123 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader124 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader125 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader126 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader127 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents txtpaynouternor As System.Windows.Forms.TextBox
    Friend WithEvents txtpayingouterno As System.Windows.Forms.TextBox
    Friend WithEvents txtpayingt As System.Windows.Forms.TextBox
    Friend WithEvents txtpayingnotxt As System.Windows.Forms.TextBox
    Friend WithEvents txtpayingno As System.Windows.Forms.TextBox
    Friend WithEvents frn As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader128 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader129 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader130 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader131 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader132 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader133 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader134 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader135 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader136 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader137 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader138 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader139 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader140 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader141 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader142 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader143 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader144 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader145 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader146 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader147 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader148 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader149 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader150 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents panvwtrx As System.Windows.Forms.Panel
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents cmdshow As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents chkautomodepay As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents fsd As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents flr As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents fls As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents flz As System.Windows.Forms.TextBox
    Friend WithEvents fmb As System.Windows.Forms.TextBox
    Friend WithEvents fmd As System.Windows.Forms.TextBox
    Friend WithEvents fmc As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label70 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents fnl As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents fnz As System.Windows.Forms.ComboBox
    Friend WithEvents fny As System.Windows.Forms.Label
    Friend WithEvents txragno As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents fpp As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader183 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader184 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader185 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader186 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader187 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader188 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents fqd As System.Windows.Forms.Label
    Friend WithEvents fqe As System.Windows.Forms.PictureBox
    Friend WithEvents fqf As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader189 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader190 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader191 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader192 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader193 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader194 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanCbalan As System.Windows.Forms.Panel
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
End Class

Partial Class Frmtrx1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrx1))
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtfind = New System.Windows.Forms.TextBox
        Me.cbomode = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbosearch = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtcashrec = New System.Windows.Forms.TextBox
        Me.txtpos = New System.Windows.Forms.TextBox
        Me.txtcheckrec = New System.Windows.Forms.TextBox
        Me.txtamex = New System.Windows.Forms.TextBox
        Me.txtmasterrec = New System.Windows.Forms.TextBox
        Me.txtnotvisarec = New System.Windows.Forms.TextBox
        Me.txtvisarec = New System.Windows.Forms.TextBox
        Me.txtvanrec = New System.Windows.Forms.TextBox
        Me.txtchangerec = New System.Windows.Forms.TextBox
        Me.cmdtopup = New System.Windows.Forms.Button
        Me.txttotalntx = New System.Windows.Forms.TextBox
        Me.txtempname = New System.Windows.Forms.TextBox
        Me.txtgratuity = New System.Windows.Forms.TextBox
        Me.txtdepositrec = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.TextBox
        Me.txtcashpvis = New System.Windows.Forms.TextBox
        Me.txtcashpmast = New System.Windows.Forms.TextBox
        Me.txtcashpamex = New System.Windows.Forms.TextBox
        Me.txtdeposit = New System.Windows.Forms.TextBox
        Me.txtchange = New System.Windows.Forms.TextBox
        Me.txtvan = New System.Windows.Forms.Button
        Me.txtcshp = New System.Windows.Forms.TextBox
        Me.txtcash = New System.Windows.Forms.TextBox
        Me.txtviscard = New System.Windows.Forms.TextBox
        Me.txtother = New System.Windows.Forms.TextBox
        Me.txtothers = New System.Windows.Forms.TextBox
        Me.txtcheck = New System.Windows.Forms.TextBox
        Me.Button32 = New System.Windows.Forms.Button
        Me.txtmastercard = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtta = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.txtcheckchange = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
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
        Me.ListView4 = New System.Windows.Forms.ListView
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
        Me.txttotalucv = New System.Windows.Forms.Label
        Me.txttotalmastercharge = New System.Windows.Forms.Button
        Me.txttotalamex = New System.Windows.Forms.Button
        Me.txttotalucm = New System.Windows.Forms.Button
        Me.txttotalucam = New System.Windows.Forms.Label
        Me.txtucashn = New System.Windows.Forms.Label
        Me.txtucheckn = New System.Windows.Forms.Button
        Me.txtucardn = New System.Windows.Forms.Button
        Me.txtucamexn = New System.Windows.Forms.Label
        Me.txtucashp = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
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
        Me.Button10 = New System.Windows.Forms.Button
        Me.txtdseq = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Button34 = New System.Windows.Forms.Button
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.dtpdt = New System.Windows.Forms.DateTimePicker
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button14 = New System.Windows.Forms.Button
        Me.txtpaynouternor = New System.Windows.Forms.TextBox
        Me.txtpayingouterno = New System.Windows.Forms.TextBox
        Me.txtpayingt = New System.Windows.Forms.TextBox
        Me.txtpayingnotxt = New System.Windows.Forms.TextBox
        Me.txtpayingno = New System.Windows.Forms.TextBox
        Me.txtpayingno2 = New System.Windows.Forms.Button
        Me.txtpayingid = New System.Windows.Forms.Button
        Me.ListView9 = New System.Windows.Forms.ListView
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
        Me.Button36 = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.cmdshow = New System.Windows.Forms.Button
        Me.Cmdpaymode = New System.Windows.Forms.TextBox
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker
        Me.Button31 = New System.Windows.Forms.Button
        Me.chkautomodepay = New System.Windows.Forms.CheckBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker
        Me.Label47 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Passwd = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label70 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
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
        Me.cmbcheckupdate = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txragno = New System.Windows.Forms.TextBox
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker
        Me.Panel2 = New System.Windows.Forms.Panel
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
        Me.Label55 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ListView13 = New System.Windows.Forms.ListView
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
        Me.Label56 = New System.Windows.Forms.Label
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.cmsitems.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.cmscheck.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.panvwtrx.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCbalan.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Green
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(17, 130)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label7.Size = New System.Drawing.Size(141, 27)
        Me.Label7.TabIndex = 414
        Me.Label7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtfind
        '
        Me.txtfind.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfind.Location = New System.Drawing.Point(168, 170)
        Me.txtfind.Margin = New System.Windows.Forms.Padding(4)
        Me.txtfind.MaxLength = 20
        Me.txtfind.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtfind.Size = New System.Drawing.Size(304, 30)
        Me.txtfind.TabIndex = 413
        '
        'cbomode
        '
        Me.cbomode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbomode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbomode.DropDownHeight = 350
        Me.cbomode.DropDownWidth = 300
        Me.cbomode.Enabled = False
        Me.cbomode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbomode.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomode.FormattingEnabled = True
        Me.cbomode.IntegralHeight = False
        Me.cbomode.ItemHeight = 25
        Me.cbomode.Location = New System.Drawing.Point(169, 128)
        Me.cbomode.Margin = New System.Windows.Forms.Padding(4)
        Me.cbomode.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cbomode.Size = New System.Drawing.Size(303, 33)
        Me.cbomode.TabIndex = 412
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
        Me.cbosearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosearch.DropDownHeight = 400
        Me.cbosearch.DropDownWidth = 240
        Me.cbosearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbosearch.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosearch.FormattingEnabled = True
        Me.cbosearch.IntegralHeight = False
        Me.cbosearch.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.cbosearch.Location = New System.Drawing.Point(168, 85)
        Me.cbosearch.Margin = New System.Windows.Forms.Padding(4)
        Me.cbosearch.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cbosearch.Size = New System.Drawing.Size(304, 33)
        Me.cbosearch.TabIndex = 410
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
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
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
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txtcashrec)
        Me.TabPage1.Controls.Add(Me.txtpos)
        Me.TabPage1.Controls.Add(Me.txtcheckrec)
        Me.TabPage1.Controls.Add(Me.txtamex)
        Me.TabPage1.Controls.Add(Me.txtmasterrec)
        Me.TabPage1.Controls.Add(Me.txtnotvisarec)
        Me.TabPage1.Controls.Add(Me.txtvisarec)
        Me.TabPage1.Controls.Add(Me.txtvanrec)
        Me.TabPage1.Controls.Add(Me.txtchangerec)
        Me.TabPage1.Controls.Add(Me.cmdtopup)
        Me.TabPage1.Controls.Add(Me.txttotalntx)
        Me.TabPage1.Controls.Add(Me.txtempname)
        Me.TabPage1.Controls.Add(Me.txtgratuity)
        Me.TabPage1.Controls.Add(Me.txtdepositrec)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.btnSearch)
        Me.TabPage1.Controls.Add(Me.txtcashpvis)
        Me.TabPage1.Controls.Add(Me.txtcashpmast)
        Me.TabPage1.Controls.Add(Me.txtcashpamex)
        Me.TabPage1.Controls.Add(Me.txtdeposit)
        Me.TabPage1.Controls.Add(Me.txtchange)
        Me.TabPage1.Controls.Add(Me.txtvan)
        Me.TabPage1.Controls.Add(Me.txtcshp)
        Me.TabPage1.Controls.Add(Me.txtcash)
        Me.TabPage1.Controls.Add(Me.txtviscard)
        Me.TabPage1.Controls.Add(Me.txtother)
        Me.TabPage1.Controls.Add(Me.txtothers)
        Me.TabPage1.Controls.Add(Me.txtcheck)
        Me.TabPage1.Controls.Add(Me.Button32)
        Me.TabPage1.Controls.Add(Me.txtmastercard)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.txtta)
        Me.TabPage1.Controls.Add(Me.TextBox32)
        Me.TabPage1.Controls.Add(Me.TextBox33)
        Me.TabPage1.Controls.Add(Me.TextBox34)
        Me.TabPage1.Controls.Add(Me.TextBox35)
        Me.TabPage1.Controls.Add(Me.TextBox36)
        Me.TabPage1.Controls.Add(Me.TextBox37)
        Me.TabPage1.Controls.Add(Me.TextBox38)
        Me.TabPage1.Controls.Add(Me.TextBox39)
        Me.TabPage1.Controls.Add(Me.TextBox40)
        Me.TabPage1.Controls.Add(Me.TextBox41)
        Me.TabPage1.Controls.Add(Me.TextBox42)
        Me.TabPage1.Controls.Add(Me.TextBox43)
        Me.TabPage1.Controls.Add(Me.TextBox44)
        Me.TabPage1.Controls.Add(Me.TextBox45)
        Me.TabPage1.Controls.Add(Me.TextBox46)
        Me.TabPage1.Controls.Add(Me.TextBox47)
        Me.TabPage1.Controls.Add(Me.TextBox48)
        Me.TabPage1.Controls.Add(Me.TextBox49)
        Me.TabPage1.Controls.Add(Me.TextBox50)
        Me.TabPage1.Controls.Add(Me.TextBox51)
        Me.TabPage1.Controls.Add(Me.TextBox52)
        Me.TabPage1.Controls.Add(Me.ListView2)
        Me.TabPage1.Controls.Add(Me.TextBox53)
        Me.TabPage1.Controls.Add(Me.TextBox54)
        Me.TabPage1.Controls.Add(Me.TextBox55)
        Me.TabPage1.Controls.Add(Me.txtcheckchange)
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txtuternorecs)
        Me.TabPage1.Controls.Add(Me.ListView4)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.txtpclose)
        Me.TabPage1.Controls.Add(Me.TextBox56)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.TextBox57)
        Me.TabPage1.Controls.Add(Me.TextBox58)
        Me.TabPage1.Controls.Add(Me.TextBox59)
        Me.TabPage1.Controls.Add(Me.TextBox60)
        Me.TabPage1.Controls.Add(Me.TextBox61)
        Me.TabPage1.Controls.Add(Me.TextBox62)
        Me.TabPage1.Controls.Add(Me.TextBox63)
        Me.TabPage1.Controls.Add(Me.TextBox64)
        Me.TabPage1.Controls.Add(Me.TextBox65)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.chkSaveColumn)
        Me.TabPage1.Controls.Add(Me.txttotalc)
        Me.TabPage1.Controls.Add(Me.txttotaltcash)
        Me.TabPage1.Controls.Add(Me.txttotalv)
        Me.TabPage1.Controls.Add(Me.txttotaltcashp)
        Me.TabPage1.Controls.Add(Me.txttotalm)
        Me.TabPage1.Controls.Add(Me.txttotalchng)
        Me.TabPage1.Controls.Add(Me.txttotalpd)
        Me.TabPage1.Controls.Add(Me.txttotalg)
        Me.TabPage1.Controls.Add(Me.txttotald)
        Me.TabPage1.Controls.Add(Me.txttotalchk)
        Me.TabPage1.Controls.Add(Me.txttotalngtx)
        Me.TabPage1.Controls.Add(Me.txttotalucv)
        Me.TabPage1.Controls.Add(Me.txttotalmastercharge)
        Me.TabPage1.Controls.Add(Me.txttotalamex)
        Me.TabPage1.Controls.Add(Me.txttotalucm)
        Me.TabPage1.Controls.Add(Me.txttotalucam)
        Me.TabPage1.Controls.Add(Me.txtucashn)
        Me.TabPage1.Controls.Add(Me.txtucheckn)
        Me.TabPage1.Controls.Add(Me.txtucardn)
        Me.TabPage1.Controls.Add(Me.txtucamexn)
        Me.TabPage1.Controls.Add(Me.txtucashp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1373, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(146, 390)
        Me.Label40.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label40.Size = New System.Drawing.Size(60, 17)
        Me.Label40.TabIndex = 536
        Me.Label40.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label40.Visible = False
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
        Me.txtcashrec.Location = New System.Drawing.Point(728, 260)
        Me.txtcashrec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashrec.Size = New System.Drawing.Size(100, 22)
        Me.txtcashrec.TabIndex = 533
        Me.txtcashrec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashrec.Visible = False
        '
        'txtpos
        '
        Me.txtpos.Location = New System.Drawing.Point(345, 46)
        Me.txtpos.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpos.Size = New System.Drawing.Size(100, 22)
        Me.txtpos.TabIndex = 532
        Me.txtpos.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpos.Visible = False
        '
        'txtcheckrec
        '
        Me.txtcheckrec.Location = New System.Drawing.Point(185, 78)
        Me.txtcheckrec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheckrec.Size = New System.Drawing.Size(100, 22)
        Me.txtcheckrec.TabIndex = 531
        Me.txtcheckrec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheckrec.Visible = False
        '
        'txtamex
        '
        Me.txtamex.Location = New System.Drawing.Point(345, 203)
        Me.txtamex.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtamex.Size = New System.Drawing.Size(100, 22)
        Me.txtamex.TabIndex = 530
        Me.txtamex.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtamex.Visible = False
        '
        'txtmasterrec
        '
        Me.txtmasterrec.Location = New System.Drawing.Point(373, 88)
        Me.txtmasterrec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtmasterrec.Size = New System.Drawing.Size(100, 22)
        Me.txtmasterrec.TabIndex = 529
        Me.txtmasterrec.Visible = False
        '
        'txtnotvisarec
        '
        Me.txtnotvisarec.Location = New System.Drawing.Point(322, 106)
        Me.txtnotvisarec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtnotvisarec.Size = New System.Drawing.Size(100, 22)
        Me.txtnotvisarec.TabIndex = 528
        Me.txtnotvisarec.Visible = False
        '
        'txtvisarec
        '
        Me.txtvisarec.Location = New System.Drawing.Point(173, 162)
        Me.txtvisarec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvisarec.Size = New System.Drawing.Size(100, 22)
        Me.txtvisarec.TabIndex = 527
        Me.txtvisarec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvisarec.Visible = False
        '
        'txtvanrec
        '
        Me.txtvanrec.Location = New System.Drawing.Point(195, 106)
        Me.txtvanrec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvanrec.Size = New System.Drawing.Size(100, 22)
        Me.txtvanrec.TabIndex = 526
        Me.txtvanrec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtvanrec.Visible = False
        '
        'txtchangerec
        '
        Me.txtchangerec.Location = New System.Drawing.Point(173, 134)
        Me.txtchangerec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtchangerec.Size = New System.Drawing.Size(100, 22)
        Me.txtchangerec.TabIndex = 525
        Me.txtchangerec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtchangerec.Visible = False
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
        Me.txttotalntx.Location = New System.Drawing.Point(1133, 398)
        Me.txttotalntx.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txttotalntx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalntx.Size = New System.Drawing.Size(100, 22)
        Me.txttotalntx.TabIndex = 524
        Me.txttotalntx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalntx.Visible = False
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
        Me.txtgratuity.Location = New System.Drawing.Point(1193, 81)
        Me.txtgratuity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtgratuity.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtgratuity.Size = New System.Drawing.Size(132, 22)
        Me.txtgratuity.TabIndex = 522
        Me.txtgratuity.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtgratuity.Visible = False
        '
        'txtdepositrec
        '
        Me.txtdepositrec.Location = New System.Drawing.Point(1123, 46)
        Me.txtdepositrec.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdepositrec.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdepositrec.Size = New System.Drawing.Size(132, 22)
        Me.txtdepositrec.TabIndex = 521
        Me.txtdepositrec.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdepositrec.Visible = False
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
        Me.txtcashpvis.Location = New System.Drawing.Point(1015, 302)
        Me.txtcashpvis.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcashpvis.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpvis.Size = New System.Drawing.Size(132, 22)
        Me.txtcashpvis.TabIndex = 517
        Me.txtcashpvis.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpvis.Visible = False
        '
        'txtcashpmast
        '
        Me.txtcashpmast.Location = New System.Drawing.Point(185, 199)
        Me.txtcashpmast.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcashpmast.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpmast.Size = New System.Drawing.Size(132, 22)
        Me.txtcashpmast.TabIndex = 516
        Me.txtcashpmast.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpmast.Visible = False
        Me.txtcashpmast.WordWrap = False
        '
        'txtcashpamex
        '
        Me.txtcashpamex.Location = New System.Drawing.Point(13, 190)
        Me.txtcashpamex.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcashpamex.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpamex.Size = New System.Drawing.Size(132, 22)
        Me.txtcashpamex.TabIndex = 515
        Me.txtcashpamex.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcashpamex.Visible = False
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
        Me.txtchange.Location = New System.Drawing.Point(173, 49)
        Me.txtchange.Margin = New System.Windows.Forms.Padding(4)
        Me.txtchange.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtchange.Size = New System.Drawing.Size(132, 22)
        Me.txtchange.TabIndex = 513
        Me.txtchange.Visible = False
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
        Me.txtcshp.Location = New System.Drawing.Point(1123, 271)
        Me.txtcshp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcshp.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcshp.Size = New System.Drawing.Size(132, 22)
        Me.txtcshp.TabIndex = 511
        Me.txtcshp.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcshp.Visible = False
        '
        'txtcash
        '
        Me.txtcash.Location = New System.Drawing.Point(989, 271)
        Me.txtcash.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcash.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcash.Size = New System.Drawing.Size(132, 22)
        Me.txtcash.TabIndex = 510
        Me.txtcash.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcash.Visible = False
        '
        'txtviscard
        '
        Me.txtviscard.Location = New System.Drawing.Point(1055, 241)
        Me.txtviscard.Margin = New System.Windows.Forms.Padding(4)
        Me.txtviscard.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtviscard.Size = New System.Drawing.Size(132, 22)
        Me.txtviscard.TabIndex = 509
        Me.txtviscard.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtviscard.Visible = False
        '
        'txtother
        '
        Me.txtother.Location = New System.Drawing.Point(921, 241)
        Me.txtother.Margin = New System.Windows.Forms.Padding(4)
        Me.txtother.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtother.Size = New System.Drawing.Size(132, 22)
        Me.txtother.TabIndex = 508
        Me.txtother.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtother.Visible = False
        '
        'txtothers
        '
        Me.txtothers.Location = New System.Drawing.Point(1055, 206)
        Me.txtothers.Margin = New System.Windows.Forms.Padding(4)
        Me.txtothers.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtothers.Size = New System.Drawing.Size(132, 22)
        Me.txtothers.TabIndex = 507
        Me.txtothers.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtothers.Visible = False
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
        Me.TextBox35.Location = New System.Drawing.Point(921, 174)
        Me.TextBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox35.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox35.Size = New System.Drawing.Size(132, 22)
        Me.TextBox35.TabIndex = 491
        Me.TextBox35.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox35.Visible = False
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(921, 143)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox36.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox36.Size = New System.Drawing.Size(132, 22)
        Me.TextBox36.TabIndex = 490
        Me.TextBox36.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox36.Visible = False
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(921, 106)
        Me.TextBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox37.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox37.Size = New System.Drawing.Size(132, 22)
        Me.TextBox37.TabIndex = 489
        Me.TextBox37.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox37.Visible = False
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(1072, 178)
        Me.TextBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox38.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox38.Size = New System.Drawing.Size(132, 22)
        Me.TextBox38.TabIndex = 488
        Me.TextBox38.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox38.Visible = False
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(1072, 143)
        Me.TextBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox39.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox39.Size = New System.Drawing.Size(132, 22)
        Me.TextBox39.TabIndex = 487
        Me.TextBox39.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox39.Visible = False
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(1072, 106)
        Me.TextBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox40.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox40.Size = New System.Drawing.Size(132, 22)
        Me.TextBox40.TabIndex = 486
        Me.TextBox40.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox40.Visible = False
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
        Me.TextBox42.Location = New System.Drawing.Point(147, 302)
        Me.TextBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox42.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox42.Size = New System.Drawing.Size(87, 22)
        Me.TextBox42.TabIndex = 484
        Me.TextBox42.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox42.Visible = False
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(32, 106)
        Me.TextBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox43.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox43.Size = New System.Drawing.Size(132, 22)
        Me.TextBox43.TabIndex = 483
        Me.TextBox43.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox43.Visible = False
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(995, 391)
        Me.TextBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox44.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox44.Size = New System.Drawing.Size(132, 22)
        Me.TextBox44.TabIndex = 481
        Me.TextBox44.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox44.Visible = False
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(1223, 334)
        Me.TextBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox45.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox45.Size = New System.Drawing.Size(132, 22)
        Me.TextBox45.TabIndex = 480
        Me.TextBox45.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox45.Visible = False
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(1216, 378)
        Me.TextBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox46.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox46.Size = New System.Drawing.Size(132, 22)
        Me.TextBox46.TabIndex = 479
        Me.TextBox46.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox46.Visible = False
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(1216, 350)
        Me.TextBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox47.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox47.Size = New System.Drawing.Size(132, 22)
        Me.TextBox47.TabIndex = 478
        Me.TextBox47.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox47.Visible = False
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
        Me.TextBox49.Location = New System.Drawing.Point(27, 363)
        Me.TextBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox49.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox49.Size = New System.Drawing.Size(132, 22)
        Me.TextBox49.TabIndex = 476
        Me.TextBox49.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox49.Visible = False
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(8, 378)
        Me.TextBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox50.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox50.Size = New System.Drawing.Size(132, 22)
        Me.TextBox50.TabIndex = 475
        Me.TextBox50.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox50.Visible = False
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(199, 334)
        Me.TextBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox51.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox51.Size = New System.Drawing.Size(132, 22)
        Me.TextBox51.TabIndex = 474
        Me.TextBox51.Visible = False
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
        Me.TextBox55.Location = New System.Drawing.Point(685, 383)
        Me.TextBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox55.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox55.Size = New System.Drawing.Size(132, 22)
        Me.TextBox55.TabIndex = 470
        Me.TextBox55.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox55.Visible = False
        '
        'txtcheckchange
        '
        Me.txtcheckchange.Location = New System.Drawing.Point(703, 354)
        Me.txtcheckchange.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcheckchange.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheckchange.Size = New System.Drawing.Size(132, 22)
        Me.txtcheckchange.TabIndex = 469
        Me.txtcheckchange.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtcheckchange.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ListView1.ContextMenuStrip = Me.cmsitems
        Me.ListView1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.HoverSelection = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(-3, 41)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView1.Size = New System.Drawing.Size(1307, 211)
        Me.ListView1.TabIndex = 468
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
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
        Me.ListView4.BackColor = System.Drawing.Color.White
        Me.ListView4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView4.CheckBoxes = True
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46})
        Me.ListView4.ContextMenuStrip = Me.cmsitems
        Me.ListView4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView4.ForeColor = System.Drawing.Color.Black
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView4.HideSelection = False
        Me.ListView4.HoverSelection = True
        Me.ListView4.Location = New System.Drawing.Point(4, 46)
        Me.ListView4.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView4.Size = New System.Drawing.Size(1041, 113)
        Me.ListView4.TabIndex = 466
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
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
        Me.txttotalucv.AutoSize = True
        Me.txttotalucv.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalucv.Location = New System.Drawing.Point(11, 265)
        Me.txttotalucv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txttotalucv.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalucv.Size = New System.Drawing.Size(173, 31)
        Me.txttotalucv.TabIndex = 227
        Me.txttotalucv.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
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
        Me.txttotalucam.AutoSize = True
        Me.txttotalucam.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalucam.Location = New System.Drawing.Point(824, 305)
        Me.txttotalucam.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txttotalucam.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txttotalucam.Size = New System.Drawing.Size(145, 25)
        Me.txttotalucam.TabIndex = 225
        Me.txttotalucam.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtucashn
        '
        Me.txtucashn.AutoSize = True
        Me.txtucashn.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtucashn.Location = New System.Drawing.Point(820, 267)
        Me.txtucashn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtucashn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucashn.Size = New System.Drawing.Size(151, 25)
        Me.txtucashn.TabIndex = 224
        Me.txtucashn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'txtucheckn
        '
        Me.txtucheckn.BackColor = System.Drawing.Color.DarkOrange
        Me.txtucheckn.Enabled = False
        Me.txtucheckn.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtucheckn.ForeColor = System.Drawing.Color.White
        Me.txtucheckn.Location = New System.Drawing.Point(972, 340)
        Me.txtucheckn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtucheckn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucheckn.Size = New System.Drawing.Size(111, 53)
        Me.txtucheckn.TabIndex = 221
        Me.txtucheckn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucheckn.UseVisualStyleBackColor = False
        '
        'txtucardn
        '
        Me.txtucardn.BackColor = System.Drawing.Color.LightCoral
        Me.txtucardn.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtucardn.Location = New System.Drawing.Point(1084, 340)
        Me.txtucardn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtucardn.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucardn.Size = New System.Drawing.Size(111, 53)
        Me.txtucardn.TabIndex = 220
        Me.txtucardn.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtucardn.UseVisualStyleBackColor = False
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
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.txtucheckp)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.txtsplitdt)
        Me.TabPage2.Controls.Add(Me.Button33)
        Me.TabPage2.Controls.Add(Me.ListView7)
        Me.TabPage2.Controls.Add(Me.ListView8)
        Me.TabPage2.Controls.Add(Me.ComboBox9)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.txtdseq)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Button34)
        Me.TabPage2.Controls.Add(Me.TextBox66)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.dtpdt)
        Me.TabPage2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(1373, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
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
        Me.Button10.BackColor = System.Drawing.Color.Red
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(100, 282)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button10.Size = New System.Drawing.Size(92, 31)
        Me.Button10.TabIndex = 357
        Me.Button10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button10.UseVisualStyleBackColor = False
        '
        'txtdseq
        '
        Me.txtdseq.BackColor = System.Drawing.Color.Red
        Me.txtdseq.ForeColor = System.Drawing.Color.White
        Me.txtdseq.Location = New System.Drawing.Point(8, 282)
        Me.txtdseq.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdseq.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdseq.Size = New System.Drawing.Size(92, 31)
        Me.txtdseq.TabIndex = 356
        Me.txtdseq.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtdseq.UseVisualStyleBackColor = False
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
        Me.Button34.BackColor = System.Drawing.Color.Red
        Me.Button34.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.ForeColor = System.Drawing.Color.White
        Me.Button34.Location = New System.Drawing.Point(481, 89)
        Me.Button34.Margin = New System.Windows.Forms.Padding(4)
        Me.Button34.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button34.Size = New System.Drawing.Size(83, 37)
        Me.Button34.TabIndex = 354
        Me.Button34.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button34.UseVisualStyleBackColor = False
        '
        'TextBox66
        '
        Me.TextBox66.BackColor = System.Drawing.Color.White
        Me.TextBox66.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox66.ForeColor = System.Drawing.Color.Red
        Me.TextBox66.Location = New System.Drawing.Point(187, 94)
        Me.TextBox66.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox66.MaxLength = 20
        Me.TextBox66.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox66.Size = New System.Drawing.Size(289, 26)
        Me.TextBox66.TabIndex = 352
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
        Me.dtpdt.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpdt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpdt.Location = New System.Drawing.Point(188, 57)
        Me.dtpdt.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpdt.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.dtpdt.RightToLeftLayout = True
        Me.dtpdt.Size = New System.Drawing.Size(287, 26)
        Me.dtpdt.TabIndex = 353
        Me.dtpdt.Value = New Date(2018, 10, 14, 9, 51, 0, 0)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.txtpaynouternor)
        Me.TabPage3.Controls.Add(Me.txtpayingouterno)
        Me.TabPage3.Controls.Add(Me.txtpayingt)
        Me.TabPage3.Controls.Add(Me.txtpayingnotxt)
        Me.TabPage3.Controls.Add(Me.txtpayingno)
        Me.TabPage3.Controls.Add(Me.txtpayingno2)
        Me.TabPage3.Controls.Add(Me.txtpayingid)
        Me.TabPage3.Controls.Add(Me.ListView9)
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
        Me.txtpayingno2.BackColor = System.Drawing.Color.Red
        Me.txtpayingno2.Enabled = False
        Me.txtpayingno2.ForeColor = System.Drawing.Color.White
        Me.txtpayingno2.Location = New System.Drawing.Point(107, 294)
        Me.txtpayingno2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingno2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingno2.Size = New System.Drawing.Size(92, 31)
        Me.txtpayingno2.TabIndex = 478
        Me.txtpayingno2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingno2.UseVisualStyleBackColor = False
        '
        'txtpayingid
        '
        Me.txtpayingid.BackColor = System.Drawing.Color.Red
        Me.txtpayingid.ForeColor = System.Drawing.Color.White
        Me.txtpayingid.Location = New System.Drawing.Point(15, 294)
        Me.txtpayingid.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpayingid.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingid.Size = New System.Drawing.Size(92, 31)
        Me.txtpayingid.TabIndex = 477
        Me.txtpayingid.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.txtpayingid.UseVisualStyleBackColor = False
        Me.txtpayingid.Visible = False
        '
        'ListView9
        '
        Me.ListView9.BackColor = System.Drawing.Color.White
        Me.ListView9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader128, Me.ColumnHeader129, Me.ColumnHeader130, Me.ColumnHeader131, Me.ColumnHeader132, Me.ColumnHeader133, Me.ColumnHeader134, Me.ColumnHeader135, Me.ColumnHeader136, Me.ColumnHeader137, Me.ColumnHeader138, Me.ColumnHeader139, Me.ColumnHeader140, Me.ColumnHeader141, Me.ColumnHeader142, Me.ColumnHeader143, Me.ColumnHeader144, Me.ColumnHeader145, Me.ColumnHeader146, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150})
        Me.ListView9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView9.ForeColor = System.Drawing.Color.Black
        Me.ListView9.FullRowSelect = True
        Me.ListView9.HideSelection = False
        Me.ListView9.Location = New System.Drawing.Point(12, 112)
        Me.ListView9.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView9.Size = New System.Drawing.Size(1237, 146)
        Me.ListView9.TabIndex = 476
        Me.ListView9.UseCompatibleStateImageBehavior = False
        Me.ListView9.View = System.Windows.Forms.View.Details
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
        Me.panvwtrx.Controls.Add(Me.Button36)
        Me.panvwtrx.Controls.Add(Me.Label78)
        Me.panvwtrx.Controls.Add(Me.Label79)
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
        Me.Button36.BackColor = System.Drawing.Color.Khaki
        Me.Button36.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.Black
        Me.Button36.Location = New System.Drawing.Point(1201, 2)
        Me.Button36.Margin = New System.Windows.Forms.Padding(4)
        Me.Button36.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button36.Size = New System.Drawing.Size(87, 43)
        Me.Button36.TabIndex = 398
        Me.Button36.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Lime
        Me.Label78.Location = New System.Drawing.Point(1028, 10)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label78.Size = New System.Drawing.Size(157, 29)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(8, 10)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label79.Size = New System.Drawing.Size(68, 25)
        Me.Label79.TabIndex = 391
        Me.Label79.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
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
        Me.Cmdpaymode.Location = New System.Drawing.Point(880, 96)
        Me.Cmdpaymode.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdpaymode.Multiline = True
        Me.Cmdpaymode.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Cmdpaymode.Size = New System.Drawing.Size(326, 134)
        Me.Cmdpaymode.TabIndex = 453
        Me.Cmdpaymode.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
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
        Me.TextBox7.Location = New System.Drawing.Point(1231, 30)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox7.Size = New System.Drawing.Size(132, 22)
        Me.TextBox7.TabIndex = 465
        Me.TextBox7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox7.Visible = False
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
        Me.Label47.AutoSize = True
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(475, 137)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label47.Size = New System.Drawing.Size(127, 27)
        Me.Label47.TabIndex = 468
        Me.Label47.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label47.Visible = False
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
        Me.Passwd.Location = New System.Drawing.Point(573, 185)
        Me.Passwd.Margin = New System.Windows.Forms.Padding(4)
        Me.Passwd.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Passwd.Size = New System.Drawing.Size(132, 22)
        Me.Passwd.TabIndex = 469
        Me.Passwd.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Passwd.Visible = False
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
        Me.TextBox13.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(479, 169)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13.MaxLength = 20
        Me.TextBox13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox13.Size = New System.Drawing.Size(304, 30)
        Me.TextBox13.TabIndex = 471
        Me.TextBox13.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.TextBox13.Visible = False
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(481, 201)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox14.MaxLength = 20
        Me.TextBox14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox14.Size = New System.Drawing.Size(304, 30)
        Me.TextBox14.TabIndex = 472
        Me.TextBox14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox14.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(537, 94)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.MaxLength = 20
        Me.TextBox2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox2.Size = New System.Drawing.Size(239, 30)
        Me.TextBox2.TabIndex = 473
        Me.TextBox2.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(475, 96)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label72.Size = New System.Drawing.Size(62, 27)
        Me.Label72.TabIndex = 474
        Me.Label72.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label72.Visible = False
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
        Me.TextBox15.Location = New System.Drawing.Point(880, 177)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox15.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox15.Size = New System.Drawing.Size(132, 22)
        Me.TextBox15.TabIndex = 477
        Me.TextBox15.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox15.Visible = False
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
        Me.TextBox17.Location = New System.Drawing.Point(111, 27)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox17.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox17.Size = New System.Drawing.Size(132, 22)
        Me.TextBox17.TabIndex = 479
        Me.TextBox17.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox17.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(16, 26)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox18.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox18.Size = New System.Drawing.Size(132, 22)
        Me.TextBox18.TabIndex = 481
        Me.TextBox18.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox18.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(13, -1)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox19.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox19.Size = New System.Drawing.Size(132, 22)
        Me.TextBox19.TabIndex = 480
        Me.TextBox19.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox19.Visible = False
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(252, 32)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox20.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox20.Size = New System.Drawing.Size(132, 22)
        Me.TextBox20.TabIndex = 483
        Me.TextBox20.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox20.Visible = False
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(252, 5)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox21.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox21.Size = New System.Drawing.Size(132, 22)
        Me.TextBox21.TabIndex = 482
        Me.TextBox21.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
        Me.TextBox21.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(491, 26)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox22.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox22.Size = New System.Drawing.Size(132, 22)
        Me.TextBox22.TabIndex = 485
        Me.TextBox22.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox22.Visible = False
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(491, -1)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox23.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox23.Size = New System.Drawing.Size(132, 22)
        Me.TextBox23.TabIndex = 484
        Me.TextBox23.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MDA="))
        Me.TextBox23.Visible = False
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
        Me.TextBox25.Location = New System.Drawing.Point(13, 57)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox25.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox25.Size = New System.Drawing.Size(132, 22)
        Me.TextBox25.TabIndex = 470
        Me.TextBox25.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TextBox25.Visible = False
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
        Me.cmbcheckupdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcheckupdate.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcheckupdate.FormattingEnabled = True
        Me.cmbcheckupdate.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.cmbcheckupdate.Location = New System.Drawing.Point(593, 130)
        Me.cmbcheckupdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbcheckupdate.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.cmbcheckupdate.Size = New System.Drawing.Size(284, 32)
        Me.cmbcheckupdate.TabIndex = 495
        Me.cmbcheckupdate.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(483, 134)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label48.Size = New System.Drawing.Size(104, 25)
        Me.Label48.TabIndex = 496
        Me.Label48.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label48.Visible = False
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
        Me.Panel2.BackColor = System.Drawing.Color.GreenYellow
        Me.Panel2.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Button19)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.ListView12)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(491, 271)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel2.Size = New System.Drawing.Size(439, 232)
        Me.Panel2.TabIndex = 499
        Me.Panel2.Visible = False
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
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Black
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(408, 238)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label55.Size = New System.Drawing.Size(51, 17)
        Me.Label55.TabIndex = 184
        Me.Label55.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label55.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.PictureBox2.Size = New System.Drawing.Size(423, 187)
        Me.PictureBox2.TabIndex = 189
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'ListView13
        '
        Me.ListView13.BackColor = System.Drawing.Color.White
        Me.ListView13.CheckBoxes = True
        Me.ListView13.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader189, Me.ColumnHeader190, Me.ColumnHeader191, Me.ColumnHeader192, Me.ColumnHeader193, Me.ColumnHeader194})
        Me.ListView13.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView13.ForeColor = System.Drawing.Color.Black
        Me.ListView13.FullRowSelect = True
        Me.ListView13.GridLines = True
        Me.ListView13.HideSelection = False
        Me.ListView13.Location = New System.Drawing.Point(942, -1)
        Me.ListView13.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ListView13.Size = New System.Drawing.Size(306, 154)
        Me.ListView13.TabIndex = 482
        Me.ListView13.UseCompatibleStateImageBehavior = False
        Me.ListView13.View = System.Windows.Forms.View.Details
        Me.ListView13.Visible = False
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
        Me.Label56.AutoSize = True
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label56.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(486, 131)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label56.Size = New System.Drawing.Size(101, 27)
        Me.Label56.TabIndex = 506
        Me.Label56.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.Label56.Visible = False
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))})
        Me.ComboBox10.Location = New System.Drawing.Point(585, 128)
        Me.ComboBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.ComboBox10.Size = New System.Drawing.Size(284, 32)
        Me.ComboBox10.TabIndex = 507
        Me.ComboBox10.Visible = False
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
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.PanCbalan)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ListView13)
        Me.Controls.Add(Me.txragno)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.cmbcheckupdate)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Passwd)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.chkautomodepay)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Cmdpaymode)
        Me.Controls.Add(Me.cmdshow)
        Me.Controls.Add(Me.panvwtrx)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtfind)
        Me.Controls.Add(Me.cbomode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbosearch)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.cmsitems.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.cmscheck.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.panvwtrx.ResumeLayout(False)
        Me.panvwtrx.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCbalan.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

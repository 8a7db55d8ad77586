Partial Class menuutama
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Button9 As System.Windows.Forms.Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menuutama))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2F5dXI=")))
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWVuaWw=")))
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SGFyaQ==")))
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("S2V0ZXJhbmdhbg==")))
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2VsaXNpaA==")))
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3R1Y2s=")), New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TEdT")))
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RVNM")))
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q1M=")), New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RWxla3Ryb25payBCYXJhbmc=")), New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode9})
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.utility = New System.Windows.Forms.ToolStripMenuItem()
        Me.GantiPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetingPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateAplikasiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopUPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminJualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OTPWEBMONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.labelruningtext = New System.Windows.Forms.Label()
        Me.panelinfo = New System.Windows.Forms.Panel()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.btntrx = New System.Windows.Forms.Button()
        Me.btnlaporan = New System.Windows.Forms.Button()
        Me.btnprinter = New System.Windows.Forms.Button()
        Me.btngantipassword = New System.Windows.Forms.Button()
        Me.btnkolektif = New System.Windows.Forms.Button()
        Me.btnkeluaraplikasi = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtsw = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtnamaserver = New System.Windows.Forms.TextBox()
        Me.txttoken = New System.Windows.Forms.TextBox()
        Me.txtadmin = New System.Windows.Forms.TextBox()
        Me.txtrefressaldo = New System.Windows.Forms.TextBox()
        Me.btnkool = New System.Windows.Forms.Button()
        Me.btnsetprinter = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txttls = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtstatuspulsa = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblsaldo = New System.Windows.Forms.Label()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.tangaglkolot = New System.Windows.Forms.ToolStripStatusLabel()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooltglserver2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooltglserver = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tooljenisprinter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbluserid = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.txtdelay = New System.Windows.Forms.TextBox()
        Me.txtsw_nona = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.txtswtoken = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.txtswtrf = New System.Windows.Forms.TextBox()
        Me.lblrc = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.txtswbpjs = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.txtswtelkom = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.txtpilihadmin = New System.Windows.Forms.TextBox()
        Button9 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelinfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button9
        '
        Button9.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button9.ForeColor = System.Drawing.Color.White
        Button9.Location = New System.Drawing.Point(585, 302)
        Button9.Margin = New System.Windows.Forms.Padding(4)
        Button9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOTk="))
        Button9.Size = New System.Drawing.Size(160, 160)
        Button9.TabIndex = 411
        Button9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RUlT"))
        Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button9.UseVisualStyleBackColor = True
        Button9.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label7.Location = New System.Drawing.Point(875, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc3Rvcms="))
        Me.Label7.Size = New System.Drawing.Size(481, 42)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label7.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(186, 65)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc3prdF9rb21wanVn"))
        Me.Label4.Size = New System.Drawing.Size(192, 20)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIw=="))
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(557, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc3RvY2s="))
        Me.Label3.Size = New System.Drawing.Size(65, 20)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        Me.Label3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(186, 36)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfdXNlcg=="))
        Me.Label6.Size = New System.Drawing.Size(193, 20)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyM="))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(190, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyaw=="))
        Me.Label2.Size = New System.Drawing.Size(178, 20)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIw=="))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(376, 37)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfYXBp"))
        Me.Label1.Size = New System.Drawing.Size(65, 20)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(375, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc24="))
        Me.Label9.Size = New System.Drawing.Size(65, 20)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        '
        'utility
        '
        Me.utility.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c2VsZXNhaUhhcmlJbmlToolStripMenuItem"))
        Me.utility.Size = New System.Drawing.Size(189, 26)
        Me.utility.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2VsZXNhaQ=="))
        Me.utility.Visible = False
        '
        'GantiPasswordToolStripMenuItem
        '
        Me.GantiPasswordToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.utility, Me.UtilityToolStripMenuItem, Me.ToolStripMenuItem2, Me.SetingPrinterToolStripMenuItem, Me.UpdateAplikasiToolStripMenuItem})
        Me.GantiPasswordToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWFzdGVyVG9vbFN0cmlwTWVudUl0ZW0="))
        Me.GantiPasswordToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.GantiPasswordToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("0JzQsNGB0YLQtdGA"))
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3Rva0ludXR1TWVuaWxJbmlIYXJpSW5pS2V0ZXJhbmdhblNlbGlzaWhUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.UtilityToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3R1a0ludXR1TWVuaWwgSGFyaSBJbmkgS2V0ZXJhbmdhbiBTZWxpc2loIA=="))
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdFN0b2tUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGFmdGFyIF9TdG9r"))
        '
        'SetingPrinterToolStripMenuItem
        '
        Me.SetingPrinterToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdEJhcmFuZ1N0b2tUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.SetingPrinterToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.SetingPrinterToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGFmdGFyIF9TdG9r"))
        Me.SetingPrinterToolStripMenuItem.Visible = False
        '
        'UpdateAplikasiToolStripMenuItem
        '
        Me.UpdateAplikasiToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdFBlbGFyYW5nYW5Ub29sU3RyaXBNZW51SXRlbQ=="))
        Me.UpdateAplikasiToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.UpdateAplikasiToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYXJhbmdhbg=="))
        Me.UpdateAplikasiToolStripMenuItem.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(875, 47)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbG9ja091dA=="))
        Me.Label10.Size = New System.Drawing.Size(392, 42)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label10.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GantiPasswordToolStripMenuItem, Me.DepositToolStripMenuItem, Me.AdminJualToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bXN0YWJhY3VseXV0aWxtZW51"))
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1207, 28)
        Me.MenuStrip1.TabIndex = 59
        Me.MenuStrip1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWVudUFrdW50aW5nVG9vbFN0cmlw"))
        '
        'DepositToolStripMenuItem
        '
        Me.DepositToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopUPToolStripMenuItem})
        Me.DepositToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVudVVzZXJUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.DepositToolStripMenuItem.Size = New System.Drawing.Size(73, 24)
        Me.DepositToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UXVlc3RUb29s"))
        '
        'TopUPToolStripMenuItem
        '
        Me.TopUPToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGV4dEVkaXQzTnJEV04zWFkyP0Q2QDVTZKV2UjVSUTF+UEVyRWxUc0BWRmN6NlQy"))
        Me.TopUPToolStripMenuItem.Size = New System.Drawing.Size(132, 26)
        Me.TopUPToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXNlcw=="))
        '
        'AdminJualToolStripMenuItem
        '
        Me.AdminJualToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVudVBhc3N3b3JkVG9vbFN0cmlwTWVudUl0ZW0="))
        Me.AdminJualToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.AdminJualToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGFzcw=="))
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OTPWEBMONToolStripMenuItem})
        Me.ContextMenuStrip1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Y29udGV4dE1lbnVTdHJpcFVzZXI="))
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 28)
        Me.ContextMenuStrip1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29udGV4dE1lbnVTdHJpcFVzZXI="))
        '
        'OTPWEBMONToolStripMenuItem
        '
        Me.OTPWEBMONToolStripMenuItem.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VXNlcjEKU2VuZE9iamVjdA=="))
        Me.OTPWEBMONToolStripMenuItem.Size = New System.Drawing.Size(117, 24)
        Me.OTPWEBMONToolStripMenuItem.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2F5YSBLZXF1YQ=="))
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(4, 116)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfYWtzZXM="))
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label11.Visible = False
        '
        'labelruningtext
        '
        Me.labelruningtext.AutoSize = True
        Me.labelruningtext.BackColor = System.Drawing.Color.Transparent
        Me.labelruningtext.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelruningtext.ForeColor = System.Drawing.Color.Red
        Me.labelruningtext.Location = New System.Drawing.Point(113, 116)
        Me.labelruningtext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labelruningtext.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfaGFyaQ=="))
        Me.labelruningtext.Size = New System.Drawing.Size(75, 20)
        Me.labelruningtext.TabIndex = 69
        Me.labelruningtext.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        Me.labelruningtext.Visible = False
        '
        'panelinfo
        '
        Me.panelinfo.Controls.Add(Me.txtpassword)
        Me.panelinfo.Controls.Add(Me.Label11)
        Me.panelinfo.Controls.Add(Me.labelruningtext)
        Me.panelinfo.Location = New System.Drawing.Point(1016, 37)
        Me.panelinfo.Margin = New System.Windows.Forms.Padding(4)
        Me.panelinfo.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfdXNlcg=="))
        Me.panelinfo.Size = New System.Drawing.Size(464, 82)
        Me.panelinfo.TabIndex = 152
        Me.panelinfo.Visible = False
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(111, 62)
        Me.txtpassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpassword.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaGFyaQ=="))
        Me.txtpassword.Size = New System.Drawing.Size(132, 22)
        Me.txtpassword.TabIndex = 71
        '
        'btntrx
        '
        Me.btntrx.BackColor = System.Drawing.Color.ForestGreen
        Me.btntrx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btntrx.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntrx.ForeColor = System.Drawing.Color.White
        Me.btntrx.Location = New System.Drawing.Point(189, 132)
        Me.btntrx.Margin = New System.Windows.Forms.Padding(4)
        Me.btntrx.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMw=="))
        Me.btntrx.Size = New System.Drawing.Size(159, 158)
        Me.btntrx.TabIndex = 158
        Me.btntrx.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VHJhbnNhY3Q="))
        Me.btntrx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btntrx.UseVisualStyleBackColor = False
        '
        'btnlaporan
        '
        Me.btnlaporan.BackColor = System.Drawing.Color.Navy
        Me.btnlaporan.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnlaporan.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlaporan.ForeColor = System.Drawing.Color.White
        Me.btnlaporan.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNi5JbWFnZQ=="))), System.Drawing.Image)
        Me.btnlaporan.Location = New System.Drawing.Point(355, 132)
        Me.btnlaporan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnlaporan.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNg=="))
        Me.btnlaporan.Size = New System.Drawing.Size(159, 158)
        Me.btnlaporan.TabIndex = 161
        Me.btnlaporan.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdHM="))
        Me.btnlaporan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlaporan.UseVisualStyleBackColor = False
        '
        'btnprinter
        '
        Me.btnprinter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnprinter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnprinter.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnprinter.ForeColor = System.Drawing.Color.White
        Me.btnprinter.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNy5JbWFnZQ=="))), System.Drawing.Image)
        Me.btnprinter.Location = New System.Drawing.Point(685, 130)
        Me.btnprinter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnprinter.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNw=="))
        Me.btnprinter.Size = New System.Drawing.Size(165, 156)
        Me.btnprinter.TabIndex = 162
        Me.btnprinter.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJvZHVr"))
        Me.btnprinter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnprinter.UseVisualStyleBackColor = False
        '
        'btngantipassword
        '
        Me.btngantipassword.BackColor = System.Drawing.Color.ForestGreen
        Me.btngantipassword.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btngantipassword.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngantipassword.ForeColor = System.Drawing.Color.White
        Me.btngantipassword.Location = New System.Drawing.Point(520, 132)
        Me.btngantipassword.Margin = New System.Windows.Forms.Padding(4)
        Me.btngantipassword.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNQ=="))
        Me.btngantipassword.Size = New System.Drawing.Size(157, 156)
        Me.btngantipassword.TabIndex = 163
        Me.btngantipassword.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SW5wdXRf"))
        Me.btngantipassword.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btngantipassword.UseVisualStyleBackColor = False
        '
        'btnkolektif
        '
        Me.btnkolektif.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOC5JbWFnZQ=="))), System.Drawing.Image)
        Me.btnkolektif.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnkolektif.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkolektif.ForeColor = System.Drawing.Color.White
        Me.btnkolektif.Location = New System.Drawing.Point(859, 130)
        Me.btnkolektif.Margin = New System.Windows.Forms.Padding(4)
        Me.btnkolektif.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOA=="))
        Me.btnkolektif.Size = New System.Drawing.Size(156, 156)
        Me.btnkolektif.TabIndex = 164
        Me.btnkolektif.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGFwb3I="))
        Me.btnkolektif.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkolektif.UseVisualStyleBackColor = True
        '
        'btnkeluaraplikasi
        '
        Me.btnkeluaraplikasi.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOS5JbWFnZQ=="))), System.Drawing.Image)
        Me.btnkeluaraplikasi.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnkeluaraplikasi.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeluaraplikasi.ForeColor = System.Drawing.Color.White
        Me.btnkeluaraplikasi.Location = New System.Drawing.Point(1024, 129)
        Me.btnkeluaraplikasi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnkeluaraplikasi.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOQ=="))
        Me.btnkeluaraplikasi.Size = New System.Drawing.Size(160, 158)
        Me.btnkeluaraplikasi.TabIndex = 165
        Me.btnkeluaraplikasi.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UnV0aW5n"))
        Me.btnkeluaraplikasi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkeluaraplikasi.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QmFja2dyb3VuZEltYWdlMA=="))), System.Drawing.Image)
        Me.Panel1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Panel1.Controls.Add(Me.txtsw)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.txtnamaserver)
        Me.Panel1.Controls.Add(Me.txttoken)
        Me.Panel1.Controls.Add(Me.txtadmin)
        Me.Panel1.Controls.Add(Me.txtrefressaldo)
        Me.Panel1.Controls.Add(Me.btnkool)
        Me.Panel1.Controls.Add(Me.btnsetprinter)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.txttls)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.txtstatuspulsa)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblsaldo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(1, 32)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfc3lzdGVt"))
        Me.Panel1.Size = New System.Drawing.Size(1875, 92)
        Me.Panel1.TabIndex = 168
        '
        'txtsw
        '
        Me.txtsw.Location = New System.Drawing.Point(992, 53)
        Me.txtsw.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfdXNlcm5hbWU3"))
        Me.txtsw.Size = New System.Drawing.Size(100, 22)
        Me.txtsw.TabIndex = 183
        Me.txtsw.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(506, 22)
        Me.TextBox1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfcXJjb2Rl"))
        Me.TextBox1.Size = New System.Drawing.Size(100, 22)
        Me.TextBox1.TabIndex = 182
        Me.TextBox1.Visible = False
        '
        'txtnamaserver
        '
        Me.txtnamaserver.Location = New System.Drawing.Point(639, 36)
        Me.txtnamaserver.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnamaserver.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5wdXQw"))
        Me.txtnamaserver.Size = New System.Drawing.Size(132, 22)
        Me.txtnamaserver.TabIndex = 181
        Me.txtnamaserver.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.txtnamaserver.Visible = False
        '
        'txttoken
        '
        Me.txttoken.Location = New System.Drawing.Point(711, 68)
        Me.txttoken.Margin = New System.Windows.Forms.Padding(4)
        Me.txttoken.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazE="))
        Me.txttoken.Size = New System.Drawing.Size(132, 22)
        Me.txttoken.TabIndex = 180
        Me.txttoken.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QVROQUsgQU5PTklN"))
        Me.txttoken.Visible = False
        '
        'txtadmin
        '
        Me.txtadmin.Location = New System.Drawing.Point(745, 22)
        Me.txtadmin.Margin = New System.Windows.Forms.Padding(4)
        Me.txtadmin.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazA="))
        Me.txtadmin.Size = New System.Drawing.Size(132, 22)
        Me.txtadmin.TabIndex = 179
        Me.txtadmin.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IFNFTExFUg=="))
        Me.txtadmin.Visible = False
        '
        'txtrefressaldo
        '
        Me.txtrefressaldo.Location = New System.Drawing.Point(852, 75)
        Me.txtrefressaldo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrefressaldo.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazI="))
        Me.txtrefressaldo.Size = New System.Drawing.Size(132, 22)
        Me.txtrefressaldo.TabIndex = 178
        Me.txtrefressaldo.Visible = False
        '
        'btnkool
        '
        Me.btnkool.Location = New System.Drawing.Point(1228, 31)
        Me.btnkool.Margin = New System.Windows.Forms.Padding(4)
        Me.btnkool.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnVraWhhcmk="))
        Me.btnkool.Size = New System.Drawing.Size(100, 50)
        Me.btnkool.TabIndex = 177
        Me.btnkool.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnVrYSBIYXJp"))
        Me.btnkool.UseVisualStyleBackColor = True
        Me.btnkool.Visible = False
        '
        'btnsetprinter
        '
        Me.btnsetprinter.Location = New System.Drawing.Point(1121, 31)
        Me.btnsetprinter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsetprinter.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnVrYWJ1bGFu"))
        Me.btnsetprinter.Size = New System.Drawing.Size(100, 50)
        Me.btnsetprinter.TabIndex = 176
        Me.btnsetprinter.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnVrYSBCdWxhbg=="))
        Me.btnsetprinter.UseVisualStyleBackColor = True
        Me.btnsetprinter.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.ForeColor = System.Drawing.Color.Transparent
        Me.Button2.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRuZGF0Lkltc2FnZQ=="))), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(316, 55)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRuZGF0"))
        Me.Button2.Size = New System.Drawing.Size(41, 34)
        Me.Button2.TabIndex = 175
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txttls
        '
        Me.txttls.Location = New System.Drawing.Point(805, 2)
        Me.txttls.Margin = New System.Windows.Forms.Padding(4)
        Me.txttls.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazY="))
        Me.txttls.Size = New System.Drawing.Size(132, 22)
        Me.txttls.TabIndex = 174
        Me.txttls.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(588, 15)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRua29uZXhpbml1c2Vy"))
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 173
        Me.Button3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29u"))
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'txtstatuspulsa
        '
        Me.txtstatuspulsa.Location = New System.Drawing.Point(805, 36)
        Me.txtstatuspulsa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtstatuspulsa.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazQ="))
        Me.txtstatuspulsa.Size = New System.Drawing.Size(132, 22)
        Me.txtstatuspulsa.TabIndex = 172
        Me.txtstatuspulsa.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(657, 60)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyazU="))
        Me.Label5.Size = New System.Drawing.Size(81, 20)
        Me.Label5.TabIndex = 171
        Me.Label5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ICBQRU5HR1VOQQ=="))
        Me.Label5.Visible = False
        '
        'lblsaldo
        '
        Me.lblsaldo.AutoSize = True
        Me.lblsaldo.BackColor = System.Drawing.Color.Transparent
        Me.lblsaldo.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsaldo.ForeColor = System.Drawing.Color.Red
        Me.lblsaldo.Location = New System.Drawing.Point(376, 64)
        Me.lblsaldo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsaldo.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyazY="))
        Me.lblsaldo.Size = New System.Drawing.Size(74, 20)
        Me.lblsaldo.TabIndex = 170
        Me.lblsaldo.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IkJFTEkiIA=="))
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tangaglkolot, Me.status, Me.tooltglserver2, Me.tooltglserver, Me.ToolStripStatusLabel1, Me.Tooljenisprinter, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel4})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 729)
        Me.StatusStrip2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3RhdHVzU3RyaXBtdXRpZQ=="))
        Me.StatusStrip2.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip2.Size = New System.Drawing.Size(1207, 29)
        Me.StatusStrip2.TabIndex = 404
        Me.StatusStrip2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhdHVzU3RyaXA="))
        '
        'tangaglkolot
        '
        Me.tangaglkolot.BackColor = System.Drawing.Color.Transparent
        Me.tangaglkolot.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tangaglkolot.ForeColor = System.Drawing.Color.Blue
        Me.tangaglkolot.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TG9hZGluZ19pdGVtMg=="))
        Me.tangaglkolot.Size = New System.Drawing.Size(0, 24)
        '
        'status
        '
        Me.status.BackColor = System.Drawing.Color.Aqua
        Me.status.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status.ForeColor = System.Drawing.Color.Navy
        Me.status.LinkColor = System.Drawing.Color.White
        Me.status.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TG9hZGluZ19pdGVtMA=="))
        Me.status.Size = New System.Drawing.Size(0, 24)
        '
        'tooltglserver2
        '
        Me.tooltglserver2.BackColor = System.Drawing.Color.Transparent
        Me.tooltglserver2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tooltglserver2.ForeColor = System.Drawing.Color.Red
        Me.tooltglserver2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJsdmVyc2kyLjA="))
        Me.tooltglserver2.Size = New System.Drawing.Size(116, 24)
        Me.tooltglserver2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UEdULU5HQU5FVE5BL0tZNTIwLWUxLTZ1OC12"))
        '
        'tooltglserver
        '
        Me.tooltglserver.BackColor = System.Drawing.Color.Transparent
        Me.tooltglserver.ForeColor = System.Drawing.Color.Red
        Me.tooltglserver.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG9vbFN0cmlwU3RhdHVzTGFiZWwx"))
        Me.tooltglserver.Size = New System.Drawing.Size(16, 24)
        Me.tooltglserver.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ=="))
        Me.tooltglserver.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG9vbFN0cmlwU3RhdHVzTGFiZWw1"))
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(14, 24)
        Me.ToolStripStatusLabel1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ=="))
        '
        'Tooljenisprinter
        '
        Me.Tooljenisprinter.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhdHVzTGFiZWxJZA=="))
        Me.Tooljenisprinter.Size = New System.Drawing.Size(0, 24)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG9vbFN0cmlwU3RhdHVzTGFiZWw0"))
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(759, 24)
        Me.ToolStripStatusLabel2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RnVsbFN0b2s="))
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripStatusLabel4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG9vbFN0cmlwU3RhdHVzTGFiZWwy"))
        Me.ToolStripStatusLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(102, 24)
        Me.ToolStripStatusLabel4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VmVyc2kgMi4w"))
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbluserid
        '
        Me.lbluserid.AutoSize = True
        Me.lbluserid.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluserid.Location = New System.Drawing.Point(1145, 4)
        Me.lbluserid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluserid.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("anVtX3VzZXI="))
        Me.lbluserid.Size = New System.Drawing.Size(148, 24)
        Me.lbluserid.TabIndex = 406
        Me.lbluserid.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Vm95YW5rIDE2MDU="))
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lbluserid)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Location = New System.Drawing.Point(1, 869)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfc3RhdHVz"))
        Me.Panel2.Size = New System.Drawing.Size(20075, 28)
        Me.Panel2.TabIndex = 407
        Me.Panel2.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Yellow
        Me.Button4.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOTkuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(1217, 0)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZXhpdF9idXR0b24="))
        Me.Button4.Size = New System.Drawing.Size(131, 52)
        Me.Button4.TabIndex = 409
        Me.Button4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("WA0KRVhJVA=="))
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTAuSW1hZ2U="))), System.Drawing.Image)
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(753, 302)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTA="))
        Me.Button5.Size = New System.Drawing.Size(157, 160)
        Me.Button5.TabIndex = 410
        Me.Button5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJpbnRl"))
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.ForestGreen
        Me.Button6.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOTkuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(235, 302)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNDQ="))
        Me.Button6.Size = New System.Drawing.Size(167, 158)
        Me.Button6.TabIndex = 412
        Me.Button6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVzYW4gTWFudWFs"))
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(457, 688)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Y2V0YWs="))
        Me.Button7.Size = New System.Drawing.Size(100, 28)
        Me.Button7.TabIndex = 414
        Me.Button7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Um91dGVy"))
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMi5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(409, 302)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMg=="))
        Me.Button8.Size = New System.Drawing.Size(168, 158)
        Me.Button8.TabIndex = 416
        Me.Button8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29ubg=="))
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNi5JbWFnZTE="))), System.Drawing.Image)
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(65, 302)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNDM="))
        Me.Button10.Size = New System.Drawing.Size(160, 158)
        Me.Button10.TabIndex = 421
        Me.Button10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("S2V1YW5nYW4="))
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.ForestGreen
        Me.Button11.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTQuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(1085, 303)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTQ="))
        Me.Button11.Size = New System.Drawing.Size(167, 158)
        Me.Button11.TabIndex = 420
        Me.Button11.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VXRpbGl0eQ=="))
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = False
        Me.Button11.Visible = False
        '
        'Button12
        '
        Me.Button12.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzMuSW1hZ2U="))), System.Drawing.Image)
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(233, 302)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzM="))
        Me.Button12.Size = New System.Drawing.Size(165, 158)
        Me.Button12.TabIndex = 419
        Me.Button12.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGFnZXI="))
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Visible = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.ForestGreen
        Me.Button13.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzYuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(917, 303)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzY="))
        Me.Button13.Size = New System.Drawing.Size(159, 159)
        Me.Button13.TabIndex = 417
        Me.Button13.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U21z"))
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.Indent = 30
        Me.TreeView1.ItemHeight = 25
        Me.TreeView1.Location = New System.Drawing.Point(-7, 570)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dHZfbWVudQ=="))
        TreeNode1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTEx"))
        TreeNode1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2F5dXI="))
        TreeNode2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTEy"))
        TreeNode2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWVuaWw="))
        TreeNode3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTEzALBvTm9kZTE0Tm9kZTE1sGZOG19HnmuU2MJaQ4xCZ5d4lkJXb2ed"))
        TreeNode3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SGFyaQ=="))
        TreeNode4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTE0"))
        TreeNode4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("S2V0ZXJhbmdhbg=="))
        TreeNode5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTE1"))
        TreeNode5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2VsaXNpaA=="))
        TreeNode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TreeNode6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTk="))
        TreeNode6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3R1Y2s="))
        TreeNode7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTEwTm9kZTExTm9kZTEy"))
        TreeNode7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TEdT"))
        TreeNode8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTExTm9kZTEyTm9kZTEz"))
        TreeNode8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RVNM"))
        TreeNode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TreeNode9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTEz"))
        TreeNode9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q1M="))
        TreeNode10.BackColor = System.Drawing.Color.PeachPuff
        TreeNode10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Tm9kZTA="))
        TreeNode10.NodeFont = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RWxla3Ryb25payBCYXJhbmc="))
        TreeNode10.ToolTipText = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RWxla3Ryb25payBCYXJhbmc="))
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10})
        Me.TreeView1.Size = New System.Drawing.Size(409, 307)
        Me.TreeView1.TabIndex = 423
        Me.TreeView1.Visible = False
        '
        'txtdelay
        '
        Me.txtdelay.Location = New System.Drawing.Point(1193, 148)
        Me.txtdelay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdelay.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpNg=="))
        Me.txtdelay.Size = New System.Drawing.Size(132, 22)
        Me.txtdelay.TabIndex = 425
        Me.txtdelay.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLzE4Ny44OC43NC4xNjI6OTEyMi9hcGkvbWVkaWF0cmFkZXIvdXNlci9nZXRfaGFyaQ=="))
        Me.txtdelay.Visible = False
        '
        'txtsw_nona
        '
        Me.txtsw_nona.Location = New System.Drawing.Point(1192, 180)
        Me.txtsw_nona.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsw_nona.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpNQ=="))
        Me.txtsw_nona.Size = New System.Drawing.Size(132, 22)
        Me.txtsw_nona.TabIndex = 427
        Me.txtsw_nona.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IHJlYWxzeXN0ZW0="))
        Me.txtsw_nona.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(728, 377)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("d2VidmlldzE="))
        Me.WebBrowser1.Size = New System.Drawing.Size(809, 391)
        Me.WebBrowser1.TabIndex = 429
        Me.WebBrowser1.Visible = False
        '
        'txtswtoken
        '
        Me.txtswtoken.Location = New System.Drawing.Point(444, 688)
        Me.txtswtoken.Margin = New System.Windows.Forms.Padding(4)
        Me.txtswtoken.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5wdXQ4"))
        Me.txtswtoken.Size = New System.Drawing.Size(132, 22)
        Me.txtswtoken.TabIndex = 430
        Me.txtswtoken.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.txtswtoken.Visible = False
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'txtswtrf
        '
        Me.txtswtrf.Location = New System.Drawing.Point(1217, 239)
        Me.txtswtrf.Margin = New System.Windows.Forms.Padding(4)
        Me.txtswtrf.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpMw=="))
        Me.txtswtrf.Size = New System.Drawing.Size(132, 22)
        Me.txtswtrf.TabIndex = 432
        Me.txtswtrf.Visible = False
        '
        'lblrc
        '
        Me.lblrc.AutoSize = True
        Me.lblrc.Location = New System.Drawing.Point(1188, 219)
        Me.lblrc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrc.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJhcGkz"))
        Me.lblrc.Size = New System.Drawing.Size(51, 17)
        Me.lblrc.TabIndex = 434
        Me.lblrc.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXBpMw=="))
        Me.lblrc.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'txtswbpjs
        '
        Me.txtswbpjs.Location = New System.Drawing.Point(525, 601)
        Me.txtswbpjs.Margin = New System.Windows.Forms.Padding(4)
        Me.txtswbpjs.Multiline = True
        Me.txtswbpjs.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5mbw=="))
        Me.txtswbpjs.Size = New System.Drawing.Size(439, 68)
        Me.txtswbpjs.TabIndex = 435
        Me.txtswbpjs.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IQ=="))
        Me.txtswbpjs.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label8.Location = New System.Drawing.Point(408, 521)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJlcnJvcg=="))
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 437
        Me.Label8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RXJyb3I="))
        Me.Label8.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label12.Location = New System.Drawing.Point(436, 537)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJyX2Ry"))
        Me.Label12.Size = New System.Drawing.Size(59, 17)
        Me.Label12.TabIndex = 438
        Me.Label12.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("X1JyQnI="))
        Me.Label12.Visible = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(544, 533)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMQ=="))
        Me.Button14.Size = New System.Drawing.Size(100, 28)
        Me.Button14.TabIndex = 439
        Me.Button14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aXV1b2I="))
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Visible = False
        '
        'txtswtelkom
        '
        Me.txtswtelkom.Location = New System.Drawing.Point(295, 540)
        Me.txtswtelkom.Margin = New System.Windows.Forms.Padding(4)
        Me.txtswtelkom.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfdXJscg=="))
        Me.txtswtelkom.Size = New System.Drawing.Size(132, 22)
        Me.txtswtelkom.TabIndex = 441
        Me.txtswtelkom.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLw=="))
        Me.txtswtelkom.Visible = False
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.ForestGreen
        Me.Button9.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMy5CYWNrZ3JvdW5kSW1hZ2U="))), System.Drawing.Image)
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Red
        Me.Button9.Location = New System.Drawing.Point(21, 132)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMw=="))
        Me.Button9.Size = New System.Drawing.Size(159, 158)
        Me.Button9.TabIndex = 443
        Me.Button9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("T3V0"))
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'txtpilihadmin
        '
        Me.txtpilihadmin.Location = New System.Drawing.Point(728, 132)
        Me.txtpilihadmin.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJ0dXJuMHI="))
        Me.txtpilihadmin.Size = New System.Drawing.Size(100, 22)
        Me.txtpilihadmin.TabIndex = 445
        Me.txtpilihadmin.Visible = False
        '
        'menuutama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QmFja2dyb3VuZEltYWdlMA=="))), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1207, 758)
        Me.Controls.Add(Me.txtpilihadmin)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.txtswtelkom)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtswbpjs)
        Me.Controls.Add(Me.lblrc)
        Me.Controls.Add(Me.txtswtrf)
        Me.Controls.Add(Me.txtswtoken)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.txtsw_nona)
        Me.Controls.Add(Me.txtdelay)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Button9)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btntrx)
        Me.Controls.Add(Me.btnkeluaraplikasi)
        Me.Controls.Add(Me.btnkolektif)
        Me.Controls.Add(Me.btnprinter)
        Me.Controls.Add(Me.btngantipassword)
        Me.Controls.Add(Me.panelinfo)
        Me.Controls.Add(Me.btnlaporan)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("JHRoaXMuSWNvbg=="))), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVudXV0YW1h"))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGF5YXIgVXRhbWE="))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelinfo.ResumeLayout(False)
        Me.panelinfo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Button9 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label1.Location = New System.Drawing.Point(875, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc3Rvcms="))
        Me.Label1.Size = New System.Drawing.Size(481, 42)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(186, 65)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc3prdF9rb21wanVn"))
        Me.Label2.Size = New System.Drawing.Size(192, 20)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIw=="))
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(186, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfdXNlcg=="))
        Me.Label4.Size = New System.Drawing.Size(193, 20)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyM="))
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(190, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyaw=="))
        Me.Label5.Size = New System.Drawing.Size(178, 20)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIw=="))
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(376, 37)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfYXBp"))
        Me.Label6.Size = New System.Drawing.Size(65, 20)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(375, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfc24="))
        Me.Label7.Size = New System.Drawing.Size(65, 20)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c2VsZXNhaUhhcmlJbmlToolStripMenuItem"))
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2VsZXNhaQ=="))
        Me.ToolStripMenuItem2.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.ToolStripMenuItem1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWFzdGVyVG9vbFN0cmlwTWVudUl0ZW0="))
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(60, 24)
        Me.ToolStripMenuItem1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("0JzQsNGB0YLQtdGA"))
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3Rva0ludXR1TWVuaWxJbmlIYXJpSW5pS2V0ZXJhbmdhblNlbGlzaWhUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3R1a0ludXR1''TWVuaWwgSGFyaSBJbmkgS2V0ZXJhbmdhbiBTZWxpc2loIA=="))
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdFN0b2tUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGFmdGFyIF9TdG9r"))
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdEJhcmFuZ1N0b2tUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RGFmdGFyIF9TdG9r"))
        Me.ToolStripMenuItem5.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGlzdFBlbGFyYW5nYW5Ub29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(189, 26)
        Me.ToolStripMenuItem6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVsYXJhbmdhbg=="))
        Me.ToolStripMenuItem6.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(875, 47)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbG9ja091dA=="))
        Me.Label8.Size = New System.Drawing.Size(392, 42)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label8.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem7, Me.ToolStripMenuItem9})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bXN0YWJhY3VseXV0aWxtZW51"))
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1207, 28)
        Me.MenuStrip1.TabIndex = 59
        Me.MenuStrip1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWVudUFrdW50aW5nVG9vbFN0cmlw"))
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8})
        Me.ToolStripMenuItem7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVudVVzZXJUb29sU3RyaXBNZW51SXRlbQ=="))
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(73, 24)
        Me.ToolStripMenuItem7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UXVlc3RUb29s"))
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGV4dEVkaXQzTnJEV04zWFkyP0Q2QDVTZKV2UjVSUTF+UEVyRWxUc0BWRmN6NlQy"))
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(132, 26)
        Me.ToolStripMenuItem8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QXNlcw=="))
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bWVudVBhc3N3b3JkVG9vbFN0cmlwTWVudUl0ZW0="))
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(62, 24)
        Me.ToolStripMenuItem9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGFzcw=="))
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10})
        Me.ContextMenuStrip1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Y29udGV4dE1lbnVTdHJpcFVzZXI="))
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 28)
        Me.ContextMenuStrip1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29udGV4dE1lbnVTdHJpcFVzZXI="))
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VXNlcjEKU2VuZE9iamVjdA=="))
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(117, 24)
        Me.ToolStripMenuItem10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U2F5YSBLZXF1YQ=="))
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(4, 116)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfYWtzZXM="))
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyMjIyMjIyMjIyM="))
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(113, 116)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfaGFyaQ=="))
        Me.Label10.Size = New System.Drawing.Size(75, 20)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IyMjIyMjIyM="))
        Me.Label10.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(1016, 37)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfdXNlcg=="))
        Me.Panel1.Size = New System.Drawing.Size(464, 82)
        Me.Panel1.TabIndex = 152
        Me.Panel1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(111, 62)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaGFyaQ=="))
        Me.TextBox1.Size = New System.Drawing.Size(132, 22)
        Me.TextBox1.TabIndex = 71
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.ForestGreen
        Me.Button1.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YmFja2dyb3VuZEltYWdLg=="))), System.Drawing.Image)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(189, 132)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMw=="))
        Me.Button1.Size = New System.Drawing.Size(159, 158)
        Me.Button1.TabIndex = 158
        Me.Button1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VHJhbnNhY3Q="))
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Navy
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNi5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(355, 132)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNg=="))
        Me.Button2.Size = New System.Drawing.Size(159, 158)
        Me.Button2.TabIndex = 161
        Me.Button2.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGlzdHM="))
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNy5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(685, 130)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNw=="))
        Me.Button3.Size = New System.Drawing.Size(165, 156)
        Me.Button3.TabIndex = 162
        Me.Button3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJvZHVr"))
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.ForestGreen
        Me.Button4.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YmFja2dyb3VuZEltYWdLg9"))), System.Drawing.Image)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(520, 132)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNQ=="))
        Me.Button4.Size = New System.Drawing.Size(157, 156)
        Me.Button4.TabIndex = 163
        Me.Button4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("SW5wdXRf"))
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOC5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(859, 130)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOA=="))
        Me.Button5.Size = New System.Drawing.Size(156, 156)
        Me.Button5.TabIndex = 164
        Me.Button5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TGFwb3I="))
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOS5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(1024, 129)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOQ=="))
        Me.Button6.Size = New System.Drawing.Size(160, 158)
        Me.Button6.TabIndex = 165
        Me.Button6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UnV0aW5n"))
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QmFja2dyb3VuZEltYWdlMA=="))), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.TextBox4)
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.TextBox6)
        Me.Panel2.Controls.Add(Me.TextBox7)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.TextBox8)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.TextBox9)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(1, 32)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfc3lzdGVt"))
        Me.Panel2.Size = New System.Drawing.Size(1875, 92)
        Me.Panel2.TabIndex = 168
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(992, 53)
        Me.TextBox2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfdXNlcm5hbWU3"))
        Me.TextBox2.Size = New System.Drawing.Size(100, 22)
        Me.TextBox2.TabIndex = 183
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(506, 22)
        Me.TextBox3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfcXJjb2Rl"))
        Me.TextBox3.Size = New System.Drawing.Size(100, 22)
        Me.TextBox3.TabIndex = 182
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(639, 36)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5wdXQw"))
        Me.TextBox4.Size = New System.Drawing.Size(132, 22)
        Me.TextBox4.TabIndex = 181
        Me.TextBox4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.TextBox4.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(711, 68)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazE="))
        Me.TextBox5.Size = New System.Drawing.Size(132, 22)
        Me.TextBox5.TabIndex = 180
        Me.TextBox5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QVROQUsgQU5PTklN"))
        Me.TextBox5.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(745, 22)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazA="))
        Me.TextBox6.Size = New System.Drawing.Size(132, 22)
        Me.TextBox6.TabIndex = 179
        Me.TextBox6.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IFNFTExFUg=="))
        Me.TextBox6.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(852, 75)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazI="))
        Me.TextBox7.Size = New System.Drawing.Size(132, 22)
        Me.TextBox7.TabIndex = 178
        Me.TextBox7.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1228, 31)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnVraWhhcmk="))
        Me.Button7.Size = New System.Drawing.Size(100, 50)
        Me.Button7.TabIndex = 177
        Me.Button7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnVrYSBIYXJp"))
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1121, 31)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnVrYWJ1bGFu"))
        Me.Button8.Size = New System.Drawing.Size(100, 50)
        Me.Button8.TabIndex = 176
        Me.Button8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnVrYSBCdWxhbg=="))
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.ForeColor = System.Drawing.Color.Transparent
        Me.Button10.Image = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRuZGF0Lkltc2FnZQ=="))), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(316, 55)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRuZGF0"))
        Me.Button10.Size = New System.Drawing.Size(41, 34)
        Me.Button10.TabIndex = 175
        Me.Button10.UseVisualStyleBackColor = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(805, 2)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazY="))
        Me.TextBox8.Size = New System.Drawing.Size(132, 22)
        Me.TextBox8.TabIndex = 174
        Me.TextBox8.Visible = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(588, 15)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YnRua29uZXhpbml1c2Vy"))
        Me.Button11.Size = New System.Drawing.Size(100, 28)
        Me.Button11.TabIndex = 173
        Me.Button11.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29u"))
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(805, 36)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfbWVyazQ="))
        Me.TextBox9.Size = New System.Drawing.Size(132, 22)
        Me.TextBox9.TabIndex = 172
        Me.TextBox9.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(657, 60)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyazU="))
        Me.Label11.Size = New System.Drawing.Size(81, 20)
        Me.Label11.TabIndex = 171
        Me.Label11.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ICBQRU5HR1VOQQ=="))
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(376, 64)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJfbWVyazY="))
        Me.Label12.Size = New System.Drawing.Size(74, 20)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IkJFTEkiIA=="))
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 729)
        Me.StatusStrip1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("c3RhdHVzU3RyaXBtdXRpZQ=="))
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1207, 29)
        Me.StatusStrip1.TabIndex = 404
        Me.StatusStrip1.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhdHVzU3RyaXA="))
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TG9hZGluZ19pdGVtMg=="))
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 24)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Aqua
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripStatusLabel2.LinkColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel2.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TG9hZGluZ19pdGVtMA=="))
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 24)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJsdmVyc2kyLjA="))
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(116, 24)
        Me.ToolStripStatusLabel3.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UEdULU5HQU5FVE5BL0tZNTIwLWUxLTZ1OC12"))
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel4.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG9vbFN0cmlwU3RhdHVzTGFiZWwx"))
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(16, 24)
        Me.ToolStripStatusLabel4.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ=="))
        Me.ToolStripStatusLabel4.Visible = False
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel5.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG9vbFN0cmlwU3RhdHVzTGFiZWw1"))
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(14, 24)
        Me.ToolStripStatusLabel5.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("LQ=="))
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U3RhdHVzTGFiZWxJZA=="))
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(0, 24)
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel7.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dG9vbFN0cmlwU3RhdHVzTGFiZWw0"))
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(759, 24)
        Me.ToolStripStatusLabel7.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RnVsbFN0b2s="))
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripStatusLabel8.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VG9vbFN0cmlwU3RhdHVzTGFiZWwy"))
        Me.ToolStripStatusLabel8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(102, 24)
        Me.ToolStripStatusLabel8.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VmVyc2kgMi4w"))
        Me.ToolStripStatusLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("TWljcm9zb2Z0IFNhbnMgU2VyaWY=")), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1145, 4)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("anVtX3VzZXI="))
        Me.Label13.Size = New System.Drawing.Size(148, 24)
        Me.Label13.TabIndex = 406
        Me.Label13.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Vm95YW5rIDE2MDU="))
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Button12)
        Me.Panel3.Location = New System.Drawing.Point(1, 869)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("cGFuZWxfc3RhdHVz"))
        Me.Panel3.Size = New System.Drawing.Size(20075, 28)
        Me.Panel3.TabIndex = 407
        Me.Panel3.Visible = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Yellow
        Me.Button12.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOTkuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Red
        Me.Button12.Location = New System.Drawing.Point(1217, 0)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("ZXhpdF9idXR0b24="))
        Me.Button12.Size = New System.Drawing.Size(131, 52)
        Me.Button12.TabIndex = 409
        Me.Button12.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("WA0KRVhJVA=="))
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.Visible = False
        '
        'Button13
        '
        Me.Button13.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTAuSW1hZ2U="))), System.Drawing.Image)
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(753, 302)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTA="))
        Me.Button13.Size = New System.Drawing.Size(157, 160)
        Me.Button13.TabIndex = 410
        Me.Button13.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJpbnRl"))
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Visible = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.ForestGreen
        Me.Button14.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uOTkuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(235, 302)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNDQ="))
        Me.Button14.Size = New System.Drawing.Size(167, 158)
        Me.Button14.TabIndex = 412
        Me.Button14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGVzYW4gTWFudWFs"))
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.Visible = False
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(457, 688)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4)
        Me.Button15.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Y2V0YWs="))
        Me.Button15.Size = New System.Drawing.Size(100, 28)
        Me.Button15.TabIndex = 414
        Me.Button15.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Um91dGVy"))
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.Visible = False
        '
        'Button16
        '
        Me.Button16.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMi5JbWFnZQ=="))), System.Drawing.Image)
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(409, 302)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMg=="))
        Me.Button16.Size = New System.Drawing.Size(168, 158)
        Me.Button16.TabIndex = 416
        Me.Button16.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("Q29ubg=="))
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.Visible = False
        '
        'Button17
        '
        Me.Button17.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNi5JbWFnZTE="))), System.Drawing.Image)
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(65, 302)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4)
        Me.Button17.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uNDM="))
        Me.Button17.Size = New System.Drawing.Size(160, 158)
        Me.Button17.TabIndex = 421
        Me.Button17.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("S2V1YW5nYW4="))
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Visible = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.ForestGreen
        Me.Button18.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTQuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(1085, 303)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4)
        Me.Button18.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMTQ="))
        Me.Button18.Size = New System.Drawing.Size(167, 158)
        Me.Button18.TabIndex = 420
        Me.Button18.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VXRpbGl0eQ=="))
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button18.Visible = False
        '
        'Button19
        '
        Me.Button19.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzMuSW1hZ2U="))), System.Drawing.Image)
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(233, 302)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzM="))
        Me.Button19.Size = New System.Drawing.Size(165, 158)
        Me.Button19.TabIndex = 419
        Me.Button19.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UGFnZXI="))
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.Visible = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.ForestGreen
        Me.Button20.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzYuQmFja2dyb3VuZEltYWdl"))), System.Drawing.Image)
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.Location = New System.Drawing.Point(917, 303)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4)
        Me.Button20.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMzY="))
        Me.Button20.Size = New System.Drawing.Size(159, 159)
        Me.Button20.TabIndex = 417
        Me.Button20.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("U21z"))
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button20.UseVisualStyleBackColor = False
        Me.Button20.Visible = False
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
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(1193, 148)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpNg=="))
        Me.TextBox10.Size = New System.Drawing.Size(132, 22)
        Me.TextBox10.TabIndex = 425
        Me.TextBox10.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLzE4Ny44OC43NC4xNjI6OTEyMi9hcGkvbWVkaWF0cmFkZXIvdXNlci9nZXRfaGFyaQ=="))
        Me.TextBox10.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(1192, 180)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpNQ=="))
        Me.TextBox11.Size = New System.Drawing.Size(132, 22)
        Me.TextBox11.TabIndex = 427
        Me.TextBox11.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IHJlYWxzeXN0ZW0="))
        Me.TextBox11.Visible = False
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
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(444, 688)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox12.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5wdXQ4"))
        Me.TextBox12.Size = New System.Drawing.Size(132, 22)
        Me.TextBox12.TabIndex = 430
        Me.TextBox12.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("MA=="))
        Me.TextBox12.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(1217, 239)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfYXBpMw=="))
        Me.TextBox13.Size = New System.Drawing.Size(132, 22)
        Me.TextBox13.TabIndex = 432
        Me.TextBox13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1188, 219)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJhcGkz"))
        Me.Label14.Size = New System.Drawing.Size(51, 17)
        Me.Label14.TabIndex = 434
        Me.Label14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("YXBpMw=="))
        Me.Label14.Visible = False
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(525, 601)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfaW5mbw=="))
        Me.TextBox14.Size = New System.Drawing.Size(439, 68)
        Me.TextBox14.TabIndex = 435
        Me.TextBox14.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IQ=="))
        Me.TextBox14.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label15.Location = New System.Drawing.Point(408, 521)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJlcnJvcg=="))
        Me.Label15.Size = New System.Drawing.Size(51, 17)
        Me.Label15.TabIndex = 437
        Me.Label15.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("RXJyb3I="))
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label16.Location = New System.Drawing.Point(436, 537)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("bGJyX2Ry"))
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 438
        Me.Label16.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("X1JyQnI="))
        Me.Label16.Visible = False
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(544, 533)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4)
        Me.Button21.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMQ=="))
        Me.Button21.Size = New System.Drawing.Size(100, 28)
        Me.Button21.TabIndex = 439
        Me.Button21.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aXV1b2I="))
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(295, 540)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox15.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJfdXJscg=="))
        Me.TextBox15.Size = New System.Drawing.Size(132, 22)
        Me.TextBox15.TabIndex = 441
        Me.TextBox15.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("aHR0cDovLw=="))
        Me.TextBox15.Visible = False
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.ForestGreen
        Me.Button22.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMy5CYWNrZ3JvdW5kSW1hZ2U="))), System.Drawing.Image)
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button22.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("VGFob21h")), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.Red
        Me.Button22.Location = New System.Drawing.Point(21, 132)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4)
        Me.Button22.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QnV0dG9uMw=="))
        Me.Button22.Size = New System.Drawing.Size(159, 158)
        Me.Button22.TabIndex = 443
        Me.Button22.Text = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("T3V0"))
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button22.UseVisualStyleBackColor = False
        Me.Button22.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(728, 132)
        Me.TextBox16.Name = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("dGJ0dXJuMHI="))
        Me.TextBox16.Size = New System.Drawing.Size(100, 22)
        Me.TextBox16.TabIndex = 445
        Me.TextBox16.Visible = False
        '
        'menuutama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject(System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("QmFja2dyb3VuZEltYWdlMA=="))), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1207, 758)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Button9)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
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
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

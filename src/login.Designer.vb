Partial Class login

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtuser = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.cbshowpassword = New System.Windows.Forms.CheckBox()
        Me.Panelloading = New System.Windows.Forms.Panel()
        Me.loading = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.tangaglkolot = New System.Windows.Forms.ToolStripStatusLabel()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolkey = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txtnamaserver = New System.Windows.Forms.TextBox()
        Me.txtnamareseller = New System.Windows.Forms.TextBox()
        Me.txtidreseller = New System.Windows.Forms.TextBox()
        Me.txtsaldo = New System.Windows.Forms.TextBox()
        Me.txttglserver1 = New System.Windows.Forms.TextBox()
        Me.txttglserver2 = New System.Windows.Forms.TextBox()
        Me.txtjamserver = New System.Windows.Forms.TextBox()
        Me.txtruningtex = New System.Windows.Forms.TextBox()
        Me.txttoken = New System.Windows.Forms.TextBox()
        Me.txtadmin = New System.Windows.Forms.TextBox()
        Me.txttls = New System.Windows.Forms.TextBox()
        Me.txtsw = New System.Windows.Forms.TextBox()
        Me.txtswtrf = New System.Windows.Forms.TextBox()
        Me.txtswbpjs = New System.Windows.Forms.TextBox()
        Me.txtswtelkom = New System.Windows.Forms.Label()
        Me.txtswnona = New System.Windows.Forms.TextBox()
        Me.tztswtoken = New System.Windows.Forms.TextBox()
        Me.txtpilihadmin = New System.Windows.Forms.TextBox()
        Me.txtrc = New System.Windows.Forms.TextBox()
        Me.txtpesan = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panelloading.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User ID"
        '
        'txtuser
        '
        Me.txtuser.Location = New System.Drawing.Point(120, 24)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(232, 22)
        Me.txtuser.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Password"
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(120, 56)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.Size = New System.Drawing.Size(232, 22)
        Me.txtpassword.TabIndex = 3
        Me.txtpassword.UseSystemPasswordChar = True
        '
        'cbshowpassword
        '
        Me.cbshowpassword.AutoSize = True
        Me.cbshowpassword.Location = New System.Drawing.Point(120, 86)
        Me.cbshowpassword.Name = "cbshowpassword"
        Me.cbshowpassword.Size = New System.Drawing.Size(155, 21)
        Me.cbshowpassword.TabIndex = 4
        Me.cbshowpassword.Text = "Tampilkan password"
        Me.cbshowpassword.UseVisualStyleBackColor = True
        '
        'Panelloading
        '
        Me.Panelloading.Controls.Add(Me.ProgressBar1)
        Me.Panelloading.Controls.Add(Me.loading)
        Me.Panelloading.Location = New System.Drawing.Point(24, 120)
        Me.Panelloading.Name = "Panelloading"
        Me.Panelloading.Size = New System.Drawing.Size(328, 60)
        Me.Panelloading.TabIndex = 5
        Me.Panelloading.Visible = False
        '
        'loading
        '
        Me.loading.AutoSize = True
        Me.loading.Location = New System.Drawing.Point(3, 6)
        Me.loading.Name = "loading"
        Me.loading.Size = New System.Drawing.Size(66, 17)
        Me.loading.TabIndex = 6
        Me.loading.Text = "Loading..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 29)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(322, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 7
        '
        'StatusStrip2
        '
        Me.StatusStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tangaglkolot, Me.status, Me.ToolStripStatusLabel2, Me.toolkey})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 199)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(380, 25)
        Me.StatusStrip2.TabIndex = 8
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'tangaglkolot
        '
        Me.tangaglkolot.ForeColor = System.Drawing.Color.Blue
        Me.tangaglkolot.Name = "tangaglkolot"
        Me.tangaglkolot.Size = New System.Drawing.Size(0, 20)
        '
        'status
        '
        Me.status.ForeColor = System.Drawing.Color.Red
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 20)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 20)
        Me.ToolStripStatusLabel2.Spring = True
        '
        'toolkey
        '
        Me.toolkey.Name = "toolkey"
        Me.toolkey.Size = New System.Drawing.Size(0, 20)
        '
        'txtnamaserver
        '
        Me.txtnamaserver.Location = New System.Drawing.Point(400, 8)
        Me.txtnamaserver.Name = "txtnamaserver"
        Me.txtnamaserver.Size = New System.Drawing.Size(100, 22)
        Me.txtnamaserver.TabIndex = 9
        Me.txtnamaserver.Visible = False
        '
        'txtnamareseller
        '
        Me.txtnamareseller.Location = New System.Drawing.Point(400, 34)
        Me.txtnamareseller.Name = "txtnamareseller"
        Me.txtnamareseller.Size = New System.Drawing.Size(100, 22)
        Me.txtnamareseller.TabIndex = 10
        Me.txtnamareseller.Visible = False
        '
        'txtidreseller
        '
        Me.txtidreseller.Location = New System.Drawing.Point(400, 60)
        Me.txtidreseller.Name = "txtidreseller"
        Me.txtidreseller.Size = New System.Drawing.Size(100, 22)
        Me.txtidreseller.TabIndex = 11
        Me.txtidreseller.Visible = False
        '
        'txtsaldo
        '
        Me.txtsaldo.Location = New System.Drawing.Point(400, 86)
        Me.txtsaldo.Name = "txtsaldo"
        Me.txtsaldo.Size = New System.Drawing.Size(100, 22)
        Me.txtsaldo.TabIndex = 12
        Me.txtsaldo.Visible = False
        '
        'txttglserver1
        '
        Me.txttglserver1.Location = New System.Drawing.Point(400, 112)
        Me.txttglserver1.Name = "txttglserver1"
        Me.txttglserver1.Size = New System.Drawing.Size(100, 22)
        Me.txttglserver1.TabIndex = 13
        Me.txttglserver1.Visible = False
        '
        'txttglserver2
        '
        Me.txttglserver2.Location = New System.Drawing.Point(400, 138)
        Me.txttglserver2.Name = "txttglserver2"
        Me.txttglserver2.Size = New System.Drawing.Size(100, 22)
        Me.txttglserver2.TabIndex = 14
        Me.txttglserver2.Visible = False
        '
        'txtjamserver
        '
        Me.txtjamserver.Location = New System.Drawing.Point(400, 164)
        Me.txtjamserver.Name = "txtjamserver"
        Me.txtjamserver.Size = New System.Drawing.Size(100, 22)
        Me.txtjamserver.TabIndex = 15
        Me.txtjamserver.Visible = False
        '
        'txtruningtex
        '
        Me.txtruningtex.Location = New System.Drawing.Point(400, 190)
        Me.txtruningtex.Name = "txtruningtex"
        Me.txtruningtex.Size = New System.Drawing.Size(100, 22)
        Me.txtruningtex.TabIndex = 16
        Me.txtruningtex.Visible = False
        '
        'txttoken
        '
        Me.txttoken.Location = New System.Drawing.Point(510, 8)
        Me.txttoken.Name = "txttoken"
        Me.txttoken.Size = New System.Drawing.Size(100, 22)
        Me.txttoken.TabIndex = 17
        Me.txttoken.Visible = False
        '
        'txtadmin
        '
        Me.txtadmin.Location = New System.Drawing.Point(510, 34)
        Me.txtadmin.Name = "txtadmin"
        Me.txtadmin.Size = New System.Drawing.Size(100, 22)
        Me.txtadmin.TabIndex = 18
        Me.txtadmin.Visible = False
        '
        'txttls
        '
        Me.txttls.Location = New System.Drawing.Point(510, 60)
        Me.txttls.Name = "txttls"
        Me.txttls.Size = New System.Drawing.Size(100, 22)
        Me.txttls.TabIndex = 19
        Me.txttls.Visible = False
        '
        'txtsw
        '
        Me.txtsw.Location = New System.Drawing.Point(510, 86)
        Me.txtsw.Name = "txtsw"
        Me.txtsw.Size = New System.Drawing.Size(100, 22)
        Me.txtsw.TabIndex = 20
        Me.txtsw.Visible = False
        '
        'txtswtrf
        '
        Me.txtswtrf.Location = New System.Drawing.Point(510, 112)
        Me.txtswtrf.Name = "txtswtrf"
        Me.txtswtrf.Size = New System.Drawing.Size(100, 22)
        Me.txtswtrf.TabIndex = 21
        Me.txtswtrf.Visible = False
        '
        'txtswbpjs
        '
        Me.txtswbpjs.Location = New System.Drawing.Point(510, 138)
        Me.txtswbpjs.Name = "txtswbpjs"
        Me.txtswbpjs.Size = New System.Drawing.Size(100, 22)
        Me.txtswbpjs.TabIndex = 22
        Me.txtswbpjs.Visible = False
        '
        'txtswtelkom
        '
        Me.txtswtelkom.Location = New System.Drawing.Point(510, 164)
        Me.txtswtelkom.Name = "txtswtelkom"
        Me.txtswtelkom.Size = New System.Drawing.Size(100, 22)
        Me.txtswtelkom.TabIndex = 23
        Me.txtswtelkom.Visible = False
        '
        'txtswnona
        '
        Me.txtswnona.Location = New System.Drawing.Point(510, 190)
        Me.txtswnona.Name = "txtswnona"
        Me.txtswnona.Size = New System.Drawing.Size(100, 22)
        Me.txtswnona.TabIndex = 24
        Me.txtswnona.Visible = False
        '
        'tztswtoken
        '
        Me.tztswtoken.Location = New System.Drawing.Point(620, 8)
        Me.tztswtoken.Name = "tztswtoken"
        Me.tztswtoken.Size = New System.Drawing.Size(100, 22)
        Me.tztswtoken.TabIndex = 25
        Me.tztswtoken.Visible = False
        '
        'txtpilihadmin
        '
        Me.txtpilihadmin.Location = New System.Drawing.Point(620, 34)
        Me.txtpilihadmin.Name = "txtpilihadmin"
        Me.txtpilihadmin.Size = New System.Drawing.Size(100, 22)
        Me.txtpilihadmin.TabIndex = 26
        Me.txtpilihadmin.Visible = False
        '
        'txtrc
        '
        Me.txtrc.Location = New System.Drawing.Point(620, 60)
        Me.txtrc.Name = "txtrc"
        Me.txtrc.Size = New System.Drawing.Size(100, 22)
        Me.txtrc.TabIndex = 27
        Me.txtrc.Visible = False
        '
        'txtpesan
        '
        Me.txtpesan.Location = New System.Drawing.Point(620, 86)
        Me.txtpesan.Name = "txtpesan"
        Me.txtpesan.Size = New System.Drawing.Size(100, 22)
        Me.txtpesan.TabIndex = 28
        Me.txtpesan.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 224)
        Me.Controls.Add(Me.txtpesan)
        Me.Controls.Add(Me.txtrc)
        Me.Controls.Add(Me.txtpilihadmin)
        Me.Controls.Add(Me.tztswtoken)
        Me.Controls.Add(Me.txtswnona)
        Me.Controls.Add(Me.txtswtelkom)
        Me.Controls.Add(Me.txtswbpjs)
        Me.Controls.Add(Me.txtswtrf)
        Me.Controls.Add(Me.txtsw)
        Me.Controls.Add(Me.txttls)
        Me.Controls.Add(Me.txtadmin)
        Me.Controls.Add(Me.txttoken)
        Me.Controls.Add(Me.txtruningtex)
        Me.Controls.Add(Me.txtjamserver)
        Me.Controls.Add(Me.txttglserver2)
        Me.Controls.Add(Me.txttglserver1)
        Me.Controls.Add(Me.txtsaldo)
        Me.Controls.Add(Me.txtidreseller)
        Me.Controls.Add(Me.txtnamareseller)
        Me.Controls.Add(Me.txtnamaserver)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Panelloading)
        Me.Controls.Add(Me.cbshowpassword)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtuser)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.Panelloading.ResumeLayout(False)
        Me.Panelloading.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tampiluangdigital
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
        Me.hac = New System.Windows.Forms.TextBox()
        Me.had = New System.Windows.Forms.TextBox()
        Me.hae = New System.Windows.Forms.TextBox()
        Me.haf = New System.Windows.Forms.TextBox()
        Me.hag = New System.Windows.Forms.TextBox()
        Me.hai = New System.Windows.Forms.TextBox()
        Me.hak = New System.Windows.Forms.TextBox()
        Me.hao = New System.Windows.Forms.TextBox()
        Me.hcr = New System.Windows.Forms.TextBox()
        Me.hcv = New System.Windows.Forms.TextBox()
        Me.hcw = New System.Windows.Forms.TextBox()
        Me.hcx = New System.Windows.Forms.TextBox()
        Me.hcy = New System.Windows.Forms.TextBox()
        Me.hcz = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'hac
        '
        Me.hac.Location = New System.Drawing.Point(12, 12)
        Me.hac.Name = "hac"
        Me.hac.Size = New System.Drawing.Size(300, 22)
        Me.hac.TabIndex = 0
        '
        'had
        '
        Me.had.Location = New System.Drawing.Point(12, 40)
        Me.had.Name = "had"
        Me.had.Size = New System.Drawing.Size(300, 22)
        Me.had.TabIndex = 1
        '
        'hae
        '
        Me.hae.Location = New System.Drawing.Point(12, 68)
        Me.hae.Name = "hae"
        Me.hae.Size = New System.Drawing.Size(300, 22)
        Me.hae.TabIndex = 2
        '
        'haf
        '
        Me.haf.Location = New System.Drawing.Point(12, 96)
        Me.haf.Name = "haf"
        Me.haf.Size = New System.Drawing.Size(300, 22)
        Me.haf.TabIndex = 3
        '
        'hag
        '
        Me.hag.Location = New System.Drawing.Point(12, 124)
        Me.hag.Name = "hag"
        Me.hag.Size = New System.Drawing.Size(300, 22)
        Me.hag.TabIndex = 4
        '
        'hai
        '
        Me.hai.Location = New System.Drawing.Point(12, 152)
        Me.hai.Name = "hai"
        Me.hai.Size = New System.Drawing.Size(300, 22)
        Me.hai.TabIndex = 5
        '
        'hak
        '
        Me.hak.Location = New System.Drawing.Point(12, 180)
        Me.hak.Name = "hak"
        Me.hak.Size = New System.Drawing.Size(300, 22)
        Me.hak.TabIndex = 6
        '
        'hao
        '
        Me.hao.Location = New System.Drawing.Point(12, 208)
        Me.hao.Name = "hao"
        Me.hao.Size = New System.Drawing.Size(300, 22)
        Me.hao.TabIndex = 7
        '
        'hcr
        '
        Me.hcr.Location = New System.Drawing.Point(12, 236)
        Me.hcr.Name = "hcr"
        Me.hcr.Size = New System.Drawing.Size(300, 22)
        Me.hcr.TabIndex = 8
        '
        'hcv
        '
        Me.hcv.Location = New System.Drawing.Point(12, 264)
        Me.hcv.Name = "hcv"
        Me.hcv.Size = New System.Drawing.Size(300, 22)
        Me.hcv.TabIndex = 9
        '
        'hcw
        '
        Me.hcw.Location = New System.Drawing.Point(12, 292)
        Me.hcw.Name = "hcw"
        Me.hcw.Size = New System.Drawing.Size(300, 22)
        Me.hcw.TabIndex = 10
        '
        'hcx
        '
        Me.hcx.Location = New System.Drawing.Point(12, 320)
        Me.hcx.Name = "hcx"
        Me.hcx.Size = New System.Drawing.Size(300, 22)
        Me.hcx.TabIndex = 11
        '
        'hcy
        '
        Me.hcy.Location = New System.Drawing.Point(12, 348)
        Me.hcy.Name = "hcy"
        Me.hcy.Size = New System.Drawing.Size(300, 22)
        Me.hcy.TabIndex = 12
        '
        'hcz
        '
        Me.hcz.Location = New System.Drawing.Point(12, 376)
        Me.hcz.Name = "hcz"
        Me.hcz.Size = New System.Drawing.Size(300, 22)
        Me.hcz.TabIndex = 13
        '
        'tampiluangdigital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 404)
        Me.Controls.Add(Me.hac)
        Me.Controls.Add(Me.had)
        Me.Controls.Add(Me.hae)
        Me.Controls.Add(Me.haf)
        Me.Controls.Add(Me.hag)
        Me.Controls.Add(Me.hai)
        Me.Controls.Add(Me.hak)
        Me.Controls.Add(Me.hao)
        Me.Controls.Add(Me.hcr)
        Me.Controls.Add(Me.hcv)
        Me.Controls.Add(Me.hcw)
        Me.Controls.Add(Me.hcx)
        Me.Controls.Add(Me.hcy)
        Me.Controls.Add(Me.hcz)
        Me.Name = "tampiluangdigital"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents hac As System.Windows.Forms.TextBox
    Friend WithEvents had As System.Windows.Forms.TextBox
    Friend WithEvents hae As System.Windows.Forms.TextBox
    Friend WithEvents haf As System.Windows.Forms.TextBox
    Friend WithEvents hag As System.Windows.Forms.TextBox
    Friend WithEvents hai As System.Windows.Forms.TextBox
    Friend WithEvents hak As System.Windows.Forms.TextBox
    Friend WithEvents hao As System.Windows.Forms.TextBox
    Friend WithEvents hcr As System.Windows.Forms.TextBox
    Friend WithEvents hcv As System.Windows.Forms.TextBox
    Friend WithEvents hcw As System.Windows.Forms.TextBox
    Friend WithEvents hcx As System.Windows.Forms.TextBox
    Friend WithEvents hcy As System.Windows.Forms.TextBox
    Friend WithEvents hcz As System.Windows.Forms.TextBox
End Class

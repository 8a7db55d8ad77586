<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tampiltoken1_verlama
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
        Me.gqv = New System.Windows.Forms.TextBox()
        Me.gqw = New System.Windows.Forms.TextBox()
        Me.gqx = New System.Windows.Forms.TextBox()
        Me.gqy = New System.Windows.Forms.TextBox()
        Me.gqz = New System.Windows.Forms.TextBox()
        Me.gra = New System.Windows.Forms.TextBox()
        Me.grc = New System.Windows.Forms.TextBox()
        Me.gri = New System.Windows.Forms.TextBox()
        Me.grx = New System.Windows.Forms.TextBox()
        Me.gtf = New System.Windows.Forms.TextBox()
        Me.gto = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'gqv
        '
        Me.gqv.Location = New System.Drawing.Point(12, 12)
        Me.gqv.Name = "gqv"
        Me.gqv.Size = New System.Drawing.Size(300, 22)
        Me.gqv.TabIndex = 0
        '
        'gqw
        '
        Me.gqw.Location = New System.Drawing.Point(12, 40)
        Me.gqw.Name = "gqw"
        Me.gqw.Size = New System.Drawing.Size(300, 22)
        Me.gqw.TabIndex = 1
        '
        'gqx
        '
        Me.gqx.Location = New System.Drawing.Point(12, 68)
        Me.gqx.Name = "gqx"
        Me.gqx.Size = New System.Drawing.Size(300, 22)
        Me.gqx.TabIndex = 2
        '
        'gqy
        '
        Me.gqy.Location = New System.Drawing.Point(12, 96)
        Me.gqy.Name = "gqy"
        Me.gqy.Size = New System.Drawing.Size(300, 22)
        Me.gqy.TabIndex = 3
        '
        'gqz
        '
        Me.gqz.Location = New System.Drawing.Point(12, 124)
        Me.gqz.Name = "gqz"
        Me.gqz.Size = New System.Drawing.Size(300, 22)
        Me.gqz.TabIndex = 4
        '
        'gra
        '
        Me.gra.Location = New System.Drawing.Point(12, 152)
        Me.gra.Name = "gra"
        Me.gra.Size = New System.Drawing.Size(300, 22)
        Me.gra.TabIndex = 5
        '
        'grc
        '
        Me.grc.Location = New System.Drawing.Point(12, 180)
        Me.grc.Name = "grc"
        Me.grc.Size = New System.Drawing.Size(300, 22)
        Me.grc.TabIndex = 6
        '
        'gri
        '
        Me.gri.Location = New System.Drawing.Point(12, 208)
        Me.gri.Name = "gri"
        Me.gri.Size = New System.Drawing.Size(300, 22)
        Me.gri.TabIndex = 7
        '
        'grx
        '
        Me.grx.Location = New System.Drawing.Point(12, 236)
        Me.grx.Name = "grx"
        Me.grx.Size = New System.Drawing.Size(300, 22)
        Me.grx.TabIndex = 8
        '
        'gtf
        '
        Me.gtf.Location = New System.Drawing.Point(12, 264)
        Me.gtf.Name = "gtf"
        Me.gtf.Size = New System.Drawing.Size(300, 22)
        Me.gtf.TabIndex = 9
        '
        'gto
        '
        Me.gto.Location = New System.Drawing.Point(12, 292)
        Me.gto.Name = "gto"
        Me.gto.Size = New System.Drawing.Size(300, 22)
        Me.gto.TabIndex = 10
        '
        'tampiltoken1_verlama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 320)
        Me.Controls.Add(Me.gqv)
        Me.Controls.Add(Me.gqw)
        Me.Controls.Add(Me.gqx)
        Me.Controls.Add(Me.gqy)
        Me.Controls.Add(Me.gqz)
        Me.Controls.Add(Me.gra)
        Me.Controls.Add(Me.grc)
        Me.Controls.Add(Me.gri)
        Me.Controls.Add(Me.grx)
        Me.Controls.Add(Me.gtf)
        Me.Controls.Add(Me.gto)
        Me.Name = "tampiltoken1_verlama"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gqv As System.Windows.Forms.TextBox
    Friend WithEvents gqw As System.Windows.Forms.TextBox
    Friend WithEvents gqx As System.Windows.Forms.TextBox
    Friend WithEvents gqy As System.Windows.Forms.TextBox
    Friend WithEvents gqz As System.Windows.Forms.TextBox
    Friend WithEvents gra As System.Windows.Forms.TextBox
    Friend WithEvents grc As System.Windows.Forms.TextBox
    Friend WithEvents gri As System.Windows.Forms.TextBox
    Friend WithEvents grx As System.Windows.Forms.TextBox
    Friend WithEvents gtf As System.Windows.Forms.TextBox
    Friend WithEvents gto As System.Windows.Forms.TextBox
End Class

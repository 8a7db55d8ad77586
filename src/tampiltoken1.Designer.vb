<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tampiltoken1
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
        Me.gwv = New System.Windows.Forms.TextBox()
        Me.gww = New System.Windows.Forms.TextBox()
        Me.gwx = New System.Windows.Forms.TextBox()
        Me.gwy = New System.Windows.Forms.TextBox()
        Me.gwz = New System.Windows.Forms.TextBox()
        Me.gxa = New System.Windows.Forms.TextBox()
        Me.gxc = New System.Windows.Forms.TextBox()
        Me.gxi = New System.Windows.Forms.TextBox()
        Me.gxx = New System.Windows.Forms.TextBox()
        Me.gzf = New System.Windows.Forms.TextBox()
        Me.gzo = New System.Windows.Forms.TextBox()
        Me.gzr = New System.Windows.Forms.TextBox()
        Me.gzs = New System.Windows.Forms.TextBox()
        Me.gzt = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'gwv
        '
        Me.gwv.Location = New System.Drawing.Point(12, 12)
        Me.gwv.Name = "gwv"
        Me.gwv.Size = New System.Drawing.Size(300, 22)
        Me.gwv.TabIndex = 0
        '
        'gww
        '
        Me.gww.Location = New System.Drawing.Point(12, 40)
        Me.gww.Name = "gww"
        Me.gww.Size = New System.Drawing.Size(300, 22)
        Me.gww.TabIndex = 1
        '
        'gwx
        '
        Me.gwx.Location = New System.Drawing.Point(12, 68)
        Me.gwx.Name = "gwx"
        Me.gwx.Size = New System.Drawing.Size(300, 22)
        Me.gwx.TabIndex = 2
        '
        'gwy
        '
        Me.gwy.Location = New System.Drawing.Point(12, 96)
        Me.gwy.Name = "gwy"
        Me.gwy.Size = New System.Drawing.Size(300, 22)
        Me.gwy.TabIndex = 3
        '
        'gwz
        '
        Me.gwz.Location = New System.Drawing.Point(12, 124)
        Me.gwz.Name = "gwz"
        Me.gwz.Size = New System.Drawing.Size(300, 22)
        Me.gwz.TabIndex = 4
        '
        'gxa
        '
        Me.gxa.Location = New System.Drawing.Point(12, 152)
        Me.gxa.Name = "gxa"
        Me.gxa.Size = New System.Drawing.Size(300, 22)
        Me.gxa.TabIndex = 5
        '
        'gxc
        '
        Me.gxc.Location = New System.Drawing.Point(12, 180)
        Me.gxc.Name = "gxc"
        Me.gxc.Size = New System.Drawing.Size(300, 22)
        Me.gxc.TabIndex = 6
        '
        'gxi
        '
        Me.gxi.Location = New System.Drawing.Point(12, 208)
        Me.gxi.Name = "gxi"
        Me.gxi.Size = New System.Drawing.Size(300, 22)
        Me.gxi.TabIndex = 7
        '
        'gxx
        '
        Me.gxx.Location = New System.Drawing.Point(12, 236)
        Me.gxx.Name = "gxx"
        Me.gxx.Size = New System.Drawing.Size(300, 22)
        Me.gxx.TabIndex = 8
        '
        'gzf
        '
        Me.gzf.Location = New System.Drawing.Point(12, 264)
        Me.gzf.Name = "gzf"
        Me.gzf.Size = New System.Drawing.Size(300, 22)
        Me.gzf.TabIndex = 9
        '
        'gzo
        '
        Me.gzo.Location = New System.Drawing.Point(12, 292)
        Me.gzo.Name = "gzo"
        Me.gzo.Size = New System.Drawing.Size(300, 22)
        Me.gzo.TabIndex = 10
        '
        'gzr
        '
        Me.gzr.Location = New System.Drawing.Point(12, 320)
        Me.gzr.Name = "gzr"
        Me.gzr.Size = New System.Drawing.Size(300, 22)
        Me.gzr.TabIndex = 11
        '
        'gzs
        '
        Me.gzs.Location = New System.Drawing.Point(12, 348)
        Me.gzs.Name = "gzs"
        Me.gzs.Size = New System.Drawing.Size(300, 22)
        Me.gzs.TabIndex = 12
        '
        'gzt
        '
        Me.gzt.Location = New System.Drawing.Point(12, 376)
        Me.gzt.Name = "gzt"
        Me.gzt.Size = New System.Drawing.Size(300, 22)
        Me.gzt.TabIndex = 13
        '
        'tampiltoken1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 404)
        Me.Controls.Add(Me.gwv)
        Me.Controls.Add(Me.gww)
        Me.Controls.Add(Me.gwx)
        Me.Controls.Add(Me.gwy)
        Me.Controls.Add(Me.gwz)
        Me.Controls.Add(Me.gxa)
        Me.Controls.Add(Me.gxc)
        Me.Controls.Add(Me.gxi)
        Me.Controls.Add(Me.gxx)
        Me.Controls.Add(Me.gzf)
        Me.Controls.Add(Me.gzo)
        Me.Controls.Add(Me.gzr)
        Me.Controls.Add(Me.gzs)
        Me.Controls.Add(Me.gzt)
        Me.Name = "tampiltoken1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gwv As System.Windows.Forms.TextBox
    Friend WithEvents gww As System.Windows.Forms.TextBox
    Friend WithEvents gwx As System.Windows.Forms.TextBox
    Friend WithEvents gwy As System.Windows.Forms.TextBox
    Friend WithEvents gwz As System.Windows.Forms.TextBox
    Friend WithEvents gxa As System.Windows.Forms.TextBox
    Friend WithEvents gxc As System.Windows.Forms.TextBox
    Friend WithEvents gxi As System.Windows.Forms.TextBox
    Friend WithEvents gxx As System.Windows.Forms.TextBox
    Friend WithEvents gzf As System.Windows.Forms.TextBox
    Friend WithEvents gzo As System.Windows.Forms.TextBox
    Friend WithEvents gzr As System.Windows.Forms.TextBox
    Friend WithEvents gzs As System.Windows.Forms.TextBox
    Friend WithEvents gzt As System.Windows.Forms.TextBox
End Class

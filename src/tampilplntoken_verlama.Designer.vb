<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tampilplntoken_verlama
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
        Me.goc = New System.Windows.Forms.TextBox()
        Me.god = New System.Windows.Forms.TextBox()
        Me.goe = New System.Windows.Forms.TextBox()
        Me.gqp = New System.Windows.Forms.TextBox()
        Me.gqq = New System.Windows.Forms.TextBox()
        Me.gqr = New System.Windows.Forms.TextBox()
        Me.gqs = New System.Windows.Forms.TextBox()
        Me.got = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'goc
        '
        Me.goc.Location = New System.Drawing.Point(12, 12)
        Me.goc.Name = "goc"
        Me.goc.Size = New System.Drawing.Size(300, 22)
        Me.goc.TabIndex = 0
        '
        'god
        '
        Me.god.Location = New System.Drawing.Point(12, 40)
        Me.god.Name = "god"
        Me.god.Size = New System.Drawing.Size(300, 22)
        Me.god.TabIndex = 1
        '
        'goe
        '
        Me.goe.Location = New System.Drawing.Point(12, 68)
        Me.goe.Name = "goe"
        Me.goe.Size = New System.Drawing.Size(300, 22)
        Me.goe.TabIndex = 2
        '
        'gqp
        '
        Me.gqp.Location = New System.Drawing.Point(12, 96)
        Me.gqp.Name = "gqp"
        Me.gqp.Size = New System.Drawing.Size(300, 22)
        Me.gqp.TabIndex = 3
        '
        'gqq
        '
        Me.gqq.Location = New System.Drawing.Point(12, 124)
        Me.gqq.Name = "gqq"
        Me.gqq.Size = New System.Drawing.Size(300, 22)
        Me.gqq.TabIndex = 4
        '
        'gqr
        '
        Me.gqr.Location = New System.Drawing.Point(12, 152)
        Me.gqr.Name = "gqr"
        Me.gqr.Size = New System.Drawing.Size(300, 22)
        Me.gqr.TabIndex = 5
        '
        'gqs
        '
        Me.gqs.Location = New System.Drawing.Point(12, 180)
        Me.gqs.Name = "gqs"
        Me.gqs.Size = New System.Drawing.Size(300, 22)
        Me.gqs.TabIndex = 6
        '
        'got
        '
        Me.got.Location = New System.Drawing.Point(324, 12)
        Me.got.Name = "got"
        Me.got.Size = New System.Drawing.Size(300, 216)
        Me.got.TabIndex = 7
        '
        'tampilplntoken_verlama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 240)
        Me.Controls.Add(Me.goc)
        Me.Controls.Add(Me.god)
        Me.Controls.Add(Me.goe)
        Me.Controls.Add(Me.gqp)
        Me.Controls.Add(Me.gqq)
        Me.Controls.Add(Me.gqr)
        Me.Controls.Add(Me.gqs)
        Me.Controls.Add(Me.got)
        Me.Name = "tampilplntoken_verlama"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents goc As System.Windows.Forms.TextBox
    Friend WithEvents god As System.Windows.Forms.TextBox
    Friend WithEvents goe As System.Windows.Forms.TextBox
    Friend WithEvents gqp As System.Windows.Forms.TextBox
    Friend WithEvents gqq As System.Windows.Forms.TextBox
    Friend WithEvents gqr As System.Windows.Forms.TextBox
    Friend WithEvents gqs As System.Windows.Forms.TextBox
    Friend WithEvents got As System.Windows.Forms.ListBox
End Class

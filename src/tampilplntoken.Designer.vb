<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tampilplntoken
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
        Me.gtu = New System.Windows.Forms.TextBox()
        Me.gtv = New System.Windows.Forms.TextBox()
        Me.gtw = New System.Windows.Forms.TextBox()
        Me.gwh = New System.Windows.Forms.TextBox()
        Me.gwi = New System.Windows.Forms.TextBox()
        Me.gwj = New System.Windows.Forms.TextBox()
        Me.gwk = New System.Windows.Forms.TextBox()
        Me.gwm = New System.Windows.Forms.TextBox()
        Me.gul = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'gtu
        '
        Me.gtu.Location = New System.Drawing.Point(12, 12)
        Me.gtu.Name = "gtu"
        Me.gtu.Size = New System.Drawing.Size(300, 22)
        Me.gtu.TabIndex = 0
        '
        'gtv
        '
        Me.gtv.Location = New System.Drawing.Point(12, 40)
        Me.gtv.Name = "gtv"
        Me.gtv.Size = New System.Drawing.Size(300, 22)
        Me.gtv.TabIndex = 1
        '
        'gtw
        '
        Me.gtw.Location = New System.Drawing.Point(12, 68)
        Me.gtw.Name = "gtw"
        Me.gtw.Size = New System.Drawing.Size(300, 22)
        Me.gtw.TabIndex = 2
        '
        'gwh
        '
        Me.gwh.Location = New System.Drawing.Point(12, 96)
        Me.gwh.Name = "gwh"
        Me.gwh.Size = New System.Drawing.Size(300, 22)
        Me.gwh.TabIndex = 3
        '
        'gwi
        '
        Me.gwi.Location = New System.Drawing.Point(12, 124)
        Me.gwi.Name = "gwi"
        Me.gwi.Size = New System.Drawing.Size(300, 22)
        Me.gwi.TabIndex = 4
        '
        'gwj
        '
        Me.gwj.Location = New System.Drawing.Point(12, 152)
        Me.gwj.Name = "gwj"
        Me.gwj.Size = New System.Drawing.Size(300, 22)
        Me.gwj.TabIndex = 5
        '
        'gwk
        '
        Me.gwk.Location = New System.Drawing.Point(12, 180)
        Me.gwk.Name = "gwk"
        Me.gwk.Size = New System.Drawing.Size(300, 22)
        Me.gwk.TabIndex = 6
        '
        'gwm
        '
        Me.gwm.Location = New System.Drawing.Point(12, 208)
        Me.gwm.Name = "gwm"
        Me.gwm.Size = New System.Drawing.Size(300, 22)
        Me.gwm.TabIndex = 7
        '
        'gul
        '
        Me.gul.Location = New System.Drawing.Point(324, 12)
        Me.gul.Name = "gul"
        Me.gul.Size = New System.Drawing.Size(300, 216)
        Me.gul.TabIndex = 8
        '
        'tampilplntoken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 240)
        Me.Controls.Add(Me.gtu)
        Me.Controls.Add(Me.gtv)
        Me.Controls.Add(Me.gtw)
        Me.Controls.Add(Me.gwh)
        Me.Controls.Add(Me.gwi)
        Me.Controls.Add(Me.gwj)
        Me.Controls.Add(Me.gwk)
        Me.Controls.Add(Me.gwm)
        Me.Controls.Add(Me.gul)
        Me.Name = "tampilplntoken"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gtu As System.Windows.Forms.TextBox
    Friend WithEvents gtv As System.Windows.Forms.TextBox
    Friend WithEvents gtw As System.Windows.Forms.TextBox
    Friend WithEvents gwh As System.Windows.Forms.TextBox
    Friend WithEvents gwi As System.Windows.Forms.TextBox
    Friend WithEvents gwj As System.Windows.Forms.TextBox
    Friend WithEvents gwk As System.Windows.Forms.TextBox
    Friend WithEvents gwm As System.Windows.Forms.TextBox
    Friend WithEvents gul As System.Windows.Forms.ListBox
End Class

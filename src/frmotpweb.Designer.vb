<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmotpweb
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
        Me.txtotp = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.txtuserid = New System.Windows.Forms.TextBox()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.txtidreseller = New System.Windows.Forms.TextBox()
        Me.txttls = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtotp
        '
        Me.txtotp.Location = New System.Drawing.Point(12, 39)
        Me.txtotp.Multiline = True
        Me.txtotp.Name = "txtotp"
        Me.txtotp.Size = New System.Drawing.Size(376, 105)
        Me.txtotp.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(120, 163)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 48)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Update Pulsa & Data"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'txtuserid
        '
        Me.txtuserid.Location = New System.Drawing.Point(37, 211)
        Me.txtuserid.Name = "txtuserid"
        Me.txtuserid.Size = New System.Drawing.Size(100, 22)
        Me.txtuserid.TabIndex = 2
        Me.txtuserid.Visible = False
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(169, 211)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.Size = New System.Drawing.Size(100, 22)
        Me.txtpassword.TabIndex = 3
        Me.txtpassword.Visible = False
        '
        'txtidreseller
        '
        Me.txtidreseller.Location = New System.Drawing.Point(275, 211)
        Me.txtidreseller.Name = "txtidreseller"
        Me.txtidreseller.Size = New System.Drawing.Size(100, 22)
        Me.txtidreseller.TabIndex = 4
        Me.txtidreseller.Visible = False
        '
        'txttls
        '
        Me.txttls.Location = New System.Drawing.Point(288, 176)
        Me.txttls.Name = "txttls"
        Me.txttls.Size = New System.Drawing.Size(100, 22)
        Me.txttls.TabIndex = 5
        Me.txttls.Visible = False
        '
        'frmotpweb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 245)
        Me.Controls.Add(Me.txttls)
        Me.Controls.Add(Me.txtidreseller)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.txtuserid)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtotp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmotpweb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Webview"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtotp As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtuserid As System.Windows.Forms.TextBox
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents txtidreseller As System.Windows.Forms.TextBox
    Friend WithEvents txttls As System.Windows.Forms.TextBox
End Class

Option Strict Off

Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class laporan
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, so renaming or removing a field
    ''' breaks any handler that names it. The form designer regenerates these declarations, so hand
    ''' edits here may be lost.
    ''' </summary>
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents paneltotal As Panel
    Friend WithEvents chkPaging As CheckBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents Button6 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtpin As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DateTimePicker5 As DateTimePicker
    Friend WithEvents btnclose As Button
    Friend WithEvents cmdSend As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents txtjumlah As TextBox
    Friend WithEvents txtproduk As TextBox
    Friend WithEvents txttglasli As TextBox
    Friend WithEvents txttgl As TextBox
    Friend WithEvents txtref As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents txtidrese As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents btnresi As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents pictureBox1 As PictureBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtpesan As TextBox
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents txtrptag As TextBox
    Friend WithEvents txtadmin As TextBox
    Friend WithEvents txttotal As TextBox
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread, so controls on this form may only be
    ''' touched from ProgressChanged or RunWorkerCompleted, or through Invoke.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtaktive As TextBox
    Friend WithEvents txtusrid As TextBox
    Friend WithEvents txtpassword As TextBox
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents Button1 As Button
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents txtname As TextBox
    Friend WithEvents ListView3 As ListView
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents txtsw As TextBox
    Friend WithEvents ListView4 As ListView
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader47 As ColumnHeader
    Friend WithEvents ColumnHeader48 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents ColumnHeader50 As ColumnHeader
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader52 As ColumnHeader
    Friend WithEvents txtnamaserver As TextBox
    Friend WithEvents txtidrese1 As TextBox
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents Panelloading As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents lstMain As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents loading As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents txttoken As TextBox
    Friend WithEvents ColumnHeader46 As ColumnHeader
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    ''' <summary>
    ''' The same threading rule applies here. The two workers are independent, and RunWorkerAsync
    ''' throws if called on a worker that is still busy.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txttls As TextBox
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ListView1 As ListView

    ''' <summary>
    ''' Double cannot hold most decimal amounts exactly, so a running total of currency values can
    ''' drift by tiny fractions; round before display or comparison.
    ''' </summary>
    Dim totalValue As Double
    Dim printFont As Font
    Dim selectedPaperSize As PaperSize
    ''' <summary>
    ''' A plain field outside components, so the file handle it holds stays open until the code that
    ''' opened it closes or disposes the reader.
    ''' </summary>
    Dim fileReader As StreamReader
    ''' <summary>
    ''' Class-level Dim makes these private fields whose values last for the form's lifetime rather
    ''' than one call, so state left by one run carries into the next unless reset.
    ''' </summary>
    Dim lineIndex As Integer
    Dim lineText As String
    Dim lineHeight As Single

End Class

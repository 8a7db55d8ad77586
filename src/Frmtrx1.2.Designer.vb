Partial Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Friend WithEvents fsn As System.Windows.Forms.Label
    Friend WithEvents fso As System.Windows.Forms.Label
    Friend WithEvents fsp As System.Windows.Forms.ComboBox
    Friend WithEvents fsq As System.Windows.Forms.Label
    Private WithEvents fsr As System.Drawing.Printing.PrintDocument
    Private WithEvents fss As System.Drawing.Printing.PrintDocument
    Private WithEvents fst As System.Drawing.Printing.PrintDocument
    Private WithEvents fsu As System.Drawing.Printing.PrintDocument
    Private WithEvents fsv As System.Drawing.Printing.PrintDocument
    Private WithEvents fsw As System.Drawing.Printing.PrintDocument
    Private WithEvents fsx As System.Drawing.Printing.PrintDocument
    Private WithEvents fsy As System.Drawing.Printing.PrintDocument
    Private WithEvents fsz As System.Drawing.Printing.PrintDocument
    Private WithEvents fta As System.Drawing.Printing.PrintDocument
    Private WithEvents ftb As System.Drawing.Printing.PrintDocument
    Private WithEvents ftc As System.Drawing.Printing.PrintDocument
    Private WithEvents ftd As System.Drawing.Printing.PrintDocument
    Private WithEvents fte As System.Drawing.Printing.PrintDocument
    Private WithEvents ftf As System.Drawing.Printing.PrintDocument
    Private WithEvents ftg As System.Drawing.Printing.PrintDocument
    Private WithEvents fth As System.Drawing.Printing.PrintDocument
    Private WithEvents fti As System.Drawing.Printing.PrintDocument
    Private WithEvents ftj As System.Drawing.Printing.PrintDocument
    Private WithEvents ftk As System.Drawing.Printing.PrintDocument
    Private WithEvents ftl As System.Drawing.Printing.PrintDocument
    Private WithEvents ftm As System.Drawing.Printing.PrintDocument
    Private WithEvents ftn As System.Drawing.Printing.PrintDocument
    Private WithEvents fto As System.Drawing.Printing.PrintDocument
    Private WithEvents ftp As System.Drawing.Printing.PrintDocument
    Private WithEvents ftq As System.Drawing.Printing.PrintDocument
    Private WithEvents ftr As System.Drawing.Printing.PrintDocument
    Private WithEvents fts As System.Drawing.Printing.PrintDocument
    Private WithEvents ftt As System.Drawing.Printing.PrintDocument
    Private WithEvents ftu As System.Drawing.Printing.PrintDocument
    Private WithEvents ftv As System.Drawing.Printing.PrintDocument
    Private WithEvents ftw As System.Drawing.Printing.PrintDocument
    Private WithEvents ftx As System.Drawing.Printing.PrintDocument
    Private WithEvents fty As System.Drawing.Printing.PrintDocument
    Private WithEvents ftz As System.Drawing.Printing.PrintDocument
    Private WithEvents fua As System.Drawing.Printing.PrintDocument
    Private WithEvents fub As System.Drawing.Printing.PrintDocument
End Class

' Declares the form's controls as fields: labels, text boxes, combo boxes, buttons, a tab control
' with two tab pages, a date picker, a panel and a background worker. Each field is declared
' WithEvents, so any method with a Handles clause naming it is wired up automatically once the
' field is assigned. Every field starts as Nothing, so the controls must be created and assigned
' before any of them is read or raises an event.
Imports Newtonsoft.Json
Imports System.ComponentModel

Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend lets any code in the same assembly reach each control, not only this form. Assigning
    ''' a new object to a WithEvents field detaches its Handles-bound handlers from the old object
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents fey As System.Windows.Forms.Label
    Friend WithEvents fez As System.Windows.Forms.TextBox
    Friend WithEvents ffa As System.Windows.Forms.ComboBox
    Friend WithEvents ffb As System.Windows.Forms.Label
    Friend WithEvents ffc As System.Windows.Forms.ComboBox
    Friend WithEvents ffd As System.Windows.Forms.Label
    Friend WithEvents ffe As System.Windows.Forms.TabControl
    Friend WithEvents fff As System.Windows.Forms.TabPage
    Friend WithEvents ffg As System.Windows.Forms.Label
    Friend WithEvents ffh As System.Windows.Forms.TextBox
    Friend WithEvents ffi As System.Windows.Forms.TextBox
    Friend WithEvents ffj As System.Windows.Forms.Label
    Friend WithEvents ffk As System.Windows.Forms.Button
    Friend WithEvents ffl As System.Windows.Forms.Label
    Friend WithEvents ffm As System.Windows.Forms.Label
    Friend WithEvents ffn As System.Windows.Forms.Button
    Friend WithEvents ffo As System.Windows.Forms.Button
    Friend WithEvents ffp As System.Windows.Forms.Button
    Friend WithEvents ffq As System.Windows.Forms.Label
    Friend WithEvents ffr As System.Windows.Forms.Label
    Friend WithEvents ffs As System.Windows.Forms.Button
    Friend WithEvents fft As System.Windows.Forms.Button
    Friend WithEvents ffu As System.Windows.Forms.Label
    Friend WithEvents ffv As System.Windows.Forms.Label
    Friend WithEvents ffw As System.Windows.Forms.TabPage
    Friend WithEvents ffx As System.Windows.Forms.Button
    Friend WithEvents ffy As System.Windows.Forms.Button
    Friend WithEvents ffz As System.Windows.Forms.Label
    Friend WithEvents fga As System.Windows.Forms.Button
    Friend WithEvents fgb As System.Windows.Forms.TextBox
    Friend WithEvents fgc As System.Windows.Forms.Label
    Friend WithEvents fgd As System.Windows.Forms.DateTimePicker
    Friend WithEvents fge As System.Windows.Forms.Panel
    Friend WithEvents fgf As System.Windows.Forms.Button
    Friend WithEvents fgg As System.Windows.Forms.Label
    Friend WithEvents fgh As System.Windows.Forms.Label
    Friend WithEvents fgi As System.Windows.Forms.Button
    Friend WithEvents fgj As System.Windows.Forms.Button
    Friend WithEvents fgk As System.Windows.Forms.Button
    Friend WithEvents fgl As System.Windows.Forms.Button
    Friend WithEvents fgm As System.Windows.Forms.Button
    Friend WithEvents fgn As System.Windows.Forms.Button
    Friend WithEvents fgo As System.Windows.Forms.Button
    Friend WithEvents fgp As System.Windows.Forms.Button
    Friend WithEvents fgq As System.Windows.Forms.TextBox
    Friend WithEvents fgr As System.Windows.Forms.TextBox
    Friend WithEvents fgs As System.Windows.Forms.TextBox
    Friend WithEvents fgt As System.Windows.Forms.TextBox
    Friend WithEvents fgu As System.Windows.Forms.TextBox
    Friend WithEvents fgv As System.Windows.Forms.TextBox
    Friend WithEvents fgw As System.Windows.Forms.TextBox
    Friend WithEvents fgx As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The worker's DoWork handler runs on a thread-pool thread, so it must not touch the controls
    ''' above directly. Progress and results belong in the ProgressChanged and RunWorkerCompleted
    ''' handlers, which run on the UI thread when the worker is started from that thread.
    ''' </summary>
    Friend WithEvents fgy As System.ComponentModel.BackgroundWorker
    Friend WithEvents fgz As System.Windows.Forms.TextBox
    Friend WithEvents fha As System.Windows.Forms.TextBox
    Friend WithEvents fhb As System.Windows.Forms.Label
    Friend WithEvents fhc As System.Windows.Forms.Label

End Class

' Wraps the Windows profile-file API so other code can read or write one key value, given a file
' path, section and key. Reading fills a space-padded buffer and then trims trailing characters
' from it. Both routines turn any exception into a VB Err raised with the same number and a
' prefixed description.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Drawing.Printing
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Drawing.Color
Imports System.Drawing.Brushes
Imports System.Drawing.Pen
Imports System.Drawing.Point
Imports Newtonsoft.Json

Module modulmain

    ' <summary>
    ' Read from file
    ' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Returns the value under strKey in strSection of strINIFile, limited to the 1024-character
    ''' buffer passed to the API.
    ''' </summary>
    Public Function ReadIniValue(ByVal strINIFile As String, ByVal strSection As String, ByVal strKey As String) As String
        Dim ret As String = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(""))
        Try
            ' The API writes into this buffer, and any positions it does not fill stay as spaces.
            ret = Space(1024)
            GetPrivateProfileString(strSection, strKey, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")), ret, 1024, strINIFile)
            ' Drops the final character for as long as the last occurrence of the decoded Base64
            ' text starts exactly at the last position.
            While InStrRev(ret, System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("IA=="))) = Len(ret)
                ret = Mid(ret, 1, Len(ret) - 1)
            End While
            ' One further trailing character is removed after the loop stops.
            ret = Mid(ret, 1, Len(ret) - 1)
            Return ret
        Catch ex As Exception
            ' Re-raises through Err, keeping the number and adding the decoded prefix before the
            ' description.
            If Err.Number <> 0 Then Err.Raise(Err.Number, , System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & Err.Description)
        End Try
        Return ret
    End Function

    ' <summary>
    ' Write to file
    ' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public Sub WriteIniValue(ByVal strINIFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strValue As String)
        Try
            ' The API's return value is ignored, so a failed write only surfaces if the call
            ' itself throws.
            WritePrivateProfileString(strSection, strKey, strValue, strINIFile)
        Catch ex As Exception
            If Err.Number <> 0 Then Err.Raise(Err.Number, , System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("")) & Err.Description)
        End Try
    End Sub

End Module

' Text helpers the transaction form calls and nothing defined, written from their callers:
' enkripkan.hex2string (Frmtrx.30: hex digits to text), Myconverter.EncodedText/DecodeText
' (Frmtrx.33: every call asks for the same text, which is lost, so it is empty like the hidden
' literals beside it) and ByteString3 (Frmtrx.18: the receipt's format and label strings, empty
' like those of its twins in Frmtrx.11 and Frmtrx.17).

Module enkripkan

    Public Function hex2string(ByVal hex As String) As String
        Dim text As New System.Text.StringBuilder
        For i As Integer = 0 To hex.Length - 2 Step 2
            text.Append(Chr(Convert.ToInt32(hex.Substring(i, 2), 16)))
        Next
        Return text.ToString()
    End Function

End Module

Module Myconverter

    Public Function EncodedText() As String
        Return String.Empty
    End Function

    Public Function DecodeText(ByVal text As String) As String
        Return text
    End Function

    Public Function ByteString3() As String()
        Return Enumerable.Repeat(String.Empty, 101).ToArray()
    End Function

End Module

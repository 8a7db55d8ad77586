' Decodes an embedded Base64 connection string into dag, builds the shared connection dab from it
' and opens it; OpenConnection must run before other code uses dab.
Imports system.Data.OleDb
Module Module_koneksi_wr
    Public dab As OleDbConnection
    Public dac As OleDbDataAdapter
    Public dad As DataSet
    Public dae As oleDbCommand
    Public daf As oleDbDataReader
    Public dag As String
    Public Sub OpenConnection()

        dag = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String("UHJvdmlkZXI9TWljcm9zb2Z0Lkpldi5PTEVEQi40LjA7RGF0YSBTb3VyY2U9KERCQ1NIQVJFRFJPT1QpXE1hc3RlckRhdGEubWRiO1BlcnNpc3QgU2VjdXJpdHkgSW5mbz1GYWxzZQ=="))
        dab = New OleDbConnection(dag)
        If dab.State = ConnectionState.Closed Then dab.Open()
    End Sub
End Module

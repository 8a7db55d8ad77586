Public Class IniTests

    'The program keeps its settings in an ini file through its own ReadIniValue/WriteIniValue.
    <Fact>
    Public Sub WrittenValueIsReadBackAndOthersKeepTheirs()
        Dim ini = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")
        File.WriteAllText(ini, "[server]" & vbLf & "host=127.0.0.1" & vbLf & "[user]" & vbLf & "id=A1" & vbLf)
        Try
            renrebex.modulmain.WriteIniValue(ini, "USER", "pass", "s3cret")
            renrebex.modulmain.WriteIniValue(ini, "server", "HOST", "localhost")
            Assert.Equal("localhost", renrebex.modulmain.ReadIniValue(ini, "server", "host"))
            Assert.Equal("A1", renrebex.modulmain.ReadIniValue(ini, "user", "id"))
            Assert.Equal("s3cret", renrebex.modulmain.ReadIniValue(ini, "user", "pass"))
            Assert.Equal("", renrebex.modulmain.ReadIniValue(ini, "user", "missing"))
        Finally
            File.Delete(ini)
        End Try
    End Sub
End Class

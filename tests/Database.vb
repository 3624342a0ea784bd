' The tests share strkoneksi and the forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Makes each test its own copy of the database from db_wp_vb_net.sql and reads it, with sqlite3.
Module Database
    Function NewDatabase() As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Sqlite(file, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db_wp_vb_net.sql")))
        strkoneksi = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        Return file
    End Function

    Function Sqlite(ByVal file As String, ByVal sql As String) As String
        Dim info As New ProcessStartInfo("sqlite3", """" & file & """") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using sqlite3 = Process.Start(info)
            sqlite3.StandardInput.Write(sql)
            sqlite3.StandardInput.Close()
            Dim output = sqlite3.StandardOutput.ReadToEnd()
            sqlite3.WaitForExit()
            Return output.Trim()
        End Using
    End Function
End Module

Imports System.Reflection

' The tests share strkoneksi and the forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Makes each test its own copy of the database from db_wp_vb_net.sql and reads it, with sqlite3;
' counts the handles open on it and answers message boxes.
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

    Function OpenHandles(ByVal file As String) As Integer
        Dim info As New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using ls = Process.Start(info)
            Return ls.StandardOutput.ReadToEnd().Split(ControlChars.Lf).Count(Function(line) line.EndsWith(" " & file))
        End Using
    End Function

    ' Runs the action and returns what the message box it shows said, closing it so that the test goes on.
    Function Said(ByVal action As Action) As String
        Dim text As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) f.Text = "Sukses" Or f.Text = "Peringatan").ToList()
                                           text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function
End Module

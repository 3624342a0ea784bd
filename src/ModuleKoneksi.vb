''' <summary>
''' Holds one shared OLE DB connection string for a Jet Access database.
''' </summary>
Module ModuleKoneksi
    ''' <summary>
    ''' The database file is resolved once, in the folder that holds the running executable.
    ''' </summary>
    Public strkoneksi As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\db_wp_vb_net.mdb "
End Module

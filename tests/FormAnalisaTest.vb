Public Class FormAnalisaTest
    Private Function Ranking() As String()
        Using form As New FormAnalisa
            form.Show()
            Return form.lvHasilAnalisa.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(1).Text & " " & item.SubItems(2).Text).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub RanksWhatTheDatabaseHolds()
        NewDatabase()
        Assert.Equal("Galaxy 0.269003165885028", Ranking()(0))
        ' A fresh copy: the form leaves its readers, and so a lock on the file, open.
        Sqlite(NewDatabase(), "UPDATE alternatif_kriteria SET nilai = 1000 WHERE id_alternatif = 4 AND id_kriteria = 1;")
        Assert.Equal({"Lumia", "Galaxy", "BB", "Iphone"}, Ranking().Select(Function(line) line.Split(" "c)(0)))
    End Sub
End Class

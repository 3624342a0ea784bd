''' <summary>
''' Checks that FormAnalisa ranks whatever the file currently holds: each Ranking call opens a new
''' form that reads it anew. A missing score gives a warning instead of a ranking.
''' </summary>
Public Class FormAnalisaTest
    Private Function Ranking() As String()
        Using form As New FormAnalisa
            form.Show()
            Return form.lvHasilAnalisa.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(1).Text & " " & item.SubItems(2).Text).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub RanksWhatTheDatabaseHolds()
        Dim file = NewDatabase()
        Assert.Equal("Galaxy 0.269003165885028", Ranking()(0))
        ' Lumia's Harga of 1000 moves it to the top of the ranking.
        Sqlite(file, "UPDATE alternatif_kriteria SET nilai = 1000 WHERE id_alternatif = 4 AND id_kriteria = 1;")
        Assert.Equal({"Lumia", "Galaxy", "BB", "Iphone"}, Ranking().Select(Function(line) line.Split(" "c)(0)))
        Sqlite(file, "DELETE FROM alternatif_kriteria WHERE id_alternatif = 4 AND id_kriteria = 1;")
        Assert.Equal("Nilai Lumia untuk Harga belum diisi", Said(Sub() Ranking()))
    End Sub
End Class

''' <summary>
''' Checks that FormSPK, once shown, lists the alternatives best first and names the best in
''' lbHasil, and that btnPerhitungan widens the form from 435 to 845.
''' </summary>
Public Class FormSPKTest
    <Fact>
    Public Sub ShowsRankingAndWidensForCalculation()
        Using form As New FormSPK
            form.Show()
            Dim ranking = form.lvHasilAnalisa.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(1).Text)
            Assert.Equal({"Galaxy", "BB", "Iphone", "Lumia"}, ranking)
            Assert.Equal("0.269003165885028", form.lvHasilAnalisa.Items(0).SubItems(2).Text)
            Assert.Equal("Alternatif Terbaik = Galaxy dengan Nilai Terbesar = 0.269003165885028", form.lbHasil.Text)
            Assert.Equal(435, form.Width)
            form.btnPerhitungan.PerformClick()
            Assert.Equal(845, form.Width)
        End Using
    End Sub
End Class

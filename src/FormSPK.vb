' Ranks four phone alternatives with the weighted product method and shows every intermediate
' table in list views. On load, the importance values are normalized into weights and cost
' criteria get negative exponents. Each alternative's S is the product of its scores raised to
' those exponents, and V divides each S by the sum of all S. A swap sort then orders V in
' descending order along with the names, and three display helpers push each array into its list
' view. The load handler also sets a small form size, and the button enlarges it.
Imports System.Math
Imports System.Data.OleDb
Public Class FormSPK

    ''' <summary>
    ''' Rebuilds the list view from a 2-D array, adding one blank-headed column per second-dimension
    ''' index and one item per row, with each cell converted by ToString.
    ''' </summary>
    Public Sub tampilLV(ByVal lv As ListView, ByVal arrdata As Object(,))

        lv.Items.Clear()
        lv.Columns.Clear()
        For kolom = 0 To UBound(arrdata, 2)
            lv.Columns.Add("")
        Next

        For baris = 0 To UBound(arrdata, 1)
            Dim data(UBound(arrdata, 2)) As String
            For kolom = 0 To UBound(arrdata, 2)
                data(kolom) = arrdata(baris, kolom).ToString
            Next
            lv.Items.Add(New ListViewItem(data))
        Next
    End Sub

    ''' <summary>
    ''' Shows a 1-D array as a single row, with one column per element.
    ''' </summary>
    Public Sub tampilLVbaris(ByVal lv As ListView, ByVal arrdata As Object())

        lv.Items.Clear()
        lv.Columns.Clear()
        For kolom = 0 To UBound(arrdata, 1)
            lv.Columns.Add("")
        Next
        Dim data(UBound(arrdata, 1)) As String
        For kolom = 0 To UBound(arrdata, 1)
            data(kolom) = arrdata(kolom).ToString
        Next
        lv.Items.Add(New ListViewItem(data))

    End Sub
    ''' <summary>
    ''' Shows a 1-D array as a single column, with one item per element.
    ''' </summary>
    Public Sub tampilLVkolom(ByVal lv As ListView, ByVal arrdata As Object())

        lv.Items.Clear()
        lv.Columns.Clear()
        lv.Columns.Add("")
        For baris = 0 To UBound(arrdata, 1)
            Dim data(0) As String
            data(0) = arrdata(baris).ToString
            lv.Items.Add(New ListViewItem(data))
        Next

    End Sub

    Dim alternatif() = {"Galaxy", "Iphone", "BB", "Lumia"}
    Dim kriteria() = {"Harga", "Kualitas", "Fitur", "Populer", "Purna Jual", "Populer"}
    Dim kepentingan() = {5, 4, 5, 3, 2, 1}
    Dim costbenefit() = {"cost", "benefit", "benefit", "benefit", "benefit", "benefit"}
    ''' <summary>
    ''' Rows follow the order of alternatif and columns follow the order of kriteria, so both bounds
    ''' must stay in step with those arrays and with kepentingan and costbenefit.
    ''' </summary>
    Dim alternatifkriteria(,) = {{3500, 70, 10, 80, 3000, 36}, _
                                {4500, 90, 10, 60, 2500, 48}, _
                                {4000, 80, 9, 90, 2000, 48}, _
                                {4000, 70, 8, 50, 1500, 60}}

    Dim bobotkepentingan()
    Dim pangkat()
    Dim nilais()
    Dim totals
    Dim hasilv()
    Dim hasilranking()
    Dim alternatifranking()

    Private Sub FormSPK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'PEMBOBOTAN KEPENTINGAN
        ReDim bobotkepentingan(UBound(kriteria))
        Dim i%
        Dim totalkepentingan As Object = 0
        For i = 0 To UBound(kriteria)
            totalkepentingan = totalkepentingan + kepentingan(i)
        Next
        ' The weights sum to 1. Here the total is 20, so Harga gets 5/20 = 0.25.
        For i = 0 To UBound(kriteria)
            bobotkepentingan(i) = kepentingan(i) / totalkepentingan
        Next

        'MENGHITUNG PANGKAT
        ReDim pangkat(UBound(kriteria))
        For i = 0 To UBound(kriteria)
            ' A cost criterion gets a negative exponent, so a higher value lowers S. Harga becomes
            ' -0.25.
            If costbenefit(i) = "cost" Then
                pangkat(i) = -1 * bobotkepentingan(i)
            Else
                pangkat(i) = 1 * bobotkepentingan(i)
            End If
        Next

        'MENGHITUNG NILAI S
        ReDim nilais(UBound(alternatif))
        Dim j%
        totals = 0
        For i = 0 To UBound(alternatif)
            ' S starts at 1, the neutral value for a product.
            nilais(i) = 1
            For j = 0 To UBound(kriteria)
                nilais(i) = nilais(i) * (alternatifkriteria(i, j) ^ pangkat(j))
            Next
            ' totals collects the sum of all S values for the normalization below.
            totals = totals + nilais(i)
        Next

        'MENGHITUNG HASIL V
        ReDim hasilv(UBound(alternatif))
        For i = 0 To UBound(alternatif)
            ' Dividing by the sum makes all V values add up to 1.
            hasilv(i) = nilais(i) / totals
        Next

        'PERANKINGAN
        ReDim alternatifranking(UBound(alternatif))
        ReDim hasilranking(UBound(alternatif))
        ' The sort works on copies, so hasilv and alternatif keep their original order for
        ' display.
        For i = 0 To UBound(alternatif)
            hasilranking(i) = hasilv(i)
            alternatifranking(i) = alternatif(i)
        Next
        Dim temp, tempalter
        ' For each position i, any later larger value is swapped in together with its name, which
        ' leaves the largest remaining value at i. Equal values don't swap, so an earlier tie
        ' stays first.
        For i = 0 To UBound(alternatif)
            For j = i To UBound(alternatif)
                If hasilranking(j) > hasilranking(i) Then
                    temp = hasilranking(i)
                    tempalter = alternatifranking(i)
                    hasilranking(i) = hasilranking(j)
                    alternatifranking(i) = alternatifranking(j)
                    hasilranking(j) = temp
                    alternatifranking(j) = tempalter
                End If
            Next
        Next

        'TAMPIL DATA
        tampilLVbaris(lvAlternatif, alternatif)
        tampilLVbaris(lvKriteria, kriteria)
        tampilLVbaris(lvKepentingan, kepentingan)
        tampilLVbaris(lvCostBenefit, costbenefit)
        tampilLV(lvAlternatifKriteria, alternatifkriteria)

        'HASIL
        tampilLVbaris(lvBobotKepentingan, bobotkepentingan)
        tampilLVbaris(lvPangkat, pangkat)
        tampilLVkolom(lvNilaiS, nilais)
        tampilLVkolom(lvHasilV, hasilv)
        tampilLVkolom(lvHasilRanking, hasilranking)
        tampilLVkolom(lvAlternatifRanking, alternatifranking)

        'Hasil Analisa Produk
        lvHasilAnalisa.Items.Clear()
        lvHasilAnalisa.Columns.Clear()
        lvHasilAnalisa.Columns.Add("Ranking")
        lvHasilAnalisa.Columns.Add("Alternatif Produk")
        lvHasilAnalisa.Columns.Add("Nilai")
        For i = 0 To UBound(hasilranking)
            Dim analisa(2) As String
            ' The rank is the 1-based position in the sorted arrays.
            analisa(0) = (i + 1).ToString
            analisa(1) = alternatifranking(i).ToString
            analisa(2) = hasilranking(i).ToString
            lvHasilAnalisa.Items.Add(New ListViewItem(analisa))
        Next

        'menampilkan hasil perhitungan
        lbHasil.Text = "Alternatif Terbaik = " + alternatifranking(0).ToString _
        + " dengan Nilai Terbesar = " + hasilranking(0).ToString

        ' Load leaves the form at this compact size. btnPerhitungan_Click enlarges it to 713 by
        ' 845.
        Me.Height = 220
        Me.Width = 435
    End Sub


    Private Sub btnPerhitungan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPerhitungan.Click
        Me.Height = 713
        Me.Width = 845
    End Sub
End Class

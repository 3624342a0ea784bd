' Ranks alternatives read from an OLE DB database by a weighted product score and shows every
' intermediate step in list views. The Load handler reads alternatives, criteria and each
' alternative-criterion value into form-level arrays. It then turns criterion importance into
' weights and signed exponents, computes each S and V score, and sorts V in descending order.
' Three helper routines render the arrays, either as a grid, as one row or as one column. The form
' opens small, and btnPerhitungan enlarges it.
Imports System.Data.OleDb

Public Class FormAnalisa

  ''' <summary>
  ''' The arrays below are filled in order by the Load handler. Index i always refers to an
  ''' alternative and index j to a criterion, across every array.
  ''' </summary>
  Dim alternatif() As Object
  Dim kriteria() As Object
  Dim kepentingan() As Object
  Dim costbenefit() As Object
  Dim alternatifkriteria(,) As Object
  Dim bobotkepentingan() As Object
  Dim pangkat() As Object
  Dim nilais() As Object
  Dim totals
  Dim hasilv() As Object
  Dim hasilranking() As Object
  Dim alternatifranking() As Object

  'Fungsi untuk menampilkan data dari Array 2 dimensi ke List View
  Sub tampilLV(ByVal lv As ListView, ByVal arrdata(,) As Object) 'Array 2 dimensi
    ' The grid is cleared and rebuilt on each call. It gets one unnamed column per
    ' second-dimension index and one row per first-dimension index.
    lv.Items.Clear()
    lv.Columns.Clear()
    Dim i As Integer
    Dim j As Integer
    For j = 0 To UBound(arrdata, 2)
      lv.Columns.Add("") 'menambah tajuk kolom listview
    Next
    Dim dataBaris() As String
    For i = 0 To UBound(arrdata, 1)
      ReDim dataBaris(UBound(arrdata, 2))
      For j = 0 To UBound(arrdata, 2)
        dataBaris(j) = arrdata(i, j).ToString()
      Next
      lv.Items.Add(New ListViewItem(dataBaris))
    Next
  End Sub

  'Fungsi untuk menampilkan data dari Array 1 dimensi (bentuk baris) ke List View
  Sub tampilLVbaris(ByVal lv As ListView, ByVal arrdata() As Object) 'Array 1 dimensi bentuk baris
    lv.Items.Clear()
    lv.Columns.Clear()
    Dim i As Integer
    Dim j As Integer
    ' One column is added per element, and all the values go into a single row.
    For j = 0 To UBound(arrdata, 1)
      lv.Columns.Add("") 'menambah tajuk kolom listview
    Next
    Dim dataBaris() As String
    ReDim dataBaris(UBound(arrdata, 1))
    For i = 0 To UBound(arrdata, 1)
      dataBaris(i) = arrdata(i).ToString()
    Next
    lv.Items.Add(New ListViewItem(dataBaris))
  End Sub

  'Fungsi untuk menampilkan data dari Array 1 dimensi (bentuk kolom) ke List View
  Sub tampilLVkolom(ByVal lv As ListView, ByVal arrdata() As Object) 'Array 1 dimensi bentuk kolom
    lv.Items.Clear()
    lv.Columns.Clear()
    ' There is a single column, and each element becomes its own row.
    lv.Columns.Add("") 'menambah tajuk kolom listview
    Dim dataBaris() As String
    Dim i As Integer
    For i = 0 To UBound(arrdata, 1)
      ReDim dataBaris(0)
      dataBaris(0) = arrdata(i).ToString()
      lv.Items.Add(New ListViewItem(dataBaris))
    Next
  End Sub

  Private Sub FormAnalisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'membuat koneksi access ke database
    Dim cn As New OleDbConnection(strkoneksi)
    cn.Open()

    'membuat perintah SELECT data pada tabel alternatif
    Dim oda1 As New OleDbDataAdapter("SELECT * FROM alternatif ORDER BY id_alternatif", cn)
    Dim dt1 As New DataTable
    oda1.Fill(dt1)
    ReDim alternatif(dt1.Rows.Count - 1)
    Dim i As Integer
    For i = 0 To dt1.Rows.Count - 1
      alternatif(i) = dt1.Rows(i).Item("nama_alternatif").ToString
    Next
    'membuat perintah SELECT data pada tabel kriteria
    Dim oda2 As New OleDbDataAdapter("SELECT * FROM kriteria ORDER BY id_kriteria", cn)
    Dim dt2 As New DataTable
    oda2.Fill(dt2)
    ReDim kriteria(dt2.Rows.Count - 1)
    ReDim kepentingan(dt2.Rows.Count - 1)
    ReDim costbenefit(dt2.Rows.Count - 1)
    For i = 0 To dt2.Rows.Count - 1
      kriteria(i) = dt2.Rows(i).Item("nama_kriteria").ToString
      kepentingan(i) = dt2.Rows(i).Item("kepentingan") 'numerik
      costbenefit(i) = dt2.Rows(i).Item("costbenefit").ToString
    Next

    ReDim alternatifkriteria(dt1.Rows.Count - 1, dt2.Rows.Count - 1)
    Dim j As Integer
    For i = 0 To dt1.Rows.Count - 1
      For j = 0 To dt2.Rows.Count - 1
        Dim cmd As New OleDbCommand("SELECT * FROM alternatif_kriteria WHERE id_alternatif = ? AND id_kriteria = ?", cn)
        ' OLE DB binds "?" placeholders by position, not by name, so these two parameters must be
        ' added in this order.
        cmd.Parameters.AddWithValue("@id_alternatif", Val(dt1.Rows(i).Item("id_alternatif").ToString))
        cmd.Parameters.AddWithValue("@id_kriteria", Val(dt2.Rows(j).Item("id_kriteria").ToString))
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' A pair with no row has no score to rank by, so the load stops there.
        If dr.Read = True Then
          alternatifkriteria(i, j) = dr.Item("nilai") '1 baris
        Else
          cn.Close()
          MsgBox("Nilai " & alternatif(i) & " untuk " & kriteria(j) & " belum diisi", MsgBoxStyle.Exclamation, "Peringatan")
          Exit Sub
        End If
      Next
    Next
    cn.Close()

    'Mencari bobot bobotkepentingan
    ReDim bobotkepentingan(UBound(kriteria))
    ' The weights are normalised to sum to 1. For example, importances 3, 2 and 5 total 10, which
    ' gives weights 0.3, 0.2 and 0.5.
    Dim total As Object = 0
    For i = 0 To UBound(kriteria)
      total = total + kepentingan(i)
    Next
    For i = 0 To UBound(kriteria)
      bobotkepentingan(i) = kepentingan(i) / total
    Next
    'Mencari nilai pangkat
    ReDim pangkat(UBound(kriteria))
    For i = 0 To UBound(kriteria)
      ' A criterion whose text is exactly "cost" gets a negative exponent, so a larger raw value
      ' lowers the score. Any other text is treated as a benefit.
      If costbenefit(i) = "cost" Then ' nilai cost = -1
        pangkat(i) = -1 * bobotkepentingan(i)
      Else
        pangkat(i) = 1 * bobotkepentingan(i)
      End If
    Next
    'Mencari nilai S
    ReDim nilais(UBound(alternatif))
    totals = 0
    For i = 0 To UBound(alternatif)
      ' S starts at 1 and multiplies value^exponent for each criterion. For example, values 4 and
      ' 2 with exponents 0.5 and -0.5 give 2 × 0.707 ≈ 1.414. totals accumulates every S for the
      ' next step.
      nilais(i) = 1
      For j = 0 To UBound(kriteria)
        nilais(i) = nilais(i) * alternatifkriteria(i, j) ^ pangkat(j)
      Next
      totals = totals + nilais(i)
    Next
    'Mencari hasil v
    ReDim hasilv(UBound(alternatif))
    For i = 0 To UBound(alternatif)
      ' Dividing by the sum of all S makes the V values add up to 1.
      hasilv(i) = nilais(i) / totals
    Next

    'Membuat Hasil Ranking
    ReDim alternatifranking(UBound(alternatif))
    ReDim hasilranking(UBound(alternatif))
    ' The scores are copied so that hasilv and alternatif keep their original order for display.
    ' Only the copies get sorted.
    For i = 0 To UBound(alternatif)
      hasilranking(i) = hasilv(i)
      alternatifranking(i) = alternatif(i) 'diurutkan berurutan dari data alternatif
    Next

    'urutkan data
    Dim temps1, tempa1
    ' Each pass moves the largest remaining score to position i and swaps the name along with it.
    ' Because the test is strictly greater, equal scores are never swapped with each other. For
    ' example, 0.2, 0.5, 0.3 becomes 0.5, 0.3, 0.2.
    For i = 0 To UBound(alternatif)
      For j = i To UBound(alternatif)
        If hasilranking(j) > hasilranking(i) Then
          temps1 = hasilranking(i) 'nilai temp
          tempa1 = alternatifranking(i)
          hasilranking(i) = hasilranking(j)
          alternatifranking(i) = alternatifranking(j)
          hasilranking(j) = temps1
          alternatifranking(j) = tempa1
        End If
      Next
    Next

    tampilLVbaris(lvAlternatif, alternatif)
    tampilLVbaris(lvKriteria, kriteria)
    tampilLVbaris(lvKepentingan, kepentingan)
    tampilLVbaris(lvCostBenefit, costbenefit)
    tampilLV(lvAlternatifKriteria, alternatifkriteria)

    tampilLVbaris(lvBobotKepentingan, bobotkepentingan)
    tampilLVbaris(lvPangkat, pangkat)

    tampilLVkolom(lvNilaiS, nilais)
    tampilLVkolom(lvHasilV, hasilv)

    tampilLVkolom(lvHasilRanking, hasilranking)
    tampilLVkolom(lvAlternatifRanking, alternatifranking)

    'tampilan hasil

    lvHasilAnalisa.Items.Clear()
    lvHasilAnalisa.Columns.Clear()
    lvHasilAnalisa.Columns.Add("Ranking") 'kolom pertama
    lvHasilAnalisa.Columns.Add("Alternatif Produk") 'kolom kedua
    lvHasilAnalisa.Columns.Add("Nilai") 'kolom ketiga

    For i = 0 To UBound(hasilranking)
      Dim analisa(2) As String
      ' The rank shown is 1-based, one more than the array index.
      analisa(0) = (i + 1).ToString()
      analisa(1) = alternatifranking(i).ToString()
      analisa(2) = hasilranking(i).ToString()
      Me.lvHasilAnalisa.Items.Add(New ListViewItem(analisa))
    Next
    ' After the descending sort, index 0 holds the highest V.
    lbHasil.Text = "Alternatif Terbaik = " & alternatifranking(0).ToString() & " dengan Nilai Terbesar = " & hasilranking(0).ToString()
    ' The form starts at a small size, and btnPerhitungan later enlarges it.
    Me.Height = 220
    Me.Width = 435

  End Sub

  Private Sub btnPerhitungan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPerhitungan.Click
    ' This only changes the form's size; nothing is recomputed here.
    Me.Height = 713
    Me.Width = 845
  End Sub

End Class

Imports System.Reflection

Public Class FormAlternatifKriteriaTest
    ''' <summary>
    ''' NewDatabase sets strkoneksi, and field initializers run in order, so the form made on the
    ''' next line already points at this test's own copy. xUnit builds a new instance for each test,
    ''' so every test starts from the same 24 scores.
    ''' </summary>
    Private ReadOnly file As String = NewDatabase()
    Private ReadOnly form As New FormAlternatifKriteria

    Public Sub New()
        ' The tests read the grid and lists only after Show has filled them, so the form is shown
        ' before any test runs.
        form.Show()
    End Sub

    ' Clicks a grid row as the mouse does: selects it and raises CellClick.
    Private Sub ClickRow(ByVal row As Integer)
        ' Setting CurrentCell selects the row. OnCellClick is protected, so it is invoked by
        ' reflection to raise CellClick for column 0 of that row.
        form.DGV.CurrentCell = form.DGV.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.DGV, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ' Presses a button and returns what the message box said.
    Private Function Press(ByVal button As Button) As String
        ' Said starts its timer before the click, so a modal message box shown by the click is
        ' read and closed. If no box appears, Nothing is returned.
        Return Said(AddressOf button.PerformClick)
    End Function

    Private Function Cell(ByVal row As Integer, ByVal column As String) As String
        Return form.DGV.Rows(row).Cells(column).Value.ToString()
    End Function

    <Fact>
    Public Sub OpeningListsScoresAndOffersChoices()
        Assert.Equal(24, form.DGV.Rows.Count)
        Assert.Equal("Galaxy Harga 3500", Cell(0, "nama_alternatif") & " " & Cell(0, "nama_kriteria") & " " & Cell(0, "nilai"))
        Assert.Equal(4, form.cmbAlternatif.Items.Count)
        Assert.Equal(6, form.cmbKriteria.Items.Count)
        Assert.Equal(-1, form.cmbAlternatif.SelectedIndex)
        Assert.Equal(-1, form.cmbKriteria.SelectedIndex)
        ' No handle left on the file shows that Close disposed every command and reader the form
        ' made while opening.
        Assert.Equal(0, OpenHandles(file))
    End Sub

    <Fact>
    Public Sub ClickingARowPicksItsScore()
        ClickRow(14)
        Assert.Equal("BB Fitur 9", form.cmbAlternatif.Text & " " & form.cmbKriteria.Text & " " & form.txtNilai.Text)
    End Sub

    <Fact>
    Public Sub InsertStoresANewScore()
        form.cmbAlternatif.SelectedIndex = 3
        form.cmbKriteria.SelectedIndex = 2
        form.txtNilai.Text = "7.5"
        Assert.Equal("Data Tersimpan", Press(form.btnInsert))
        ' sqlite3 joins columns with "|". The new row is expected to take id 25, after the 24 rows
        ' already present.
        Assert.Equal("25|4|3|7.5", Sqlite(file, "SELECT * FROM alternatif_kriteria WHERE id_alternatif_kriteria = 25;"))
        Assert.Equal(25, form.DGV.Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateChangesTheSelectedRow()
        ClickRow(2)
        form.cmbKriteria.SelectedIndex = 5
        form.txtNilai.Text = "11"
        Assert.Equal("Data Terupdate", Press(form.btnUpdate))
        ' sqlite3 prints the stored real as "11.0", while the grid below shows "11".
        Assert.Equal("3|1|6|11.0", Sqlite(file, "SELECT * FROM alternatif_kriteria WHERE id_alternatif_kriteria = 3;"))
        Assert.Equal("11", form.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(row) row.Cells("id_alternatif_kriteria").Value.ToString() = "3").Cells("nilai").Value.ToString())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRow()
        ClickRow(2)
        Assert.Equal("Data Terhapus", Press(form.btnDelete))
        ' The comparison id = 3 gives 1 or 0 per row, so the SUM counts the rows left with id 3.
        Assert.Equal("23|0", Sqlite(file, "SELECT COUNT(*), SUM(id_alternatif_kriteria = 3) FROM alternatif_kriteria;"))
        Assert.Equal(23, form.DGV.Rows.Count)
    End Sub

    <Fact>
    Public Sub WithoutAChoiceTheButtonsAskForOne()
        ClickRow(14)
        form.btnClear.PerformClick()
        Assert.Equal({-1, -1}, {form.cmbAlternatif.SelectedIndex, form.cmbKriteria.SelectedIndex})
        Assert.Equal("", form.txtNilai.Text)
        Assert.Equal("Pilih alternatif dan kriteria", Press(form.btnInsert))
        Assert.Equal("Pilih baris, alternatif dan kriteria", Press(form.btnUpdate))
        ' After clearing the selection, Delete has no row to act on.
        form.DGV.ClearSelection()
        Assert.Equal("Pilih baris yang akan dihapus", Press(form.btnDelete))
        ' The count is still 24, so none of the three refused presses wrote anything.
        Assert.Equal("24", Sqlite(file, "SELECT COUNT(*) FROM alternatif_kriteria;"))
    End Sub
End Class

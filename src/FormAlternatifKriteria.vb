' Maintains the alternatif_kriteria table, where each row pairs one alternatif with one kriteria
' and a numeric nilai. It works through a grid and two combo boxes that are filled from the
' alternatif and kriteria tables. The Load handler fills both lists and the joined grid, and
' clicking a grid row copies that row's ids and value into the inputs. Insert, update and delete
' each open their own connection and run one parameterized command. Each then calls the Load
' handler to re-query everything, followed by Clear.
Imports System.Data.OleDb
Public Class FormAlternatifKriteria
    ''' <summary>
    ''' Both tables are replaced with fresh ones on each load and serve as the combo boxes' data
    ''' sources.
    ''' </summary>
    Dim tbalternatif, tbkriteria As DataTable
    Private Sub FormAlternatifKriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(strkoneksi)
        cn.Open()

        Dim da0 As New OleDbDataAdapter("SELECT * FROM alternatif ORDER BY id_alternatif", cn)
        tbalternatif = New DataTable
        da0.Fill(tbalternatif)
        cmbAlternatif.DataSource = tbalternatif
        cmbAlternatif.DisplayMember = "nama_alternatif"
        cmbAlternatif.ValueMember = "id_alternatif"

        Dim da00 As New OleDbDataAdapter("SELECT * FROM kriteria ORDER BY id_kriteria", cn)
        tbkriteria = New DataTable
        da00.Fill(tbkriteria)
        cmbKriteria.DataSource = tbkriteria
        cmbKriteria.DisplayMember = "nama_kriteria"
        cmbKriteria.ValueMember = "id_kriteria"

        ' The LEFT JOINs keep link rows whose alternatif or kriteria row is missing, and their
        ' name columns then come back null. Sorting by alternatif and then kriteria groups each
        ' alternatif's rows together.
        Dim da As New OleDbDataAdapter("SELECT alternatif_kriteria.id_alternatif_kriteria, alternatif_kriteria.id_alternatif, alternatif.nama_alternatif, alternatif_kriteria.id_kriteria, kriteria.nama_kriteria, nilai FROM (alternatif_kriteria LEFT JOIN alternatif ON alternatif_kriteria.id_alternatif = alternatif.id_alternatif) LEFT JOIN kriteria ON alternatif_kriteria.id_kriteria = kriteria.id_kriteria ORDER BY alternatif_kriteria.id_alternatif, alternatif_kriteria.id_kriteria", cn)
        Dim tb As New DataTable
        da.Fill(tb)
        ' The grid's columns take the query's column names, which CellClick, update and delete
        ' look up by name.
        DGV.DataSource = tb
        cn.Close()

        ' Binding leaves each combo on its first item. Clearing the selection means insert fails
        ' its check until the user picks both values.
        btnClear_Click(Me, e)
    End Sub

    Private Sub DGV_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' A click on the column header row arrives with RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        cmbAlternatif.SelectedValue = DGV.Rows(e.RowIndex).Cells("id_alternatif").Value
        cmbKriteria.SelectedValue = DGV.Rows(e.RowIndex).Cells("id_kriteria").Value
        txtNilai.Text = DGV.Rows(e.RowIndex).Cells("nilai").Value.ToString
    End Sub

    Private Sub DGV_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' Both combo boxes need a selection; after Clear, SelectedValue is Nothing.
        If cmbAlternatif.SelectedValue Is Nothing Or cmbKriteria.SelectedValue Is Nothing Then
            MsgBox("Pilih alternatif dan kriteria", MsgBoxStyle.Exclamation, "Peringatan")
            Exit Sub
        End If
        Dim cn As New OleDbConnection(strkoneksi)
        cn.Open()

        ' OleDb binds ? placeholders by position, so parameters must be added in the same order as
        ' the ? marks.
        Dim cm As New OleDbCommand("INSERT INTO alternatif_kriteria(id_alternatif, id_kriteria, nilai) VALUES(?, ?, ?)", cn)
        cm.Parameters.AddWithValue("?", cmbAlternatif.SelectedValue.ToString)
        cm.Parameters.AddWithValue("?", cmbKriteria.SelectedValue.ToString)
        ' Val reads only the leading number. For example, "7.5x" gives 7.5, and "" or "abc" gives
        ' 0, so a blank value is stored as 0.
        cm.Parameters.AddWithValue("?", Val(txtNilai.Text))
        cm.ExecuteNonQuery()
        cm.Dispose()
        cn.Close()

        MsgBox("Data Tersimpan", MsgBoxStyle.Information, "Sukses")

        ' The Load handler already ends by calling Clear, so the Clear call that follows repeats
        ' it.
        FormAlternatifKriteria_Load(Me, e)
        btnClear_Click(Me, e)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' SelectedRows only counts whole selected rows, so whether a cell click fills it depends
        ' on the grid's selection mode.
        If cmbAlternatif.SelectedValue Is Nothing Or cmbKriteria.SelectedValue Is Nothing Or DGV.SelectedRows.Count = 0 Then
            MsgBox("Pilih baris, alternatif dan kriteria", MsgBoxStyle.Exclamation, "Peringatan")
            Exit Sub
        End If
        Dim cn As New OleDbConnection(strkoneksi)
        cn.Open()

        Dim cm As New OleDbCommand("UPDATE alternatif_kriteria SET id_alternatif = ?, id_kriteria = ?, nilai = ? WHERE id_alternatif_kriteria = ?", cn)
        cm.Parameters.AddWithValue("?", cmbAlternatif.SelectedValue.ToString)
        cm.Parameters.AddWithValue("?", cmbKriteria.SelectedValue.ToString)
        cm.Parameters.AddWithValue("?", Val(txtNilai.Text))
        ' The record id is added last because it fills the fourth ?, the one in the WHERE clause.
        cm.Parameters.AddWithValue("?", DGV.SelectedRows(0).Cells("id_alternatif_kriteria").Value.ToString)
        cm.ExecuteNonQuery()
        cm.Dispose()

        cn.Close()

        MsgBox("Data Terupdate", MsgBoxStyle.Information, "Sukses")

        FormAlternatifKriteria_Load(Me, e)
        btnClear_Click(Me, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If DGV.SelectedRows.Count = 0 Then
            MsgBox("Pilih baris yang akan dihapus", MsgBoxStyle.Exclamation, "Peringatan")
            Exit Sub
        End If
        Dim cn As New OleDbConnection(strkoneksi)
        cn.Open()

        Dim cm As New OleDbCommand("DELETE FROM alternatif_kriteria WHERE id_alternatif_kriteria = ?", cn)
        ' Only the first selected row is deleted, even when several rows are selected.
        cm.Parameters.AddWithValue("?", DGV.SelectedRows(0).Cells("id_alternatif_kriteria").Value.ToString)
        cm.ExecuteNonQuery()
        cm.Dispose()

        cn.Close()

        MsgBox("Data Terhapus", MsgBoxStyle.Information, "Sukses")

        FormAlternatifKriteria_Load(Me, e)
        btnClear_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Besides handling the button, this method is called directly after loading and after each
    ''' insert, update or delete.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Set twice: on Mono, -1 moves a bound combo whose list is not at its first item back to it.
        cmbAlternatif.SelectedIndex = -1
        cmbKriteria.SelectedIndex = -1
        cmbAlternatif.SelectedIndex = -1
        cmbKriteria.SelectedIndex = -1
        txtNilai.Text = ""
    End Sub
End Class

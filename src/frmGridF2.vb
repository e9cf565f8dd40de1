Public Class frmGridF2
    Dim myTable1 As New DataTable

    Private Sub frmGridF2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' strSQL, strRedosled and FirmaDod come from the TRAZI of the form that opened the grid.
        ' The rows are read with an adapter of the grid's own, so the calling form's myAdapter,
        ' RedW and BrojRedovaW stay as it left them.
        Dim Adapter As New OleDbDataAdapter(New OleDbCommand(strSQL & " ORDER BY " & strRedosled, cnADONet1))
        Adapter.Fill(myTable1)
        DataGridView1.DataSource = myTable1
        ' FirmaDod is set only for queries with a third column (Ime).
        If FirmaDod <> "" Then DataGridView1.Columns(2).Width = Val(FirmaDod)
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                Izaberi()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then Izaberi()
    End Sub

    ''' <summary>Hands the chosen row's Sifra back in IzabranaSifra and closes.</summary>
    Private Sub Izaberi()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        IzabranaSifra = DataGridView1.CurrentRow.Cells("Sifra").Value.ToString
        Me.Close()
    End Sub

    Private Sub frmGridF2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class

Public Class frmKorisnik
    Dim myTable1 As New DataTable

    Private Sub frmKorisnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CitajTabelu(myTable1, "SELECT * FROM EVRILIXUser", " ")
        DataGridView1.DataSource = myTable1
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        ' The row being edited in the grid is committed to myTable1 before the save.
        DataGridView1.EndEdit()
        BindingContext(myTable1).EndCurrentEdit()
        myAdapter.Update(myTable1)
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmKorisnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class

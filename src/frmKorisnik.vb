''' <summary>
''' Keeps the user table EVRILIXUser one user at a time, with the name in T1, the password in T2 and
''' the level in T3. Enter on T1 finds the name in the table read at Load and fills T2 and T3, or
''' empties them for a new user. Enter on T3 saves through myAdapter and empties the form. F11
''' deletes the shown user after a confirmation, and Escape steps back a field or, from T1, closes
''' the form.
''' </summary>
Public Class frmKorisnik
    ''' <summary>
    ''' All of EVRILIXUser, read once through myAdapter. The user shown is found in it by name, so a
    ''' typed name never reaches SQL.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The row found for T1's name, or the new row being filled; BrisiZapis deletes it.
    ''' </summary>
    Dim Red1 As DataRow
    Dim vbooZapisPostoji As Boolean

    ''' <summary>
    ''' BrisiFormu clears the fields of NazivForme, so the form claims that global each time it
    ''' becomes active.
    ''' </summary>
    Private Sub frmKorisnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmKorisnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        ' CitajTabelu leaves its adapter in the shared myAdapter. UpisiZapis and BrisiZapis write
        ' through that adapter, so it must still belong to this table when they run.
        CitajTabelu(myTable1, "SELECT * FROM EVRILIXUser", " ")
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                ' An empty field keeps the focus.
                If StojiNaTB.Text = "" Then
                    StojiNaTB.Focus()
                    Exit Sub
                End If
                Select Case ImePolja
                    Case "T1"
                        PrikaziZapis()
                        Skok(StojiNaTB)
                    Case "T3"
                        ' Focus goes back to T1 before the save and the clearing, so the next user
                        ' starts there.
                        T3.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        ' BrisiFormu(0) clears T1, T2 and T3 and stops at the first missing name,
                        ' T4.
                        BrisiFormu(0)
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.F11
                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    BrisiFormu(0)
                    vbooZapisPostoji = False
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("Korisnik ne postoji!", MsgBoxStyle.Information, "Brisanje korisnika")
                End If
        End Select
    End Sub

    ''' <summary>Shows the user named in T1, or empties T2 and T3 for a new one.</summary>
    Private Sub PrikaziZapis()
        Red1 = Nothing
        ' The name must match exactly, case included; with duplicate names the last matching row
        ' wins, because the loop keeps overwriting Red1.
        For Each Red As DataRow In myTable1.Rows
            If Red("Korisnik").ToString = T1.Text Then Red1 = Red
        Next
        vbooZapisPostoji = Red1 IsNot Nothing
        If vbooZapisPostoji Then
            T2.Text = Red1("Lozinka")
            T3.Text = Red1("Nivo")
        Else
            ' BrisiFormu(1) starts at T2, so the typed name stays in T1.
            BrisiFormu(1)
        End If
    End Sub

    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1("Korisnik") = T1.Text
        End If
        Red1("Lozinka") = T2.Text
        ' Val keeps only the leading number: "3a" stores 3, and a text with no leading digits
        ' stores 0.
        Red1("Nivo") = Val(T3.Text)
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapter.Update(myTable1)
        vbooZapisPostoji = False
    End Sub

    Private Sub BrisiZapis()
        ' DefaultButton2 makes No the default answer, and No leaves the row untouched.
        If MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Brisanje korisnika") = MsgBoxResult.No Then Exit Sub
        Red1.Delete()
        ' Delete only marks the row; Update sends the DELETE and then drops the row from the
        ' table.
        myAdapter.Update(myTable1)
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmKorisnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class

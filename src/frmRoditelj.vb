' Maintains Roditelj records through five text boxes: T1 holds the numeric Sifra key, and T2 to T5
' hold the surname, first name, address and phone. Keystrokes drive the form. Enter on T1 loads
' the row with that key, Enter on T5 writes it back, F2 or a double click on T1 opens a picker
' grid, and F11 deletes the shown record. The table myTable1 and the flag vbooZapisPostoji carry
' state between these steps, so a save or delete acts on whatever the last lookup left there. At
' load and after each write or delete, lbl21 shows the highest Sifra.
Imports System.Data.SqlClient

Public Class frmRoditelj

    ''' <summary>
    ''' Holds the result of the latest query, either the looked-up row or the MAX(Sifra) row, and is
    ''' the table the adapter updates.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True only while a row read from the database is on screen; it decides insert versus update
    ''' and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmRoditelj_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Keeps the shared NazivForme pointing at this form each time it is activated, not only at
        ' load.
        NazivForme = Me
    End Sub

    Private Sub frmRoditelj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vTabelaP = "Roditelj"
        NajvecaSifra()

    End Sub

    ''' <summary>
    ''' One handler serves all five boxes. It records the current box in StojiNaTB and ImePolja, and
    ''' KeyPress later reads ImePolja.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown, T5.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty key or one longer than five characters keeps focus. For
                        ' example, "42" loads record 42, while "123456" stays put.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                        Else
                            PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T3"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T4"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T5"
                        ' Enter on the last box saves. T1 is re-enabled first so the cleared form
                        ' starts again at the key.
                        T5.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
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

            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11
                Select Case ImePolja
                    Case "T1", "T2", "T3", "T4", "T5"
                        If vbooZapisPostoji = True Then 'ukoliko se prikazao zapis sa F2 brise se
                            BrisiZapis()
                            BrisiFormu(0)
                            vbooZapisPostoji = False
                            ' Disables the box the user pressed F11 in, and returns control to T1.
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Roditelj ne postoji!", MsgBoxStyle.Information, "Brisanje roditelja")
                        End If
                End Select

            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was just copied from StojiNaTB.Name, so this case matches in every
                    ' box and F12 always closes the form.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select

        End Select
    End Sub

    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        ' The row is loaded into myTable1 so that UpisiZapis and BrisiZapis can edit or delete
        ' this same row later.
        gSQL = "SELECT * FROM Roditelj WHERE Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW 'IZLAZ PROMENLJIVA GDE SE DODELJUJE

        ' With no match, the flag stays False, so the next save inserts a new row using the key
        ' typed in T1.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            Try
                With Red1
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Prezime")
                    T3.Text = .Item("Ime")
                    T4.Text = .Item("Adresa")
                    T5.Text = .Item("BrojTelefona")
                    vbooZapisPostoji = True
                End With
            Catch ex As Exception
                vIspravkaGrid = False
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
            End Try

        End If

    End Sub

    Private Sub UpisiZapis()

        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            ' Only a new row takes the key from T1. An existing row keeps its Sifra.
            Red1("Sifra") = CInt(Val(T1.Text))
        End If

        With Red1
            .Item("Prezime") = T2.Text
            .Item("Ime") = T3.Text
            .Item("Adresa") = T4.Text
            ' Appending "" turns a Nothing into an empty string before it is stored.
            .Item("BrojTelefona") = T5.Text & ""
        End With
        '''Ukoliko zapis ne postoji ubaci se novi red
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)

        myAdapter.Update(myTable1)
        vbooZapisPostoji = False
        ' Refreshes lbl21. This also replaces the contents of myTable1, so a new lookup is needed
        ' before the next save.
        NajvecaSifra()
    End Sub

    Private Sub BrisiZapis()
        Dim Pitanje As Int16
        If vbooZapisPostoji = True Then
            Pitanje = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2, "Brisanje roditelja")
            If Pitanje = vbNo Then Exit Sub
            ' Index 0 is safe because the lookup by Sifra left exactly the shown row in myTable1.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False

        End If

    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T2.KeyPress, T1.KeyPress, T4.KeyPress, T5.KeyPress, T3.KeyPress
        ' Backspace always passes. "[" is swallowed in every box, and T1 accepts digits only.
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = ""


        Select Case ImePolja
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T2.Enter, T4.Enter, T5.Enter, T1.Enter
        StojiNaTB = sender
        ' Selects the whole text so typing replaces it. The yellow highlight is undone in Leave.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T2.Leave, T4.Leave, T5.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub NajvecaSifra()
        ' MAX returns one row even when the table is empty, with a NULL value, and that case shows
        ' "NE POSTOJI".
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM Roditelj"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW 'IZLAZ PROMENLJIVA GDE SE DODELJUJE
        Red1 = RedW
        If IsDBNull(Red1("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1("NajvecaSifra")
        End If

    End Sub

    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        '''Otvara se forma za izbor podatka
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' Cleared first, so if the grid closes without a choice, Val("") gives 0 and
                ' PrikaziZapis(0) runs. Unless a record 0 exists, this clears the form.
                IzabranaSifra = ""
                strRedosled = "Prezime"
                FirmaDod = 90
                strSQL = "SELECT Sifra, Prezime, Ime FROM Roditelj"
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Reapplies the highlight and selection to the box after the dialog returns.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmStampa.ShowDialog()
        ' After printing, the current box is disabled and input restarts at T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRoditelj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Close()
        Me.Dispose()
    End Sub
End Class

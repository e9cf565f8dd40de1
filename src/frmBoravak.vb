''' <summary>
''' Lets the user look up, edit, save and delete Boravak rows keyed by Sifra, one record at a time,
''' moving through the fields T1 to T5. A code entered in T1 goes to DecaCit, whose strNaziv_cit and
''' booPostoji_cit results decide whether entry may go on. PrikaziZapis fills the fields and sets
''' vbooZapisPostoji, and UpisiZapis and BrisiZapis branch on that flag before pushing myTable1
''' through myAdapter. The shared KeyDown handler drives the flow: Enter advances or saves, Escape
''' steps back or closes, F2 opens a lookup and F11 deletes. Module-level values such as StojiNaTB
''' and ImePolja carry the current field between handlers.
''' </summary>
Public Class frmBoravak
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim vbooZapisPostoji As Boolean

    Private Sub frmBoravak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Setting NazivForme on every activation, as well as on load, keeps it pointing at this
        ' form whenever the user returns to it.
        NazivForme = Me
    End Sub

    Private Sub frmBoravak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        vTabelaP = "Boravak"
    End Sub

    '------------------------------------------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown
        ' ImePolja is set here, and KeyDown fires before KeyPress, so the character filter in
        ' T1_KeyPress always sees the field being typed in.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            'Enter
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty code or one longer than 13 characters keeps focus in T1 and is
                        ' not looked up.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 13 Then
                            StojiNaTB.Focus() : Exit Sub
                        End If

                        strSifra_cit = StojiNaTB.Text
                        DecaCit()
                        lblSifra.Text = strNaziv_cit
                        ' Val keeps the leading digits, so the text "0042" looks up Sifra 42.
                        PrikaziZapis(Val(StojiNaTB.Text))

                        ' Entry only advances when DecaCit reported the code as existing.
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        T5.Enabled = False

                        ' T1 is enabled before Focus because a disabled control cannot take focus.
                        T1.Enabled = True
                        T1.Focus()

                        ' Saving runs only after focus is back on T1, so the next code can be
                        ' typed straight away.
                        UpisiZapis()
                        BrisiFormu(0)
                        lblSifra.Text = ""
                    Case Else
                        Skok(StojiNaTB)
                End Select
                'Izlazak ESC
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Close()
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
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            BrisiFormu(0)
                            vbooZapisPostoji = False
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Boravak ne postoji!", MsgBoxStyle.Information, "Brisanje boravka")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was just set from StojiNaTB.Name, so this case matches on every
                    ' field, and F12 closes the form from any of them.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select
        End Select
    End Sub


    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM Boravak WHERE Sifra = " & vvarSifra & ""
        ' The row count and the row are then read from BrojRedovaW and RedW after CitajTabelu has
        ' run.
        CitajTabelu(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            ' When no row exists, the flag stays False, so the next save inserts a new row instead
            ' of updating.
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            Try
                With Red1
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Boravak")
                    T3.Text = .Item("Rezija")
                    T4.Text = .Item("Skala")
                    T5.Text = .Item("Napomena")
                    vbooZapisPostoji = True
                End With
            Catch eX As Exception
                vIspravkaGrid = False
                MessageBox.Show(eX.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Close()
            End Try
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            ' A new row gets Sifra only on insert; an existing row keeps the key it was loaded
            ' with.
            Red1 = myTable1.NewRow
            Red1("Sifra") = Val(T1.Text)
        End If
        With Red1
            ' Val stops at the first character it cannot read, so "12,5" is saved as 12.
            .Item("Boravak") = Val(T2.Text)
            .Item("Rezija") = Val(T3.Text)
            .Item("Skala") = Val(T4.Text)
            .Item("Napomena") = T5.Text & ""
        End With
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        myAdapter.Update(myTable1)
        ' The flag is cleared after every save, so F11 reports no record until a code is looked up
        ' again.
        vbooZapisPostoji = False
    End Sub
    '------------------------------------------------------------------------------------------------
    Private Sub BrisiZapis()
        Dim vvarConf As Short
        If vbooZapisPostoji = True Then
            vvarConf = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + vbDefaultButton2, "Brisanje boravka")
            ' No is also the default button.
            If vvarConf = vbNo Then Exit Sub
            ' Row 0 is the record PrikaziZapis loaded, because that query selects a single Sifra.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            vbooZapisPostoji = False
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
 T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress
        ' Backspace is let through before any filter runs, so digits can still be erased in T1.
        If e.KeyChar = vbBack Then Exit Sub
        ' A "[" is blocked in every field by replacing it with the null character.
        If e.KeyChar = "[" Then e.KeyChar = ChrW(0)

        '---Provera dozvoljenih karaktera !------------------------------------------------
        Select Case ImePolja
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ChrW(0)
                End If
        End Select
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter
        StojiNaTB = sender
        ' All text is selected on entry, so typing replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave
        ' Leave fires before the next field's Enter, so StojiNaTB still refers to the field being
        ' left.
        StojiNaTB.BackColor = Color.White
    End Sub
    '------------------------------------------------------------------------------------------------
    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' The field that was current before the double-click is saved in vintIndexTB before
        ' StojiNaTB moves to the sender.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    '------------------------------------------------------------------------------------------------
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' IzabranaSifra is cleared first so that its length after the dialog shows whether
                ' a code was picked.
                IzabranaSifra = ""
                strRedosled = "Prezime"
                FirmaDod = 90
                strSQL = "SELECT Sifra, Prezime, Ime FROM Deca"
                ' The picker runs modally with the query, sort order and FirmaDod set just above.
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                BrisiFormu(1)
                ' Calling T1_Enter again selects and highlights the picked code as if the field
                ' had just been entered.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmStampaBoravak.ShowDialog()
        ' After printing, entry restarts at the code field.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub

    Private Sub frmBoravak_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Close()
        Dispose()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Dim vvarConf As Short
        ' Unlike F11, this asks for confirmation once and then removes every Boravak row, not just
        ' the one shown.
        vvarConf = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + vbDefaultButton2, "Brisanje boravka KOMPLETNOG")
        If vvarConf = vbNo Then Exit Sub
        StojiNaTB.Enabled = False

        gSQL = "DELETE * FROM Boravak "
        CitajTabelu(myTable1, gSQL, " ")

        vbooZapisPostoji = False
        T1.Enabled = True
        BrisiFormu(0)
        ' T1_Enter is called directly so that T1 is selected and highlighted for a new code.
        T1_Enter(T1, e)
    End Sub

    Private Sub cmdPrazan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrazan.Click
        frmPrazanBoravak.ShowDialog()
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub
End Class

''' <summary>
''' Maintains rows of the Cena table, each with a numeric code (Sifra), a name (Naziv) and a price,
''' through three text boxes that the user walks in order with Enter. A code typed in T1 goes to
''' PrikaziZapis, which loads the matching row into myTable1 and sets vbooZapisPostoji. Enter on T3
''' then calls UpisiZapis, which edits that row or adds a new one and writes it with
''' myAdapter.Update. F2 or a double-click on T1 opens the frmGridF2 picker through TRAZI, and F11
''' deletes the loaded row. NajvecaSifra refills the same myTable1 and Red1 with the highest code,
''' so every save must follow a lookup.
''' </summary>
Public Class frmCena
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True only while myTable1 and Red1 hold the row shown on the form; UpisiZapis uses it to
    ''' choose between editing Red1 and adding a new row.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmCena_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Re-registers the form in NazivForme whenever it regains focus, for example after the
        ' grid or print dialog closes.
        NazivForme = Me
    End Sub

    Private Sub frmCena_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        vTabelaP = "Cena"
        NajvecaSifra()
    End Sub


    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T2.KeyDown, T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' A code must be 1 to 5 characters or focus stays here; Val then CInt turn
                        ' "00042" into 42 before the lookup.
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
                            ' T3 is disabled and focus is returned to T1 before saving, so the
                            ' next entry starts from a code.
                            T3.Enabled = False
                            T1.Enabled = True
                            T1.Focus()

                            UpisiZapis()
                            BrisiFormu("0")
                        End If
                    Case Else
                        Skok(StojiNaTB)
                End Select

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
                ' F2 = Trazi
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F10
                ' F10 = nista
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' F11 = Brisanje loga

                ' RADI PROVERU DA LI JE TABELA IMUNA NA BRISANJE (IMA SIFRU)
                Dim vProvera As Boolean
                Select Case ImePolja
                    Case "T1", "T2", "T3"
                        vProvera = True
                End Select

                If vProvera = True Then
                    ' vbooZapisPostoji is set only by PrikaziZapis and cleared after a save and
                    ' whenever F11 empties the form, so F11 acts only on the entry shown.
                    If vbooZapisPostoji = True Then
                        BrisiZapis()
                        BrisiFormu(0)
                        vbooZapisPostoji = False
                        StojiNaTB.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                    Else
                        MsgBox("Cena ne postoji!", MsgBoxStyle.Information, "Brisanje Cene")
                    End If
                End If

            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was just set from StojiNaTB.Name, so this case always matches and
                    ' F12 closes the form from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select

        End Select
    End Sub

    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM Cena WHERE Sifra = " & vvarSifra & ""
        Call CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        ' An empty result means a new code: the form is cleared, the flag stays False, and the
        ' next save adds a row, using the Cena columns that the empty myTable1 still carries.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            Try
                With Red1
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Naziv")
                    T3.Text = .Item("Cena")
                    vbooZapisPostoji = True
                End With
            Catch E As Exception
                vIspravkaGrid = False
                MessageBox.Show(E.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
            End Try
        End If
    End Sub

    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            ' Sifra is set only on a new row; an existing row keeps its key and only name and
            ' price change.
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            ' Val reads digits up to the first character it cannot use, so "12.50" stores 12.5 and
            ' "1.2.3" stores 1.2.
            .Item("Cena") = Val(T3.Text)
        End With
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapter.Update(myTable1)
        ' The flag is cleared because NajvecaSifra next refills myTable1 and Red1 with the MAX
        ' query, so they no longer hold the saved row.
        vbooZapisPostoji = False
        Call NajvecaSifra()

    End Sub

    Private Sub BrisiZapis()
        Dim Odgovor As Short
        If vbooZapisPostoji = True Then
            ' DefaultButton2 makes No the default, so pressing Enter at the prompt does not
            ' delete.
            Odgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Brisanje cene")
            If Odgovor = vbNo Then Exit Sub
            ' Rows(0) is the row loaded by PrikaziZapis; Delete only marks it, and the following
            ' Update sends the deletion.
            myTable1.Rows(0).Delete()
            'Update the DB
            myAdapter.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False
        End If

    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T3.KeyPress, T2.KeyPress, T1.KeyPress
        If e.KeyChar = vbBack Then
            'Back Button = ok
        Else
            ' Setting KeyChar to Chr(0) cancels the keystroke, so "[" is refused in every box.
            If e.KeyChar = "[" Then
                e.KeyChar = Chr(0)
            End If

            ' ImePolja is set in KeyDown, which fires before KeyPress for the same key, so it
            ' names the box being typed in.
            If ImePolja = "T1" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = Chr(0)
                End If
            End If
            If ImePolja = "T3" Then
                ' The price box also accepts the period as a decimal point.
                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = Chr(0)
                End If
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = sender

        ' Selecting the whole text lets typing replace the old value at once.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow

        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T2.Leave, T1.Leave
        ' Resets StojiNaTB, the box last entered, to its normal color.
        StojiNaTB.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub NajvecaSifra()
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM Cena"
        Call CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
        ' MAX gives NULL when the table is empty, which is shown as NE POSTOJI instead of a code.
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub

    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' The previously focused box is kept in vintIndexTB before StojiNaTB switches to the
        ' clicked one.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ' GRID-----------GRID-----------GRID -----------GRID
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"

                ' Cleared so that closing the picker without a choice leaves "", which Val turns
                ' into 0, and code 0 is looked up.
                IzabranaSifra = ""

                strRedosled = "Naziv"  ' Moze: Sifra ili Naziv (Redosled selekcije u grid-u)
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv, Cena " & _
                         "FROM Cena"

                frmGridF2.ShowDialog()

                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Reapplies the highlight and whole-text selection after the modal picker returns.
                T1_Enter(StojiNaTB, e)

            Case Else
                ' Nista
        End Select
    End Sub


    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmStampa.ShowDialog()

        ' After printing, the current box is disabled and entry restarts at T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmCena_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.Dispose()
    End Sub


End Class

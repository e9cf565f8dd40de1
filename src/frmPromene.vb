' Enters, browses, edits and deletes rows of the Promene table, each made of a record number RB, a
' Sifra checked through RoditeljCit, a date typed as day, month and year, Duguje and Potrazuje
' amounts and an Opis. Keys pressed in the entry boxes drive the whole flow: Enter checks a field
' before calling Skok, and Enter on T7 saves through UpisiZapis. PageUp, PageDown and txtRB move
' between records by RB through PrikaziZapis, and F11 deletes through BrisiZapis. The flags
' vbooZapisPostoji and vbooIspravka, together with the row kept in myTable1 and Red1, are shared
' by all these handlers and decide between insert and update. Najveca recomputes the next free RB
' after each insert or delete.
Imports System.Data.SqlClient
Public Class frmPromene

    ''' <summary>
    ''' myTable1 and Red1 hold the row last read by PrikaziZapis or prepared by UpisiZapis, and
    ''' BrisiZapis deletes myTable1.Rows(0), so a record must have been loaded before a delete.
    ''' </summary>
    Private myTable1 As New DataTable
    Private Red1 As DataRow
    Dim BrojRedova As Integer
    Private gSQL As String
    Dim DatKal1 As String
    Private vbooIspravka As Boolean, vbooPostoji As Boolean
    Dim TekuciRed As Integer
    Dim BOJA As Color
    Dim Koef As Object
    ''' <summary>
    ''' True only after PrikaziZapis filled the fields from a stored row; UpisiZapis then edits Red1
    ''' in place instead of adding a row, and the End, PageUp, PageDown and F11 keys act only while
    ''' it is True.
    ''' </summary>
    Private vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Dan, Mesec and Godina keep the last accepted date parts so the next new entry can start with
    ''' them.
    ''' </summary>
    Dim Dan As Integer
    Dim Mesec As Integer
    Dim Godina As Integer
    Private Sub frmPromene_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        cmdNovi.Enabled = False
        BOJA = Me.BackColor
        ' Fills txtRB and PredlozenBroj with the next free RB before the first entry.
        Najveca()
        vbooZapisPostoji = False
    End Sub

    Private Sub frmPromene_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "Promene"
        IdiNaTxt = T1
        PosTxt = T7
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T7.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown, T6.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only codes shorter than 14 characters are looked up; the found name is
                        ' shown in any case, but focus advances only when booPostoji_cit is True.
                        If (Len(StojiNaTB.Text) < 14) Then

                            strSifra_cit = StojiNaTB.Text
                            RoditeljCit()
                            lbl2.Text = strNaziv_cit
                            If booPostoji_cit = False Then
                                Exit Sub
                            End If
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        ' Only the range is checked here; a day that does not exist in the chosen
                        ' month is refused later at T4.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Dan = Val(StojiNaTB.Text)
                        Skok(StojiNaTB)
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Mesec = Val(StojiNaTB.Text)
                        Skok(StojiNaTB)
                    Case "T4"
                        ' The string is assembled month/day/year and IsDate parses it under the
                        ' current culture, so an impossible date fails here, and a date after
                        ' today is refused as well.
                        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today() Then Exit Sub
                        ' UpisiZapis later converts DatKal1 with DateValue, which is why T7 can
                        ' only be reached after this check passes.
                        Godina = Val(StojiNaTB.Text)
                        Skok(StojiNaTB)

                    Case "T6"

                        ' Val gives 0 for empty or non-numeric text, so Enter on T6 is refused
                        ' only when both Duguje and Potrazuje are zero.
                        If Val(StojiNaTB.Text) = 0 Then
                            If Val(T5.Text) = 0 Then Exit Sub
                        End If
                        Skok(StojiNaTB)

                    Case "T7"
                        T7.Enabled = False
                        UpisiZapis()
                        BrisiFormu(0)
                        lbl2.Text = ""
                        ' In edit mode the next record is chosen by number, so focus goes back to
                        ' txtRB.
                        If vbooIspravka Then
                            txtRB.Focus()
                            Exit Sub
                        End If

                        ' For consecutive new entries the last accepted day, month and year are
                        ' kept. PredlozenBroj was just refreshed by Najveca inside UpisiZapis, and
                        ' the next entry is new even when the one just saved was shown by number.
                        txtRB.Text = PredlozenBroj
                        vbooZapisPostoji = False
                        T2.Text = Dan
                        T3.Text = Mesec
                        T4.Text = Godina
                        T1.Enabled = True
                        T1.Focus()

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
            Case Keys.End
                If vbooZapisPostoji Then
                    vintIndexTB = txtRB
                    txtRB.Focus()
                End If

            Case Keys.PageUp
                If vbooZapisPostoji Then
                    ' Steps to the previous RB, never below 1; for example RB 1 gives 0, which is
                    ' reset to 1. A missing RB makes PrikaziZapis clear the form and set
                    ' vbooZapisPostoji to False.
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1

                    PrikaziZapis(Val(txtRB.Text))
                    If vbooZapisPostoji Then
                        T1.Enabled = True
                        T1.Focus()
                    End If

                End If
            Case Keys.Next
                If vbooZapisPostoji Then
                    ' Moving past the last stored RB finds no row, so cmdNovi_Click switches to
                    ' new entry through Unos with the next free number.
                    txtRB.Text = Val(txtRB.Text) + 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1

                    PrikaziZapis(Val(txtRB.Text))

                    If vbooZapisPostoji Then
                        T1.Enabled = True
                        T1.Focus()
                    Else
                        cmdNovi_Click(sender, e)

                    End If


                End If
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmRoditelj.ShowDialog()
                End Select

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11
                Select Case ImePolja
                    Case "T1", "T2", "T3", "T4"
                        ' The form is cleared after BrisiZapis whether or not the user confirmed
                        ' the deletion.
                        If vbooZapisPostoji Then
                            BrisiZapis()
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            txtRB.Enabled = True
                            txtRB.Focus()
                        Else
                            MsgBox("Promena ne postoji!", MsgBoxStyle.Information, "Brisanje promene")
                        End If

                End Select
            Case Keys.F12
                Select Case ImePolja

                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs)

                End Select
        End Select
    End Sub
    ''' <summary>
    ''' CitajTabelu1 loads the matching rows into myTable1 and sets BrojRedovaW1 and RedW1; a found
    ''' row is copied into the boxes and vbooZapisPostoji becomes True. Any exception while copying
    ''' shows the message and closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM Promene WHERE RB = " & vvarSifra & ""

        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        End If

        Red1 = RedW1
        Try
            With Red1
                T1.Text = .Item("Sifra")

                strSifra_cit = T1.Text
                RoditeljCit()
                lbl2.Text = strNaziv_cit

                danmesgod(.Item("Datum"), dd, mm, gg)
                ' DatKal1 keeps the stored date so that saving an edited record without retyping
                ' the date still gives DateValue a value.
                DatKal1 = .Item("Datum")

                T2.Text = dd
                T3.Text = mm
                T4.Text = gg

                T5.Text = .Item("Duguje")
                T6.Text = .Item("Potrazuje")
                T7.Text = .Item("Opis")

                txtRB.Text = .Item("RB")
                vbooZapisPostoji = True

            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' For a new entry the query on RB = PredlozenBroj gives myTable1 the Promene columns needed by
    ''' NewRow, and the new row takes its RB from txtRB. For a loaded record Red1 is changed in
    ''' place, so myAdapter1.Update writes an update instead of an insert. Outside edit mode Najveca
    ''' then advances the proposed RB.
    ''' </summary>
    Private Sub UpisiZapis()

        If Not vbooZapisPostoji Then
            gSQL = "SELECT * FROM Promene WHERE RB = " & PredlozenBroj & ""

            CitajTabelu1(myTable1, gSQL, " ")

            Red1 = myTable1.NewRow
            Red1.Item("RB") = CInt(Val(txtRB.Text))

        End If

        With Red1
            ' Val turns non-numeric text into 0, and the amounts are stored as Decimal.
            .Item("Sifra") = Val(T1.Text)
            .Item("Datum") = DateValue(DatKal1)
            .Item("Duguje") = CDec(Val(T5.Text))
            .Item("Potrazuje") = CDec(Val(T6.Text))
            .Item("Opis") = T7.Text & ""
        End With

        If Not vbooZapisPostoji Then myTable1.Rows.Add(Red1)

        myAdapter1.Update(myTable1)

        If vbooIspravka Then

        Else

            Najveca()

        End If

    End Sub

    ''' <summary>
    ''' DefaultButton2 makes No the default answer, so pressing Enter on the dialog cancels. After a
    ''' confirmed delete Najveca recomputes the next free RB.
    ''' </summary>
    Private Sub BrisiZapis()
        Dim Odgovor As Short

        If Not vbooZapisPostoji Then Exit Sub

        Odgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2, "Brisanje promene")
        If Odgovor = vbNo Then Exit Sub

        myTable1.Rows(0).Delete()

        myAdapter1.Update(myTable1)


        Najveca()

        vbooZapisPostoji = False

    End Sub


    ''' <summary>
    ''' Returns to new-entry mode: clears both flags, restores the back color saved at load, empties
    ''' the boxes and proposes the next free RB.
    ''' </summary>
    Private Sub Unos()
        vbooPostoji = False
        vbooIspravka = False
        vbooZapisPostoji = False
        cmdIspravka.Enabled = True
        cmdNovi.Enabled = False
        Me.BackColor = BOJA
        BrisiFormu(0)
        lbl2.Text = ""
        Najveca()
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T3.KeyPress, T1.KeyPress, T4.KeyPress, T6.KeyPress, T5.KeyPress

        ' Backspace is let through; any other character outside ".-0123456789" becomes Chr(0),
        ' which the box does not insert. T2 and T7 are not filtered by this handler.
        If e.KeyChar = vbBack Then Exit Sub

        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        strCeliBrojevi = ".-0123456789"
        If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)

    End Sub

    ''' <summary>
    ''' Only Enter loads a record here; PageUp and PageDown just change the number shown in txtRB.
    ''' </summary>
    Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "txtRB"
                        If txtRB.Text <> "" Then
                            PrikaziZapis(Val(txtRB.Text))
                            If vbooZapisPostoji Then
                                T1.Enabled = True
                                T1.Focus()
                            End If
                        End If
                End Select

            Case Keys.PageUp
                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1
                End If
            Case Keys.Next
                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) + 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1
                End If
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter, T6.Enter
        StojiNaTB = sender

        ' Selecting the whole text lets new typing replace the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow


        StojiNaTB.Focus()

    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave, T6.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    ''' <summary>
    ''' MAX(RB) is NULL when the table is empty, giving 1; otherwise, for example, a largest RB of
    ''' 57 proposes 58.
    ''' </summary>
    Sub Najveca()
        Dim myTable As New DataTable
        strSQL = "SELECT MAX(RB) AS [NajvecaSifra] FROM  Promene "

        CitajTabelu(myTable, strSQL, " ")

        BrojRedova = BrojRedovaW
        Dim Red2 As DataRow = RedW

        If IsDBNull(Red2.Item("NajvecaSifra")) Then
            txtRB.Text = 1
            PredlozenBroj = 1
        Else
            txtRB.Text = Red2.Item("NajvecaSifra") + 1
            PredlozenBroj = Red2.Item("NajvecaSifra") + 1
        End If

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmPromene_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Edit mode: the user types an RB into txtRB and presses Enter to load that record.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravka = True
        cmdIspravka.Enabled = False
        cmdNovi.Enabled = True
        BrisiFormu("0")
        txtRB.Enabled = True
        txtRB.Focus()

    End Sub

    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB

        StojiNaTB = sender

        ImePolja = StojiNaTB.Name

        TRAZI(e)
    End Sub
    ''' <summary>
    ''' For T1, the query and sort field are passed to frmGridF2 through shared variables, and the
    ''' choice comes back in IzabranaSifra. Clearing it first keeps the box unchanged when nothing
    ''' is picked, and T1_Enter then selects and highlights the text again.
    ''' </summary>
    Private Sub TRAZI(ByVal e As EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Prezime"
                FirmaDod = 90
                strSQL = "SELECT Sifra, Prezime, Ime FROM Roditelj"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
        End Select

    End Sub

    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        Unos()
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        frmStampaPro.ShowDialog()
    End Sub
End Class

' Lets the user look up, add, rename and delete rows of the Grupa table, keyed by a numeric Sifra
' typed into T1, with the Naziv shown in T2. Pressing Enter in T1 calls PrikaziZapis, which either
' fills both boxes and sets vbooZapisPostoji or treats the Sifra as new. Enter in T2 then saves
' through UpisiZapis, and F11 deletes through BrisiZapis. Both writes depend on myTable1 and Red1
' still holding what PrikaziZapis loaded. After each write, NajvecaSifra reassigns Red1 and
' refreshes lbl21 with the highest Sifra.
Option Explicit On
Public Class frmGrupa
    ''' <summary>
    ''' myTable1 and Red1 are shared by all queries on this form, so the current row is whatever the
    ''' last CitajTabelu call left in Red1.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String

    ''' <summary>
    ''' True only after PrikaziZapis has shown an existing row; decides whether UpisiZapis edits
    ''' Red1 or inserts, and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmGrupa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmGrupa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vTabelaP = "Grupa"
        NajvecaSifra()
    End Sub

    ''' <summary>
    ''' Both boxes share this handler, and the branches below switch on the Name of the box that
    ''' raised the key.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2.KeyDown, T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' KeyPress admits only digits here, so "00042" reaches PrikaziZapis as 42;
                        ' anything over five characters keeps focus with no lookup.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)

                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            ' T1 is re-enabled and focused before the save, so the next entry
                            ' starts again at Sifra.
                            T2.Enabled = False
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
                    Case "T1", "T2"
                        ' The form is cleared and the flag reset after BrisiZapis even when the
                        ' user answers No there.
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            BrisiFormu(0)
                            vbooZapisPostoji = False
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Grupa ne postoji!", MsgBoxStyle.Information, "Brisanje grupe")
                        End If
                End Select


            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was set from StojiNaTB.Name above, so this case always matches and
                    ' F12 always closes the form.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select

        End Select
    End Sub

    Private Sub PrikaziZapis(ByRef vvarSifra As Long)

        ' The Sifra is concatenated as a number, so the query returns at most the rows with that
        ' one value.
        gSQL = "SELECT * FROM Grupa WHERE Sifra = " & vvarSifra & ""

        CitajTabelu(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW
        ' No row means a new entry, so the flag stays False and the next save inserts.
        If BrojRedova = 0 Then
            BrisiFormu(1)          'dodavanje zapisa
            vbooZapisPostoji = False
            Exit Sub
        End If

        Red1 = RedW
        Try
            With Red1
                T1.Text = .Item("Sifra")
                T2.Text = .Item("Naziv")
                vbooZapisPostoji = True
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        End Try

    End Sub

    Private Sub UpisiZapis()

        ' For a new entry a row is built from myTable1, whose columns come from the Sifra query
        ' that found nothing, with Sifra taken from T1.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If

        With Red1
            .Item("Naziv") = T2.Text
        End With

        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        ' myAdapter.Update pushes the added or edited row, then NajvecaSifra refreshes lbl21.
        myAdapter.Update(myTable1)
        vbooZapisPostoji = False

        NajvecaSifra()

    End Sub

    Private Sub BrisiZapis()
        Dim vIzbor As Short

        If vbooZapisPostoji Then
            vIzbor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje grupe")
            If vIzbor = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Rows(0) is the single row PrikaziZapis loaded for the shown Sifra; the dialog
            ' defaults to No.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)

            NajvecaSifra()
            vbooZapisPostoji = False
        End If

    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T2.KeyPress, T1.KeyPress

        Select Case e.KeyChar
            ' Backspace always passes; character code 91 is dropped in both boxes; only T1 is
            ' limited to digits.
            Case Chr(Keys.Back) : Exit Sub
            Case Chr(91) : e.KeyChar = Chr(0)
        End Select

        Select Case ImePolja
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = Chr(0)
                End If
        End Select

    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2.Enter, T1.Enter
        StojiNaTB = sender

        ' Entering a box selects its whole text and highlights it yellow until Leave restores
        ' white.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub NajvecaSifra()
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM Grupa"

        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW

        ' MAX returns one row even on an empty table, with DBNull, shown as "NE POSTOJI"; for
        ' Sifra values 1, 4 and 9 lbl21 shows 9.
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If

    End Sub

    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' Unlike the F2 path, vintIndexTB receives the box that had focus before the double-click.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' The lookup grid is opened modally with this query and ordering, and PrikaziZapis
                ' then loads whatever IzabranaSifra it left.
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM Grupa"
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Re-running T1_Enter restores the selection and highlight on T1 after the dialog.
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmStampa.ShowDialog()
        ' After printing, the current box is disabled and input returns to T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGrupa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.Dispose()
    End Sub
End Class

''' <summary>
''' Globals and helpers shared by the forms: the year's database, the table reads, and the moves
''' between a form's fields T0, T1, T2, ...
''' </summary>
Module Module1
    Public NazivForme As Form
    Public StojiNaTB, vintIndexTB, IdiNaTxt, PosTxt As TextBox
    Public ImePolja, PosTex, vTabela, vTabelaP, strSQL, strUslov, strRedosled, strCeliBrojevi As String
    Public strSifra_cit, strNaziv_cit, IzabranaSifra, FirmaDod, putD, strDIR, vstrKORISNIK, ComputerName As String
    Public booPostoji_cit, vIspravkaGrid, Prijavljen As Boolean
    Public BrojRedovaW, BrojRedovaW1, XX, Godina, Razno, PredlozenBroj, dd, mm, gg As Integer
    Public vlngGODINA As Long
    Public vbytNIVO As Byte
    Public RedW, RedW1 As DataRow
    Public cnADONet1 As OleDbConnection
    Public mySelectComand As OleDbCommand
    Public myAdapter, myAdapter1 As OleDbDataAdapter

    ''' <summary>Opens the year's database putD.</summary>
    Public Sub OtvoriBazu()
        cnADONet1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & putD)
        cnADONet1.Open()
    End Sub

    ''' <summary>
    ''' Loads myTable afresh with SQL through myAdapter, whose Update then writes the table's
    ''' added, changed and deleted rows back.
    ''' </summary>
    Public Sub CitajTabelu(ByVal myTable As DataTable, ByVal SQL As String, ByVal x As String)
        myAdapter = Procitaj(myTable, SQL)
        BrojRedovaW = myTable.Rows.Count
        RedW = If(BrojRedovaW > 0, myTable.Rows(0), Nothing)
    End Sub

    ''' <summary>CitajTabelu through myAdapter1, BrojRedovaW1 and RedW1.</summary>
    Public Sub CitajTabelu1(ByVal myTable As DataTable, ByVal SQL As String, ByVal x As String)
        myAdapter1 = Procitaj(myTable, SQL)
        BrojRedovaW1 = myTable.Rows.Count
        RedW1 = If(BrojRedovaW1 > 0, myTable.Rows(0), Nothing)
    End Sub

    Private Function Procitaj(ByVal myTable As DataTable, ByVal SQL As String) As OleDbDataAdapter
        myTable.Reset()
        mySelectComand = New OleDbCommand(SQL, cnADONet1)
        Dim Adapter As New OleDbDataAdapter(mySelectComand)
        Dim Graditelj As New OleDbCommandBuilder(Adapter)
        Adapter.Fill(myTable)
        Return Adapter
    End Function

    ''' <summary>Empties the fields T(n+1), T(n+2), ... of NazivForme.</summary>
    Public Sub BrisiFormu(ByVal n As Integer)
        Dim Polja() As Control = NazivForme.Controls.Find("T" & (n + 1), True)
        Do While Polja.Length > 0
            Polja(0).Text = ""
            n = n + 1
            Polja = NazivForme.Controls.Find("T" & (n + 1), True)
        Loop
    End Sub

    ''' <summary>From field Tk on to T(k+1).</summary>
    Public Sub Skok(ByVal Polje As TextBox)
        PredjiNa(Polje, 1)
    End Sub

    ''' <summary>From field Tk back to T(k-1).</summary>
    Public Sub Nazad(ByVal Polje As TextBox)
        PredjiNa(Polje, -1)
    End Sub

    Private Sub PredjiNa(ByVal Polje As TextBox, ByVal Pomak As Integer)
        Dim Sledece As Control = Polje.FindForm().Controls.Find("T" & (Val(Mid(Polje.Name, 2)) + Pomak), True)(0)
        Polje.Enabled = False
        Sledece.Enabled = True
        Sledece.Focus()
    End Sub

    Public Sub DecaCit()
        SifraCit("Deca")
    End Sub

    Public Sub RoditeljCit()
        SifraCit("Roditelj")
    End Sub

    Public Sub VaspitacCit()
        SifraCit("Vaspitac")
    End Sub

    ''' <summary>Looks Val(strSifra_cit) up by Sifra in Tabela; strNaziv_cit is its name or "NE POSTOJI".</summary>
    Private Sub SifraCit(ByVal Tabela As String)
        Dim myTable As New DataTable
        Dim myCommand As New OleDbCommand("SELECT * FROM " & Tabela & " WHERE Sifra = ?", cnADONet1)
        myCommand.Parameters.AddWithValue("Sifra", Val(strSifra_cit))
        Dim Adapter As New OleDbDataAdapter(myCommand)
        Adapter.Fill(myTable)
        booPostoji_cit = myTable.Rows.Count > 0
        If Not booPostoji_cit Then
            strNaziv_cit = "NE POSTOJI"
        ElseIf Tabela = "Vaspitac" Then
            strNaziv_cit = myTable.Rows(0)("Naziv")
        Else
            strNaziv_cit = myTable.Rows(0)("Prezime") & " " & myTable.Rows(0)("Ime")
        End If
    End Sub

    ''' <summary>The day, month and two-digit year of Datum.</summary>
    Public Sub danmesgod(ByVal Datum As Date, ByRef dan As Integer, ByRef mesec As Integer, ByRef godina As Integer)
        dan = Datum.Day
        mesec = Datum.Month
        godina = Datum.Year Mod 100
    End Sub
End Module

''' <summary>
''' Login form for picking a yearly database file and signing in a user. On load it forces the en-US
''' culture, lists the year numbers found in `OBD&lt;year&gt;.mdb` files in the configured folder,
''' and leaves the OK, new-year and user buttons disabled. Pressing Enter moves through the fields:
''' T0 picks and opens the year's database, T1 takes the user name, and T2 checks the password
''' through Prov. Shared globals such as Godina, XX, putD and vlngGODINA carry the chosen year
''' across reactivations and into the rest of the program. Prijavljen stays False unless the user
''' leaves through OK.
''' </summary>
Public Class frmEVRILIXPrijava
    Dim myTable1 As New DataTable
    Dim BrojRedova As Integer, Red1 As DataRow
    Dim putDn As String, PrviPut As Boolean
    Private Sub frmEVRILIXPrijava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset first so that closing by any path other than OK reports a failed login.
        Prijavljen = False
        ChangeSystemShortDateFormat()
        ' The culture is switched to en-US just above, so this month-first date should parse; if
        ' it does not, the form closes.
        If Not IsDate("12/31/01") Then
            MsgBox("PODESITE FORMAT DATUMA NA  M/d/yyyy  a  Decimalni deo broja odvaja se . (tackom)!", vbInformation, "Podesite Customize regional options")
            Me.Close()
        End If
        cmdOK.Enabled = False
        NovGodina.Enabled = False
        cmdKorisnik.Enabled = False
        PrikazBaza()
        PrviPut = True
    End Sub
    Private Sub frmEVRILIXPrijava_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        PosTex = "T2"
        ' XX is 1 once a year's database has been opened in T0, so reactivation only shows the
        ' year again, rebuilt from its two-digit offset (15 gives 2015).
        If XX = 1 Then
            If vlngGODINA <> Nothing Then
                T0.Text = 2000 + vlngGODINA
            End If
        Else
            ListBox1.Enabled = True
            ComputerName = My.Computer.Name
            Datum.Text = Format(Today, "dd/M/yyyy")
            ProveriLockKeys()

            T1.Focus()
        End If
    End Sub
    Private Sub T0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Click
    End Sub

    ''' <summary>
    ''' T0, T1 and T2 are also handled by frmEVRILIXPrijava_KeyDown, so both handlers run on every
    ''' key press in these boxes.
    ''' </summary>
    Private Sub T0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T1.KeyDown, T2.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter : Select Case ImePolja
                    Case "T0"
                        ' A blank entry or one longer than four characters keeps focus here and is
                        ' not accepted.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 4 Then
                            StojiNaTB.Focus()
                        Else
                            ' Once a year has been stored, only that same year can be entered
                            ' again in this session.
                            If Godina <> Nothing Then
                                If Val(T0.Text) <> Godina Then
                                    MsgBox("VEC STE PRIJAVILI GODINU !", vbInformation, "Obavestenje")
                                    Exit Sub
                                End If
                            End If
                            putD = strDIR & IO.Path.DirectorySeparatorChar & "OBD" & Val(T0.Text) & ".mdb"
                            If Not IO.File.Exists(putD) Then
                                MsgBox("Ne posotoji baza podataka za zadatu godinu !", vbInformation, "Obavestenje")
                                Exit Sub
                            End If
                            ' Only the first accepted year opens the database. XX is held at 0
                            ' during OtvoriBazu and set to 1 afterwards.
                            If Godina = Nothing Then
                                Godina = Val(T0.Text)
                                XX = 0
                                OtvoriBazu()
                                XX = 1
                                ' Years outside 2007 to 2030 still open the database, but they
                                ' leave vlngGODINA unset and keep focus in T0.
                                If Val(T0.Text) < 2007 Then Exit Sub
                                If Val(T0.Text) > 2030 Then Exit Sub
                                vlngGODINA = Val(T0.Text) - 2000
                            End If
                            Skok(StojiNaTB)
                            ListBox1.Enabled = False
                        End If
                    Case "T1"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        ElseIf Prov() Then
                            T2.Enabled = False
                            cmdOK.Enabled = True
                            cmdOK.Focus()
                        End If
                    Case Else : Skok(StojiNaTB)
                End Select
            Case Keys.Escape : Select Case ImePolja
                    Case "T0" : Me.Close()
                    Case Else : Nazad(StojiNaTB)
                End Select
            Case Keys.F1 : Select Case ImePolja
                    ' F1 and F12 compare field names as strings, so "T0" To PosTex ("T2") covers
                    ' all three boxes.
                    Case "T0" To PosTex
                End Select
            Case Keys.F10 : MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            Case Keys.F12 : Select Case ImePolja
                    Case "T0" To PosTex : cmdOdustani_Click(cmdOdustani, New System.EventArgs())
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Returns False unless the user name matches a row and the password equals that row's Lozinka.
    ''' Each failure path clears the bad field and puts focus back on it.
    ''' </summary>
    Private Function Prov() As Boolean
        Dim myTable As New DataTable
        ' Single quotes in the name are doubled so that the name stays inside the SQL string
        ' literal.
        strSQL = "SELECT * FROM EVRILIXUser WHERE Korisnik = '" & Replace(T1.Text, "'", "''") & "'"
        CitajTabelu(myTable, strSQL, " ")
        ' The row count and the matching row are read back from BrojRedovaW and RedW after
        ' CitajTabelu.
        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            MsgBox("Neispravno korisnicko ime", vbInformation, "EVRILIX")
            T1.Text = ""
            T1.Enabled = True
            T1.Focus()
            T2.Enabled = False
        Else
            Red1 = RedW
            If T2.Text <> Red1("Lozinka") Then
                MsgBox("Neispravna lozinka", vbInformation, "EVRILIX")
                T2.Text = ""
                T2.Focus()
            Else
                ' A successful check records the user's level and name for later use, and enables
                ' the new-year and user-management buttons.
                vbytNIVO = Red1("Nivo")
                vstrKORISNIK = T1.Text
                NovGodina.Enabled = True
                cmdKorisnik.Enabled = True
                Prov = True
            End If
        End If
    End Function

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Leave, T1.Leave, T2.Leave
        ' Relies on StojiNaTB, which the KeyDown handler sets to the last box that received a key.
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Prijavljen = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates the next year's database. The current year's file is copied, the copy is opened, and
    ''' all rows are deleted from Obracun and Promene. The user then has to log in again.
    ''' </summary>
    Private Sub NovGodina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovGodina.Click
        T0.Text = Val(T0.Text) + 1
        If strDIR = "" Then
            MsgBox("NESTO NE VALJA U PUTU DO BAZE PODATAKA !", MsgBoxStyle.Information, "Obavestenje")
            Exit Sub
        End If
        putDn = strDIR & IO.Path.DirectorySeparatorChar & "OBD" & Val(T0.Text) & ".mdb"
        ' An existing target file is never overwritten. The year text has already been incremented
        ' at this point.
        If IO.File.Exists(putDn) Then
            MsgBox("GODINA koju zelite da otvorite VEC POSTOJI !", vbInformation, "Obavestenje")
            Exit Sub
        End If
        ' The connection is closed after the copy and reopened on the new path, so the DELETE
        ' statements run against the new file only.
        IO.File.Copy(putD, putDn)
        cnADONet1.Close()
        cnADONet1.Dispose()
        putD = putDn
        OtvoriBazu()
        Dim str As String
        Dim IzabranaTabela(50) As String
        IzabranaTabela(1) = "Obracun"
        IzabranaTabela(2) = "Promene"
        ' The table list ends at the first empty slot. With two names set, the loop runs DELETE
        ' twice and stops at index 3, before any command is executed for the empty name.
        For brojac As Integer = 1 To 50
            str = "DELETE * FROM " & IzabranaTabela(brojac)
            If IzabranaTabela(brojac) = "" Then
                Exit For
            End If
            mySelectComand.CommandText = str
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
        Next
        MsgBox("GODINA JE OTVORENA.PONOVO SE PRIJAVI.", vbInformation, "Obavestenje")
        ' Clearing XX and Godina lets the next login choose a year from scratch.
        XX = 0
        Godina = Nothing
        cnADONet1.Close()
        cnADONet1.Dispose()
        Me.Dispose()
    End Sub

    Private Sub cmdOdustani_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOdustani.Click
        Me.Close()
    End Sub
    Private Sub frmEVRILIXPrijava_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the CapsLock indicator as green and raised when on, red and sunken when off. NumLock
    ''' shows "NUM" only when it is on.
    ''' </summary>
    Private Sub ProveriLockKeys()

        If My.Computer.Keyboard.CapsLock = True Then
            CapsLock.Text = "CAP"
            CapsLock.BorderStyle = Windows.Forms.Border3DStyle.Raised
            CapsLock.BackColor = Color.Green
        Else
            CapsLock.Text = "CAP"
            CapsLock.BorderStyle = Windows.Forms.Border3DStyle.Sunken
            CapsLock.BackColor = Color.Red
        End If
        If My.Computer.Keyboard.NumLock = True Then
            numLock.Text = "NUM"
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Raised
        Else
            numLock.Text = ""
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Sunken
        End If
    End Sub

    Private Sub frmEVRILIXPrijava_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, T0.KeyDown, T1.KeyDown, T2.KeyDown, cmdOK.KeyDown
        If e.KeyCode = Keys.CapsLock Or e.KeyCode = Keys.NumLock Then
            ProveriLockKeys()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex <> -1 Then
            T0.Text = ListBox1.SelectedItem.ToString
        End If
        T0.Focus()
    End Sub

    Private Sub PrikazBaza()
        Dim Put As String
        Dim Tekst As String
        Dim BrojZnakova As Integer
        Dim lengthint As Integer
        Dim Swapstring As String

        strDIR = My.Settings.PutDoBaze
        TSPut.Text = strDIR

        Tekst = ".mdb"
        Put = IO.Path.DirectorySeparatorChar & "OBD"

        Dim FileArray As Array
        FileArray = System.IO.Directory.GetFileSystemEntries(strDIR)
        ListBox1.Items.Clear()
        ListBox1.Sorted = True
        For Each foundfile As String In FileArray
            ' Only entries whose paths contain both "\OBD" and ".mdb" are considered.
            If foundfile.Contains(Tekst) And foundfile.Contains(Put) Then
                BrojZnakova = foundfile.Length
                BrojZnakova = BrojZnakova - 7
                ' The four characters just before ".mdb" are taken as the year. For
                ' "C:\D\OBD2015.mdb" (length 16), the start is 16 - 7 = 9, which gives "2015".
                ' Results that are not numeric are skipped.
                foundfile = Mid(foundfile, BrojZnakova, 4)
                '----------- ovo proveri dal je broj
                If IsNumeric(foundfile) Then
                    ListBox1.Items.Add(foundfile)
                End If
            End If
        Next
        ' Sorting is switched off so that the ascending list can be reversed in place, putting the
        ' newest year first.
        ListBox1.Sorted = False
        Dim I As Integer = 0
        lengthint = ListBox1.Items.Count - 1
        For I = 0 To lengthint

            ' Items are swapped from both ends until the indexes meet. With 4 items, lengthint is
            ' 3: pairs (3,0) and (2,1) are swapped, and at I=2 the test 1 > 2 fails and the loop
            ' exits.
            If lengthint - I > I Then

                'Swap the items from both ends until the middle is reached

                Swapstring = ListBox1.Items(lengthint - I)

                ListBox1.Items(lengthint - I) = ListBox1.Items(I)

                ListBox1.Items(I) = Swapstring

            Else
                Exit For
            End If

        Next
        ' T0 defaults to the newest year found.
        If ListBox1.Items.Count > 0 Then T0.Text = ListBox1.Items(0)
    End Sub

    Private Sub cmdKorisnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKorisnik.Click
        frmKorisnik.ShowDialog()
    End Sub

    ''' <summary>
    ''' Changes the culture of the current thread only, not the system setting, so date and number
    ''' parsing in this thread follow en-US.
    ''' </summary>
    Public Sub ChangeSystemShortDateFormat()
        Dim str As String
        str = System.Threading.Thread.CurrentThread.CurrentCulture.ToString()
        If str <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", True)
        End If
    End Sub
End Class

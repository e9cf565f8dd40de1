''' <summary>
''' Tests of the login form frmEVRILIXPrijava, built on the Pomoc helpers. Each test either shows
''' the main window and lets Odgovori answer the login that opens modally, or shows the login
''' modelessly with Prikazi and types into it. Results are read from the shared login state
''' (Prijavljen, putD), from the form's controls and, through Citaj, from the year's database that
''' the Pomoc constructor built. Where one modal form opens another, the Odgovori calls are nested
''' so the inner form is answered inside the outer answer.
''' </summary>
Public Class PrijavaTests
    Inherits Pomoc

    ''' <summary>Year, user and password typed into the login, as a user would.</summary>
    Private Shared Sub Prijavi(ByVal prijava As frmEVRILIXPrijava, ByVal korisnik As String, ByVal lozinka As String)
        ' T0 takes the year, so Today.Year selects the OBD<year>.mdb file the Pomoc constructor
        ' created. Each Unesi presses Enter, which lets the form's own KeyDown handling move on to
        ' the next field.
        Unesi(prijava.T0, CStr(Today.Year))
        Unesi(prijava.T1, korisnik)
        Unesi(prijava.T2, lozinka)
    End Sub

    <Fact>
    Public Sub Login_opens_the_main_window_and_its_menu_the_screens()
        Dim glavni As frmGlavni = Forms.frmGlavni
        ' Showing the main window opens the login modally. The timer in Odgovori finds that new
        ' modal form, fills it in and clicks cmdOK, and the test continues once glavni.Show
        ' returns.
        Odgovori(Sub(f)
                     Dim prijava As frmEVRILIXPrijava = f
                     Prijavi(prijava, "admin", "admin")
                     prijava.cmdOK.PerformClick()
                 End Sub, Sub() glavni.Show())
        Assert.True(Prijavljen)
        Assert.True(glavni.Visible)
        ' GetFullPath resolves a relative putD against the current directory, which the Pomoc
        ' constructor set to the test folder, so a relative or a full path both match Baza.
        Assert.Equal(Baza, IO.Path.GetFullPath(putD))
        Dim otvorene As New List(Of String)
        ' Each menu item except mnuKraj is expected to open a modal screen. The answer records the
        ' screen's Name and closes it, so otovrene follows the order of MenuStrip1.Items.
        For Each stavka As ToolStripMenuItem In glavni.MenuStrip1.Items
            If stavka IsNot glavni.mnuKraj Then Odgovori(Sub(f)
                                                             otvorene.Add(f.Name)
                                                             f.Close()
                                                         End Sub, Sub() stavka.PerformClick())
        Next
        Assert.Equal("frmCena frmGrupa frmRoditelj frmBoravak frmPromene frmKarticaStampa frmSpisakZ frmStamaFaktura", String.Join(" ", otvorene))
        glavni.mnuKraj.PerformClick()
        ' The check accepts either a disposed main window or one that is only hidden.
        Assert.True(glavni.IsDisposed OrElse Not glavni.Visible)
    End Sub

    <Fact>
    Public Sub Wrong_user_or_password_is_refused()
        ' The login is shown modelessly here, so each message box it raises is answered by its own
        ' Odgovori call instead of a nested one.
        Dim prijava As frmEVRILIXPrijava = Prikazi(Forms.frmEVRILIXPrijava)
        Unesi(prijava.T0, CStr(Today.Year))
        Dim poruka As String = Odgovori(U_redu, Sub() Unesi(prijava.T1, "nepoznat"))
        ' A Null title means no new modal form appeared, so an unknown user name alone is not yet
        ' refused; the refusal comes only after the password in T2.
        Assert.Null(poruka)
        poruka = Odgovori(U_redu, Sub() Unesi(prijava.T2, "admin"))
        Assert.Contains("Neispravno korisnicko ime", poruka)
        ' After each refusal cmdOK stays disabled and T2 stays enabled, so the password can be
        ' typed again.
        Assert.False(prijava.cmdOK.Enabled)
        Unesi(prijava.T1, "admin")
        poruka = Odgovori(U_redu, Sub() Unesi(prijava.T2, "pogresna"))
        Assert.Contains("Neispravna lozinka", poruka)
        Assert.False(prijava.cmdOK.Enabled)
        Assert.True(prijava.T2.Enabled)
    End Sub

    <Fact>
    Public Sub Year_list_shows_only_year_files_and_Esc_closes()
        ' Only OBD2025.mdb has the year-file form. The .txt extension, the missing OBD prefix, the
        ' non-numeric year and the extra leading X are all expected to keep the other copies out
        ' of ListBox1.
        For Each ime As String In New String() {"OBD2025.mdb", "OBD2024.txt", "stari.mdb", "OBDxx.mdb", "XOBD2023.mdb"}
            IO.File.Copy(Baza, IO.Path.Combine(Folder, "data", ime))
        Next
        Dim prijava As frmEVRILIXPrijava = Prikazi(Forms.frmEVRILIXPrijava)
        Assert.Equal(New Object() {CStr(Today.Year), "2025"}, prijava.ListBox1.Items.Cast(Of Object).ToArray())
        Assert.Equal(CStr(Today.Year), prijava.T0.Text)
        ' Esc in the year field is expected to dispose the login, not just hide it.
        Taster(prijava.T0, Keys.Escape)
        Assert.True(prijava.IsDisposed)
    End Sub

    <Fact>
    Public Sub New_year_copies_the_database_without_entries()
        ' One row each in Cena, Obracun and Promene. The new year's copy must keep the price list
        ' but empty Obracun and Promene, while this year's Promene keeps its row.
        Sql("INSERT INTO Cena VALUES (1, 'Mesecna', 100); INSERT INTO Obracun VALUES (26, 3); " &
            "INSERT INTO Promene VALUES (1, 7, '2026-03-15 00:00:00', 10, 0, 'x')")
        Dim glavni As frmGlavni = Forms.frmGlavni
        Dim poruka As String = Nothing
        Odgovori(Sub(f)
                     Dim prijava As frmEVRILIXPrijava = f
                     Prijavi(prijava, "admin", "admin")
                     ' The NovGodina message is answered inside the login's answer. Passing False
                     ' skips the trailing DoEvents, so the quit pending for the disposed login's
                     ' ShowDialog is not taken here.
                     poruka = Odgovori(U_redu, Sub() prijava.NovGodina.PerformClick(), False)
                 End Sub, Sub() glavni.Show())
        Assert.Contains("PONOVO SE PRIJAVI", poruka)
        Assert.True(glavni.IsDisposed OrElse Not glavni.Visible, "The main window stays after the new year.")
        ' The copy is the next year's file in the same data folder.
        Dim nova As String = IO.Path.Combine(Folder, "data", "OBD" & (Today.Year + 1) & ".mdb")
        Assert.Equal("0|0", Citaj("SELECT COUNT(*) FROM Obracun UNION ALL SELECT COUNT(*) FROM Promene", nova))
        Assert.Equal("Mesecna", Citaj("SELECT Naziv FROM Cena", nova))
        Assert.Equal("1", Citaj("SELECT COUNT(*) FROM Promene"))
        Assert.False(Prijavljen)
    End Sub

    <Fact>
    Public Sub Users_are_added_changed_and_deleted()
        Dim prijava As frmEVRILIXPrijava = Prikazi(Forms.frmEVRILIXPrijava)
        Prijavi(prijava, "admin", "admin")
        Dim prazno As String = Nothing, prikazan As String = Nothing, posleUpisa As String = Nothing
        ' cmdKorisnik opens frmKorisnik modally. The whole user session runs inside its answer and
        ' ends with cmdKraj, so the asserts after it run once the form has closed.
        Odgovori(Sub(f)
                     Dim korisnici As frmKorisnik = f
                     Unesi(korisnici.T1, "ana") : Unesi(korisnici.T2, "")
                     ' An empty password keeps the cursor in T2, so T2 stays enabled and T3 is not
                     ' yet enabled.
                     prazno = korisnici.T2.Enabled & "|" & korisnici.T3.Enabled
                     Unesi(korisnici.T2, "tajna") : Unesi(korisnici.T3, "2")
                     Unesi(korisnici.T1, "marko") : Unesi(korisnici.T2, "m1") : Unesi(korisnici.T3, "1")
                     ' Typing an existing name loads its password and level. New values entered
                     ' through T3 then overwrite that row, which gives admin:nova:3.
                     Unesi(korisnici.T1, "admin")
                     prikazan = korisnici.T2.Text & "|" & korisnici.T3.Text
                     Unesi(korisnici.T2, "nova") : Unesi(korisnici.T3, "3")
                     posleUpisa = Citaj("SELECT Korisnik || ':' || Lozinka || ':' || Nivo FROM EVRILIXUser ORDER BY Korisnik")
                     Unesi(korisnici.T1, "ana")
                     ' F11 with ana shown asks for confirmation, and answering Da deletes her,
                     ' leaving admin and marko.
                     Odgovori(Da, Sub() Taster(korisnici.T2, Keys.F11))
                     korisnici.cmdKraj.PerformClick()
                 End Sub, Sub() prijava.cmdKorisnik.PerformClick())
        Assert.Equal("True|False", prazno)
        Assert.Equal("admin|1", prikazan)
        Assert.Equal("admin:nova:3|ana:tajna:2|marko:m1:1", posleUpisa)
        Assert.Equal("admin:3|marko:1", Citaj("SELECT Korisnik || ':' || Nivo FROM EVRILIXUser ORDER BY Korisnik"))
    End Sub
End Class
